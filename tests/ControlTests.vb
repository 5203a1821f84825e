''' <summary>The handlers that main_frm's controls lacked: moves to a position, settings and window.</summary>
Public Class ControlTests
    Inherits FormTests

    <Fact>
    Public Sub SlewMovesTheUnitToTheNewPosition()
        ' Starting at 5000 means the unit must travel 300 steps, and the result is checked in
        ' three places: the display, the stored LastPos setting and the unit's own memory.
        Connected("Position=5000")
        form.txtNewPos.Text = "5300"
        form.btnGoto.PerformClick()
        Assert.Equal("5300", form.txtCurrent.Text)
        Assert.Equal("5300", Setting("LastPos"))
        Assert.Equal(5300, Unit("Position"))
    End Sub

    <Fact>
    Public Sub SlewInHalfStepWithIgnoreAndTrackMovesTheUnitHalfAndKeepsThePosition()
        Connected("Position=5000")
        form.rdoHalf.Checked = True
        form.chkIgnore.Checked = True
        form.chkTrack.Checked = True
        form.txtNewPos.Text = "4700"
        form.btnGoto.PerformClick()
        ' The 300-step inward move is halved in half-step mode, so the unit lands at 4850, while
        ' Ignore and Track keep the displayed position at 5000.
        Assert.Equal(4850, Unit("Position"))
        Assert.Equal("5000", form.txtCurrent.Text)
    End Sub

    <Fact>
    Public Sub APresetButtonMovesTheUnitToItsPreset()
        ' The unit's Preset3 defaults to 3000, so the button needs no preset set up first.
        Connected("Position=5000")
        form.btnP3.PerformClick()
        Assert.Equal("3000", form.txtCurrent.Text)
        Assert.Equal(3000, Unit("Position"))
    End Sub

    <Fact>
    Public Sub SlewAndPresetMovesOutside0To65535AreRefused()
        Connected("Position=5000")
        ' 70000 is above 65535 and -1 is below 0, so each press should give one refusal message
        ' and leave the unit and LastPos at 5000.
        form.txtNewPos.Text = "70000"
        form.btnGoto.PerformClick()
        form.txtP2.Text = "-1"
        form.btnP2.PerformClick()
        Assert.Equal(2, Messages.Count)
        Assert.All(Messages, Sub(m) Assert.Equal("Please enter a numeric value between 0 and 65535", m))
        Assert.Equal(5000, Unit("Position"))
        Assert.Equal("5000", Setting("LastPos"))
    End Sub

    <Fact>
    Public Sub TheSpeedChosenIsStoredAndTheMovesSendIt()
        Connected()
        ' The unit's speed starts at 5, so reading 8 after the move shows that the move carried
        ' the chosen speed byte.
        form.TrackBar1.Value = 8
        Raise(form.TrackBar1, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal("8", Setting("FSpeed"))
        Assert.Equal("8", form.txtFSpeed.Text)
        form.txtNewPos.Text = "5100"
        form.btnGoto.PerformClick()
        Assert.Equal(8, Unit("Speed"))
    End Sub

    <Fact>
    Public Sub SwapStepModeAndDegreesAreStored()
        Connected()
        ' Each choice is stored as a string: RevDirs as 1 or 0, StepMode as 0 for half and 1 for
        ' full, and CorF as F or C.
        form.chkSwap.Checked = True
        form.rdoHalf.Checked = True
        form.rdoDegF.Checked = True
        Assert.Equal({"1", "0", "F"}, {Setting("RevDirs"), Setting("StepMode"), Setting("CorF")})
        form.chkSwap.Checked = False
        form.rdoFull.Checked = True
        form.rdoDegC.Checked = True
        Assert.Equal({"0", "1", "C"}, {Setting("RevDirs"), Setting("StepMode"), Setting("CorF")})
    End Sub

    <Fact>
    Public Sub ThePanelTrackBoxSwitchesTrackingAsTheOtherDoes()
        Connected()
        form.txtSlope.Text = "1"
        ' Each click flips tracking, so the second click must undo the first, both on the panel
        ' box and in the unit.
        Raise(form.chkTrack, "Click")
        Assert.True(form.chkTrack1.Checked)
        Assert.Equal(1, Unit("Tracking"))
        Raise(form.chkTrack, "Click")
        Assert.False(form.chkTrack1.Checked)
        Assert.Equal(0, Unit("Tracking"))
    End Sub

    <Fact>
    Public Sub TheExpandButtonShowsAndHidesTheTrainingPanel()
        Open().btnExp.PerformClick()
        ' The client width must pass GroupBox2's right edge when expanded and fall short of its
        ' left edge when collapsed, so the panel is either fully shown or fully hidden.
        Assert.True(form.ClientSize.Width > form.GroupBox2.Right)
        Assert.Equal("<<", form.btnExp.Text)
        form.btnExp.PerformClick()
        Assert.True(form.ClientSize.Width < form.GroupBox2.Left)
        Assert.Equal(">>", form.btnExp.Text)
    End Sub

    <Fact>
    Public Sub ExitDisconnectsAndClosesTheProgram()
        Connected().btnExit.PerformClick()
        ' The restored Connect caption shows that the button disconnected before the form was
        ' disposed.
        Assert.Equal("&Connect", form.btnConnect.Text)
        Assert.True(form.IsDisposed)
        Open().ExitToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutNamesTheProgramAndItsVersion()
        Open().AboutToolStripMenuItem.PerformClick()
        Assert.Equal({"ValdaniaFocus v1.1"}, Messages)
    End Sub

End Class
