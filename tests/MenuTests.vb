Public Class MenuTests
    Inherits WindowTest

    Public Sub New()
        Start("Completed")
        Pump()
        ' The first tick hid the window to the tray: open it again, as the user does, to click in it.
        Window.Show()
    End Sub

    <Fact>
    Public Sub CheckForUpdatesSaysUpToDateOrOpensUpdateWindow()
        Assert.Equal({"This software is upto date"}, Answer(AddressOf Window.CheckForUpdatesToolStripMenuItem1.PerformClick))
        SiteVersion(Nothing)
        ' With Version.txt removed the site answers 404, and the error's message is shown in a
        ' box.
        Assert.Equal({"The remote server returned an error: (404) Not Found."}, Answer(AddressOf Window.CheckForUpdatesToolStripMenuItem1.PerformClick))
        SiteVersion("1.2.0.0")
        Assert.Empty(Answer(AddressOf Window.CheckForUpdatesToolStripMenuItem1.PerformClick))
        ' A different version shows no box but opens one update window.
        Assert.Single(Open("Updatewindow"))
    End Sub

    <Fact>
    Public Sub UpdateButtonClosesWithOkAndOpensDownloadAddress()
        SiteVersion("1.2.0.0")
        Window.CheckForUpdatesToolStripMenuItem1.PerformClick()
        Dim update = CType(Open("Updatewindow").Single(), Updatewindow)
        Dim pages = Browsed(AddressOf update.OK_Button.PerformClick)
        Assert.Equal(DialogResult.OK, update.DialogResult)
        Assert.Empty(Open("Updatewindow"))
        Assert.Matches("^http://www\.\w+\.com/software/CaPNotifier/download/\?type=update&version=1\.0\.0\.2$", pages.Single())
    End Sub

    <Fact>
    Public Sub SaveStoresBoxesAndStartOnStartupRunValue()
        Window.chkCaps.Checked = True
        Window.chkStartup.Checked = True
        Assert.Equal({"Your settings have been saved."}, Answer(AddressOf Window.save.PerformClick))
        Settings.Reload()
        Assert.Equal("yes", Settings.CAPsSet)
        ' An unticked box is saved as "no", not the empty text Start set.
        Assert.Equal("no", Settings.NUMSet)
        Assert.Equal("yes", Settings.STARTUPSet)
        ' The program's path is written under the Run key in the registry folder the harness set
        ' up.
        Assert.Equal(Application.ExecutablePath, RunValue())
        Window.chkStartup.Checked = False
        Answer(AddressOf Window.save.PerformClick)
        ' Saving with the box unticked removes the Run value.
        Assert.Null(RunValue())
    End Sub

    <Fact>
    Public Sub ShowCurrentStateGivesNumAndCapsLockAndCalibrateCompletes()
        ' Caps Lock is turned on for the check and turned off again in Finally, because the X
        ' server's lock state outlives the test.
        Press("key Caps_Lock")
        Try
            Assert.Equal({"Number lock is switched off", "Caps lock is switched on"}, Answer(AddressOf Window.force.PerformClick))
        Finally
            Press("key Caps_Lock")
        End Try
        Assert.Equal({"Calibration Complete."}, Answer(AddressOf Window.calibrate.PerformClick))
    End Sub

    <Fact>
    Public Sub TrayDoubleClickShowsWindowCloseHidesItAndExitCloses()
        Window.Hide()
        ' The double-click is raised by reflection through NotifyIcon's non-public
        ' OnMouseDoubleClick.
        Window.trayIcon.GetType().GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Window.trayIcon, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
        Assert.True(Window.Visible)
        Window.Close()
        ' Closing only hides the window; the Exit item disposes it.
        Assert.False(Window.Visible)
        Window.Show()
        Window.ExitToolStripMenuItem.PerformClick()
        Assert.True(Window.IsDisposed)
    End Sub

    <Fact>
    Public Sub MenusOpenTermsAboutAndUpdateLog()
        Window.TermsOfUseToolStripMenuItem.PerformClick()
        Window.AboutToolStripMenuItem.PerformClick()
        Window.UpdateLogToolStripMenuItem.PerformClick()
        Assert.Single(Open("Terms"))
        ' About_Load writes the program's version into Details.
        Assert.Contains("Version 1.1.1.0", CType(Open("About").Single(), About).Details.Text)
        Assert.Single(Open("Update_log"))
    End Sub

    <Fact>
    Public Sub ReportErrorDeveloperSiteAndDonateOpenTheirAddresses()
        Assert.Equal({"http://www.developer.example/software/CaPNotifier/improve"}, Browsed(AddressOf Window.errorreport.PerformClick))
        Assert.Equal({"http://www.developer.example"}, Browsed(AddressOf Window.GoToDeveloperSiteToolStripMenuItem.PerformClick))
        Assert.Equal({"http://www.developer.example/software/CaPNotifier/donate/index.php"}, Browsed(AddressOf Window.DonateToolStripMenuItem.PerformClick))
    End Sub

End Class
