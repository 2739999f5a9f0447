' Stand-in for Process.Start with a web address, compiled in only where the build is not on Windows.
' Mono 6.8 finds xdg-open for an address and then fails without running it, so this hands the
' address to xdg-open with Visual Basic's Shell. The program's calls bind to this class unchanged.
Namespace Global.System.Diagnostics

    Friend Class Process

        Public Shared Sub Start(ByVal fileName As String)
            Shell("xdg-open """ & fileName & """", AppWinStyle.NormalFocus)
        End Sub

    End Class

End Namespace
