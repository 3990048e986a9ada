Public Class SearchParams
    Private Sub SearchParams_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DomainsTextBox.Text = QueryDomains
        QueryTypeComboBox.Text = QueryType
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' MainWindow splits the list on vbCrLf, whatever line ends the text box uses.
        QueryDomains = String.Join(vbCrLf, DomainsTextBox.Lines)
        QueryType = QueryTypeComboBox.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
