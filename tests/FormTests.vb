Imports System.Linq
Imports System.Windows.Forms
Imports Xunit

' The forms share QueryType and QueryDomains, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives MainWindow through its menu items and checks the result grid or the shared QueryType and
''' QueryDomains it acts on.
''' </summary>
Public Class MainWindowTests
    ' The grid's rows as "domain: result", sorted, without the grid's empty new row.
    Private Shared Function Rows(ByVal Window As MainWindow) As String()
        ' Cell 0 holds the domain and cell 1 the result, and sorting lets the tests compare
        ' against fixed arrays whatever order the rows were added in.
        Return Window.ResultView.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value & ": " & r.Cells(1).Value)).OrderBy(Function(s) s).ToArray()
    End Function

    Private Shared Function Run(ByVal Type As String, ParamArray Domains As String()) As String()
        Using Window As New MainWindow
            Window.Show()
            ' Set after Show, because showing the window resets QueryType to "A", as
            ' OpeningTheWindowSetsTypeA checks.
            QueryType = Type
            QueryDomains = String.Join(vbCrLf, Domains)
            ' The grid is read straight after the click, so the test relies on the run filling it
            ' before PerformClick returns.
            Window.RunToolStripMenuItem.PerformClick()
            Return Rows(Window)
        End Using
    End Function

    <Fact>
    Public Sub OpeningTheWindowSetsTypeA()
        ' Starting from "MX" means the assertion can pass only if showing the window changed the
        ' value.
        QueryType = "MX"
        Using Window As New MainWindow
            Window.Show()
            Assert.Equal("A", QueryType)
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheGrid()
        Using Window As New MainWindow
            Window.Show()
            ' A row is added by hand so that Clear has something to remove without any DNS lookup.
            Window.ResultView.Rows.Add("one.dnscheck.test", "192.0.2.3")
            Window.ClearToolStripMenuItem.PerformClick()
            Assert.Empty(Rows(Window))
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ' No Using here: closing a form shown with Show disposes it, which is what the assertion
        ' checks.
        Dim Window As New MainWindow
        Window.Show()
        Window.ExitToolStripMenuItem.PerformClick()
        Assert.True(Window.IsDisposed)
    End Sub

    <Fact>
    Public Sub RunAGivesARowPerAddressAndAnErrorRowPerFailedDomain()
        ' These expected rows assume a DNS server that holds the dnscheck.test names, where two
        ' addresses give two rows for one domain and each failed domain gives one error row.
        Assert.Equal({"example.com: Error: No Definitive Answer",
                      "mx.dnscheck.test: Error: Record Does Not Exist",
                      "none.dnscheck.test: Error: Domain Does Not Exist",
                      "two.dnscheck.test: 192.0.2.1",
                      "two.dnscheck.test: 192.0.2.2"},
                     Run("A", "two.dnscheck.test", "none.dnscheck.test", "mx.dnscheck.test", "example.com"))
        ' A failure outside the listed DNS errors still gets a row, with its detail.
        Dim TooLong As String = New String("a"c, 64) & ".dnscheck.test"
        ' Sixty-four characters exceed the 63-byte DNS label limit, so the lookup fails with the
        ' library's own message, which may go on after the checked prefix.
        Assert.StartsWith(TooLong & ": Error: Label '1' is longer than 63 bytes.", Run("A", TooLong).Single)
    End Sub

    <Fact>
    Public Sub RunMXGivesPreferenceAndHost()
        ' Each MX row shows the preference, then the host.
        Assert.Equal({"mx.dnscheck.test: 10: mail1.dnscheck.test", "mx.dnscheck.test: 20: mail2.dnscheck.test"},
                     Run("MX", "mx.dnscheck.test"))
    End Sub
End Class

Public Class DialogTests
    <Fact>
    Public Sub SearchParamsOKStoresTheLinesAndType()
        Using Dialog As New SearchParams
            Dialog.Show()
            ' The text uses bare vbLf, so the assertion below checks that OK rejoins the lines
            ' with vbCrLf.
            Dialog.DomainsTextBox.Text = "one.dnscheck.test" & vbLf & "two.dnscheck.test"
            Dialog.QueryTypeComboBox.Text = "MX"
            Dialog.OK_Button.PerformClick()
        End Using
        ' The values are checked after the dialog is disposed, since they live in the shared
        ' module.
        Assert.Equal("one.dnscheck.test" & vbCrLf & "two.dnscheck.test", QueryDomains)
        Assert.Equal("MX", QueryType)
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheProgramVersion()
        Using About As New AboutBox1
            About.Show()
            ' The label holds "Version " before the number, so only containment is checked.
            Assert.Contains(GetType(MainWindow).Assembly.GetName().Version.ToString, About.LabelVersion.Text)
        End Using
    End Sub
End Class
