<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Update_log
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
        Me.Versions = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'Versions
        '
        Me.Versions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Versions.Items.AddRange(New Object() {"Version 1.0.0.2", "Version 1.1.1.0"})
        Me.Versions.Name = "Versions"
        '
        'Update_log
        '
        Me.ClientSize = New System.Drawing.Size(300, 120)
        Me.Controls.Add(Me.Versions)
        Me.Name = "Update_log"
        Me.Text = "Update log"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Versions As System.Windows.Forms.ListBox

End Class
