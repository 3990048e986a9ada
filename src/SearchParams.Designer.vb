<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchParams
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DomainsLabel = New System.Windows.Forms.Label()
        Me.DomainsTextBox = New System.Windows.Forms.TextBox()
        Me.QueryTypeLabel = New System.Windows.Forms.Label()
        Me.QueryTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'DomainsLabel
        '
        Me.DomainsLabel.AutoSize = True
        Me.DomainsLabel.Location = New System.Drawing.Point(12, 9)
        Me.DomainsLabel.Name = "DomainsLabel"
        Me.DomainsLabel.Size = New System.Drawing.Size(121, 13)
        Me.DomainsLabel.TabIndex = 0
        Me.DomainsLabel.Text = "Domains (one per line):"
        '
        'DomainsTextBox
        '
        Me.DomainsTextBox.Location = New System.Drawing.Point(12, 25)
        Me.DomainsTextBox.Multiline = True
        Me.DomainsTextBox.Name = "DomainsTextBox"
        Me.DomainsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DomainsTextBox.Size = New System.Drawing.Size(260, 160)
        Me.DomainsTextBox.TabIndex = 1
        '
        'QueryTypeLabel
        '
        Me.QueryTypeLabel.AutoSize = True
        Me.QueryTypeLabel.Location = New System.Drawing.Point(12, 197)
        Me.QueryTypeLabel.Name = "QueryTypeLabel"
        Me.QueryTypeLabel.Size = New System.Drawing.Size(69, 13)
        Me.QueryTypeLabel.TabIndex = 2
        Me.QueryTypeLabel.Text = "Record type:"
        '
        'QueryTypeComboBox
        '
        Me.QueryTypeComboBox.Items.AddRange(New Object() {"A", "MX", "AAAA", "SPF"})
        Me.QueryTypeComboBox.Location = New System.Drawing.Point(87, 194)
        Me.QueryTypeComboBox.Name = "QueryTypeComboBox"
        Me.QueryTypeComboBox.Size = New System.Drawing.Size(100, 21)
        Me.QueryTypeComboBox.TabIndex = 3
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(197, 192)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'SearchParams
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 227)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.QueryTypeComboBox)
        Me.Controls.Add(Me.QueryTypeLabel)
        Me.Controls.Add(Me.DomainsTextBox)
        Me.Controls.Add(Me.DomainsLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SearchParams"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Search Parameters"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DomainsLabel As System.Windows.Forms.Label
    Friend WithEvents DomainsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QueryTypeLabel As System.Windows.Forms.Label
    Friend WithEvents QueryTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button

End Class
