' Runs a tray notifier that polls the lock keys and the Control, Shift and Alt keys on a timer,
' and shows a tray balloon when the state of a key the user chose to watch changes. Which keys are
' watched is kept in My.Settings as "yes" or "no" strings: save_Click writes them from the
' checkboxes, Load reads them back into the checkboxes, and every Timer1 tick reads them again.
' For each key a dynamic field holds the state just read and a fixed field holds the last state
' announced, and a balloon appears only when the two differ. Load and the update menu compare a
' version string downloaded over HTTP with thisversion, and the Run registry key is written so the
' program can start with Windows.
Imports Microsoft.Win32
Imports System.Net

Public Class CaPNotifier

    'stores the current state of CAPs lock in string capdynamic
    Dim numdynamic As String = "1"
    ''' <summary>
    ''' Each dynamic field holds "1" or "0" for the state read on the latest tick of a watched key;
    ''' Timer1 overwrites it before comparing, so the starting "1" is never compared.
    ''' </summary>
    Dim capdynamic As String = "1"
    Dim scrolldynamic As String = "1"
    Dim controldynamic As String = "1"
    Dim shiftdynamic As String = "1"
    Dim altdynamic As String = "1"


    ''' <summary>
    ''' Each fixed field holds the last state announced by a balloon. It starts at "2", which never
    ''' equals a read state of "0" or "1", so the first tick announces every watched key's current
    ''' state; e.g. with Caps Lock off, capdynamic "0" is compared with capfixed "2", an OFF balloon
    ''' shows and capfixed becomes "0".
    ''' </summary>
    Dim numfixed As String = "2"
    Dim capfixed As String = "2"
    Dim scrollfixed As String = "2"
    Dim controlfixed As String = "2"
    Dim shiftfixed As String = "2"
    Dim altfixed As String = "2"

    ''' <summary>
    ''' display starts unequal to fixed, so the first Timer1 tick hides the form and sets display to
    ''' "no". From then on the two match and the tick no longer hides it, so a form reopened from
    ''' the tray stays visible.
    ''' </summary>
    Dim display As String = "yes"
    Dim fixed As String = "no"

    ''' <summary>
    ''' The downloaded text is compared with this as an exact string, not parsed as a version, so
    ''' any difference at all opens the update window.
    ''' </summary>
    Dim thisversion As String = "1.1.1.0"

    ''' <summary>
    ''' String.Equals compares ordinally and case-sensitively, so a stored "Yes" does not count as
    ''' set.
    ''' </summary>
    Dim yes As String = "yes"
    Dim no As String = "no"

    Dim firstrun As String = My.Settings.ALTSet
    Dim FileName As String
    Dim FilePath
    Dim RegistryKey
    ''' <summary>
    ''' These copies are read once when the form is built and are used only by Load. Timer1 reads
    ''' My.Settings again on each tick, so saved changes apply without a restart.
    ''' </summary>
    Dim CAPsSET As String = My.Settings.CAPsSet
    Dim NUMSET As String = My.Settings.NUMSet
    Dim SCROLLSET As String = My.Settings.SCROLLSet
    Dim CONTROLSET As String = My.Settings.CONTROLSet
    Dim SHIFTSET As String = My.Settings.SHIFTSet
    Dim ALTSET As String = My.Settings.ALTSet
    Dim STARTUP As String = My.Settings.STARTUPSet
    ''' <summary>
    ''' Load compares this with "no", so the notice and the startup entry happen only while the
    ''' stored value is exactly "no"; afterwards it holds "Completed".
    ''' </summary>
    Dim Runonce As String = My.Settings.Runonce

    Private Sub CaPNotifier_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The form starts minimized, and the first Timer1 tick then hides it, leaving only the
        ' tray icon.
        Me.WindowState = FormWindowState.Minimized

        If String.Equals(NUMSET, yes) Then
            chkNum.Checked = True
        End If

        If String.Equals(CAPsSET, yes) Then
            chkCaps.Checked = True
        End If

        If String.Equals(SCROLLSET, yes) Then
            chkScroll.Checked = True
        End If

        If String.Equals(CONTROLSET, yes) Then
            chkControl.Checked = True
        End If

        If String.Equals(SHIFTSET, yes) Then
            chkShift.Checked = True
        End If

        If String.Equals(ALTSET, yes) Then
            chkAlt.Checked = True
        End If

        If String.Equals(STARTUP, yes) Then
            chkStartup.Checked = True
        End If

        If String.Equals(Runonce, no) Then
            MsgBox("By using this software you agree to abide by the terms and conditions. You can view these by going File > Terms of use", MsgBoxStyle.Exclamation)
            ' OpenSubKey returns Nothing if the key is missing, and writing under LocalMachine
            ' needs write access to that key: without it the entry is left out and Runonce is still
            ' saved. The value name is the product name, which is the same one save_Click sets or
            ' deletes.
            Try
                AddCurrentKey(Application.ProductName, Application.ExecutablePath)
            Catch ex As System.Security.SecurityException
            End Try
            My.Settings.Runonce = "Completed"
            My.Settings.Save()
        End If

        ' Version check at startup. It runs only when a network is reported, and a failed download
        ' ends Load quietly, while the menu check shows the error.
        If My.Computer.Network.IsAvailable = True Then

            Dim myWebClient As New WebClient
            Dim versionnumber As String

            ' A site that cannot be reached or answers with an error skips the check.
            Try
                versionnumber = myWebClient.DownloadString("http://www.developer.example/software/CaPNotifier/download/Version.txt")
            Catch ex As WebException
                Exit Sub
            End Try


            If Not String.Equals(versionnumber, thisversion) Then
                Updatewindow.Show()
            End If

        Else
            ' Ad is hidden only on this branch. When a network is reported it is left as it is,
            ' even if the download then fails.
            Ad.Hide()
        End If



    End Sub

    Private Sub TermsOfUseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TermsOfUseToolStripMenuItem.Click
        Terms.Show()
    End Sub




    Private Sub trayIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trayIcon.MouseDoubleClick
        ' Show is needed because FormClosing and Timer1 hide the form, and setting WindowState
        ' undoes the minimized state that Load and FormClosing set.
        Me.Show()
        Me.WindowState = FormWindowState.Normal

    End Sub

    Private Sub CaPNotifier_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Every close request but Exit's, which removes this handler first, is cancelled, so the
        ' form hides to the tray and the process keeps running.
        e.Cancel = True

        Me.WindowState = FormWindowState.Minimized

        Me.Hide()

    End Sub


    ''' <summary>
    ''' Reports only Num Lock and Caps Lock, in two message boxes shown one after the other, and
    ''' reads the keyboard directly rather than the stored fields.
    ''' </summary>
    Private Sub force_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles force.Click
        If My.Computer.Keyboard.NumLock Then
            MsgBox("Number lock is switched on", vbInformation, Me.Text)
        Else
            MsgBox("Number lock is switched off", vbInformation, Me.Text)
        End If
        If My.Computer.Keyboard.CapsLock Then
            MsgBox("Caps lock is switched on", vbInformation, Me.Text)
        Else
            MsgBox("Caps lock is switched off", vbInformation, Me.Text)
        End If
    End Sub

    ''' <summary>
    ''' Records the current Num Lock and Caps Lock states in numdynamic and capdynamic. Scroll Lock
    ''' and the modifier keys are left alone.
    ''' </summary>
    Private Sub calibrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calibrate.Click
        If My.Computer.Keyboard.NumLock Then
            numdynamic = "1"
        Else
            numdynamic = "0"
        End If
        If My.Computer.Keyboard.CapsLock Then
            capdynamic = "1"
        Else
            capdynamic = "0"
        End If
        MsgBox("Calibration Complete.", vbInformation, Me.Text)
    End Sub


    ''' <summary>
    ''' For each key whose setting is "yes", reads the live state into the dynamic field and
    ''' compares it with the fixed field. When they differ it shows a balloon with a 1000 ms timeout
    ''' and copies the new state into fixed, so each change is announced once. Keys set to "no" are
    ''' not read, so their fixed field keeps its old value, and a change made while a key was
    ''' unwatched is announced on the first tick after watching is turned back on.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        If Not String.Equals(display, fixed) Then
            Me.Hide()
            display = "no"
        End If

        Dim Caps As String = My.Settings.CAPsSet
        Dim NumLockSet As String = My.Settings.NUMSet
        Dim Scroll As String = My.Settings.SCROLLSet
        Dim Control As String = My.Settings.CONTROLSet
        Dim Shift As String = My.Settings.SHIFTSet
        Dim Alt As String = My.Settings.ALTSet

        If String.Equals(Caps, yes) Then
            If My.Computer.Keyboard.CapsLock Then
                capdynamic = "1"
            Else
                capdynamic = "0"
            End If

            If String.Equals(capfixed, capdynamic) Then
                'nothing 
            Else
                If My.Computer.Keyboard.CapsLock Then
                    trayIcon.ShowBalloonTip(1000, "Caps Lock", "Caps lock was switched ON", ToolTipIcon.Info)
                    capfixed = "1"
                Else
                    capfixed = "0"
                    trayIcon.ShowBalloonTip(1000, "Caps Lock", "Caps lock was switched OFF", ToolTipIcon.Info)
                End If
            End If

        End If

        If String.Equals(NumLockSet, yes) Then
            If My.Computer.Keyboard.NumLock Then
                numdynamic = "1"
            Else
                numdynamic = "0"
            End If

            If String.Equals(numfixed, numdynamic) Then
                'nothing
            Else
                If My.Computer.Keyboard.NumLock Then
                    numfixed = "1"
                    trayIcon.ShowBalloonTip(1000, "Number Lock", "Number lock was switched ON", ToolTipIcon.Info)

                Else
                    numfixed = "0"
                    trayIcon.ShowBalloonTip(1000, "Number Lock", "Number lock was switched OFF", ToolTipIcon.Info)
                End If
            End If
        End If

        If String.Equals(Scroll, yes) Then
            If My.Computer.Keyboard.ScrollLock Then
                scrolldynamic = "1"
            Else
                scrolldynamic = "0"
            End If

            If String.Equals(scrollfixed, scrolldynamic) Then
                'nothing 
            Else
                If My.Computer.Keyboard.ScrollLock Then
                    trayIcon.ShowBalloonTip(1000, "Scroll Lock", "Scroll lock was switched ON", ToolTipIcon.Info)
                    scrollfixed = "1"
                Else
                    scrollfixed = "0"
                    trayIcon.ShowBalloonTip(1000, "Scroll Lock", "Scroll lock was switched OFF", ToolTipIcon.Info)
                End If
            End If

        End If


        ' Control, Shift and Alt are announced on both press and release. Only the state at each
        ' tick is seen, so a press and release that both fall between two ticks give no balloon.
        If String.Equals(Control, yes) Then
            If My.Computer.Keyboard.CtrlKeyDown Then
                controldynamic = "1"
            Else
                controldynamic = "0"
            End If

            If String.Equals(controlfixed, controldynamic) Then
                'nothing 
            Else
                If My.Computer.Keyboard.CtrlKeyDown Then
                    trayIcon.ShowBalloonTip(1000, "Control Key", "Control Key Is SUPRESSED", ToolTipIcon.Info)
                    controlfixed = "1"
                Else
                    controlfixed = "0"
                    trayIcon.ShowBalloonTip(1000, "Control Key", "Control Key is RELEASED", ToolTipIcon.Info)
                End If
            End If

        End If

        If String.Equals(Shift, yes) Then
            If My.Computer.Keyboard.ShiftKeyDown Then
                shiftdynamic = "1"
            Else
                shiftdynamic = "0"
            End If

            If String.Equals(shiftfixed, shiftdynamic) Then
                'nothing 
            Else
                If My.Computer.Keyboard.ShiftKeyDown Then
                    trayIcon.ShowBalloonTip(1000, "Shift Key", "Shift Key Is SUPRESSED", ToolTipIcon.Info)
                    shiftfixed = "1"
                Else
                    shiftfixed = "0"
                    trayIcon.ShowBalloonTip(1000, "Shift Key", "Shift Key is RELEASED", ToolTipIcon.Info)
                End If
            End If

        End If

        If String.Equals(Alt, yes) Then
            If My.Computer.Keyboard.AltKeyDown Then
                altdynamic = "1"
            Else
                altdynamic = "0"
            End If

            If String.Equals(altfixed, altdynamic) Then
                'nothing 
            Else
                If My.Computer.Keyboard.AltKeyDown Then
                    trayIcon.ShowBalloonTip(1000, "Alt Key", "Alt Key Is SUPRESSED", ToolTipIcon.Info)
                    altfixed = "1"
                Else
                    altfixed = "0"
                    trayIcon.ShowBalloonTip(1000, "Alt Key", "Alt Key is RELEASED", ToolTipIcon.Info)
                End If
            End If

        End If


    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' With the handler removed, the Close that follows is not cancelled, so the form closes
        ' instead of hiding to the tray.
        RemoveHandler MyBase.FormClosing, AddressOf CaPNotifier_FormClosing
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    Private Sub GoToDeveloperSiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoToDeveloperSiteToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.developer.example")
    End Sub

    Private Sub errorreport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles errorreport.Click
        System.Diagnostics.Process.Start("http://www.developer.example/software/CaPNotifier/improve")
    End Sub

    Private Sub DonateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.developer.example/software/CaPNotifier/donate/index.php")
    End Sub

    Private Sub UpdateLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateLogToolStripMenuItem.Click
        Update_log.Show()
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem1.Click
        ' Same check as in Load, but the user is always told the outcome: the error message, the
        ' update window, an up-to-date notice or a no-network notice.
        If My.Computer.Network.IsAvailable = True Then

            Dim myWebClient As New WebClient
            Dim versionnumber As String

            Try
                versionnumber = myWebClient.DownloadString("http://www.developer.example/software/CaPNotifier/download/Version.txt")
            Catch ex As WebException
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Exit Sub
            End Try


            If Not String.Equals(versionnumber, thisversion) Then
                Updatewindow.Show()
            Else
                MsgBox("This software is upto date", MsgBoxStyle.Information)
            End If

        Else
            MsgBox("Sorry a internet connection could not be detected. Please check and try again", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Each checkbox is stored as "yes" or "no" in My.Settings. Timer1 reads these in-memory
    ''' values, so a choice takes effect on its next tick, and My.Settings.Save below keeps it for
    ''' the next start.
    ''' </summary>
    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        'sets if numlock in the system needs to be alerted
        If chkNum.CheckState = CheckState.Checked Then
            My.Settings.NUMSet = yes
        Else
            My.Settings.NUMSet = no
        End If

        If chkCaps.CheckState = CheckState.Checked Then
            My.Settings.CAPsSet = yes
        Else
            My.Settings.CAPsSet = no
        End If

        If chkScroll.CheckState = CheckState.Checked Then
            My.Settings.SCROLLSet = yes
        Else
            My.Settings.SCROLLSet = no
        End If

        If chkControl.CheckState = CheckState.Checked Then
            My.Settings.CONTROLSet = yes
        Else
            My.Settings.CONTROLSet = no
        End If

        If chkShift.CheckState = CheckState.Checked Then
            My.Settings.SHIFTSet = yes
        Else
            My.Settings.SHIFTSet = no
        End If

        If chkAlt.CheckState = CheckState.Checked Then
            My.Settings.ALTSet = yes
        Else
            My.Settings.ALTSet = no
        End If

        ' The registry is written before My.Settings.Save. Without write access to the Run key,
        ' the user is told, STARTUPSet stays as it was and the other choices are still saved.
        Try
            If chkStartup.CheckState = CheckState.Checked Then
                ' SetValue replaces any value with the same name, so saving again with Startup
                ' ticked still leaves a single entry.
                AddCurrentKey(Application.ProductName, Application.ExecutablePath)
                My.Settings.STARTUPSet = yes
            Else
                ' DeleteValue is called with False, so unticking Startup when there is no entry
                ' does not throw.
                RemoveCurrentKey(Application.ProductName)
                My.Settings.STARTUPSet = no
            End If
        Catch ex As System.Security.SecurityException
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        My.Settings.Save()

        MsgBox("Your settings have been saved.", MsgBoxStyle.Exclamation)
    End Sub
    ''' <summary>
    ''' Opens the Run key under LocalMachine for writing, stores path under name and closes the
    ''' handle. Callers catch only SecurityException.
    ''' </summary>
    Private Sub AddCurrentKey(ByVal name As String, ByVal path As String)
        Dim currentKey As RegistryKey
        ' The Run key that Load and save_Click write. It is Nothing if that key is missing.
        currentKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        currentKey.SetValue(name, path)
        currentKey.Close()
    End Sub

    ''' <summary>
    ''' Opens the same Run key for writing, removes the value called name if it is there, and closes
    ''' the handle.
    ''' </summary>
    Private Sub RemoveCurrentKey(ByVal name As String)
        Dim currentKey As RegistryKey
        currentKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        currentKey.DeleteValue(name, False)
        currentKey.Close()
    End Sub
End Class
