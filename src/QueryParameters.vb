' The search parameters that SearchParams sets and MainWindow reads.
Module QueryParameters
    Public QueryType As String
    Public QueryDomains As String
End Module
