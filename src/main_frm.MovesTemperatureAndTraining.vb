' Drives a USB HID stepper focuser from the main form and keeps its settings in the ASCOM profile
' under s_csDriverID, which other code reads back. Every device exchange follows the same order:
' fillbuffer builds BufferOut, HidDevice.Write sends it, emptybuffer clears it, and sometimes
' HidDevice.Read takes the reply. tmrTemp polls temperature through that same device, so most
' handlers switch it off around their own exchange and back on afterwards. A table of up to 20
' position/temperature rows in GroupBox2 is filled by manual or timed sampling, using samplecount
' as the next row number. It can be saved to or loaded from compvalues.txt and reduced by
' leastsquares to a slope that is stored in the profile.
Option Explicit On
Imports ASCOM.Helper

Partial Public Class main_frm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the focuser from oldpos to newpos with one relative-move command: the move size goes
    ''' out as two bytes (high, low), and the sign of the move picks the command code. FSpeed,
    ''' StepMode and RevDirs come from the profile rather than the form, so they must already have
    ''' been saved by the handlers that change them.
    ''' </summary>
    Private Sub moveto(ByVal oldpos As Integer, ByVal newpos As Integer)
        Dim difference As Integer
        Dim low As Integer
        Dim high As Integer
        Dim direction As Integer
        Dim steps As Integer
        Dim FSpeed As Integer
        Dim StepMode As Integer
        Dim RevDirs As Integer

        'Load the data needed to drive the stepper motor
        Dim profile As ASCOM.Helper.Profile = New ProfileClass()
        profile.DeviceTypeV = "Focuser"

        ' FSpeed is saved by TrackBar1_MouseUp and StepMode by rdoFull_CheckedChanged; Val turns
        ' missing or non-numeric text into 0.
        FSpeed = Val(profile.GetValue(LandaTec.main_frm.s_csDriverID, "FSpeed"))
        StepMode = Val(profile.GetValue(LandaTec.main_frm.s_csDriverID, "StepMode"))
        If loggingenabled Then
            Dim sw As New System.IO.StreamWriter(logfile, True)
            sw.WriteLine("MGM " & StepMode & vbCrLf)
            sw.Close()
        End If
        ' RevDirs is stored as "1" or "0" by chkSwap_CheckedChanged.
        RevDirs = CType(profile.GetValue(LandaTec.main_frm.s_csDriverID, "RevDirs"), Integer)

        ' Temperature polling stays off until the move's exchange ends. Every path out of the
        ' method, including the zero-move exit below, turns it back on.
        tmrTemp.Enabled = False

        ' The step count is split into bytes, for example 1000 steps gives high = 3 and low = 1000
        ' - 768 = 232. newpos is at most 65535 and oldpos is at least 0, so a move fits in two
        ' bytes.
        difference = newpos - oldpos
        steps = Math.Abs(difference)
        high = steps \ 256
        low = Math.Abs(steps - (256 * high))

        If steps < 256 Then
            high = 0
            low = steps
        End If

        ' With no move, no command is sent. The timer must still be re-enabled here, or
        ' temperature polling would stay off.
        If difference = 0 Then
            tmrTemp.Enabled = True
            Exit Sub
        End If

        ' A negative move normally uses code 104 and a positive one 102; chkSwap swaps the two.
        ' For example, moving from 500 to 300 gives difference -200, so code 104 is sent when the
        ' box is unchecked.
        If difference < 0 Then
            If chkSwap.Checked = True Then
                direction = 102
            Else
                direction = 104
            End If
        End If
        If difference > 0 Then
            If chkSwap.Checked = True Then
                direction = 104
            Else
                direction = 102
            End If
        End If

        ' Six parameter bytes are used by this command; the remaining four are passed as 0.
        fillbuffer(direction, high, low, FSpeed, RevDirs, StepMode, 0, 0, 0, 0)
        If loggingenabled Then
            Dim sw As New System.IO.StreamWriter(logfile, True)
            sw.WriteLine("MTC4 " & direction & " " & high & " " & low & " " & FSpeed & " " & RevDirs & " " & StepMode & vbCrLf)
            sw.Close()
        End If

        ' The reply is read only to consume it. After that the new position is saved as LastPos,
        ' passed to send_lastpos, and shown in txtCurrent, which the preset buttons read as the
        ' starting point of the next move.
        HidDevice.Write(BufferOut)
        emptybuffer()
        HidDevice.Read()
        profile.WriteValue(LandaTec.main_frm.s_csDriverID, "LastPos", CStr(newpos))
        send_lastpos(newpos)
        tmrTemp.Enabled = True
        txtCurrent.Text = newpos
    End Sub

    ''' <summary>
    ''' Moves to preset 1 after checking that the box holds a number from 0 to 65535; bad input
    ''' shows a message and sends nothing.
    ''' </summary>
    Private Sub btnP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP1.Click
        Dim oldpos As Integer
        Dim newpos As Integer

        'Verify the contents of the data in the preset 1 box
        If IsNumeric(txtP1.Text) Then
            newpos = CInt(txtP1.Text)
            If newpos < 0 Or newpos > 65535 Then
                MessageBox.Show("Please enter a numeric value between 0 and 65535 for Preset 1", "LandaTec", MessageBoxButtons.OK)
                Exit Sub
            End If
            ' The start position is whatever txtCurrent shows, which moveto keeps current after
            ' each move.
            oldpos = CInt(txtCurrent.Text)
            If loggingenabled Then
                Dim sw As New System.IO.StreamWriter(logfile, True)
                sw.WriteLine("P1C " & oldpos & " " & newpos & vbCrLf)
                sw.Close()
            End If
            moveto(oldpos, newpos)
        Else
            MessageBox.Show("Please enter a numeric value between 0 and 65535) for preset 1", "LandaTec", MessageBoxButtons.OK)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same checks and move as preset 1, for the preset 2 box.
    ''' </summary>
    Private Sub btnP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP2.Click
        Dim oldpos As Integer
        Dim newpos As Integer

        ' verify the contents of the data in the Preset 2 box
        If IsNumeric(txtP2.Text) Then
            newpos = CInt(txtP2.Text)
            If newpos < 0 Or newpos > 65535 Then
                MessageBox.Show("Please enter a numeric value between 0 and 65535 for Preset 2", "LandaTec", MessageBoxButtons.OK)
                Exit Sub
            End If
            oldpos = CInt(txtCurrent.Text)
            If loggingenabled Then
                Dim sw As New System.IO.StreamWriter(logfile, True)
                sw.WriteLine("P2C " & oldpos & " " & newpos & vbCrLf)
                sw.Close()
            End If
            moveto(oldpos, newpos)
        Else
            MessageBox.Show("Please enter a numeric value between 0 and 65535) for preset 2", "LandaTec", MessageBoxButtons.OK)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same checks and move as preset 1, for the preset 3 box.
    ''' </summary>
    Private Sub btnP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP3.Click
        Dim oldpos As Integer
        Dim newpos As Integer

        ' verify the contents of the data in the Preset 3 box
        If IsNumeric(txtP3.Text) Then
            newpos = CInt(txtP3.Text)
            If newpos < 0 Or newpos > 65535 Then
                MessageBox.Show("Please enter a numeric value between 0 and 65535 for Preset 3", "LandaTec", MessageBoxButtons.OK)
                Exit Sub
            End If
            oldpos = CInt(txtCurrent.Text)
            If loggingenabled Then
                Dim sw As New System.IO.StreamWriter(logfile, True)
                sw.WriteLine("P3C " & oldpos & " " & newpos & vbCrLf)
                sw.Close()
            End If
            moveto(oldpos, newpos)
        Else
            MessageBox.Show("Please enter a numeric value between 0 and 65535) for preset 3", "LandaTec", MessageBoxButtons.OK)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same checks and move as preset 1, for the preset 4 box.
    ''' </summary>
    Private Sub btnP4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP4.Click
        Dim oldpos As Integer
        Dim newpos As Integer

        ' Verify the contents of the data in the Preset 4 box
        If IsNumeric(txtP4.Text) Then
            newpos = CInt(txtP4.Text)
            If newpos < 0 Or newpos > 65535 Then
                MessageBox.Show("Please enter a numeric value between 0 and 65535 for Preset 4", "LandaTec", MessageBoxButtons.OK)
                Exit Sub
            End If
            oldpos = CInt(txtCurrent.Text)
            If loggingenabled Then
                Dim sw As New System.IO.StreamWriter(logfile, True)
                sw.WriteLine("P4C " & oldpos & " " & newpos & vbCrLf)
                sw.Close()
            End If
            moveto(oldpos, newpos)
        Else
            MessageBox.Show("Please enter a numeric value between 0 and 65535) for preset 4", "LandaTec", MessageBoxButtons.OK)
            Exit Sub
        End If
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs when the speed slider is released. It saves the speed as FSpeed, which moveto reads for
    ''' later moves, and sends it to the device at once with command 74. No reply is read.
    ''' </summary>
    Private Sub TrackBar1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar1.MouseUp
        Dim profile As ProfileClass = New ProfileClass()
        tmrTemp.Enabled = False

        txtFSpeed.Text = CStr(TrackBar1.Value)
        profile.DeviceTypeV = "Focuser"
        profile.WriteValue(LandaTec.main_frm.s_csDriverID, "FSpeed", txtFSpeed.Text)

        fillbuffer(74, TrackBar1.Value, 0, 0, 0, 0, 0, 0, 0, 0)
        If loggingenabled Then
            Dim sw As New System.IO.StreamWriter(logfile, True)
            sw.WriteLine("SS74 " & TrackBar1.Value & vbCrLf)
            sw.Close()
        End If
        HidDevice.Write(BufferOut)
        emptybuffer()
        tmrTemp.Enabled = True
    End Sub

    ''' <summary>
    ''' Polls the device for temperature on each tick and shows it in the chosen unit. currenttemp
    ''' holds the last value, which the tracking checkboxes use as their reference.
    ''' </summary>
    Private Sub tmrTemp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTemp.Tick
        Dim outstr As String
        Dim tempread As Single
        Dim ispositive As Boolean
        Dim icomp As Integer
        Dim rcomp As Single
        Dim profile As Profile = New ProfileClass()
        profile.DeviceTypeV = "Focuser"
        ' IsTemp is set to "1" in the profile while a poll is under way. It is set back to "0"
        ' only after a successful exchange.
        profile.WriteValue(LandaTec.main_frm.s_csDriverID, "IsTemp", "1")

        ' With polling disabled, the label is cleared and nothing is sent.
        If chkDisable.Checked Then
            lblTemp.Text = ""
            Exit Sub
        End If
        Try
            fillbuffer(100, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
            Dim inFullReport As HIDLibrary.HidDeviceData = HidDevice.Read()
            ' A reading is used only when byte 5 of the reply is 34. Otherwise tempread keeps its
            ' starting value of 0, and that 0 is what reaches currenttemp below.
            If inFullReport.Data(5) = 34 Then
                ' Bytes 2 and 3 form a 16-bit value, low byte first. When bit 15 is set, the value
                ' is negative and its size is 65536 minus the raw value; for example, raw 65216
                ' gives 320.
                tempread = inFullReport.Data(2) + inFullReport.Data(3) * 256
                If tempread And 32768 Then
                    ispositive = False
                    tempread = 65536 - tempread
                Else
                    ispositive = True
                End If
                ' The top 12 bits are whole degrees and the low 4 bits are sixteenths. Raw 401
                ' gives 25 + 1/16 = 25.0625, and raw 65216 gives -(20 + 0) = -20.
                icomp = tempread >> 4
                rcomp = (tempread And 15)
                rcomp = rcomp / 16
                If ispositive = False Then
                    tempread = (icomp + rcomp) * -1
                Else
                    tempread = icomp + rcomp
                End If
                ' Positive values get an explicit "+". For example, 25.0625 shows as "+25.1° C",
                ' or in Fahrenheit 25.0625 * 1.8 + 32 = 77.1125 shows as "+77.1° F".
                If rdoDegC.Checked Then
                    If tempread >= 0 Then
                        outstr = "+" + Format(tempread, "00.0") + "° C"
                    Else
                        outstr = Format(tempread, "00.0") + "° C"
                    End If
                Else
                    tempread = tempread * 1.8 + 32
                    If tempread >= 0 Then
                        outstr = "+" + Format(tempread, "00.0") + "° F"
                    Else
                        outstr = Format(tempread, "00.0") + "° F"
                    End If
                End If
                lblTemp.Text = outstr
            End If
            ' currenttemp is kept in the displayed unit, so it holds Fahrenheit when Fahrenheit is
            ' selected.
            currenttemp = tempread
            Threading.Thread.Sleep(500)
            profile.WriteValue(LandaTec.main_frm.s_csDriverID, "IsTemp", "0")
        Catch ex As Exception
            ' Any error during the exchange disconnects the device, which also stops this timer.
            disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Switches the form between a wide layout (1150) and a narrow one (500), using isexpanded to
    ''' remember which is showing.
    ''' </summary>
    Private Sub btnExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExp.Click
        If isexpanded = False Then
            Me.Width = 1150
            isexpanded = True
        Else
            Me.Width = 500
            isexpanded = False
        End If
    End Sub

    Private Sub btntest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim temp As Integer
        temp = 1
        While temp <= 4
            temp = temp + 1
        End While
    End Sub

    ''' <summary>
    ''' Saves the unit choice as CorF. When DELUXE is set, it also sends command 54 with 0 for
    ''' Celsius and 1 for Fahrenheit. rdoDegF's handler also runs on the same switch and sends the
    ''' same value, so the order of the two handlers does not matter.
    ''' </summary>
    Private Sub rdoDegC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDegC.CheckedChanged
        Dim profile As Profile = New ProfileClass()
        profile.DeviceTypeV = "Focuser"

        If rdoDegC.Checked Then
            profile.WriteValue(LandaTec.main_frm.s_csDriverID, "CorF", "C")
            If DELUXE Then
                fillbuffer(54, 0, 0, 0, 0, 0, 0, 0, 0, 0)
                HidDevice.Write(BufferOut)
                emptybuffer()
            End If
        Else
            profile.WriteValue(LandaTec.main_frm.s_csDriverID, "CorF", "F")
            If DELUXE Then
                fillbuffer(54, 1, 0, 0, 0, 0, 0, 0, 0, 0)
                HidDevice.Write(BufferOut)
                emptybuffer()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of rdoDegC_CheckedChanged: Fahrenheit is stored as "F" and sent as 1, Celsius as "C"
    ''' and sent as 0.
    ''' </summary>
    Private Sub rdoDegF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDegF.CheckedChanged
        Dim profile As Profile = New ProfileClass()
        profile.DeviceTypeV = "Focuser"

        If rdoDegF.Checked Then
            profile.WriteValue(s_csDriverID, "CorF", "F")
            If DELUXE Then
                fillbuffer(54, 1, 0, 0, 0, 0, 0, 0, 0, 0)
                HidDevice.Write(BufferOut)
                emptybuffer()
            End If
        Else
            profile.WriteValue(s_csDriverID, "CorF", "C")
            If DELUXE Then
                fillbuffer(54, 0, 0, 0, 0, 0, 0, 0, 0, 0)
                HidDevice.Write(BufferOut)
                emptybuffer()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the least-squares slope of y against x: the sum of (x - xavg)(y - yavg) divided by
    ''' the sum of (x - xavg)². For x = 10, 20 and y = 1000, 900, the averages are 15 and 950, the
    ''' products sum to -500 and the squares to 50, so the slope is -10. The work arrays hold 20
    ''' entries.
    ''' </summary>
    Private Function leastsquares(xvals() As Single, yvals() As Single) As Single
        Dim xavg As Single = 0
        Dim yavg As Single = 0
        Dim xdiff(19) As Single
        Dim ydiff(19) As Single
        Dim xyprod(19) As Single
        Dim xsumyprod As Single
        Dim xsumxsqrd As Single
        Dim count As Integer = 0

        ' find average for x and y values
        For t As Integer = 0 To UBound(xvals)
            ' A value of exactly 0 marks the end of the data. A real reading of zero, or a row
            ' left at zero after failed checks, therefore cuts off every later row.
            If xvals(t) = 0 Then Exit For
            count = count + 1
            xavg = xavg + xvals(t)
        Next
        ' No usable x values (or x values that sum to zero) give a slope of 0.
        If xavg = 0 Then
            leastsquares = 0
            Exit Function
        End If

        xavg = xavg / count

        For t As Integer = 0 To UBound(yvals)
            If yvals(t) = 0 Then Exit For
            yavg = yavg + yvals(t)
        Next

        ' The y sum is divided by the count taken from x, so both columns are expected to end at
        ' the same row.
        yavg = yavg / count

        'find sum (xsumyprod) of product of differences (xyprod) of xval-avg and yval-avg
        'find sum of the squares of the differences of xvals and the average (xsumxsqrd)
        For t As Integer = 0 To count - 1
            If xvals(t) = 0 Then Exit For
            xdiff(t) = xvals(t) - xavg
            ydiff(t) = yvals(t) - yavg
            xyprod(t) = xdiff(t) * ydiff(t)
            xsumyprod = xsumyprod + xyprod(t)
            xsumxsqrd = xsumxsqrd + (xdiff(t) * xdiff(t))
        Next

        ' divide sums to get slope value
        leastsquares = xsumyprod / xsumxsqrd
    End Function

    ''' <summary>
    ''' Computes the slope from the sample table, with temperature as x and position as y. It shows
    ''' the slope with four decimals, saves it as Slope, and passes it on through store_slope. The
    ''' table is saved to file first.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim confx(19) As Single
        Dim confy(19) As Single
        Dim slopeval As Single
        Dim t As Integer
        Dim posstr As String
        Dim tempstr As String
        Dim profile As Profile = New ProfileClass()
        profile.DeviceTypeV = "Focuser"
        SaveTempValues()
        For t = 1 To 20
            posstr = ReadControlArray("txtPos", t)
            tempstr = ReadControlArray("txtTemp", t)
            ' A blank box ends the scan, because VB treats an empty string as equal to Nothing.
            If posstr = Nothing Then Exit For
            If IsNumeric(posstr) Then
                ' Positions from 1 to 65534 and temperatures between -50 and 150 (both exclusive)
                ' are accepted. A rejected entry shows a message and is left as 0 in the array,
                ' which leastsquares treats as the end of the data.
                If CInt(posstr) > 0 And CInt(posstr) < 65535 Then
                    confy(t - 1) = posstr
                Else
                    MessageBox.Show("All position values must be numeric >0 and <65535.", "LandaTec", MessageBoxButtons.OK)
                End If
            End If
            If IsNumeric(tempstr) Then
                If CSng(tempstr) > -50 And CSng(tempstr) < 150 Then
                    confx(t - 1) = tempstr
                Else
                    MessageBox.Show("All temperature values must be numeric > -50 and < 150.", "LandaTec", MessageBoxButtons.OK)
                End If
            End If
        Next
        slopeval = leastsquares(confx, confy)
        txtSlope.Text = Format(slopeval, "0.0000")
        ' The profile is written only when the formatted slope reads back as a number.
        If IsNumeric(txtSlope.Text) Then
            profile.WriteValue(LandaTec.main_frm.s_csDriverID, "Slope", txtSlope.Text)
        End If
        store_slope()
    End Sub

    ''' <summary>
    ''' Sets the text of the GroupBox2 TextBox whose name contains namepart and whose last two
    ''' characters parse as idx, such as a name ending in "07" or "12" for rows 7 and 12. If no box
    ''' matches, nothing happens, which is how row numbers above 20 are ignored.
    ''' </summary>
    Private Sub WriteControlArray(ByVal namepart As String, ByVal idx As Integer, ByVal val As String)
        For Each ctrl As Control In GroupBox2.Controls
            If TypeOf ctrl Is TextBox Then
                If InStr(ctrl.Name, namepart) Then
                    If IsNumeric(Microsoft.VisualBasic.Right(ctrl.Name, 2)) Then
                        If CInt(Microsoft.VisualBasic.Right(ctrl.Name, 2)) = idx Then
                            ctrl.Text = val
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Finds a box with the same name rule as WriteControlArray and returns its text, or "NotFound"
    ''' when no box matches.
    ''' </summary>
    Private Function ReadControlArray(ByVal namepart As String, ByVal idx As Integer) As String
        Dim retval As String = "NotFound"

        For Each ctrl As Control In GroupBox2.Controls
            If TypeOf ctrl Is TextBox Then
                If InStr(ctrl.Name, namepart) Then
                    If IsNumeric(Microsoft.VisualBasic.Right(ctrl.Name, 2)) Then
                        If CInt(Microsoft.VisualBasic.Right(ctrl.Name, 2)) = idx Then
                            retval = ctrl.Text
                            Exit For
                        End If
                    End If
                End If
            End If
        Next
        ReadControlArray = retval
    End Function

    ''' <summary>
    ''' Overwrites compvalues.txt in the program folder with one "position TAB temperature" line per
    ''' row, starting from row 1.
    ''' </summary>
    Private Sub SaveTempValues() Handles SaveValuesToolStripMenuItem.Click
        Dim tempfile As System.IO.StreamWriter
        Dim t As Integer
        Dim line As String
        tempfile = New System.IO.StreamWriter(AppDomain.CurrentDomain.BaseDirectory + "compvalues.txt")
        For t = 1 To 20
            line = Trim(ReadControlArray("txtPos", t)) + vbTab + Trim(ReadControlArray("txtTemp", t))
            ' Stops at the first row shorter than 4 characters. An empty row is just the tab, so
            ' it stops there; "5", tab, "5" is 3 characters and also stops.
            If Len(line) < 4 Then Exit For
            tempfile.WriteLine(line)
        Next
        tempfile.Close()
    End Sub

    ''' <summary>
    ''' Loads compvalues.txt back into the table, one line per row starting at row 1. Each line must
    ''' contain a tab so that both fields exist.
    ''' </summary>
    Private Sub ReadTempValues()
        Dim tempfile As System.IO.StreamReader
        Dim line As String
        Dim linearray(2) As String
        Dim lncnt As Integer = 1

        tempfile = New System.IO.StreamReader(AppDomain.CurrentDomain.BaseDirectory + "compvalues.txt")
        While tempfile.Peek <> -1
            line = tempfile.ReadLine()
            linearray = Split(line, vbTab)
            WriteControlArray("txtPos", lncnt, linearray(0))
            WriteControlArray("txtTemp", lncnt, linearray(1))
            lncnt = lncnt + 1
            ' samplecount goes up by one per loaded line, added to whatever value it already had.
            samplecount = samplecount + 1
        End While
        tempfile.Close()
    End Sub

    ''' <summary>
    ''' Takes samples only when the connect button's caption does not read "&amp;Connect". With
    ''' automatic sampling on, it starts tmrSample; otherwise it takes one sample now.
    ''' </summary>
    Private Sub btnSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSample.Click

        ' Lets see if we are connected first
        If btnConnect.Text = "&Connect" Then
            MessageBox.Show("Connect to device first.", "LandaTec v1.2", MessageBoxButtons.OK)
            Exit Sub
        End If

        If chkSample.Checked = True Then
            ' Check if the "Automatic sampling" box is checked.  If so, make sure the interval was entered properly
            If Not IsNumeric(txtSample.Text) Then
                MessageBox.Show("Interval must be an integer > 0 and < 60.", "LandaTec", MessageBoxButtons.OK)
                Exit Sub
            End If
            ' The interval is in minutes, from 1 to 60. For example, 5 gives a timer interval of
            ' 60000 * 5 = 300000 ms.
            If Val(txtSample.Text) <= 0 Or Val(txtSample.Text) > 60 Then
                MessageBox.Show("Interval must be an integer > 0 and < 60.", "LandaTec", MessageBoxButtons.OK)
            Else
                ' Start the sample timer.  This timer's tick event will fire and start sampling the
                ' position and temperature
                tmrSample.Interval = 60000 * Val(txtSample.Text)
                tmrSample.Enabled = True
                btnSample.Enabled = False
                btnStop.Enabled = True
            End If
        Else
            ' After row 20 is filled, samplecount is 21. The user can then wrap back to row 1;
            ' otherwise later samples are lost, because no row 21 exists.
            dosample()
            If samplecount >= 21 Then
                If MessageBox.Show("The maximum amount of samples have been taken.  Do you wish to continue adding samples at the beginning?", "LandaTec v1.2", MessageBoxButtons.YesNo) = MsgBoxResult.Yes Then
                    samplecount = 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes one sample per interval. When the table is full, the user chooses either to wrap to
    ''' row 1 or to stop the timer.
    ''' </summary>
    Private Sub tmrSample_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSample.Tick
        ' if the number of samples reaches 21, ask to continue at the beginning or stop sampling
        dosample()
        If samplecount >= 21 Then
            If MessageBox.Show("The maximum amount of samples have been taken.  Do you wish to continue adding samples at the beginning (click Yes) or stop sampling (click No)?", "LandaTec v1.2", MessageBoxButtons.YesNo) = MsgBoxResult.Yes Then
                samplecount = 1
            Else
                tmrSample.Enabled = False
                MessageBox.Show("Stopped sampling.", "LandaTec v1.2", MessageBoxButtons.OK)
            End If
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Stop sampling
        tmrSample.Enabled = False
        btnSample.Enabled = True
        btnStop.Enabled = False
        MessageBox.Show("Stopped sampling.", "LandaTec v1.2", MessageBoxButtons.OK)
    End Sub

    ''' <summary>
    ''' Reads the temperature once with the same command and decoding as tmrTemp_Tick, and returns
    ''' it in the selected unit instead of showing it. The result is 0 when the reply marker is not
    ''' 34 or the exchange fails; a failure shows a message instead of disconnecting.
    ''' </summary>
    Private Function readtemp() As Single
        Dim tempread As Single
        Dim ispositive As Boolean
        Dim icomp As Integer
        Dim rcomp As Single

        ' Stop the Temperature timer
        tmrTemp.Enabled = False
        readtemp = 0
        Try

            fillbuffer(100, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
            Dim inFullReport As HIDLibrary.HidDeviceData = HidDevice.Read()
            If inFullReport.Data(5) = 34 Then
                tempread = inFullReport.Data(2) + inFullReport.Data(3) * 256
                If tempread And 32768 Then
                    ispositive = False
                    tempread = 65536 - tempread
                Else
                    ispositive = True
                End If
                icomp = tempread >> 4
                rcomp = (tempread And 15)
                rcomp = rcomp / 16
                If ispositive = False Then
                    tempread = (icomp + rcomp) * -1
                Else
                    tempread = icomp + rcomp
                End If
                If rdoDegC.Checked Then
                    readtemp = tempread
                Else
                    tempread = tempread * 1.8 + 32
                    readtemp = tempread
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error communicating with device(End Read Temp).", "LandaTec", MessageBoxButtons.OK)
        End Try
        ' Start the Temperature timer
        tmrTemp.Enabled = True
    End Function

    ''' <summary>
    ''' Writes the current position and a fresh temperature reading into row samplecount, then moves
    ''' to the next row. Rows above 20 have no box, so nothing is written for them.
    ''' </summary>
    Private Sub dosample()
        Dim tempval As Single
        tempval = readtemp()
        WriteControlArray("txtPos", samplecount, txtCurrent.Text)
        ' "##.00" keeps two decimals, so 25.0625 is stored as "25.06".
        WriteControlArray("txtTemp", samplecount, Format(tempval, "##.00"))
        samplecount = samplecount + 1
    End Sub

    ''' <summary>
    ''' Empties all 20 rows and sets the next sample row back to 1.
    ''' </summary>
    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click
        Dim t As Integer

        For t = 1 To 20
            WriteControlArray("txtPos", t, "")
            WriteControlArray("txtTemp", t, "")
            samplecount = 1
        Next

    End Sub

    ''' <summary>
    ''' Saves the step mode as "1" for full steps and "0" otherwise. Nothing is sent to the device
    ''' here; the mode reaches it with the next moveto command.
    ''' </summary>
    Private Sub rdoFull_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFull.CheckedChanged
        Dim profile As Profile = New ProfileClass()
        profile.DeviceTypeV = "Focuser"

        If rdoFull.Checked = True Then
            tmrTemp.Enabled = False
            If loggingenabled Then
                Dim sw As New System.IO.StreamWriter(logfile, True)
                sw.WriteLine("MCH FULL" + vbCrLf)
                sw.Close()
            End If

            profile.WriteValue(LandaTec.main_frm.s_csDriverID, "StepMode", "1")
            tmrTemp.Enabled = True
        Else
            tmrTemp.Enabled = False
            If loggingenabled Then
                Dim sw As New System.IO.StreamWriter(logfile, True)
                sw.WriteLine("MCH HALF" + vbCrLf)
                sw.Close()
            End If

            profile.WriteValue(LandaTec.main_frm.s_csDriverID, "StepMode", "0")
            tmrTemp.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves RevDirs and sends command 60 with the same 1 or 0 right away. moveto also reads
    ''' chkSwap to decide which direction code goes with which sign of move.
    ''' </summary>
    Private Sub chkSwap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSwap.CheckedChanged
        ' Change the focuser direction of the stepper motor.  In shipping configuration
        ' setting the motor to an direction of 1 causes the motor to move OUT.  Setting it to
        ' a direction of 0 causes the motor to move IN
        Dim profile As Profile = New ProfileClass()
        profile.DeviceTypeV = "Focuser"

        ' Stop the Temperature timer 
        tmrTemp.Enabled = False
        If chkSwap.Checked = True Then
            If loggingenabled Then
                Dim sw As New System.IO.StreamWriter(logfile, True)
                sw.WriteLine("REVDIR1" + vbCrLf)
                sw.Close()
            End If

            profile.WriteValue(LandaTec.main_frm.s_csDriverID, "RevDirs", "1")
            fillbuffer(60, 1, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
            tmrTemp.Enabled = True
        Else
            profile.WriteValue(LandaTec.main_frm.s_csDriverID, "RevDirs", "0")
            If loggingenabled Then
                Dim sw As New System.IO.StreamWriter(logfile, True)
                sw.WriteLine("REVDIR0" + vbCrLf)
                sw.Close()
            End If

            fillbuffer(60, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
            tmrTemp.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends command 202 only when the device is connected and DELUXE is set. It then resets the
    ''' caption, disables the form controls and stops both the temperature and tmrCurrent timers.
    ''' </summary>
    Private Sub disconnect()
        'Disconnect device and disable the form controls so the user cannot make changes
        'while not connected

        If HidDevice.IsConnected And DELUXE Then
            fillbuffer(202, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
        End If

        btnConnect.Text = "Connect"
        DisableFormControls()
        tmrTemp.Enabled = False
        tmrCurrent.Enabled = False
    End Sub

    ''' <summary>
    ''' Turns temperature tracking on or off and keeps chkTrack1 in step with this box. Setting the
    ''' other box's Checked does not raise its Click handler, so the two handlers do not call each
    ''' other.
    ''' </summary>
    Private Sub chkTrack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTrack.Click
        Dim profile As Profile = New ProfileClass()
        profile.DeviceTypeV = "Focuser"

        tmrTemp.Enabled = False
        If chkTrack.Checked = True Then
            chkTrack1.Checked = True
            ' The current temperature, in the displayed unit, becomes the reference for tracking.
            ' The slope is passed on before the device is told with command 58 and value 1.
            lasttemp = currenttemp

            profile.WriteValue(LandaTec.main_frm.s_csDriverID, "IsTracking", "1")
            store_slope()

            fillbuffer(58, 1, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
        Else
            chkTrack1.Checked = False

            profile.WriteValue(LandaTec.main_frm.s_csDriverID, "IsTracking", "0")
            fillbuffer(58, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
        End If
        tmrTemp.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirror of chkTrack_Click for the second tracking checkbox: same profile key, same
    ''' store_slope call and same command 58 values.
    ''' </summary>
    Private Sub chkTrack1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTrack1.Click
        Dim profile As Profile = New ProfileClass()
        profile.DeviceTypeV = "Focuser"

        tmrTemp.Enabled = False
        If chkTrack1.Checked = True Then
            chkTrack.Checked = True
            lasttemp = currenttemp

            profile.WriteValue(LandaTec.main_frm.s_csDriverID, "IsTracking", "1")
            store_slope()

            fillbuffer(58, 1, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
        Else
            chkTrack.Checked = False
            chkTrack1.Checked = False

            profile.WriteValue(LandaTec.main_frm.s_csDriverID, "IsTracking", "0")
            fillbuffer(58, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            HidDevice.Write(BufferOut)
            emptybuffer()
        End If
        tmrTemp.Enabled = True
    End Sub


    ''' <summary>
    ''' Calls store_slope whenever the slope box loses focus, so a slope typed by hand takes the
    ''' same path as one computed by btnCalc.
    ''' </summary>
    Private Sub txtSlope_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlope.LostFocus
        store_slope()
    End Sub
End Class
