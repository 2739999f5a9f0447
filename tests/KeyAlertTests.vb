''' <summary>Balloons for keys pressed on the X server, as Timer1_Tick polls them.</summary>
Public Class KeyAlertTests
    Inherits WindowTest

    <Fact>
    Public Sub WatchedLockKeyGivesOnThenOffBalloon()
        ' Only Caps Lock is watched, and Pump lets a tick run before any key is pressed.
        Start("Completed", "CAPsSet")
        Pump()
        Press("key Caps_Lock")
        Press("key Caps_Lock")
        ' The first OFF comes from the tick before any press; each press then adds one balloon for
        ' the new state.
        Assert.Equal({"Caps Lock: Caps lock was switched OFF", "Caps Lock: Caps lock was switched ON", "Caps Lock: Caps lock was switched OFF"}, Balloons)
    End Sub

    <Fact>
    Public Sub WatchedModifierGivesSupressedThenReleasedBalloon()
        Start("Completed", "SHIFTSet")
        Pump()
        Press("keydown shift")
        Press("keyup shift")
        ' Spelling and case must match the program's balloon text exactly.
        Assert.Equal({"Shift Key: Shift Key is RELEASED", "Shift Key: Shift Key Is SUPRESSED", "Shift Key: Shift Key is RELEASED"}, Balloons)
    End Sub

    <Fact>
    Public Sub UnwatchedKeyAndUnchangedStateGiveNoFurtherBalloon()
        Start("Completed", "NUMSet")
        Pump()
        Press("key Caps_Lock")
        Press("key Caps_Lock")
        ' The Caps Lock presses give nothing because only Number Lock is watched, and its
        ' unchanged state gives no second balloon.
        Assert.Equal({"Number Lock: Number lock was switched OFF"}, Balloons)
    End Sub

    <Fact>
    Public Sub SavedSettingTakesEffectOnNextTick()
        Start("Completed")
        Pump()
        Assert.Empty(Balloons)
        ' The window is shown again before its box is ticked and saved, and the next tick picks up
        ' the saved setting.
        Window.Show()
        Window.chkScroll.Checked = True
        Answer(AddressOf Window.save.PerformClick)
        Pump()
        Assert.Equal({"Scroll Lock: Scroll lock was switched OFF"}, Balloons)
    End Sub

End Class
