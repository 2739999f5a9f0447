Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Caps_Lock_Key_Version_1.CaPNotifier
        End Sub

    End Class

End Namespace
