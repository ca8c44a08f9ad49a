' Settings handlers for the main focuser form save what the user types into the ASCOM driver
' profile under s_csDriverID, and some also send a command to the HID device. Each device command
' is sent the same way: fillbuffer loads a command byte and nine data bytes, HidDevice.Write sends
' BufferOut, and emptybuffer usually follows. tmrCurrent reads the profile on each tick to refresh
' the shown position and the ASCOMLinked flag. While that flag is set, the form controls are
' locked and tmrTemp is stopped. sendslope and the Ignore handler also stop tmrTemp before they
' write to the device.
Imports HIDLibrary

Partial Public Class main_frm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the typed position as LastPos only if it lies in 0..65535; text that is not a number
    ''' is dropped without a message. Nothing is sent to the device here.
    ''' </summary>
    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click

        Dim profile As ASCOM.Helper.Profile
        profile = New ASCOM.Helper.Profile
        profile.DeviceTypeV = "Focuser"

        If IsNumeric(txtCurrent.Text) Then
            If CInt(txtCurrent.Text) < 0 Or CInt(txtCurrent.Text) > 65535 Then
                MessageBox.Show("Please enter a numeric value between 0 and 65535", "LandaTec v1.2", MessageBoxButtons.OK)
                Exit Sub
            End If
            profile.WriteValue(s_csDriverID, "LastPos", txtCurrent.Text)

        End If

    End Sub


    ''' <summary>
    ''' Sends command 64 with the slope size and a sign flag. For example, a slope of 7.6 on a unit
    ''' that is not DELUXE sends a size of 8 (rounded by the Byte conversion) and a flag of 1.
    ''' </summary>
    Private Sub sendslope(ByVal slope As Single)

        Dim magnitude, signflag As Byte


        ' DELUXE units take the slope in tenths, so -2.5 is sent as 25, and a size above 25.5 as
        ' the byte's 255. Other units take whole numbers, rounded on the Byte conversion.
        If DELUXE Then
            magnitude = Math.Min(Math.Abs(slope) * 10, 255)
        Else
            magnitude = Math.Abs(slope)

        End If

        ' Zero counts as positive and gets flag 1.
        If slope < 0 Then
            signflag = 0

        Else
            signflag = 1

        End If

        ' tmrTemp stays off when this method returns. tmrCurrent turns it back on at its next tick
        ' if the driver is not ASCOM-linked.
        tmrTemp.Enabled = False

        fillbuffer(64, magnitude, signflag, 0, 0, 0, 0, 0, 0, 0)
        HidDevice.Write(BufferOut)
        emptybuffer()
    End Sub

    ''' <summary>
    ''' Checks that the slope is numeric and within -100..100. On any failure it resets the box to 0
    ''' and stops, so neither the profile nor the device is changed. Valid slopes are saved first
    ''' and then sent.
    ''' </summary>
    Private Sub store_slope() Handles Button1.Click

        If Not (IsNumeric(txtSlope.Text)) Then
            MessageBox.Show("Please enter a numeric value between -100 and 100", "LandaTec v1.2", MessageBoxButtons.OK)
            txtSlope.Text = 0
            Exit Sub
        End If

        If Val(txtSlope.Text) < -100 Or Val(txtSlope.Text) > 100 Then
            MessageBox.Show("Please enter a numeric value between -100 and 100", "LandaTec v1.2", MessageBoxButtons.OK)
            txtSlope.Text = 0
            Exit Sub
        End If


        Dim profile1 As ASCOM.Helper.Profile
        profile1 = New ASCOM.Helper.Profile
        profile1.DeviceTypeV = "Focuser"

        profile1.WriteValue(s_csDriverID, "Slope", txtSlope.Text)
        ' The text is converted to Single on the call. The range check above keeps the size within
        ' a byte: 100 stays 100 on plain units, and DELUXE caps 1000 at 255.
        Call sendslope(txtSlope.Text)
    End Sub

    ''' <summary>
    ''' Saves Ignore as "1" or "0" and sends that same value as the first data byte of command 56.
    ''' Afterwards tmrTemp is switched on, whatever its state was before.
    ''' </summary>
    Private Sub chkIgnore_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIgnore.CheckedChanged

        Dim profile As ASCOM.Helper.Profile
        profile = New ASCOM.Helper.Profile
        profile.DeviceTypeV = "Focuser"

        tmrTemp.Enabled = False

        If chkIgnore.Checked Then
            profile.WriteValue(s_csDriverID, "Ignore", "1")

            fillbuffer(56, 1, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
        Else
            profile.WriteValue(s_csDriverID, "Ignore", "0")

            fillbuffer(56, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
        End If

        tmrTemp.Enabled = True
    End Sub

    ''' <summary>
    ''' Only the profile is updated; no device command goes out for this setting.
    ''' </summary>
    Private Sub chkDisable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDisable.CheckedChanged

        Dim profile As ASCOM.Helper.Profile
        profile = New ASCOM.Helper.Profile
        profile.DeviceTypeV = "Focuser"

        If chkDisable.Checked Then
            profile.WriteValue(s_csDriverID, "Disable", "1")
        Else
            profile.WriteValue(s_csDriverID, "Disable", "0")
        End If
    End Sub

    ''' <summary>
    ''' Overwrites txtCurrent with the stored LastPos on every tick, which is why the Enter and
    ''' Leave handlers pause this timer during editing. ASCOMLinked is read as a string and
    ''' converted to Boolean: "0" gives False, and any other number gives True.
    ''' </summary>
    Private Sub tmrCurrent_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrCurrent.Tick

        Dim profile As ASCOM.Helper.Profile
        profile = New ASCOM.Helper.Profile
        profile.DeviceTypeV = "Focuser"

        txtCurrent.Text = profile.GetValue(s_csDriverID, "LastPos")
        ASCOMLinked = profile.GetValue(s_csDriverID, "ASCOMLinked")

        If ASCOMLinked Then
            DisableFormControls()
            tmrTemp.Enabled = False
        Else
            EnableFormControls()
            tmrTemp.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Stops the poll so the next tick cannot replace text the user is typing.
    ''' </summary>
    Private Sub txtCurrent_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCurrent.Enter
        tmrCurrent.Enabled = False
    End Sub

    ''' <summary>
    ''' Saves an in-range position, warns on an out-of-range one, and ignores text that is not a
    ''' number. Polling resumes in all three cases.
    ''' </summary>
    Private Sub txtCurrent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCurrent.Leave

        Dim profile As ASCOM.Helper.Profile
        profile = New ASCOM.Helper.Profile
        profile.DeviceTypeV = "Focuser"

        If IsNumeric(txtCurrent.Text) Then
            If CInt(txtCurrent.Text) < 0 Or CInt(txtCurrent.Text) > 65535 Then
                MessageBox.Show("Please enter a numeric value between 0 and 65535", "LandaTec v1.2", MessageBoxButtons.OK)
            Else
                profile.WriteValue(s_csDriverID, "LastPos", txtCurrent.Text)
            End If

        End If
        tmrCurrent.Enabled = True
    End Sub

    ''' <summary>
    ''' Switches between a compact layout and the full layout, based on the item's Checked state
    ''' when this handler runs. The compact layout hides the position and preset controls, moves the
    ''' buttons up, and shrinks the form height from 568 to 304.
    ''' </summary>
    Private Sub NetbookModeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NetbookModeToolStripMenuItem.Click
        If NetbookModeToolStripMenuItem.Checked Then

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
            btnConnect.Location = New Point(276, 203)
            btnExit.Location = New Point(371, 206)
            GroupBox3.Size = New Point(376, 229)
            Me.Size = New Point(507, 304)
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
            btnConnect.Location = New Point(388, 449)
            btnExit.Location = New Point(388, 495)
            GroupBox3.Size = New Point(376, 369)
            Me.Size = New Point(507, 568)
        End If
    End Sub

    ''' <summary>
    ''' StepSize must be 1..100. It is stored in the profile only and is not sent to the device.
    ''' </summary>
    Private Sub txtSize_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSize.Leave

        Dim profile As ASCOM.Helper.Profile
        profile = New ASCOM.Helper.Profile
        profile.DeviceTypeV = "Focuser"

        If IsNumeric(txtSize.Text) Then
            If CInt(txtSize.Text) < 1 Or CInt(txtSize.Text) > 100 Then
                MessageBox.Show("Please enter a numeric value between 1 and 100", "LandaTec v1.2", MessageBoxButtons.OK)
                Exit Sub
            End If
            profile.WriteValue(s_csDriverID, "StepSize", txtSize.Text)

        End If
    End Sub

    ''' <summary>
    ''' Checks all four presets, because leaving any one preset box calls this method. Each valid
    ''' preset is saved to the profile on its own. Any invalid or non-numeric box sets rejected,
    ''' which blocks the device write for all four.
    ''' </summary>
    Private Sub save_presets()


        Dim lsb1, msb1, lsb2, msb2, lsb3, msb3, lsb4, msb4, p1, p2, p3, p4, rejected As Integer

        Dim profile As ASCOM.Helper.Profile
        profile = New ASCOM.Helper.Profile
        profile.DeviceTypeV = "Focuser"

        rejected = 0

        If IsNumeric(txtP1.Text) Then
            If CInt(txtP1.Text) < 1 Or CInt(txtP1.Text) > 65535 Then
                MessageBox.Show("Please enter a numeric value between 1 and 65535 (Preset 1)", "LandaTec v1.2", MessageBoxButtons.OK)
                rejected = 1
            Else
                profile.WriteValue(s_csDriverID, "Preset1", txtP1.Text)
            End If
        Else
            rejected = 1
        End If

        If IsNumeric(txtP2.Text) Then
            If CInt(txtP2.Text) < 1 Or CInt(txtP2.Text) > 65535 Then
                MessageBox.Show("Please enter a numeric value between 1 and 65535  (Preset 2)", "LandaTec v1.2", MessageBoxButtons.OK)
                rejected = 1
            Else
                profile.WriteValue(s_csDriverID, "Preset2", txtP2.Text)
            End If
        Else
            rejected = 1
        End If

        If IsNumeric(txtP3.Text) Then
            If CInt(txtP3.Text) < 1 Or CInt(txtP3.Text) > 65535 Then
                MessageBox.Show("Please enter a numeric value between 1 and 65535  (Preset 3)", "LandaTec v1.2", MessageBoxButtons.OK)
                rejected = 1
            Else
                profile.WriteValue(s_csDriverID, "Preset3", txtP3.Text)
            End If
        Else
            rejected = 1
        End If

        If IsNumeric(txtP4.Text) Then
            If CInt(txtP4.Text) < 1 Or CInt(txtP4.Text) > 65535 Then
                MessageBox.Show("Please enter a numeric value between 1 and 65535  (Preset 4)", "LandaTec v1.2", MessageBoxButtons.OK)
                rejected = 1
            Else
                profile.WriteValue(s_csDriverID, "Preset4", txtP4.Text)
            End If
        Else
            rejected = 1
        End If

        ' Command 50 carries each preset as a high byte followed by a low byte, in preset order.
        ' It is sent only on DELUXE units.
        If DELUXE Then

            If rejected = 0 Then
                p1 = txtP1.Text
                p2 = txtP2.Text
                p3 = txtP3.Text
                p4 = txtP4.Text
                ' The high byte is the whole part of p/256, and the low byte is the remainder. For
                ' example, 1000 gives 3 and 232, and 65535 gives 255 and 255.
                msb1 = Int(p1 / (2 ^ 8))
                lsb1 = p1 - (msb1 * 256)
                msb2 = Int(p2 / (2 ^ 8))
                lsb2 = p2 - (msb2 * 256)
                msb3 = Int(p3 / (2 ^ 8))
                lsb3 = p3 - (msb3 * 256)
                msb4 = Int(p4 / (2 ^ 8))
                lsb4 = p4 - (msb4 * 256)

                fillbuffer(50, msb1, lsb1, msb2, lsb2, msb3, lsb3, msb4, lsb4, 0)
                HidDevice.Write(BufferOut)

                emptybuffer()
            End If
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
    ''' On DELUXE units, sends the position as command 66 with the high byte first. For example, 300
    ''' is sent as 1 and 44. The Byte variables limit the position to 0..65535.
    ''' </summary>
    Private Sub send_lastpos(ByVal newpos)

        Dim msb, lsb As Byte
        If DELUXE Then
            msb = Int(newpos / 256)
            lsb = newpos - (msb * 256)

            fillbuffer(66, msb, lsb, 0, 0, 0, 0, 0, 0, 0)

            HidDevice.Write(BufferOut)
        End If

    End Sub

    ''' <summary>
    ''' Clears ASCOMLinked in the profile. On its next tick, tmrCurrent then re-enables the form
    ''' controls and tmrTemp.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim profile As ASCOM.Helper.Profile
        profile = New ASCOM.Helper.Profile

        profile.DeviceTypeV = "Focuser"

        profile.WriteValue(s_csDriverID, "ASCOMLinked", "0")

    End Sub

End Class
