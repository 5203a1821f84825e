' Connects the form to a focuser over USB HID and drives it. On load it seeds any absent settings
' in the ASCOM profile. On connect it opens the first matching device and loads settings from the
' profile or, on the DELUXE unit, queries them from the device. Every device exchange shares the
' BufferOut array: fillbuffer packs a command byte and its arguments, HidDevice.Write sends it,
' emptybuffer zeroes it for the next caller, and some commands are followed by HidDevice.Read.
' Moves are bracketed by LockUSB and UnlockUSB and run with tmrTemp stopped. After a step or goto
' move the new position goes to txtCurrent, the profile's LastPos and send_lastpos, unless
' chkIgnore and chkTrack are both checked.
Imports System.Timers
Imports HIDLibrary
Imports System.Threading
Imports ASCOM.Helper
Imports System.Math


Partial Public Class main_frm
    Inherits System.Windows.Forms.Form

#Region " USB Connection And Event Handling "

    ''' <summary>
    ''' Runs once when the form loads. The controls start disabled so nothing can talk to the device
    ''' before Connect. Each profile key is then created with a default only when its value is
    ''' absent, so values saved in earlier sessions survive.
    ''' </summary>
    Private Sub main_frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ''''register new driver if necessary
        Dim P As New Profile
        P.DeviceTypeV = "Focuser"

        If DELUXE = False Then lblDeluxe.Visible = False

        MenuStrip1.ForeColor = Color.White

        pb_dv.Visible = True
        pb_nv.Visible = False
        isexpanded = False
        DisableFormControls()

        If Not P.IsRegistered(s_csDriverID) Then
            P.Register(s_csDriverID, s_csDriverDescription)
        End If

        ' Comparing GetValue with = Nothing is also true for an empty string, because VB treats
        ' Nothing as an empty string in string comparison, so an empty stored value is replaced by
        ' the default too.
        If P.GetValue(s_csDriverID, "IsMoving") = Nothing Then
            P.CreateSubKey(s_csDriverID, "IsMoving")
            P.WriteValue(s_csDriverID, "IsMoving", "0")
        End If

        If P.GetValue(s_csDriverID, "FSpeed") = Nothing Then
            P.CreateSubKey(s_csDriverID, "FSpeed")
            P.WriteValue(s_csDriverID, "FSpeed", "5")
        End If

        If P.GetValue(s_csDriverID, "RevDirs") = Nothing Then
            P.CreateSubKey(s_csDriverID, "RevDirs")
            P.WriteValue(s_csDriverID, "RevDirs", "0")
        End If

        If P.GetValue(s_csDriverID, "Preset1") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Preset1")
            P.WriteValue(s_csDriverID, "Preset1", "1000")
        End If

        If P.GetValue(s_csDriverID, "Preset2") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Preset2")
            P.WriteValue(s_csDriverID, "Preset2", "2000")
        End If

        If P.GetValue(s_csDriverID, "Preset3") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Preset3")
            P.WriteValue(s_csDriverID, "Preset3", "3000")
        End If

        If P.GetValue(s_csDriverID, "Preset4") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Preset4")
            P.WriteValue(s_csDriverID, "Preset4", "4000")
        End If

        If P.GetValue(s_csDriverID, "LastPos") = Nothing Then
            P.CreateSubKey(s_csDriverID, "LastPos")
            P.WriteValue(s_csDriverID, "LastPos", "5000")
        End If

        If P.GetValue(s_csDriverID, "Slewmode") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Slewmode")
            P.WriteValue(s_csDriverID, "Slewmode", "0")
        End If

        If P.GetValue(s_csDriverID, "Steps") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Steps")
            P.WriteValue(s_csDriverID, "Steps", "10")
        End If

        If P.GetValue(s_csDriverID, "Slope") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Slope")
            P.WriteValue(s_csDriverID, "Slope", "0")
        Else
            ' Slope is the only seeded key copied to the form here. A stored value is shown only
            ' if it is numeric, and a newly seeded slope leaves txtSlope as it was.
            If IsNumeric(P.GetValue(s_csDriverID, "Slope")) Then
                txtSlope.Text = P.GetValue(s_csDriverID, "Slope")
            End If
        End If

        If P.GetValue(s_csDriverID, "CorF") = Nothing Then
            P.CreateSubKey(s_csDriverID, "CorF")
            P.WriteValue(s_csDriverID, "CorF", "C")
        End If

        If P.GetValue(s_csDriverID, "StepMode") = Nothing Then
            P.CreateSubKey(s_csDriverID, "StepMode")
            P.WriteValue(s_csDriverID, "StepMode", "1")
        End If

        If P.GetValue(s_csDriverID, "IsTracking") = Nothing Then
            P.CreateSubKey(s_csDriverID, "IsTracking")
            P.WriteValue(s_csDriverID, "IsTracking", "0")
        End If

        If P.GetValue(s_csDriverID, "Ignore") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Ignore")
            P.WriteValue(s_csDriverID, "Ignore", "0")
        End If

        If P.GetValue(s_csDriverID, "Disable") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Disable")
            P.WriteValue(s_csDriverID, "Disable", "0")
        End If

        If P.GetValue(s_csDriverID, "StepSize") = Nothing Then
            P.CreateSubKey(s_csDriverID, "StepSize")
            P.WriteValue(s_csDriverID, "StepSize", "4")
        End If

        If P.GetValue(s_csDriverID, "IsTemp") = Nothing Then
            P.CreateSubKey(s_csDriverID, "IsTemp")
            P.WriteValue(s_csDriverID, "IsTemp", "0")
        End If

        ' IsTemp is forced back to 0 on every load, after the seeding check, so a value left from
        ' a previous run does not carry over.
        P.WriteValue(s_csDriverID, "IsTemp", "0")

        If debug = True Then
            txtComp_Debug.Visible = True
            txtLast_Debug.Visible = True
            txtCurr_Debug.Visible = True
            txtMoved_Debug.Visible = True

        Else
            txtComp_Debug.Visible = False
            txtLast_Debug.Visible = False
            txtCurr_Debug.Visible = False
            txtMoved_Debug.Visible = False

        End If

        ' Sample pairs are restored into the form before UnlockUSB, and no device is opened here;
        ' the user must press Connect.
        ReadTempValues()
        UnlockUSB()

    End Sub


    Private Sub main_frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


    End Sub


    Public Sub OnPlugged(ByVal pHandle As Integer)
    End Sub

    Public Sub OnUnplugged(ByVal pHandle As Integer)
    End Sub

    ''' <summary>
    ''' Index 0 of BufferOut is set to 0, the command byte goes at index 1, and arguments follow;
    ''' omitted arguments arrive as 0. Indices 6 to 10 are written only when DELUXE is set, so on
    ''' other units b6 to b10 are dropped and those slots keep what emptybuffer left. It always
    ''' returns True.
    ''' </summary>
    Private Function fillbuffer(ByVal b1 As Byte, Optional ByVal b2 As Byte = Nothing, Optional ByVal b3 As Byte = Nothing, Optional ByVal b4 As Byte = Nothing, Optional ByVal b5 As Byte = Nothing, Optional ByVal b6 As Byte = Nothing, Optional ByVal b7 As Byte = Nothing, Optional ByVal b8 As Byte = Nothing, Optional ByVal b9 As Byte = Nothing, Optional ByVal b10 As Byte = Nothing) As Boolean


        BufferOut(0) = 0
        BufferOut(1) = b1
        BufferOut(2) = b2
        BufferOut(3) = b3
        BufferOut(4) = b4
        BufferOut(5) = b5
        If DELUXE = True Then
            BufferOut(6) = b6
            BufferOut(7) = b7
            BufferOut(8) = b8
            BufferOut(9) = b9
            BufferOut(10) = b10
        End If
        Return True
    End Function

    ''' <summary>
    ''' Zeroes the buffer after each Write so argument bytes from the previous command are not
    ''' resent by a shorter one. Index 6 is cleared on every unit, indices 7 to 10 only on DELUXE.
    ''' </summary>
    Private Sub emptybuffer()
        BufferOut(0) = 0
        BufferOut(1) = 0
        BufferOut(2) = 0
        BufferOut(3) = 0
        BufferOut(4) = 0
        BufferOut(5) = 0
        BufferOut(6) = 0
        If DELUXE = True Then
            BufferOut(7) = 0
            BufferOut(8) = 0
            BufferOut(9) = 0
            BufferOut(10) = 0
        End If

    End Sub


    ''' <summary>
    ''' The same button connects and disconnects. Its caption is the state it checks: "Connected"
    ''' after a successful connect, "&amp;Connect" after disconnect.
    ''' </summary>
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click

        UnlockUSB()

        ''''register new driver if necessary
        Dim P As New Profile
        P.DeviceTypeV = "Focuser"

        ' EnableFormControls also starts tmrTemp, which is switched off again below while the
        ' settings are queried and restarted at the end.
        EnableFormControls()

        Dim answer As HidDeviceData
        Dim curlocation As Integer
        Dim P1, P2, P3, P4 As Integer
        Dim curslope As Single


        ' When already connected, disconnect disables the controls again, undoing the enable just
        ' above.
        If btnConnect.Text = "Connected" Then
            disconnect()
            Exit Sub
        End If

        ' Only the first device matching VendorID and ProductID is used. With none, the controls
        ' go back to disabled and nothing is opened.
        HidDeviceList = HidDevices.Enumerate(VendorID, ProductID)
        If HidDeviceList.Length = 0 Then
            MessageBox.Show("No ValdaniaFocus Unit Detected.", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
            DisableFormControls()
            Exit Sub
        End If


        HidDevice = HidDeviceList(0)
        HidDevice.Open()
        ' Application.DoEvents keeps the form responsive while this waits for IsConnected to
        ' become true after Open.
        Do
            Application.DoEvents()
        Loop While HidDevice.IsConnected = False
        EnableFormControls()


        ' On DELUXE the speed is read from the device with command 76. The reply's byte 2 is used
        ' only when it lies from 1 to 10; otherwise the trackbar keeps its value. Other units use
        ' the profile's FSpeed, and only that branch fills txtFSpeed.
        If DELUXE = True Then
            fillbuffer(76)
            HidDevice.Write(BufferOut)
            emptybuffer()
            ' Waits 100 ms after the write before reading the reply, as the other DELUXE queries
            ' below also do.
            Thread.Sleep(100)
            answer = HidDevice.Read()
            If answer.Data(2) > 0 And answer.Data(2) < 11 Then
                TrackBar1.Value = answer.Data(2)
            End If
        Else
            TrackBar1.Value = CInt(P.GetValue(s_csDriverID, "FSpeed"))
            txtFSpeed.Text = CStr(CInt(P.GetValue(s_csDriverID, "FSpeed")))

        End If

        ' CBool on the stored string turns "0" into False and any other number into True, so
        ' Slewmode 0 selects continuous and a nonzero value selects step mode.
        If CBool(P.GetValue(s_csDriverID, "Slewmode")) = True Then
            rdoStep.Checked = True
            rdoCont.Checked = False
        Else
            rdoCont.Checked = True
            rdoStep.Checked = False
        End If

        txtP1.Text = P.GetValue(s_csDriverID, "Preset1")
        txtP2.Text = P.GetValue(s_csDriverID, "Preset2")
        txtP3.Text = P.GetValue(s_csDriverID, "Preset3")
        txtP4.Text = P.GetValue(s_csDriverID, "Preset4")

        If CBool(P.GetValue(s_csDriverID, "RevDirs")) = True Then
            chkSwap.Checked = True
        Else
            chkSwap.Checked = False
        End If

        txtSteps.Text = P.GetValue(s_csDriverID, "Steps")

        txtSize.Text = P.GetValue(s_csDriverID, "StepSize")

        ' Any CorF other than "C" shows Fahrenheit, and further down any StepMode other than "0"
        ' shows full step.
        If P.GetValue(s_csDriverID, "CorF") = "C" Then
            rdoDegC.Checked = True
            rdoDegF.Checked = False
        Else
            rdoDegC.Checked = False
            rdoDegF.Checked = True
        End If

        If P.GetValue(s_csDriverID, "StepMode") = "0" Then
            rdoHalf.Checked = True
            rdoFull.Checked = False
        Else
            rdoHalf.Checked = False
            rdoFull.Checked = True
        End If

        tmrTemp.Enabled = False


        ' The ignore setting is sent to the device as command 56 with argument 0 or 1, as well as
        ' being shown in chkIgnore. Disable is only shown, not sent.
        If P.GetValue(s_csDriverID, "Ignore") = "0" Then
            chkIgnore.Checked = False
            fillbuffer(56, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
        Else
            chkIgnore.Checked = True
            fillbuffer(56, 1)
            HidDevice.Write(BufferOut)
            emptybuffer()
        End If

        If P.GetValue(s_csDriverID, "Disable") = "0" Then
            chkDisable.Checked = False
        Else
            chkDisable.Checked = True
        End If


        ' Command 198's reply bytes 1 to 3 fill the three firmware labels. Unlike the DELUXE
        ' queries, there is no pause before this Read.
        fillbuffer(198)
        HidDevice.Write(BufferOut)
        emptybuffer()
        answer = HidDevice.Read()

        lblFirm1.Text = answer.Data(1).ToString
        lblFirm2.Text = answer.Data(2).ToString
        lblFirm3.Text = answer.Data(3).ToString

        If DELUXE = True Then
            'seems to be needed???
            fillbuffer(201)
            HidDevice.Write(BufferOut)
            emptybuffer()
        End If

        Thread.Sleep(500)

        If DELUXE = True Then

            ' Presets come back as four high-byte, low-byte pairs in reply bytes 2 to 9, used only
            ' when reply byte 1 is 33. For example, bytes 7 and 208 give 7 * 256 + 208 = 2000.
            ' They overwrite the profile presets shown above but are not written to the profile
            ' here.
            fillbuffer(52, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
            answer = HidDevice.Read()
            If answer.Data(1) = 33 Then
                P1 = answer.Data(2) * 256 + answer.Data(3)
                P2 = answer.Data(4) * 256 + answer.Data(5)
                P3 = answer.Data(6) * 256 + answer.Data(7)
                P4 = answer.Data(8) * 256 + answer.Data(9)
                txtP1.Text = P1.ToString
                txtP2.Text = P2.ToString
                txtP3.Text = P3.ToString
                txtP4.Text = P4.ToString
            End If

        End If

        ' The device's position is stored as LastPos, so the txtCurrent assignment below shows it.
        ' On other units txtCurrent shows the LastPos saved earlier.
        If DELUXE = True Then
            fillbuffer(68)
            HidDevice.Write(BufferOut)
            emptybuffer()
            Thread.Sleep(100)
            answer = HidDevice.Read()
            If answer.Data(1) = 33 Then
                curlocation = answer.Data(2) * 256 + answer.Data(3)
                P.WriteValue(s_csDriverID, "LastPos", curlocation.ToString)
            End If
        End If

        If DELUXE = True Then
            fillbuffer(62)
            HidDevice.Write(BufferOut)
            emptybuffer()
            Thread.Sleep(100)
            answer = HidDevice.Read()
            If answer.Data(1) = 33 Then
                ' Slope arrives as tenths in byte 2, with byte 3 as a sign flag where 0 means
                ' negative. Bytes 25 and 0 give 25 / 10 = 2.5, then -2.5.
                curslope = CSng(answer.Data(2) / 10)
                If answer.Data(3) = 0 Then curslope = curslope * -1

                P.WriteValue(s_csDriverID, "Slope", curslope.ToString)
            End If
        End If

        txtCurrent.Text = P.GetValue(s_csDriverID, "LastPos")
        txtSlope.Text = P.GetValue(s_csDriverID, "Slope")

        ' Both tracking boxes start unchecked after each connect, so position updates after moves
        ' apply until the user checks both chkTrack and chkIgnore.
        chkTrack1.Checked = False
        chkTrack.Checked = False

        btnConnect.Text = "Connected"

        ' Both timers run only once all settings are loaded; disconnect stops them.
        tmrTemp.Enabled = True
        tmrCurrent.Enabled = True

    End Sub


    ''' <summary>
    ''' Moves inward. In continuous mode it sends command 106 and leaves the USB locked and tmrTemp
    ''' off; Focus_In_MouseUp sends the stop and unlocks, so the two handlers must stay paired. In
    ''' step mode it sends command 104 with a step count and waits for the reply. Speed, direction
    ''' and step mode are read from the profile, not from the controls.
    ''' </summary>
    Private Sub Focus_In_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Focus_In.MouseDown

        Dim P As New Profile

        P.DeviceTypeV = "Focuser"

        'CHECK FSPEED
        Dim speed As Integer = CInt(P.GetValue(s_csDriverID, "FSpeed"))
        'CHECK direction
        Dim rev As Integer = CInt(P.GetValue(s_csDriverID, "RevDirs"))
        'CHECK STEP MODE
        Dim mode As Integer = CInt(P.GetValue(s_csDriverID, "StepMode"))
        Dim H As Integer
        Dim L As Integer

        If rdoCont.Checked = True Then
            tmrTemp.Enabled = False
            LockUSB()
            fillbuffer(106, CByte(speed), CByte(rev), CByte(mode))
            HidDevice.Write(BufferOut)
            emptybuffer()
        Else
            tmrTemp.Enabled = False

            If IsNumeric(txtSteps.Text) Then
                ' Convert.ToInt16 needs a whole number. The 1 to 999 range checked next keeps the
                ' high byte H at 3 or less.
                Dim stps As Integer = Convert.ToInt16(txtSteps.Text)

                If stps < 1 Or stps > 999 Then
                    MessageBox.Show("Please enter a value between 1 and 999 in the Steps input field.", "ValdaniaFocus", MessageBoxButtons.OK)
                Else
                    ' In half-step mode (StepMode 0) the count sent is halved, and CInt rounds a
                    ' .5 to the even neighbour: 5 steps become 2, and 7 become 4.
                    If mode = "0" Then stps = CInt(stps / 2)

                    ' The step count goes to the device as a high byte H and a low byte L. For 300
                    ' steps, 300 / 256 = 1.17 rounds down to H = 1, and L = 300 - 256 = 44. Counts
                    ' under 256 are sent as H = 0 and L = stps directly.
                    H = Int(stps / 256)
                    L = Math.Abs(stps - (256 * H))

                    If stps < 256 Then
                        H = 0
                        L = stps
                    End If

                    LockUSB()
                    fillbuffer(104, CByte(H), CByte(L), CByte(speed), CByte(rev), CByte(mode))
                    HidDevice.Write(BufferOut)
                    emptybuffer()
                    ' Read waits for the device's reply, which is discarded, so UnlockUSB runs
                    ' only after the device has answered the move.
                    HidDevice.Read()
                    UnlockUSB()

                    ' With both chkIgnore and chkTrack checked, the displayed position is left
                    ' alone. Otherwise it drops by the typed step count, not the halved one, so in
                    ' half-step mode 300 typed steps send 150 but txtCurrent falls by 300.
                    If chkIgnore.Checked = True And chkTrack.Checked = True Then
                    Else
                        txtCurrent.Text = CStr(Val(txtCurrent.Text) - Val(txtSteps.Text))
                        If IsNumeric(txtCurrent.Text) Then
                            P.WriteValue(s_csDriverID, "Lastpos", txtCurrent.Text)
                            send_lastpos(CInt(txtCurrent.Text))
                        End If
                    End If

                End If

            End If

            tmrTemp.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the inward handler for outward moves. Continuous mode sends 108 and relies on
    ''' Focus_Out_MouseUp to stop and unlock. Step mode sends 102, and the shown position rises by
    ''' the typed step count.
    ''' </summary>
    Private Sub Focus_Out_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Focus_Out.MouseDown

        Dim P As New Profile

        P.DeviceTypeV = "Focuser"

        'CHECK FSPEED
        Dim speed As Integer = CInt(P.GetValue(s_csDriverID, "FSpeed"))
        'CHECK direction
        Dim rev As Integer = CInt(P.GetValue(s_csDriverID, "RevDirs"))
        'CHECK STEP MODE
        Dim mode As Integer = CInt(P.GetValue(s_csDriverID, "StepMode"))
        Dim H As Integer
        Dim L As Integer

        If rdoCont.Checked = True Then
            tmrTemp.Enabled = False
            LockUSB()
            fillbuffer(108, CByte(speed), CByte(rev), CByte(mode))
            HidDevice.Write(BufferOut)
            emptybuffer()
        Else
            tmrTemp.Enabled = False

            If IsNumeric(txtSteps.Text) Then
                Dim stps As Integer = Convert.ToInt16(txtSteps.Text)

                If stps < 1 Or stps > 999 Then
                    MessageBox.Show("Please enter a value between 1 and 999 in the Steps input field.", "ValdaniaFocus", MessageBoxButtons.OK)
                Else
                    If mode = "0" Then stps = CInt(stps / 2)

                    ' Uses the same H and L split as the inward move: 700 steps give H = 2 and L =
                    ' 700 - 512 = 188.
                    H = Int(stps / 256)
                    L = Math.Abs(stps - (256 * H))

                    If stps < 256 Then
                        H = 0
                        L = stps
                    End If

                    LockUSB()
                    fillbuffer(102, CByte(H), CByte(L), CByte(speed), CByte(rev), CByte(mode))
                    HidDevice.Write(BufferOut)
                    emptybuffer()
                    HidDevice.Read()
                    UnlockUSB()

                    If chkIgnore.Checked = True And chkTrack.Checked = True Then
                    Else
                        txtCurrent.Text = CStr(Val(txtCurrent.Text) + Val(txtSteps.Text))

                        If IsNumeric(txtCurrent.Text) Then
                            P.WriteValue(s_csDriverID, "Lastpos", txtCurrent.Text)
                            send_lastpos(CInt(txtCurrent.Text))
                        End If

                    End If

                End If
            End If

            tmrTemp.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Slew moves to the New Position box's value and a preset button to its preset box's value,
    ''' as one step move by the difference from the current position, checked as Set checks it.
    ''' </summary>
    Private Sub btnGoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGoto.Click, btnP1.Click, btnP2.Click, btnP3.Click, btnP4.Click

        ' Speed, direction and step mode again come from the profile, and the clicked button
        ' decides which text box supplies the target.
        Dim P As New Profile
        P.DeviceTypeV = "Focuser"

        Dim speed As Integer = CInt(P.GetValue(s_csDriverID, "FSpeed"))
        Dim rev As Integer = CInt(P.GetValue(s_csDriverID, "RevDirs"))
        Dim mode As Integer = CInt(P.GetValue(s_csDriverID, "StepMode"))
        Dim target As String = txtNewPos.Text
        If sender Is btnP1 Then target = txtP1.Text
        If sender Is btnP2 Then target = txtP2.Text
        If sender Is btnP3 Then target = txtP3.Text
        If sender Is btnP4 Then target = txtP4.Text

        If IsNumeric(target) = False Then Exit Sub
        ' A non-numeric target returns silently. The 0 to 65535 span matches the largest two-byte
        ' count, 255 * 256 + 255, so the step difference fits the bytes sent below when the
        ' current position is in the same span.
        If CDbl(target) < 0 Or CDbl(target) > 65535 Then
            MessageBox.Show("Please enter a numeric value between 0 and 65535", "ValdaniaFocus v1.1", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' A target below the current position is an inward move (104), otherwise outward (102).
        Dim stps As Integer = CInt(target) - CInt(Val(txtCurrent.Text))
        Dim command As Byte = 102
        If stps < 0 Then command = 104
        ' For example, a target of 1200 from 1500 gives -300, so command 104 and 300 steps, sent
        ' as Int(300 / 256) = 1 and 300 Mod 256 = 44. A target equal to the current position sends
        ' 102 with zero steps.
        stps = Math.Abs(stps)
        If mode = "0" Then stps = CInt(stps / 2)

        tmrTemp.Enabled = False
        LockUSB()
        fillbuffer(command, CByte(Int(stps / 256)), CByte(stps Mod 256), CByte(speed), CByte(rev), CByte(mode))
        HidDevice.Write(BufferOut)
        emptybuffer()
        HidDevice.Read()
        UnlockUSB()

        ' Unless both chkIgnore and chkTrack are checked, the target itself becomes the current
        ' position, saved and passed to send_lastpos, so halving in half-step mode does not change
        ' what is shown.
        If chkIgnore.Checked = True And chkTrack.Checked = True Then
        Else
            txtCurrent.Text = CInt(target).ToString
            P.WriteValue(s_csDriverID, "LastPos", txtCurrent.Text)
            send_lastpos(CInt(txtCurrent.Text))
        End If
        tmrTemp.Enabled = True

    End Sub

    ''' <summary>
    ''' Continuous outward motion started on mouse down ends here. Command 79 is sent without
    ''' reading a reply, and the USB lock taken on mouse down is released. In step mode, releasing
    ''' the button does nothing.
    ''' </summary>
    Private Sub Focus_Out_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Focus_Out.MouseUp

        If rdoCont.Checked = True Then
            tmrTemp.Enabled = False
            fillbuffer(79)
            HidDevice.Write(BufferOut)
            emptybuffer()
            UnlockUSB()
            tmrTemp.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles release of the inward button the same way, with command 81.
    ''' </summary>
    Private Sub Focus_In_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Focus_In.MouseUp

        If rdoCont.Checked = True Then
            tmrTemp.Enabled = False
            fillbuffer(81)
            HidDevice.Write(BufferOut)
            emptybuffer()
            UnlockUSB()
            tmrTemp.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' A Checked value of False restores the day look, and True applies the dark red night look.
    ''' The matching background picture is shown only when netbook mode is off, but the other
    ''' picture is hidden either way.
    ''' </summary>
    Private Sub NightVisionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NightVisionToolStripMenuItem.Click

        If NightVisionToolStripMenuItem.Checked = False Then
            If NetbookModeToolStripMenuItem.Checked = False Then
                pb_dv.Visible = True
            End If
            pb_nv.Visible = False

            Focus_In.BackColor = Color.Transparent
            Focus_Out.BackColor = Color.Transparent
            btnConnect.BackColor = Color.Transparent
            btnGoto.BackColor = Color.Transparent
            btnP1.BackColor = Color.Transparent
            btnP2.BackColor = Color.Transparent
            btnP3.BackColor = Color.Transparent
            btnP4.BackColor = Color.Transparent
            btnExit.BackColor = Color.Transparent
            btnSet.BackColor = Color.Transparent
            btnCalc.BackColor = Color.Transparent
            btnStop.BackColor = Color.Transparent
            btnSample.BackColor = Color.Transparent
            btn_Clear.BackColor = Color.Transparent

            Focus_In.ForeColor = Color.Black
            Focus_Out.ForeColor = Color.Black
            btnConnect.ForeColor = Color.Black
            btnGoto.ForeColor = Color.Black
            btnP1.ForeColor = Color.Black
            btnP2.ForeColor = Color.Black
            btnP3.ForeColor = Color.Black
            btnP4.ForeColor = Color.Black
            btnExit.ForeColor = Color.Black
            btnSet.ForeColor = Color.Black
            btnCalc.ForeColor = Color.Black
            btnStop.ForeColor = Color.Black
            btnSample.ForeColor = Color.Black
            btn_Clear.ForeColor = Color.Black
            MenuStrip1.ForeColor = Color.White
        Else
            pb_dv.Visible = False
            If NetbookModeToolStripMenuItem.Checked = False Then
                pb_nv.Visible = True
            End If

            Focus_In.BackColor = Color.DarkRed
            Focus_Out.BackColor = Color.DarkRed
            btnConnect.BackColor = Color.DarkRed
            btnGoto.BackColor = Color.DarkRed
            btnP1.BackColor = Color.DarkRed
            btnP2.BackColor = Color.DarkRed
            btnP3.BackColor = Color.DarkRed
            btnP4.BackColor = Color.DarkRed

            btnExit.BackColor = Color.DarkRed
            btnSet.BackColor = Color.DarkRed
            btnCalc.BackColor = Color.DarkRed

            btnStop.BackColor = Color.DarkRed
            btnSample.BackColor = Color.DarkRed
            btn_Clear.BackColor = Color.DarkRed

            MenuStrip1.ForeColor = Color.DarkRed

        End If
    End Sub

    ''' <summary>
    ''' btnConnect and btnExit are not in this list, so connecting and exiting stay possible while
    ''' everything else is disabled. tmrCurrent and tmrSample are not touched here.
    ''' </summary>
    Private Sub EnableFormControls(Optional ByVal state As Boolean = True)

        ' This also turns tmrTemp on, so enabling the controls starts the temperature timer.
        ' Called with False, it disables the same controls and stops the timer.
        tmrTemp.Enabled = state
        Focus_In.Enabled = state
        Focus_Out.Enabled = state
        rdoCont.Enabled = state
        rdoStep.Enabled = state
        btnGoto.Enabled = state
        chkSwap.Enabled = state
        TrackBar1.Enabled = state
        btnP1.Enabled = state
        btnP2.Enabled = state
        btnP3.Enabled = state
        btnP4.Enabled = state
        txtCurrent.Enabled = state
        txtFSpeed.Enabled = state
        txtNewPos.Enabled = state
        txtP1.Enabled = state
        txtP2.Enabled = state
        txtP3.Enabled = state
        txtP4.Enabled = state
        txtSteps.Enabled = state
        btnSet.Enabled = state
        rdoFull.Enabled = state
        rdoHalf.Enabled = state
        txtPos01.Enabled = state
        txtPos02.Enabled = state
        txtPos03.Enabled = state
        txtPos04.Enabled = state
        txtPos05.Enabled = state
        txtPos06.Enabled = state
        txtPos07.Enabled = state
        txtPos08.Enabled = state
        txtPos09.Enabled = state
        txtPos10.Enabled = state
        txtPos11.Enabled = state
        txtPos12.Enabled = state
        txtPos13.Enabled = state
        txtPos14.Enabled = state
        txtPos15.Enabled = state
        txtPos16.Enabled = state
        txtPos17.Enabled = state
        txtPos18.Enabled = state
        txtPos19.Enabled = state
        txtPos20.Enabled = state
        txtTemp01.Enabled = state
        txtTemp02.Enabled = state
        txtTemp03.Enabled = state
        txtTemp04.Enabled = state
        txtTemp05.Enabled = state
        txtTemp06.Enabled = state
        txtTemp07.Enabled = state
        txtTemp08.Enabled = state
        txtTemp09.Enabled = state
        txtTemp10.Enabled = state
        txtTemp11.Enabled = state
        txtTemp12.Enabled = state
        txtTemp13.Enabled = state
        txtTemp14.Enabled = state
        txtTemp15.Enabled = state
        txtTemp16.Enabled = state
        txtTemp17.Enabled = state
        txtTemp18.Enabled = state
        txtTemp19.Enabled = state
        txtTemp20.Enabled = state
        btn_Clear.Enabled = state
        btnSample.Enabled = state
        chkSample.Enabled = state
        txtSample.Enabled = state
        btnStop.Enabled = state
        txtSlope.Enabled = state
        btnCalc.Enabled = state
        chkTrack.Enabled = state
        rdoDegC.Enabled = state
        rdoDegF.Enabled = state
        chkTrack1.Enabled = state
        chkDisable.Enabled = state
        chkIgnore.Enabled = state
        txtSize.Enabled = state

    End Sub


    ''' <summary>
    ''' Used on load, when no device is found, and on disconnect.
    ''' </summary>
    Private Sub DisableFormControls()
        EnableFormControls(False)
    End Sub

    ''' <summary>
    ''' Stops the timers, closes the device and gives the button back its designer caption.
    ''' </summary>
    Private Sub disconnect()
        tmrTemp.Enabled = False
        tmrCurrent.Enabled = False
        tmrSample.Enabled = False
        ' The timers are stopped before the device is closed. The caption change makes the next
        ' Connect click open a device again.
        HidDevice.CloseDevice()
        btnConnect.Text = "&Connect"
        DisableFormControls()
    End Sub

    ''' <summary>
    ''' Fills the sample pairs from the profile, where btnSample stores them, and points
    ''' samplecount past the last pair filled.
    ''' </summary>
    Private Sub ReadTempValues()
        Dim P As New Profile
        P.DeviceTypeV = "Focuser"
        For i As Integer = 1 To 20
            ' Controls are found by name inside GroupBox2, with Format padding the index to two
            ' digits, so i = 7 reads profile keys Pos07 and Temp07 into txtPos07 and txtTemp07.
            GroupBox2.Controls("txtPos" & Format(i, "00")).Text = P.GetValue(s_csDriverID, "Pos" & Format(i, "00"))
            GroupBox2.Controls("txtTemp" & Format(i, "00")).Text = P.GetValue(s_csDriverID, "Temp" & Format(i, "00"))
            ' samplecount ends one past the highest filled position, gaps included: with rows 1 to
            ' 5 and row 8 filled it becomes 9. With no rows filled it keeps its previous value.
            If GroupBox2.Controls("txtPos" & Format(i, "00")).Text <> "" Then samplecount = i + 1
        Next
    End Sub


#End Region


End Class
