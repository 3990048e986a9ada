' Stand-in for the JHSoftware.DnsClient library, which NuGet does not serve: the members that DNS Check
' calls, answered by a real DNS server through the DnsClient (DnsClient.NET) package.
Imports System.Linq
Imports System.Net
Imports DnsClient
Imports DnsClient.Protocol

Namespace JHSoftware
    Public NotInheritable Class DnsClient
        Public Class MXHost
            Public Preference As Integer
            Public HostName As String
        End Class

        Public Class NXDomainException
            Inherits Exception
        End Class

        Public Class NoDataException
            Inherits Exception
        End Class

        Public Class NoDefinitiveAnswerException
            Inherits Exception
        End Class

        Public Class NoDnsServersException
            Inherits Exception
        End Class

        Public Shared Function LookupHost(ByVal HostName As String) As IPAddress()
            Return Query(Of ARecord)(HostName, QueryType.A).Select(Function(r) r.Address).ToArray()
        End Function

        Public Shared Function LookupMX(ByVal DomainName As String) As MXHost()
            Return Query(Of MxRecord)(DomainName, QueryType.MX).Select(Function(r) New MXHost With {.Preference = r.Preference, .HostName = r.Exchange.Value.TrimEnd("."c)}).ToArray()
        End Function

        ' Asks the server named by DNSCHECK_DNS_SERVER (address:port), or else the system's resolvers.
        Private Shared Function Query(Of T As DnsResourceRecord)(ByVal Name As String, ByVal Type As QueryType) As T()
            Dim Servers As NameServer()
            Dim Setting As String = Environment.GetEnvironmentVariable("DNSCHECK_DNS_SERVER")
            If String.IsNullOrEmpty(Setting) Then
                Servers = NameServer.ResolveNameServers(True, False).ToArray()
            Else
                Dim Colon As Integer = Setting.LastIndexOf(":"c)
                Servers = {New NameServer(IPAddress.Parse(Setting.Substring(0, Colon)), Integer.Parse(Setting.Substring(Colon + 1)))}
            End If
            If Servers.Length = 0 Then Throw New NoDnsServersException()

            Dim Response As IDnsQueryResponse
            Try
                Response = New LookupClient(New LookupClientOptions(Servers) With {.UseCache = False}).Query(Name, Type)
            Catch ex As DnsResponseException
                Throw New NoDefinitiveAnswerException()
            End Try
            If Response.Header.ResponseCode = DnsHeaderResponseCode.NotExistentDomain Then Throw New NXDomainException()
            If Response.Header.ResponseCode <> DnsHeaderResponseCode.NoError Then Throw New NoDefinitiveAnswerException()
            Dim Records As T() = Response.Answers.OfType(Of T)().ToArray()
            If Records.Length = 0 Then Throw New NoDataException()
            Return Records
        End Function
    End Class
End Namespace
