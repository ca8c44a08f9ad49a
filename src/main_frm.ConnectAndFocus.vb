' Connects to a USB HID focuser unit, moves it in or out, and switches the form's look and which
' controls can be used. The connect handler reads settings from the ASCOM profile under
' s_csDriverID and opens the first matching HID device. It then exchanges commands with the unit
' through fillbuffer, HidDevice.Write, emptybuffer and HidDevice.Read, and finally starts the
' timers. The focus handlers do one of two things. In continuous mode a mouse-down starts a move
' that the matching mouse-up ends; in step mode a single mouse-down sends a counted move and
' updates the shown and stored position. The move handlers stop the temperature and current timers
' while they talk to the device, and Goto hands a target position to moveto.
Option Strict Off
Option Explicit On
Imports System.Threading
Imports HIDLibrary
Imports ASCOM.Helper

Partial Public Class main_frm
    Inherits System.Windows.Forms.Form

#Region "Main Form Specific Subs"
    ''' <summary>
    ''' The button caption serves as the connection state. A click while it reads "Connected"
    ''' disconnects; any other click runs the setup sequence, which sets that caption only at its
    ''' very end. The menu item's Click runs the same handler.
    ''' </summary>
    Private Sub btnConnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnConnect.Click, ConnectToolStripMenuItem.Click
        ' Each log entry opens logfile in append mode, writes one line plus a blank line, and
        ' closes the file again, so nothing stays open between entries.
        If loggingenabled = True Then
            Dim Dfile As System.IO.StreamWriter
            Dfile = New System.IO.StreamWriter(logfile, True)
            Dfile.WriteLine("Connect Clicked" & vbNewLine)
            Dfile.Close()
        End If

        ' DeviceTypeV is set before any GetValue or WriteValue, so every key under s_csDriverID is
        ' read from and written to the focuser part of the profile.
        Dim P As New ASCOM.Helper.Profile
        P.DeviceTypeV = "Focuser"

        ' A value of "1" marks the unit as linked to ASCOM. Answering Yes shows a notice and leaves
        ' the unit to ASCOM: the connection steps below are skipped, and only a click that
        ' disconnects goes on. Answering No clears the flag, as Reset ASCOM does.
        If P.GetValue(s_csDriverID, "ASCOMLinked", "") = "1" Then
            If MessageBox.Show("It looks like ASCOM is connected to the device is this correct?", "LandaTecv1.2", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                MessageBox.Show("Software features remain disabled until ASCOM is disconnected", "LandaTecv1.2", MessageBoxButtons.OK)
                If btnConnect.Text <> "Connected" Then Exit Sub
            Else
                P.WriteValue(s_csDriverID, "ASCOMLinked", "0")
                Call EnableFormControls()
                If loggingenabled = True Then
                    Dim Dfile As System.IO.StreamWriter
                    Dfile = New System.IO.StreamWriter(logfile, True)
                    Dfile.WriteLine("Connect Success" & vbNewLine)
                    Dfile.Close()
                End If
            End If
        Else
            Call EnableFormControls()
        End If

        ' This test comes after the ASCOM block, so a disconnect click has already gone through
        ' it. EnableFormControls runs, or the ASCOM notice is shown, before disconnect is called.
        If btnConnect.Text = "Connected" Then
            If loggingenabled = True Then
                Dim Dfile As System.IO.StreamWriter
                Dfile = New System.IO.StreamWriter(logfile, True)
                Dfile.WriteLine("Disconnect Success" & vbNewLine)
                Dfile.Close()
            End If
            Call disconnect()
            Exit Sub
        End If

        ' Only the first matching unit is used. When none is found the controls are disabled
        ' again, even though EnableFormControls may already have run above.
        HidDeviceList = HidDevices.Enumerate(VendorID, ProductID)

        ' An empty result from Enumerate means no unit matched VendorID and ProductID. The handler
        ' stops here, and the caption stays as it was.
        If HidDeviceList.Length = 0 Then
            MessageBox.Show("No LandaTec Unit Detected.", "LandaTec v1.2", MessageBoxButtons.OK)
            Call DisableFormControls()
            Exit Sub
        End If

        ' The chosen device is kept in the shared HidDevice field, which the focus, mouse-up and
        ' later connect steps all write to.
        HidDevice = HidDeviceList(0)

        HidDevice.Open()

        ' DoEvents keeps the form painting and handling events during the wait. The loop's only
        ' exit is IsConnected turning true.
        Do
            System.Windows.Forms.Application.DoEvents()
        Loop Until HidDevice.IsConnected = True

        Dim ReceivedDeviceData As HIDLibrary.HidDeviceData

        ' Deluxe units report their own speed through command &H4C. Other units take the speed
        ' from the profile's FSpeed value and also fill txtFSpeed with it.
        If DELUXE = True Then
            Call fillbuffer(&H4C, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)

            Call emptybuffer()
            ' The 100 ms pause separates the write from the read of the reply; the same pattern
            ' recurs for commands 68 and 62.
            Call Thread.Sleep(100)

            ReceivedDeviceData = HidDevice.Read

            ' The reply bytes used here start at index 1. A speed byte outside 1 to 10 is ignored,
            ' and TrackBar1 keeps its current value.
            If ReceivedDeviceData.Data(2) > 0 And ReceivedDeviceData.Data(2) < 11 Then
                TrackBar1.Value = ReceivedDeviceData.Data(2)
            End If
        Else
            ' With Option Strict Off the profile string is converted to Integer implicitly. An
            ' empty or non-numeric FSpeed throws InvalidCastException, and a value outside the
            ' TrackBar's range throws ArgumentOutOfRangeException.
            TrackBar1.Value = P.GetValue(s_csDriverID, "FSpeed", "")    'Set speed value of tracker bar and text box txtFSpeed from Registery
            ' CInt rounds before CStr, so a stored "5.6" shows as "6" and "07" shows as "7".
            txtFSpeed.Text = CStr(CInt(P.GetValue(s_csDriverID, "FSpeed", "")))
        End If

        ' The profile string is compared as a Boolean, so "True" selects step mode and "False" or
        ' "0" selects continuous. Text that cannot convert to Boolean throws.
        If P.GetValue(s_csDriverID, "Slewmode", "") = True Then
            rdoStep.Checked = True
            rdoCont.Checked = False
        Else

            rdoCont.Checked = True
            rdoStep.Checked = False
        End If

        ' These profile presets stand for all units. For deluxe units they are overwritten later
        ' by the values read back with command 52, but only when that reply carries 33.
        txtP1.Text = P.GetValue(s_csDriverID, "Preset1", "")
        txtP2.Text = P.GetValue(s_csDriverID, "Preset2", "")
        txtP3.Text = P.GetValue(s_csDriverID, "Preset3", "")
        txtP4.Text = P.GetValue(s_csDriverID, "Preset4", "")

        If P.GetValue(s_csDriverID, "RevDirs", "") = True Then
            chkSwap.Checked = True
        Else
            chkSwap.Checked = False
        End If

        txtSteps.Text = P.GetValue(s_csDriverID, "Steps", "")
        txtSize.Text = P.GetValue(s_csDriverID, "StepSize", "")

        ' Only an exact "C" selects Celsius. Any other stored value, including an empty one,
        ' selects Fahrenheit.
        If P.GetValue(s_csDriverID, "CorF", "") = "C" Then
            rdoDegC.Checked = True
            rdoDegF.Checked = False
        Else
            rdoDegC.Checked = False
            rdoDegF.Checked = True
        End If

        ' Only "0" selects half steps. The same raw StepMode value is sent as the mode byte by
        ' both focus handlers.
        If P.GetValue(s_csDriverID, "StepMode", "") = "0" Then
            rdoHalf.Checked = True
            rdoFull.Checked = False

        Else
            rdoHalf.Checked = False
            rdoFull.Checked = True

        End If

        ' tmrTemp stays off through all the device exchanges below and comes back on, together
        ' with tmrCurrent, only after setup finishes.
        tmrTemp.Enabled = False

        ' Command 56 carries the Ignore setting in its second byte: 0 when the profile holds "0",
        ' and 1 for any other value, including empty.
        If P.GetValue(s_csDriverID, "Ignore", "") = "0" Then
            chkIgnore.Checked = False

            Call fillbuffer(56, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            Call emptybuffer()
        Else
            chkIgnore.Checked = True

            Call fillbuffer(56, 1, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            Call emptybuffer()
        End If

        ' Disable only sets the checkbox here; no command is sent for it during connect.
        If P.GetValue(s_csDriverID, "Disable", "") = "0" Then
            chkDisable.Checked = False
        Else
            chkDisable.Checked = True
        End If

        ' Command 198 is sent to every unit. Bytes 1 to 3 of its reply fill the three firmware
        ' labels. Unlike the deluxe reads, no pause comes between the write and this read.
        Call fillbuffer(198, 0, 0, 0, 0, 0, 0, 0, 0, 0)

        HidDevice.Write(BufferOut)
        Call emptybuffer()
        ReceivedDeviceData = HidDevice.Read()
        lblFirm1.Text = ReceivedDeviceData.Data(1).ToString
        lblFirm2.Text = ReceivedDeviceData.Data(2).ToString
        lblFirm3.Text = ReceivedDeviceData.Data(3).ToString

        If DELUXE = True Then
            ' Command 201 goes to deluxe units only and gets no read. The 500 ms pause after it
            ' applies to every unit.
            Call fillbuffer(201, 0, 0, 0, 0, 0, 0, 0, 0, 0)

            HidDevice.Write(BufferOut)
            Call emptybuffer()
        End If

        Thread.Sleep(500)

        If DELUXE = True Then

            ' Command 52 returns the four presets as 16-bit values, high byte first. For example,
            ' Data(2)=3 and Data(3)=232 give 3*256+232 = 1000 for preset 1. Without 33 in byte 1
            ' the profile presets stay in the boxes.
            Call fillbuffer(52, 0, 0, 0, 0, 0, 0, 0, 0, 0)

            HidDevice.Write(BufferOut)
            Call emptybuffer()
            ReceivedDeviceData = HidDevice.Read()
            If ReceivedDeviceData.Data(1) = 33 Then
                Dim _p1, _p2, _p3, _p4 As Integer

                _p1 = ReceivedDeviceData.Data(2) * 256 + ReceivedDeviceData.Data(3)
                _p2 = ReceivedDeviceData.Data(4) * 256 + ReceivedDeviceData.Data(5)
                _p3 = ReceivedDeviceData.Data(6) * 256 + ReceivedDeviceData.Data(7)
                _p4 = ReceivedDeviceData.Data(8) * 256 + ReceivedDeviceData.Data(9)

                txtP1.Text = _p1.ToString
                txtP2.Text = _p2.ToString
                txtP3.Text = _p3.ToString
                txtP4.Text = _p4.ToString
            End If
        End If

        If DELUXE = True Then

            ' Command 68 returns the position as a high and a low byte. For example, 1 and 44 give
            ' 300. The value is written to the profile's LastPos, and txtCurrent reads it back
            ' from there below.
            Call fillbuffer(68, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)

            Call emptybuffer()
            Call Thread.Sleep(100)

            ReceivedDeviceData = HidDevice.Read

            If ReceivedDeviceData.Data(1) = 33 Then
                Dim _p As Integer

                _p = ReceivedDeviceData.Data(2) * 256 + ReceivedDeviceData.Data(3)

                P.WriteValue(s_csDriverID, "LastPos", _p.ToString, "")

            End If
        End If

        If DELUXE = True Then

            ' Command 62 returns a slope magnitude in tenths, with a sign byte. For example,
            ' Data(2)=25 gives 2.5. Data(3)=0 makes it -2.5, and any other sign byte keeps it
            ' positive.
            Call fillbuffer(62, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)

            Call emptybuffer()
            Call Thread.Sleep(100)

            ReceivedDeviceData = HidDevice.Read

            If ReceivedDeviceData.Data(1) = 33 Then
                Dim Slope As Single

                Slope = ReceivedDeviceData.Data(2) / 10

                If ReceivedDeviceData.Data(3) = 0 Then Slope = Slope * -1

                P.WriteValue(s_csDriverID, "Slope", Slope.ToString, "")

            End If
        End If


        ' Both boxes are filled from the profile. For non-deluxe units, or when a reply lacked 33,
        ' they show whatever was stored before.
        txtCurrent.Text = P.GetValue(s_csDriverID, "LastPos", "")
        txtSlope.Text = P.GetValue(s_csDriverID, "Slope", "")
        ' Both tracking checkboxes start unchecked on every connect, whatever state they had
        ' before.
        chkTrack1.Checked = False
        chkTrack.Checked = False

        ' The caption and the timers are set only after every exchange succeeded. An exception
        ' earlier leaves the caption unchanged, so the next click runs the connect path again.
        btnConnect.Text = "Connected"
        tmrTemp.Enabled = True
        tmrCurrent.Enabled = True

    End Sub
    ''' <summary>
    ''' Speed, direction and mode come from the profile, not from TrackBar1, chkSwap or the
    ''' step-mode buttons. A setting changed on the form affects moves only once it has been written
    ''' to the profile.
    ''' </summary>
    Private Sub Focus_In_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Focus_In.MouseDown
        If loggingenabled = True Then
            Dim Dfile As System.IO.StreamWriter
            Dfile = New System.IO.StreamWriter(logfile, True)
            Dfile.WriteLine("F IN MOUSE DN" & vbNewLine)
            Dfile.Close()
        End If

        Dim steps_high As Integer
        Dim steps_low As Integer
        Dim speed As Integer
        Dim dirs As Integer
        Dim mode As Integer

        Dim P As New ASCOM.Helper.Profile
        P.DeviceTypeV = "Focuser"

        ' Each value goes through the same implicit string-to-Integer conversion, so an empty
        ' profile entry throws here, before any command is sent.
        speed = P.GetValue(s_csDriverID, "FSpeed", "")
        dirs = P.GetValue(s_csDriverID, "RevDirs", "")
        mode = P.GetValue(s_csDriverID, "StepMode", "")
        If loggingenabled = True Then
            Dim Dfile As System.IO.StreamWriter
            Dfile = New System.IO.StreamWriter(logfile, True)
            Dfile.WriteLine("FINSMA " & mode & vbNewLine)
            Dfile.Close()
        End If

        ' In continuous mode, command 106 starts the move and the handler exits with the
        ' temperature and current timers off. Focus_In_MouseUp ends the move and turns them back
        ' on.
        If rdoCont.Checked = True Then

            tmrTemp.Enabled = False
            tmrCurrent.Enabled = False

            Call fillbuffer(106, speed, dirs, mode, 0, 0, 0, 0, 0, 0)

            If loggingenabled = True Then
                Dim Dfile As System.IO.StreamWriter
                Dfile = New System.IO.StreamWriter(logfile, True)
                Dfile.WriteLine("C106 " & speed & " " & dirs & " " & mode & vbNewLine)
                Dfile.Close()
            End If

            HidDevice.Write(BufferOut)
            Call emptybuffer()

            Exit Sub

        Else

            ' Both timers are stopped before validation. They are switched back on at the end of
            ' the handler whether or not a move was sent.
            tmrTemp.Enabled = False
            tmrCurrent.Enabled = False

            ' Non-numeric text sends nothing and shows no message; the handler just falls through
            ' to re-enable the timers.
            If IsNumeric(txtSteps.Text) Then
                Dim stepcount As Integer
                ' A decimal or a count beyond Integer fails to parse and leaves stepcount 0, so the
                ' range message shows.
                Integer.TryParse(txtSteps.Text, stepcount)
                If stepcount < 1 Or stepcount > 999 Then
                    MessageBox.Show("Please enter a value between 1 and 999 in the Steps input field.", "LandaTec", MessageBoxButtons.OK)
                Else
                    ' The count is split into a high and a low byte. For example, 700 gives
                    ' 700\256 = 2 and 700-512 = 188. The 999 limit keeps the high byte at 3 or
                    ' below.
                    steps_high = stepcount \ 256
                    steps_low = Math.Abs(stepcount - (256 * steps_high))

                    If stepcount < 256 Then
                        steps_high = 0
                        steps_low = stepcount
                    End If

                    ' Command 104 carries the inward step move: two count bytes, then the speed,
                    ' direction and mode bytes.
                    Call fillbuffer(104, steps_high, steps_low, speed, dirs, mode, 0, 0, 0, 0)
                    If loggingenabled = True Then
                        Dim Dfile As System.IO.StreamWriter
                        Dfile = New System.IO.StreamWriter(logfile, True)
                        Dfile.WriteLine("C104 " & steps_high & " " & steps_low & " " & speed & " " & dirs & " " & mode & vbNewLine)
                        Dfile.Close()
                    End If

                    HidDevice.Write(BufferOut)

                    Call emptybuffer()

                    ' The reply is read and thrown away; only the wait for it matters to the code
                    ' that follows.
                    HidDevice.Read()

                    ' The position is left alone only when both Ignore and Track are checked.
                    ' Otherwise an inward move subtracts the step count. For example, txtCurrent
                    ' 5000 and txtSteps 250 give 4750, which is stored under "Lastpos" and sent
                    ' with send_lastpos.
                    If chkIgnore.Checked = True And chkTrack.Checked = True Then
                    Else
                        txtCurrent.Text = (Val(txtCurrent.Text) - Val(txtSteps.Text))
                        If IsNumeric(txtCurrent.Text) Then
                            P.WriteValue(s_csDriverID, "Lastpos", txtCurrent.Text, "")
                            send_lastpos(CInt(txtCurrent.Text))
                        End If
                    End If
                End If
            End If
        End If

        ' The continuous branch returns earlier and skips these lines, leaving both timers off
        ' until the mouse-up handler runs.
        tmrTemp.Enabled = True
        tmrCurrent.Enabled = True

    End Sub
    ''' <summary>
    ''' This mirrors Focus_In_MouseDown, with commands 108 and 102 in place of 106 and 104, and with
    ''' the step count added to the position instead of subtracted.
    ''' </summary>
    Private Sub Focus_Out_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Focus_Out.MouseDown
        Dim steps_high As Integer
        Dim steps_low As Integer
        Dim speed As Integer
        Dim dirs As Integer
        Dim mode As Integer

        Dim P As New ASCOM.Helper.Profile
        If loggingenabled = True Then
            Dim Dfile As System.IO.StreamWriter
            Dfile = New System.IO.StreamWriter(logfile, True)
            Dfile.WriteLine("F OUT MOUSE DN" & vbNewLine)
            Dfile.Close()
        End If

        ' DeviceTypeV is set after the log write but still before the first GetValue, which is the
        ' order the profile reads need.
        P.DeviceTypeV = "Focuser"

        speed = P.GetValue(s_csDriverID, "FSpeed", "")
        dirs = P.GetValue(s_csDriverID, "RevDirs", "")
        mode = P.GetValue(s_csDriverID, "StepMode", "")
        If loggingenabled = True Then
            Dim Dfile As System.IO.StreamWriter
            Dfile = New System.IO.StreamWriter(logfile, True)
            Dfile.WriteLine("FOUTSMA " & mode & vbNewLine)
            Dfile.Close()
        End If

        ' Command 108 starts the continuous outward move. Focus_Out_MouseUp sends 79 to end it and
        ' turns the timers back on.
        If rdoCont.Checked = True Then
            tmrTemp.Enabled = False
            tmrCurrent.Enabled = False

            Call fillbuffer(108, speed, dirs, mode, 0, 0, 0, 0, 0, 0)
            If loggingenabled = True Then
                Dim Dfile As System.IO.StreamWriter
                Dfile = New System.IO.StreamWriter(logfile, True)
                Dfile.WriteLine("C108 " & speed & " " & dirs & " " & mode & vbNewLine)
                Dfile.Close()
            End If
            HidDevice.Write(BufferOut)
            Call emptybuffer()

            Exit Sub

        Else

            tmrTemp.Enabled = False
            tmrCurrent.Enabled = False

            If IsNumeric(txtSteps.Text) Then
                Dim stepcount As Integer
                Integer.TryParse(txtSteps.Text, stepcount)

                If stepcount < 1 Or stepcount > 999 Then
                    MessageBox.Show("Please enter a value between 1 and 999 in the Steps input field.", "LandaTec", MessageBoxButtons.OK)
                Else

                    ' The byte split is the same as for inward moves. For example, 300 gives a
                    ' high byte of 1 and a low byte of 44.
                    steps_high = stepcount \ 256
                    steps_low = Math.Abs(stepcount - (256 * steps_high))

                    If stepcount < 256 Then
                        steps_high = 0
                        steps_low = stepcount
                    End If

                    Call fillbuffer(102, steps_high, steps_low, speed, dirs, mode, 0, 0, 0, 0)

                    If loggingenabled = True Then
                        Dim Dfile As System.IO.StreamWriter
                        Dfile = New System.IO.StreamWriter(logfile, True)
                        Dfile.WriteLine("C102 " & steps_high & " " & steps_low & " " & speed & " " & dirs & " " & mode & vbNewLine)
                        Dfile.Close()
                    End If

                    HidDevice.Write(BufferOut)

                    Call emptybuffer()

                    HidDevice.Read()

                    If chkIgnore.Checked = True And chkTrack.Checked = True Then
                    Else
                        ' Val reads the raw box text. For example, txtCurrent 5000 and txtSteps
                        ' 250 give 5250 for an outward move, unless both Ignore and Track are
                        ' checked.
                        txtCurrent.Text = (Val(txtCurrent.Text) + Val(txtSteps.Text))
                        If IsNumeric(txtCurrent.Text) Then
                            P.WriteValue(s_csDriverID, "Lastpos", txtCurrent.Text, "")
                            send_lastpos(CInt(txtCurrent.Text))
                        End If
                    End If
                End If
            End If
        End If

        tmrTemp.Enabled = True
        tmrCurrent.Enabled = True
    End Sub
    ''' <summary>
    ''' Acts only in continuous mode. It sends 79 to end the outward move and turns the timers
    ''' stopped in Focus_Out_MouseDown back on.
    ''' </summary>
    Private Sub Focus_Out_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Focus_Out.MouseUp
        If rdoCont.Checked = True Then
            ' tmrTemp is off only for the length of the write. tmrCurrent, stopped on mouse down,
            ' is only switched back on here. In step mode this handler does nothing, because mouse
            ' down has already restarted both timers.
            tmrTemp.Enabled = False

            Call fillbuffer(79, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            Call emptybuffer()

            tmrTemp.Enabled = True
            tmrCurrent.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Acts only in continuous mode. It sends 81 to end the inward move and turns the timers back
    ''' on.
    ''' </summary>
    Private Sub Focus_In_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Focus_In.MouseUp
        If rdoCont.Checked = True Then
            tmrTemp.Enabled = False

            ' Command 81 uses no other bytes; every argument after it is 0.
            Call fillbuffer(81, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            Call emptybuffer()

            tmrTemp.Enabled = True
            tmrCurrent.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Unchecked gives the day look: transparent buttons with black text, pb_dv and a white menu.
    ''' Checked gives dark red buttons and menu text with pb_nv, and leaves the button text colour
    ''' as it was. In netbook mode neither picture is shown; the other one is only hidden.
    ''' </summary>
    Private Sub NightVisionToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NightVisionToolStripMenuItem.Click
        If NightVisionToolStripMenuItem.Checked = False Then
            If NetbookModeToolStripMenuItem.Checked = False Then
                pb_dv.Visible = True
            End If
            pb_nv.Visible = False
            Focus_In.BackColor = System.Drawing.Color.Transparent
            Focus_Out.BackColor = System.Drawing.Color.Transparent
            btnConnect.BackColor = System.Drawing.Color.Transparent
            btnGoto.BackColor = System.Drawing.Color.Transparent
            btnP1.BackColor = System.Drawing.Color.Transparent
            btnP2.BackColor = System.Drawing.Color.Transparent
            btnP3.BackColor = System.Drawing.Color.Transparent
            btnP4.BackColor = System.Drawing.Color.Transparent
            btnExit.BackColor = System.Drawing.Color.Transparent
            btnSet.BackColor = System.Drawing.Color.Transparent
            btnCalc.BackColor = System.Drawing.Color.Transparent
            btnStop.BackColor = System.Drawing.Color.Transparent
            btnSample.BackColor = System.Drawing.Color.Transparent
            btn_Clear.BackColor = System.Drawing.Color.Transparent
            Focus_In.ForeColor = System.Drawing.Color.Black
            Focus_Out.ForeColor = System.Drawing.Color.Black
            btnConnect.ForeColor = System.Drawing.Color.Black
            btnGoto.ForeColor = System.Drawing.Color.Black
            btnP1.ForeColor = System.Drawing.Color.Black
            btnP2.ForeColor = System.Drawing.Color.Black
            btnP3.ForeColor = System.Drawing.Color.Black
            btnP4.ForeColor = System.Drawing.Color.Black
            btnExit.ForeColor = System.Drawing.Color.Black
            btnSet.ForeColor = System.Drawing.Color.Black
            btnCalc.ForeColor = System.Drawing.Color.Black
            btnStop.ForeColor = System.Drawing.Color.Black
            btnSample.ForeColor = System.Drawing.Color.Black
            btn_Clear.ForeColor = System.Drawing.Color.Black
            MenuStrip1.ForeColor = System.Drawing.Color.White
        Else
            pb_dv.Visible = False
            If NetbookModeToolStripMenuItem.Checked = False Then
                pb_nv.Visible = True
            End If
            Focus_In.BackColor = System.Drawing.Color.DarkRed
            Focus_Out.BackColor = System.Drawing.Color.DarkRed
            btnConnect.BackColor = System.Drawing.Color.DarkRed
            btnGoto.BackColor = System.Drawing.Color.DarkRed
            btnP1.BackColor = System.Drawing.Color.DarkRed
            btnP2.BackColor = System.Drawing.Color.DarkRed
            btnP3.BackColor = System.Drawing.Color.DarkRed
            btnP4.BackColor = System.Drawing.Color.DarkRed
            btnExit.BackColor = System.Drawing.Color.DarkRed
            btnSet.BackColor = System.Drawing.Color.DarkRed
            btnCalc.BackColor = System.Drawing.Color.DarkRed
            btnStop.BackColor = System.Drawing.Color.DarkRed
            btnSample.BackColor = System.Drawing.Color.DarkRed
            btn_Clear.BackColor = System.Drawing.Color.DarkRed
            MenuStrip1.ForeColor = System.Drawing.Color.DarkRed
        End If
    End Sub
#End Region

#Region "Form Control Enable/Disable"
    ''' <summary>
    ''' This list must stay in step with DisableFormControls. It also starts tmrTemp, so temperature
    ''' polling can begin before a device is open.
    ''' </summary>
    Private Sub EnableFormControls()
        ' tmrCurrent is not touched here; the connect and move handlers start it.
        tmrTemp.Enabled = True
        Focus_In.Enabled = True
        Focus_Out.Enabled = True
        rdoCont.Enabled = True
        rdoStep.Enabled = True
        btnGoto.Enabled = True
        chkSwap.Enabled = True
        TrackBar1.Enabled = True
        btnP1.Enabled = True
        btnP2.Enabled = True
        btnP3.Enabled = True
        btnP4.Enabled = True
        txtCurrent.Enabled = True
        txtFSpeed.Enabled = True
        txtNewPos.Enabled = True
        txtP1.Enabled = True
        txtP2.Enabled = True
        txtP3.Enabled = True
        txtP4.Enabled = True
        txtSteps.Enabled = True
        btnSet.Enabled = True
        rdoFull.Enabled = True
        rdoHalf.Enabled = True
        txtPos01.Enabled = True
        txtPos02.Enabled = True
        txtPos03.Enabled = True
        txtPos04.Enabled = True
        txtPos05.Enabled = True
        txtPos06.Enabled = True
        txtPos07.Enabled = True
        txtPos08.Enabled = True
        txtPos09.Enabled = True
        txtPos10.Enabled = True
        txtPos11.Enabled = True
        txtPos12.Enabled = True
        txtPos13.Enabled = True
        txtPos14.Enabled = True
        txtPos15.Enabled = True
        txtPos16.Enabled = True
        txtPos17.Enabled = True
        txtPos18.Enabled = True
        txtPos19.Enabled = True
        txtPos20.Enabled = True
        txtTemp01.Enabled = True
        txtTemp02.Enabled = True
        txtTemp03.Enabled = True
        txtTemp04.Enabled = True
        txtTemp05.Enabled = True
        txtTemp06.Enabled = True
        txtTemp07.Enabled = True
        txtTemp08.Enabled = True
        txtTemp09.Enabled = True
        txtTemp10.Enabled = True
        txtTemp11.Enabled = True
        txtTemp12.Enabled = True
        txtTemp13.Enabled = True
        txtTemp14.Enabled = True
        txtTemp15.Enabled = True
        txtTemp16.Enabled = True
        txtTemp17.Enabled = True
        txtTemp18.Enabled = True
        txtTemp19.Enabled = True
        txtTemp20.Enabled = True
        btn_Clear.Enabled = True
        btnSample.Enabled = True
        chkSample.Enabled = True
        txtSample.Enabled = True
        btnStop.Enabled = True
        txtSlope.Enabled = True
        btnCalc.Enabled = True
        chkTrack.Enabled = True
        rdoDegC.Enabled = True
        rdoDegF.Enabled = True
        chkTrack1.Enabled = True
        chkDisable.Enabled = True
        chkIgnore.Enabled = True
        txtSize.Enabled = True

    End Sub
    ''' <summary>
    ''' This is the mirror of EnableFormControls. It also stops tmrTemp and blanks the temperature
    ''' label.
    ''' </summary>
    Private Sub DisableFormControls()
        tmrTemp.Enabled = False
        Focus_In.Enabled = False
        Focus_Out.Enabled = False
        rdoCont.Enabled = False
        rdoStep.Enabled = False
        btnGoto.Enabled = False
        chkSwap.Enabled = False
        TrackBar1.Enabled = False
        btnP1.Enabled = False
        btnP2.Enabled = False
        btnP3.Enabled = False
        btnP4.Enabled = False
        txtCurrent.Enabled = False
        txtFSpeed.Enabled = False
        txtNewPos.Enabled = False
        txtP1.Enabled = False
        txtP2.Enabled = False
        txtP3.Enabled = False
        txtP4.Enabled = False
        txtSteps.Enabled = False
        btnSet.Enabled = False
        rdoHalf.Enabled = False
        rdoFull.Enabled = False
        txtPos01.Enabled = False
        txtPos02.Enabled = False
        txtPos03.Enabled = False
        txtPos04.Enabled = False
        txtPos05.Enabled = False
        txtPos06.Enabled = False
        txtPos07.Enabled = False
        txtPos08.Enabled = False
        txtPos09.Enabled = False
        txtPos10.Enabled = False
        txtPos11.Enabled = False
        txtPos12.Enabled = False
        txtPos13.Enabled = False
        txtPos14.Enabled = False
        txtPos15.Enabled = False
        txtPos16.Enabled = False
        txtPos17.Enabled = False
        txtPos18.Enabled = False
        txtPos19.Enabled = False
        txtPos20.Enabled = False
        txtTemp01.Enabled = False
        txtTemp02.Enabled = False
        txtTemp03.Enabled = False
        txtTemp04.Enabled = False
        txtTemp05.Enabled = False
        txtTemp06.Enabled = False
        txtTemp07.Enabled = False
        txtTemp08.Enabled = False
        txtTemp09.Enabled = False
        txtTemp10.Enabled = False
        txtTemp11.Enabled = False
        txtTemp12.Enabled = False
        txtTemp13.Enabled = False
        txtTemp14.Enabled = False
        txtTemp15.Enabled = False
        txtTemp16.Enabled = False
        txtTemp17.Enabled = False
        txtTemp18.Enabled = False
        txtTemp19.Enabled = False
        txtTemp20.Enabled = False
        btn_Clear.Enabled = False
        btnSample.Enabled = False
        chkSample.Enabled = False
        txtSample.Enabled = False
        btnStop.Enabled = False
        txtSlope.Enabled = False
        btnCalc.Enabled = False
        chkTrack.Enabled = False
        rdoDegC.Enabled = False
        rdoDegF.Enabled = False
        chkTrack1.Enabled = False
        chkDisable.Enabled = False
        chkIgnore.Enabled = False
        txtSize.Enabled = False
        ' Clearing lblTemp after tmrTemp stops means no old reading stays on screen while the
        ' controls are disabled.
        lblTemp.Text = ""
    End Sub
#End Region

#Region "Menu and Exit Functions"
    ''' <summary>
    ''' Both exit paths only call Close, so the form's closing events run the same way for the menu
    ''' item and for the button.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub btnExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
#End Region

#Region "Manual Controls"
    ''' <summary>
    ''' Both positions go to moveto. The accepted target range of 0 to 65535 matches the two-byte
    ''' positions the unit reports at connect.
    ''' </summary>
    Private Sub btnGoto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnGoto.Click
        Dim currentpos As Integer
        Dim newpos As Integer

        If IsNumeric(txtNewPos.Text) Then
            ' IsNumeric accepts forms such as "1e3", which CInt turns into 1000. A decimal is
            ' rounded to even, so "12.5" becomes 12.
            newpos = CInt(txtNewPos.Text)
            If newpos < 0 Or newpos > 65535 Then
                MessageBox.Show("Please enter a numeric value between 0 and 65535", "LandaTec v1.2", MessageBoxButtons.OK)
                Exit Sub
            End If

            ' CInt rounds a decimal position, as btnSet's range check does, but throws on text
            ' that is not a number.
            currentpos = CInt(txtCurrent.Text)

            ' The log line is written only after moveto returns, so an exception inside moveto
            ' leaves no entry.
            moveto(currentpos, newpos)
            If loggingenabled = True Then
                Dim Dfile As System.IO.StreamWriter
                Dfile = New System.IO.StreamWriter(logfile, True)
                Dfile.WriteLine("MT4 " & currentpos & " " & newpos & vbNewLine)
                Dfile.Close()
            End If
        Else
            MessageBox.Show("Please enter a numeric value between 0 and 65535)", "LandaTec v1.2", MessageBoxButtons.OK)
            Exit Sub
        End If

    End Sub
#End Region

End Class
