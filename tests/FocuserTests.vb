Imports System.Drawing

''' <summary>The jobs main_frm already handled: start, connect, moves, position, presets, settings and view.</summary>
Public Class FocuserTests
    Inherits FormTests

    ''' <summary>
    ''' A left-button single press at (0, 0) with no wheel delta; the move tests pass it to both
    ''' MouseDown and MouseUp.
    ''' </summary>
    Private Shared ReadOnly Press As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)

    <Fact>
    Public Sub StartRegistersTheDriverAndSeedsOnlyMissingSettings()
        ' Two settings are stored before the first start. FSpeed must survive as 7, but IsTemp is
        ' expected back as 0, so start rewrites that key even when it is present.
        Store("FSpeed", "7")
        Store("IsTemp", "1")
        Open()
        Assert.True(form.Visible)
        Assert.True(Profile().IsRegistered("ASCOM.QuavaRen.Focuser"))
        Assert.Equal("7", Setting("FSpeed"))
        Assert.Equal("1000", Setting("Preset1"))
        Assert.Equal("0", Setting("IsTemp"))
        Assert.False(form.Focus_In.Enabled)
        Assert.False(form.tmrTemp.Enabled)
    End Sub

    <Fact>
    Public Sub ConnectWithoutTheUnitSaysSoAndKeepsTheControlsDisabled()
        ' The harness constructor sets this back to 0 for each test, so only this test sees an
        ' unplugged unit.
        Environment.SetEnvironmentVariable("FOCUSER_UNIT_UNPLUGGED", "1")
        Open().btnConnect.PerformClick()
        Assert.Equal({"No ValdaniaFocus Unit Detected."}, Messages)
        Assert.False(form.Focus_In.Enabled)
        Assert.NotEqual("Connected", form.btnConnect.Text)
    End Sub

    <Fact>
    Public Sub ConnectShowsTheUnitAndASecondClickDisconnects()
        Store("RevDirs", "1")
        ' The unit memory is written before Connect, so every box below is filled from it. Presets
        ' 1, 2 and 4 come from the profile defaults, and Preset 3 comes from the unit's 2000.
        Connected("Speed=7" & vbLf & "Position=1234" & vbLf & "Preset3=2000" & vbLf & "Slope=25" & vbLf & "SlopeDir=0")
        Assert.Equal(7, form.TrackBar1.Value)
        Assert.Equal({"1", "1", "0"}, {form.lblFirm1.Text, form.lblFirm2.Text, form.lblFirm3.Text})
        Assert.Equal({"1000", "2000", "2000", "4000"}, {form.txtP1.Text, form.txtP2.Text, form.txtP3.Text, form.txtP4.Text})
        Assert.Equal("1234", form.txtCurrent.Text)
        Assert.Equal("1234", Setting("LastPos"))
        ' The unit keeps slope in tenths with a separate sign flag: Slope=25 with SlopeDir=0 reads
        ' as -2.5.
        Assert.Equal("-2.5", form.txtSlope.Text)
        Assert.Equal("10", form.txtSteps.Text)
        Assert.True(form.rdoFull.Checked)
        ' chkSwap follows RevDirs=1, which was stored in the profile before opening, not in the
        ' unit.
        Assert.True(form.chkSwap.Checked And form.rdoCont.Checked)
        Assert.True(form.Focus_In.Enabled)
        Assert.Equal("Connected", form.btnConnect.Text)

        ' The same button toggles. A second click disables the move controls and stops both
        ' timers.
        form.btnConnect.PerformClick()
        Assert.Equal("&Connect", form.btnConnect.Text)
        Assert.False(form.Focus_In.Enabled)
        Assert.False(form.tmrTemp.Enabled Or form.tmrCurrent.Enabled)
    End Sub

    <Fact>
    Public Sub FocusInAndOutStepTheUnitAndThePosition()
        Connected("Position=5000")
        form.rdoStep.Checked = True
        form.txtSteps.Text = "500"
        ' In step mode Focus_In subtracts the step count: 5000 - 500 = 4500. The result lands in
        ' the box, the profile and the unit alike.
        Raise(form.Focus_In, "MouseDown", Press)
        Assert.Equal("4500", form.txtCurrent.Text)
        Assert.Equal("4500", Setting("LastPos"))
        Assert.Equal(4500, Unit("Position"))
        Raise(form.Focus_Out, "MouseDown", Press)
        Assert.Equal("5000", form.txtCurrent.Text)
        Assert.Equal(5000, Unit("Position"))
    End Sub

    <Fact>
    Public Sub AStepMoveSendsItsCountHighByteFirstAndHalvesItInHalfStep()
        Connected("Position=5000")
        form.rdoStep.Checked = True
        ' With Ignore and Track checked, the unit moves but txtCurrent stays at 5000, as checked
        ' below.
        form.chkIgnore.Checked = True
        form.chkTrack.Checked = True
        form.txtSteps.Text = "500"
        Raise(form.Focus_Out, "MouseDown", Press)
        Assert.Equal(5500, Unit("Position"))
        Assert.Equal("5000", form.txtCurrent.Text)

        form.rdoHalf.Checked = True
        Store("StepMode", "0")
        ' Half step halves the count, so the unit goes from 5500 down by 250 to 5250.
        Raise(form.Focus_In, "MouseDown", Press)
        Assert.Equal(5250, Unit("Position"))
    End Sub

    <Fact>
    Public Sub AStepCountOutside1To999IsRefusedAndNothingMoves()
        Connected("Position=5000")
        form.rdoStep.Checked = True
        ' 1000 is just above the accepted 1 to 999. Together with 0 below it, this gives two
        ' refusals with the same text and no move.
        form.txtSteps.Text = "1000"
        Raise(form.Focus_Out, "MouseDown", Press)
        form.txtSteps.Text = "0"
        Raise(form.Focus_In, "MouseDown", Press)
        Assert.Equal(2, Messages.Count)
        Assert.All(Messages, Sub(m) Assert.Equal("Please enter a value between 1 and 999 in the Steps input field.", m))
        Assert.Equal(5000, Unit("Position"))
        Assert.Equal("5000", Setting("LastPos"))
    End Sub

    <Fact>
    Public Sub ContinuousMovesRunFromMouseDownToMouseUp()
        Connected("Position=5000")
        form.rdoCont.Checked = True
        Raise(form.Focus_Out, "MouseDown", Press)
        ' The pause lets a continuous move run until MouseUp. Only the direction of the change is
        ' checked, not the distance.
        Threading.Thread.Sleep(400)
        Raise(form.Focus_Out, "MouseUp", Press)
        Dim afterOut As Integer = Unit("Position")
        Assert.True(afterOut > 5000)
        Raise(form.Focus_In, "MouseDown", Press)
        Threading.Thread.Sleep(400)
        Raise(form.Focus_In, "MouseUp", Press)
        Assert.True(Unit("Position") < afterOut)
    End Sub

    <Fact>
    Public Sub TheCurrentPositionIsStoredBySetAndOnLeavingWithin0To65535()
        Connected()
        ' Set and leaving the box both store the position, and both accept 0 to 65535.
        form.txtCurrent.Text = "1234"
        form.btnSet.PerformClick()
        Assert.Equal("1234", Setting("LastPos"))
        form.txtCurrent.Text = "4321"
        Raise(form.txtCurrent, "Leave")
        Assert.Equal("4321", Setting("LastPos"))
        ' 70000 is refused once by Set and once by Leave, hence two messages. LastPos keeps 4321.
        form.txtCurrent.Text = "70000"
        form.btnSet.PerformClick()
        Raise(form.txtCurrent, "Leave")
        Assert.Equal(2, Messages.Count)
        Assert.Equal("4321", Setting("LastPos"))

        ' tmrCurrent copies LastPos from the profile back into the box on each tick.
        Store("LastPos", "777")
        Raise(form.tmrCurrent, "Tick")
        Assert.Equal("777", form.txtCurrent.Text)
    End Sub

    <Fact>
    Public Sub LeavingAPresetStoresTheValidOnesAndSendsAllFourOnlyWhenAllAreValid()
        Connected()
        form.txtP1.Text = "1500"
        ' Leaving any preset checks all four. Preset 3 at 0 is refused and named in the message.
        ' The valid Preset 1 is still stored, but the unit keeps its old 1000 because not all four
        ' were valid.
        form.txtP3.Text = "0"
        Raise(form.txtP1, "Leave")
        Assert.Equal({"Please enter a numeric value between 1 and 65535  (Preset 3)"}, Messages)
        Assert.Equal("1500", Setting("Preset1"))
        Assert.Equal("3000", Setting("Preset3"))
        Assert.Equal(1000, Unit("Preset1"))

        ' 65535 is accepted as the top of the range, and only then are all four sent to the unit.
        form.txtP3.Text = "65535"
        Raise(form.txtP3, "Leave")
        Assert.Equal({1500, 2000, 65535, 4000}, {Unit("Preset1"), Unit("Preset2"), Unit("Preset3"), Unit("Preset4")})
    End Sub

    <Fact>
    Public Sub StepSizeIgnoreAndDisableAreStored()
        Connected()
        form.txtSize.Text = "50"
        Raise(form.txtSize, "Leave")
        ' 101 is one above the 1 to 100 range, so StepSize keeps the 50 from the first leave.
        form.txtSize.Text = "101"
        Raise(form.txtSize, "Leave")
        Assert.Equal({"Please enter a numeric value between 1 and 100"}, Messages)
        Assert.Equal("50", Setting("StepSize"))
        form.chkIgnore.Checked = True
        form.chkDisable.Checked = True
        Assert.Equal({"1", "1"}, {Setting("Ignore"), Setting("Disable")})
        ' Both boxes are stored in the profile, but only Ignore is checked in the unit memory.
        Assert.Equal(1, Unit("Ignore"))
    End Sub

    <Fact>
    Public Sub TheSlopeGoesToTheUnitAndOutOfRangeGoesBackTo0()
        Connected()
        form.txtSlope.Text = "-2.5"
        ' -2.5 goes to the unit as 25 with SlopeDir 0 and starts the temperature timer.
        Raise(form.txtSlope, "LostFocus")
        Assert.Equal("-2.5", Setting("Slope"))
        Assert.Equal({25, 0}, {Unit("Slope"), Unit("SlopeDir")})
        Assert.True(form.tmrTemp.Enabled)
        form.txtSlope.Text = "21"
        Raise(form.txtSlope, "LostFocus")
        ' A value that is not a number gets a different message, citing -100 to 100, from the
        ' out-of-range 21. Both reset the box to 0 and leave the stored -2.5.
        form.txtSlope.Text = "steep"
        Raise(form.txtSlope, "LostFocus")
        Assert.Equal({"Please enter a numeric value between -20 and 20", "Please enter a numeric value between -100 and 100"}, Messages)
        Assert.Equal("0", form.txtSlope.Text)
        Assert.Equal("-2.5", Setting("Slope"))
    End Sub

    <Fact>
    Public Sub TrackSendsTheSlopeThenSwitchesTrackingOnAndOff()
        Connected()
        form.txtSlope.Text = "3"
        ' Turning tracking on sends the slope first: 3 becomes 30 with SlopeDir 1. A second click
        ' switches tracking off in the unit and the profile.
        Raise(form.chkTrack1, "Click")
        Assert.True(form.chkTrack1.Checked And form.chkTrack.Checked)
        Assert.Equal({30, 1, 1}, {Unit("Slope"), Unit("SlopeDir"), Unit("Tracking")})
        Assert.Equal("1", Setting("IsTracking"))
        Raise(form.chkTrack1, "Click")
        Assert.False(form.chkTrack.Checked)
        Assert.Equal(0, Unit("Tracking"))
        Assert.Equal("0", Setting("IsTracking"))
    End Sub

    <Fact>
    Public Sub NightVisionAndNetbookModeChangeTheWindow()
        Open()
        form.NightVisionToolStripMenuItem.PerformClick()
        Assert.True(form.pb_nv.Visible)
        Assert.False(form.pb_dv.Visible)
        Assert.Equal(Color.DarkRed, form.btnConnect.BackColor)
        form.NightVisionToolStripMenuItem.PerformClick()
        Assert.True(form.pb_dv.Visible)
        Assert.Equal(Color.Transparent, form.btnConnect.BackColor)

        ' Netbook mode hides the position box and shrinks the window to 304 high. Turning it off
        ' restores 568.
        form.NetbookModeToolStripMenuItem.PerformClick()
        Assert.False(form.txtCurrent.Visible)
        Assert.Equal(New Size(507, 304), form.Size)
        form.NetbookModeToolStripMenuItem.PerformClick()
        Assert.True(form.txtCurrent.Visible)
        Assert.Equal(New Size(507, 568), form.Size)
    End Sub

End Class
