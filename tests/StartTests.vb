''' <summary>
''' Checks how the main window starts. It covers the state and boxes Load sets from settings, and
''' the first-run notice and Run value. It also checks the update window, which opens only when the
''' site serves another version.
''' </summary>
Public Class StartTests
    Inherits WindowTest

    <Fact>
    Public Sub LoadsMinimizedWithBoxesFromSettingsAndHidesOnFirstTick()
        Start("Completed", "NUMSet", "SHIFTSet")
        Assert.Equal(FormWindowState.Minimized, LoadedState)
        Assert.True(Window.chkNum.Checked)
        Assert.True(Window.chkShift.Checked)
        Assert.False(Window.chkCaps.Checked)
        ' With the network seen, the advert area stays shown.
        Assert.True(Window.Ad.Visible)
        Pump()
        ' The first tick hides the window to the tray.
        Assert.False(Window.Visible)
    End Sub

    <Fact>
    Public Sub FirstRunShowsTermsNoticeAddsRunValueAndSavesRunonce()
        Assert.Null(RunValue())
        ' Runonce "no" marks a first run, and the terms notice is the only box shown.
        Assert.Equal({"By using this software you agree to abide by the terms and conditions. You can view these by going File > Terms of use"}, Start("no"))
        Assert.Equal(Application.ExecutablePath, RunValue())
        Settings.Reload()
        Assert.Equal("Completed", Settings.Runonce)
        ' A fresh window, with Runonce now saved as Completed, shows no box.
        Window.Dispose()
        Window = New CaPNotifier
        Assert.Empty(Answer(AddressOf Window.Show))
    End Sub

    <Fact>
    Public Sub UpdateWindowOpensOnlyForAnotherSiteVersionAndCancelCloses()
        Start("Completed")
        Assert.Empty(Open("Updatewindow"))
        ' Disposing every window between starts lets Start run again in the same test.
        Dispose()
        ' A site that answers with an error leaves the start as it is, with no update window.
        SiteVersion(Nothing)
        Assert.Empty(Start("Completed"))
        Assert.Empty(Open("Updatewindow"))
        Dispose()
        SiteVersion("1.2.0.0")
        Start("Completed")
        Dim update = CType(Open("Updatewindow").Single(), Updatewindow)
        Assert.Empty(Browsed(AddressOf update.Cancel_Button.PerformClick))
        Assert.Equal(DialogResult.Cancel, update.DialogResult)
        Assert.Empty(Open("Updatewindow"))
    End Sub

End Class
