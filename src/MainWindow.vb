Imports JHSoftware.DnsClient
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Runs DNS lookups for a list of domains and shows each answer as a row in the ResultView grid,
''' paired with the domain it came from. The record type is held in QueryType, which the Load
''' handler sets to "A", and the domain list is held in QueryDomains; the Run menu item reads
''' QueryType and dispatches to the A or MX lookup. Both lookup routines share the same shape: they
''' reject an empty list, clear the grid, then query each domain in turn, turning any failure into
''' an error row instead of stopping.
''' </summary>
Public Class MainWindow
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub RunToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunToolStripMenuItem.Click
        ' MainWindow_Load sets this to "A", so Run does an address lookup until another type is
        ' chosen.
        Select Case QueryType
            Case "A"
                LookupARecord()
            Case "MX"
                LookupMXRecord()
            Case "AAAA"
                MsgBox("Lookups of record type AAAA to be supported in a future release")
            Case "SPF"
                MsgBox("Lookups of record type SPF to be supported in a future release")
            Case Else
                MsgBox("Lookups of record type " & QueryType & " are currently unsupported")
        End Select
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        ResultView.Rows.Clear()
    End Sub

    Private Sub SearchParametersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchParametersToolStripMenuItem.Click
        ' ShowDialog is modal, so the main window waits until the parameters dialog closes.
        SearchParams.ShowDialog()
    End Sub

    Private Sub MainWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        QueryType = "A"
    End Sub

    Private Sub DNSServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DNSServerToolStripMenuItem.Click
        MsgBox("Feature Coming Soon")
    End Sub

    Private Sub LookupARecord()
        ' VB string comparison treats Nothing as equal to "", so the second test already catches
        ' both cases, and evaluating both sides with Or does not throw.
        If QueryDomains Is Nothing Or QueryDomains = "" Then
            MsgBox("You can not run a query on a blank domain list" & vbCrLf & "Go to options and specify Search Parameters before continuing")
            Exit Sub
        End If

        ' The cursor is set back to the arrow at the end, and failures for each domain are caught
        ' inside the loop, so lookup errors do not stop that reset from being reached.
        Me.Cursor = Cursors.WaitCursor
        ' Earlier results are removed so the grid holds only this run.
        ResultView.Rows.Clear()

        ' vbCrLf becomes a single Char here, so the list is split on the carriage return only.
        ' Each later piece keeps a leading line feed, which Domain.Trim removes before lookup and
        ' display.
        For Each Domain As String In QueryDomains.Split(vbCrLf)
            ' The Try sits inside the loop, so a failing domain only yields an error row and the
            ' remaining domains still run.
            Try
                ' Each returned address gets its own row, so a domain with three addresses fills
                ' three rows.
                For Each addr As IPAddress In LookupHost(Domain.Trim)
                    ResultView.Rows.Add(Domain.Trim, addr.ToString)
                Next addr
            Catch NXE As NXDomainException
                ResultView.Rows.Add(Domain.Trim, "Error: Domain Does Not Exist")
            Catch NDE As NoDataException
                ResultView.Rows.Add(Domain.Trim, "Error: Record Does Not Exist")
            Catch NDAe As NoDefinitiveAnswerException
                ResultView.Rows.Add(Domain.Trim, "Error: No Definitive Answer")
            Catch NODNS As NoDnsServersException
                ResultView.Rows.Add(Domain.Trim, "Error: No DNS Server Found to Process Request")
            Catch ex As Exception
                ResultView.Rows.Add(Domain.Trim, "Error: " & ex.Message)
            End Try
        Next Domain
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Mirrors LookupARecord step for step except for the lookup call and the row text, so a change
    ''' to splitting, validation or error handling in one usually belongs in the other.
    ''' </summary>
    Private Sub LookupMXRecord()
        If QueryDomains Is Nothing Or QueryDomains = "" Then
            MsgBox("You can not run a query on a blank domain list" & vbCrLf & "Go to options and specify Search Parameters before continuing")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ResultView.Rows.Clear()

        ' The list is split the same way as in the A lookup: on the carriage return only, with
        ' Trim dropping the leftover line feed.
        For Each Domain As String In QueryDomains.Split(vbCrLf)
            Try
                For Each mxh As MXHost In LookupMX(Domain.Trim)
                    ' Shows the preference before the host, e.g. preference 10 and host
                    ' mail.example.com become "10: mail.example.com".
                    ResultView.Rows.Add(Domain.Trim, mxh.Preference & ": " & mxh.HostName)
                Next mxh
            Catch NXE As NXDomainException
                ResultView.Rows.Add(Domain.Trim, "Error: Domain Does Not Exist")
            Catch NDE As NoDataException
                ResultView.Rows.Add(Domain.Trim, "Error: Record Does Not Exist")
            Catch NDAe As NoDefinitiveAnswerException
                ResultView.Rows.Add(Domain.Trim, "Error: No Definitive Answer")
            Catch NODNS As NoDnsServersException
                ResultView.Rows.Add(Domain.Trim, "Error: No DNS Server Found to Process Request")
            Catch ex As Exception
                ResultView.Rows.Add(Domain.Trim, "Error: " & ex.Message)
            End Try
        Next Domain

        Me.Cursor = Cursors.Arrow
    End Sub
End Class
