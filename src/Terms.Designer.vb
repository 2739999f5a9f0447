<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Terms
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
        Me.TermsText = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TermsText
        '
        Me.TermsText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TermsText.Multiline = True
        Me.TermsText.Name = "TermsText"
        Me.TermsText.ReadOnly = True
        Me.TermsText.Text = "Terms of use" & vbCrLf & vbCrLf & "This software is free to use and to give to others. It is given as it is, " & _
            "with no warranty of any kind, and its developer is not liable for any loss that comes from its use."
        '
        'Terms
        '
        Me.ClientSize = New System.Drawing.Size(400, 200)
        Me.Controls.Add(Me.TermsText)
        Me.Name = "Terms"
        Me.Text = "Terms of use"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TermsText As System.Windows.Forms.TextBox

End Class
