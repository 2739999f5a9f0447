''' <summary>
''' Update prompt dialog: OK sets an OK result, closes the form and opens the update download page
''' in the browser, while Cancel only sets Cancel and closes.
''' </summary>
Public Class Updatewindow

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
        ' The page opens only after Close is called, and the query string asks for the update
        ' download.
        Process.Start("http://www.mivenex.com/software/CaPNotifier/download/?type=update&version=1.0.0.2")
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
