' Handles the temperature-training panel and the settings of a USB HID focuser; each setting is
' saved as a string in the ASCOM Profile under s_csDriverID. Device commands are built with
' fillbuffer, sent with HidDevice.Write and cleared with emptybuffer, always between LockUSB and
' UnlockUSB. Those two share a "USBLock" flag in the profile, which serialises device access with
' any code that honours the same key. tmrTemp polls the probe, and most handlers that send a
' command stop that timer first and restart it afterwards. takesample fills up to 20
' position/temperature pairs, btnCalc fits a slope to them, and store_slope checks it, saves it
' and sends it through sendslope.
Imports System.Threading
Imports HIDLibrary


Partial Public Class main_frm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click runs after the CheckBox has toggled, so Checked already holds the new state here.
    ''' </summary>
    Private Sub chkTrack1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTrack1.Click
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        ' Stops the probe poll for the whole exchange, including any MessageBox that store_slope
        ' may show while it pumps messages.
        tmrTemp.Enabled = False
        If chkTrack1.Checked = True Then
            ' Setting Checked in code raises no Click event, so mirroring the box here cannot
            ' re-enter this handler.
            chkTrack.Checked = True
            ' The temperature at the moment tracking is switched on is kept in lasttemp.
            lasttemp = currenttemp
            prof.WriteValue(s_csDriverID, "IsTracking", "1", "") 'write setting
            ' The slope is checked, saved and sent before command &H3A with argument 1 goes out.
            ' If the slope is rejected, store_slope shows a message and returns without sending,
            ' and tracking is still enabled.
            Call store_slope() '***** store slope before enabling tracking to overwrite device default
            LockUSB()
            fillbuffer(&H3A, &H1, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0)
            HidDevice.Write(BufferOut) ' enable temperature tracking on device
            emptybuffer()
            UnlockUSB()
        Else
            chkTrack.Checked = False
            chkTrack1.Checked = False
            prof.WriteValue(s_csDriverID, "IsTracking", "0", "") 'write setting
            LockUSB()
            ' Command &H3A with argument 0 turns tracking off on the unit.
            fillbuffer(&H3A, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0)
            HidDevice.Write(BufferOut) ' disable temperature tracking on device
            emptybuffer()
            UnlockUSB()
        End If
        tmrTemp.Enabled = True
    End Sub

    Private Sub chkTrack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTrack.Click
        ' The Track box of the training panel switches tracking as chkTrack1 does.
        chkTrack1.Checked = chkTrack.Checked
        ' Setting chkTrack1.Checked raises no Click event, so the handler is called directly to do
        ' the profile write and the device command.
        chkTrack1_Click(sender, e)
    End Sub

    Private Sub txtSlope_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlope.LostFocus
        ' The slope is stored and sent whenever the box loses focus, even if its text has not
        ' changed.
        store_slope()
    End Sub

    ''' <summary>
    ''' Takes a sample now and, with "every" ticked, every txtSample minutes after.
    ''' </summary>
    Private Sub btnSample_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSample.Click
        If chkSample.Checked = True Then
            ' When the minutes are missing or not above 0, the message is shown, the repeat timer
            ' is left as it was, and one sample is still taken below.
            If IsNumeric(txtSample.Text) = False OrElse CDbl(txtSample.Text) <= 0 Then
                MessageBox.Show("Please enter a number of minutes above 0", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
            Else
                ' Minutes become milliseconds, so 2.5 gives 150000. The first timed sample comes
                ' one interval after this immediate one.
                tmrSample.Interval = CInt(CDbl(txtSample.Text) * 60000)
                tmrSample.Enabled = True
            End If
        End If
        ' With "every" unticked, this single sample is all that happens.
        takesample()
    End Sub

    Private Sub tmrSample_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSample.Tick
        takesample()
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click
        tmrSample.Enabled = False
    End Sub

    ''' <summary>
    ''' Puts the current position and temperature (degrees C) into the next sample pair. Sampling
    ''' stops once pair 20 is filled.
    ''' </summary>
    Private Sub takesample()
        ' samplecount is the 1-based number of the next pair to fill. The temperature is stored in
        ' degrees C whatever unit is displayed.
        If samplecount <= 20 Then
            storesample(samplecount, txtCurrent.Text, Format(currenttemp, "0.0"))
            samplecount = samplecount + 1
        End If
        ' After pair 20 the count reaches 21, so the timer stops and later calls store nothing
        ' until btn_Clear resets the count.
        If samplecount > 20 Then tmrSample.Enabled = False
    End Sub

    ''' <summary>
    ''' Fills one sample pair's boxes and stores the pair in the profile, where ReadTempValues reads
    ''' it at the next start.
    ''' </summary>
    Private Sub storesample(ByVal n As Integer, ByVal pos As String, ByVal temp As String)
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        ' Controls are found by name, so the boxes must be called txtPos01..txtPos20 and
        ' txtTemp01..txtTemp20. The profile keys use the same two-digit suffix.
        GroupBox2.Controls("txtPos" & Format(n, "00")).Text = pos
        GroupBox2.Controls("txtTemp" & Format(n, "00")).Text = temp
        prof.WriteValue(s_csDriverID, "Pos" & Format(n, "00"), pos, "")
        prof.WriteValue(s_csDriverID, "Temp" & Format(n, "00"), temp, "")
    End Sub

    Private Sub btn_Clear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Clear.Click
        For i As Integer = 1 To 20
            ' Blank strings are written to both the boxes and the profile, so the cleared pairs
            ' stay empty at the next start.
            storesample(i, "", "")
        Next
        ' The next sample goes into pair 1 again.
        samplecount = 1
    End Sub

    ''' <summary>
    ''' The least-squares slope of position against temperature over the filled pairs, in steps
    ''' per degree, goes into txtSlope, from where store_slope takes it.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim temps As New List(Of Double)
        Dim positions As New List(Of Double)
        For i As Integer = 1 To 20
            Dim pos As String = GroupBox2.Controls("txtPos" & Format(i, "00")).Text
            Dim temp As String = GroupBox2.Controls("txtTemp" & Format(i, "00")).Text
            ' A pair counts only when both its boxes are numeric, so blank or half-filled pairs
            ' are skipped and the two lists stay aligned index for index.
            If IsNumeric(pos) And IsNumeric(temp) Then
                positions.Add(CDbl(pos))
                temps.Add(CDbl(temp))
            End If
        Next
        ' Fewer than two pairs, or all pairs at one temperature, would leave sxx at 0 and the
        ' division below would have no meaning.
        If temps.Count < 2 OrElse temps.Max() = temps.Min() Then
            MessageBox.Show("Please take at least two samples at different temperatures", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
            Exit Sub
        End If
        Dim meantemp As Double = temps.Average()
        Dim meanpos As Double = positions.Average()
        Dim sxy As Double = 0
        Dim sxx As Double = 0
        ' Worked example: temperatures 10 and 20 with positions 1000 and 1100 give means 15 and
        ' 1050. That makes sxy = (-5)(-50) + (5)(50) = 500 and sxx = 25 + 25 = 50, so the slope is
        ' 10.0.
        For i As Integer = 0 To temps.Count - 1
            sxy = sxy + (temps(i) - meantemp) * (positions(i) - meanpos)
            sxx = sxx + (temps(i) - meantemp) ^ 2
        Next
        ' Only the box is set here. The slope reaches the profile and the device when store_slope
        ' runs, either when txtSlope loses focus or when tracking is enabled.
        txtSlope.Text = Format(sxy / sxx, "0.0")
    End Sub

    Private Sub btnSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSet.Click
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        'store position in device memory
        If IsNumeric(txtCurrent.Text) = True Then
            If CDbl(txtCurrent.Text) < 0 Or CDbl(txtCurrent.Text) > 65535 Then
                MessageBox.Show("Please enter a numeric value between 0 and 65535", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
                Exit Sub
            Else
                prof.WriteValue(s_csDriverID, "LastPos", txtCurrent.Text, "") 'write setting
            End If
        End If
    End Sub

    Private Sub sendslope(ByVal newslope As Single)
        Dim slopeabs As Byte
        Dim slopedir As Byte
        Dim slopebyte As Byte
        ' On the DELUXE unit the byte carries tenths of a step per degree. Otherwise it carries
        ' whole steps.
        If DELUXE = True Then
            ' Assigning a Single to a Byte rounds to the nearest whole number, so a deluxe slope
            ' of -2.3 gives 23. store_slope limits the slope to ±20, which keeps the deluxe value
            ' at or below 200 and inside a byte.
            slopeabs = Math.Abs(newslope) * 10
        Else
            slopeabs = Math.Abs(newslope)
        End If
        ' The direction byte is 0 for a negative slope and 1 for zero or a positive slope. The
        ' size byte carries no sign.
        If newslope < 0 Then
            slopedir = &H0
        Else
            slopedir = &H1
        End If
        tmrTemp.Enabled = False
        slopebyte = Int(slopeabs)
        LockUSB()
        ' Command &H40 takes the size byte first and then the direction. For -2.3 on a deluxe unit
        ' that is 23 followed by 0.
        fillbuffer(&H40, slopebyte, slopedir, &H0, &H0, &H0, &H0, &H0, &H0, &H0)
        HidDevice.Write(BufferOut) ' send new slope to device
        emptybuffer()
        UnlockUSB()
        tmrTemp.Enabled = True
    End Sub

    Private Sub store_slope()
        If IsNumeric(txtSlope.Text) = False Then
            MessageBox.Show("Please enter a numeric value between -100 and 100", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
            ' The box is reset to 0, but nothing is saved or sent.
            txtSlope.Text = 0
            Exit Sub
        Else
            Dim valslope As Single

            ' Val reads the leading number of the text. Any value from -20 to 20 is accepted.
            If (Val(txtSlope.Text) < -20) Or (Val(txtSlope.Text) > 20) Then
                MessageBox.Show("Please enter a numeric value between -20 and 20", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
                txtSlope.Text = 0
                Exit Sub
            End If
            Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
            prof.DeviceTypeV = "Focuser"
            ' The text is saved to the profile exactly as typed, before it is converted and sent.
            prof.WriteValue(s_csDriverID, "Slope", txtSlope.Text, "") 'write setting
            valslope = CSng(txtSlope.Text)
            sendslope(valslope)
        End If
    End Sub

    Private Sub chkIgnore_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIgnore.CheckedChanged
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        tmrTemp.Enabled = False
        If chkIgnore.Checked = True Then
            prof.WriteValue(s_csDriverID, "Ignore", "1", "")
            LockUSB()
            ' Command &H38 with argument 1 makes the unit ignore its probe. Argument 0 turns the
            ' probe back on.
            fillbuffer(&H38, &H1, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0)
            HidDevice.Write(BufferOut) ' ignore temp probe
            emptybuffer()
            UnlockUSB()
        Else
            prof.WriteValue(s_csDriverID, "Ignore", "0", "")
            LockUSB()
            fillbuffer(&H38, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0)
            HidDevice.Write(BufferOut) ' don't ignore temp probe
            emptybuffer()
            UnlockUSB()
        End If
        tmrTemp.Enabled = True
    End Sub

    Private Sub chkDisable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDisable.CheckedChanged
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        ' The flag is only stored in the profile; nothing is sent to the device here.
        If chkDisable.Checked = True Then prof.WriteValue(s_csDriverID, "Disable", "1", "") Else prof.WriteValue(s_csDriverID, "Disable", "0", "")
    End Sub

    ''' <summary>
    ''' The moves read the speed, the direction and the step mode from the profile, so these only
    ''' store them there.
    ''' </summary>
    Private Sub TrackBar1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar1.MouseUp
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        ' The value is stored only when the mouse is released, not on every step as the thumb is
        ' dragged.
        prof.WriteValue(s_csDriverID, "FSpeed", TrackBar1.Value.ToString, "")
        txtFSpeed.Text = TrackBar1.Value.ToString
    End Sub

    Private Sub chkSwap_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSwap.CheckedChanged
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        ' "1" reverses the move directions and "0" keeps them as they are.
        If chkSwap.Checked = True Then prof.WriteValue(s_csDriverID, "RevDirs", "1", "") Else prof.WriteValue(s_csDriverID, "RevDirs", "0", "")
    End Sub

    Private Sub rdoFull_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoFull.CheckedChanged
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        ' "1" is stored when rdoFull is checked, and "0" for any other step mode.
        If rdoFull.Checked = True Then prof.WriteValue(s_csDriverID, "StepMode", "1", "") Else prof.WriteValue(s_csDriverID, "StepMode", "0", "")
    End Sub

    ''' <summary>
    ''' Both radio buttons raise CheckedChanged when the unit is switched, so this runs twice. Both
    ''' runs write the value that rdoDegC's state selects, so the result is the same.
    ''' </summary>
    Private Sub rdoDegC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDegC.CheckedChanged, rdoDegF.CheckedChanged
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        If rdoDegC.Checked = True Then prof.WriteValue(s_csDriverID, "CorF", "C", "") Else prof.WriteValue(s_csDriverID, "CorF", "F", "")
        showtemp()
    End Sub

    Private Sub LockUSB()
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        Dim usblockstate As String
        usblockstate = prof.GetValue(s_csDriverID, "USBLock", "")
        ' The wait polls every 200 ms and runs on the calling thread, so a form handler that calls
        ' this stays blocked until the flag is "0" or empty.
        While usblockstate = "1"
            Thread.Sleep(200)
            usblockstate = prof.GetValue(s_csDriverID, "USBLock", "")
        End While
        ' Setting the flag to "1" claims the device. Every LockUSB needs a matching UnlockUSB, or
        ' every later caller waits forever.
        prof.WriteValue(s_csDriverID, "USBLock", "1", "")
    End Sub

    Private Sub UnlockUSB()
        Dim prof As New ASCOM.Helper.Profile()
        ' The flag is held for 200 ms more before it is released.
        Thread.Sleep(200)
        prof.DeviceTypeV = "Focuser"
        prof.WriteValue(s_csDriverID, "USBLock", "0", "")
    End Sub

    Private Sub tmrCurrent_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCurrent.Tick
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        ' Whatever last wrote LastPos to the profile is shown here on each tick, which overwrites
        ' the box.
        txtCurrent.Text = prof.GetValue(s_csDriverID, "LastPos", "")
    End Sub

    ''' <summary>
    ''' Command 84 asks the unit for its probe temperature: tenths of a degree C in bytes 2 and 3,
    ''' high byte first, and byte 4 0 when negative, 1 otherwise.
    ''' </summary>
    Private Sub tmrTemp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTemp.Tick
        LockUSB()
        fillbuffer(84)
        HidDevice.Write(BufferOut) ' read the temperature probe
        emptybuffer()
        ' The reply is read before the lock is released, so no other command can come between the
        ' request and its answer.
        Dim answer As HidDeviceData = HidDevice.Read()
        UnlockUSB()
        ' A reply whose byte 1 is not 33 is dropped, and the last good temperature stays in
        ' currenttemp.
        If answer.Data(1) = 33 Then
            ' For example, bytes 1 and 44 give (256 + 44) / 10 = 30.0. With byte 4 equal to 0 the
            ' result becomes -30.0.
            currenttemp = CSng((answer.Data(2) * 256 + answer.Data(3)) / 10)
            If answer.Data(4) = 0 Then currenttemp = currenttemp * -1
        End If
        showtemp()
    End Sub

    Private Sub showtemp()
        ' currenttemp is always in degrees C and is only converted for display, so 20.0 shows as
        ' 68.0 °F.
        If rdoDegF.Checked = True Then lblTemp.Text = Format(currenttemp * 9 / 5 + 32, "0.0") Else lblTemp.Text = Format(currenttemp, "0.0")
    End Sub

    Private Sub txtCurrent_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCurrent.Enter
        ' The refresh from the profile is paused while the user edits, so tmrCurrent_Tick does not
        ' overwrite the typed text.
        tmrCurrent.Enabled = False
    End Sub

    Private Sub txtCurrent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCurrent.Leave
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        If IsNumeric(txtCurrent.Text) = True Then
            ' After an out-of-range entry the timer still restarts, and its next tick puts the
            ' stored LastPos back into the box.
            If CDbl(txtCurrent.Text) < 0 Or CDbl(txtCurrent.Text) > 65535 Then
                MessageBox.Show("Please enter a numeric value between 0 and 65535", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
            Else
                prof.WriteValue(s_csDriverID, "LastPos", txtCurrent.Text, "") 'write setting
            End If
        End If
        tmrCurrent.Enabled = True
    End Sub

    Private Sub NetbookModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetbookModeToolStripMenuItem.Click
        ' Netbook mode hides the position and preset controls and the expand button, then moves
        ' Connect and Exit and shrinks the window. Unticking restores the full layout with fixed
        ' coordinates.
        If NetbookModeToolStripMenuItem.Checked = True Then
            pb_nv.Visible = False
            pb_dv.Visible = False
            lblAbs.Visible = False
            lblPre.Visible = False
            lblCurr1.Visible = False
            lblCurr2.Visible = False
            txtCurrent.Visible = False
            txtP1.Visible = False
            txtP2.Visible = False
            btnExp.Visible = False
            btnConnect.Location = New System.Drawing.Point(276, 203)
            btnExit.Location = New System.Drawing.Point(371, 206)
            GroupBox3.Size = New System.Drawing.Point(376, 229)
            Me.Size = New System.Drawing.Point(507, 304)
        Else
            pb_nv.Visible = True
            pb_dv.Visible = True
            lblAbs.Visible = True
            lblPre.Visible = True
            lblCurr1.Visible = True
            lblCurr2.Visible = True
            txtCurrent.Visible = True
            txtP1.Visible = True
            txtP2.Visible = True
            btnExp.Visible = True
            btnConnect.Location = New System.Drawing.Point(388, 449)
            btnExit.Location = New System.Drawing.Point(388, 495)
            GroupBox3.Size = New System.Drawing.Point(376, 369)
            Me.Size = New System.Drawing.Point(507, 568)
        End If
    End Sub

    Private Sub btnExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExp.Click
        ' ">>" widens the window to the Temperature Training/Tracking panel, "<<" narrows it back to
        ' the Focus Control panel and its margin.
        isexpanded = Not isexpanded
        If isexpanded = True Then
            ' Only the width changes and the height is kept. Both widths leave a 24-pixel margin
            ' to the right of the panel shown.
            Me.ClientSize = New System.Drawing.Size(GroupBox2.Right + 24, ClientSize.Height)
            btnExp.Text = "<<"
        Else
            Me.ClientSize = New System.Drawing.Size(GroupBox3.Right + 24, ClientSize.Height)
            btnExp.Text = ">>"
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click, ExitToolStripMenuItem.Click
        ' The connection state is read from the button caption, so disconnect runs only when the
        ' caption is exactly "Connected".
        If btnConnect.Text = "Connected" Then disconnect()
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The window title names the program and its version.
        MessageBox.Show(Me.Text, "About", MessageBoxButtons.OK)
    End Sub

    Private Sub txtSize_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSize.Leave
        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        If IsNumeric(txtSize.Text) = True Then
            ' The step size must be from 1 to 100. Non-numeric text is ignored without a message.
            If CDbl(txtSize.Text) < 1 Or CDbl(txtSize.Text) > 100 Then
                MessageBox.Show("Please enter a numeric value between 1 and 100", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
                Exit Sub
            Else
                prof.WriteValue(s_csDriverID, "StepSize", txtSize.Text, "") 'write setting
            End If
        End If
    End Sub

    Private Sub save_presets()
        Dim badpreset As Integer
        badpreset = 0

        Dim prof As ASCOM.Helper.Profile = New ASCOM.Helper.Profile()
        prof.DeviceTypeV = "Focuser"
        ' Every preset box is checked each time one of them is left. Each valid preset is saved on
        ' its own, but one bad or blank box blocks the device write below.
        If IsNumeric(txtP1.Text) = True Then
            If CDbl(txtP1.Text) < 1 Or CDbl(txtP1.Text) > 65535 Then
                MessageBox.Show("Please enter a numeric value between 1 and 65535 (Preset 1)", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
                badpreset = 1
            Else
                prof.WriteValue(s_csDriverID, "Preset1", txtP1.Text, "") 'write setting
            End If
        Else
            badpreset = 1
        End If

        If IsNumeric(txtP2.Text) = True Then
            If CDbl(txtP2.Text) < 1 Or CDbl(txtP2.Text) > 65535 Then
                MessageBox.Show("Please enter a numeric value between 1 and 65535  (Preset 2)", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
                badpreset = 1
            Else
                prof.WriteValue(s_csDriverID, "Preset2", txtP2.Text, "") 'write setting
            End If
        Else
            badpreset = 1
        End If

        If IsNumeric(txtP3.Text) = True Then
            If CDbl(txtP3.Text) < 1 Or CDbl(txtP3.Text) > 65535 Then
                MessageBox.Show("Please enter a numeric value between 1 and 65535  (Preset 3)", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
                badpreset = 1
            Else
                prof.WriteValue(s_csDriverID, "Preset3", txtP3.Text, "") 'write setting
            End If
        Else
            badpreset = 1
        End If

        If IsNumeric(txtP4.Text) = True Then
            If CDbl(txtP4.Text) < 1 Or CDbl(txtP4.Text) > 65535 Then
                MessageBox.Show("Please enter a numeric value between 1 and 65535  (Preset 4)", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
                badpreset = 1
            Else
                prof.WriteValue(s_csDriverID, "Preset4", txtP4.Text, "") 'write setting
            End If
        Else
            badpreset = 1
        End If

        ' The presets are sent only to a DELUXE unit, and only when all four are valid.
        If DELUXE = True And badpreset = 0 Then
            Dim tempval, Byt1, Byt2, Byt3, Byt4, Byt5, Byt6, Byt7, Byt8 As Integer
            Byt1 = CInt(txtP1.Text)
            Byt2 = CInt(txtP2.Text)
            Byt3 = CInt(txtP3.Text)
            Byt4 = CInt(txtP4.Text)
            ' Each preset from 1 to 65535 is split into a high byte and a low byte, so 1000 gives
            ' 3 and 232.
            tempval = Int(Byt1 / 256)
            Byt5 = tempval
            Byt1 = Byt1 - tempval * 256
            tempval = Int(Byt2 / 256)
            Byt6 = tempval
            Byt2 = Byt2 - tempval * 256

            tempval = Int(Byt3 / 256)
            Byt7 = tempval
            Byt3 = Byt3 - tempval * 256
            tempval = Int(Byt4 / 256)
            Byt8 = tempval
            Byt4 = Byt4 - tempval * 256

            LockUSB()
            ' Command &H32 carries the four presets in order, each as its high byte followed by
            ' its low byte.
            fillbuffer(&H32, Byt5, Byt1, Byt6, Byt2, Byt7, Byt3, Byt8, Byt4, &H0)
            HidDevice.Write(BufferOut)
            emptybuffer()
            UnlockUSB()
        End If

    End Sub

    Private Sub txtP1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtP1.Leave
        save_presets()
    End Sub

    Private Sub txtP2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtP2.Leave
        save_presets()
    End Sub

    Private Sub txtP3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtP3.Leave
        save_presets()
    End Sub

    Private Sub txtP4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtP4.Leave
        save_presets()
    End Sub

    ''' <summary>
    ''' newpos has no declared type, so the arithmetic below is done at run time.
    ''' </summary>
    Private Sub send_lastpos(ByVal newpos)
        If DELUXE = True Then
            'Availability:  Delux only
            Dim Byt1, Byt2 As Byte
            ' The position is split into a high byte and a low byte, so 1000 gives 3 and 1000 -
            ' 768 = 232. Byte conversion rounds, so the split is exact only when newpos is a whole
            ' number.
            Byt1 = Int(newpos / 256)
            Byt2 = newpos - (Byt1 * 256)
            '******* send current position to focuser
            LockUSB()
            ' Command &H42 takes the high byte and then the low byte of the position.
            fillbuffer(&H42, Byt1, Byt2, &H0, &H0, &H0, &H0, &H0, &H0, &H0)
            HidDevice.Write(BufferOut) ' send lastpos to device
            UnlockUSB()
        End If
    End Sub

End Class
