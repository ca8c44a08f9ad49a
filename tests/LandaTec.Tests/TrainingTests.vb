''' <summary>
''' Tests for the training table and the temperature slope. Sampling writes the current position and
''' temperature into the next empty row of twenty and starts again at row one after a Yes answer.
''' Calc saves the table, fits a least-squares line of position against temperature and stores and
''' sends the slope. The slope can also be typed in, and the two tracking boxes mirror each other.
''' </summary>
Public Class TrainingTests
    Inherits FormTest

    ' Rows of position = 1000 + 10 x temperature, at temperatures 1, 2, 3 and so on.
    Private Shared Function LineRows(ByVal count As Integer) As String
        ' LineRows(2) gives "1010", tab, "1" and "1020", tab, "2", each followed by LF.
        Return String.Concat(Enumerable.Range(1, count).Select(Function(t) (1000 + 10 * t) & vbTab & t & vbLf))
    End Function

    <Fact>
    Public Sub SampleFillsTheNextRow()
        Run(Sub()
                Connect()
                SetTemperature("18.5")
                Form.btnSample.PerformClick()
                ' The row takes the current position, 5000 after start, and the reading shown with
                ' two decimals.
                Assert.Equal({"5000", "18.50", ""}, {Form.txtPos01.Text, Form.txtTemp01.Text, Form.txtPos02.Text})
                Form.btn_Clear.PerformClick()
                Assert.Equal("", Form.txtPos01.Text & Form.txtTemp01.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TimedSamplingRunsUntilStop()
        Run(Sub()
                Connect()
                Form.chkSample.Checked = True
                Form.txtSample.Text = "5"
                Form.btnSample.PerformClick()
                Assert.True(Form.tmrSample.Enabled)
                ' The interval is given in minutes: 5 × 60000 ms.
                Assert.Equal(300000, Form.tmrSample.Interval)
                Raise(Form.tmrSample, "OnTick")
                Assert.Equal("5000", Form.txtPos01.Text)
                Form.rdoStep.Checked = True
                Press(Form.Focus_Out, "OnMouseDown")
                ' A manual move while sampling leaves the timer running, and the next sample
                ' records the new position.
                Assert.True(Form.tmrSample.Enabled)
                Raise(Form.tmrSample, "OnTick")
                Assert.Equal("5010", Form.txtPos02.Text)
                Form.btnStop.PerformClick()
                Assert.False(Form.tmrSample.Enabled)
                Assert.Equal({"Stopped sampling."}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub SampleIntervalAndConnectionAreChecked()
        Run(Sub()
                Start()
                ' Raising OnClick directly makes sure the click reaches the handler before the
                ' program is connected.
                Raise(Form.btnSample, "OnClick")
                Form.btnConnect.PerformClick()
                Form.chkSample.Checked = True
                Form.txtSample.Text = "61"
                Form.btnSample.PerformClick()
                Form.txtSample.Text = "every"
                Form.btnSample.PerformClick()
                ' Both "61" and a word fail the interval check, and the timer stays off.
                Assert.Equal({"Connect to device first.", "Interval must be an integer > 0 and < 60.", "Interval must be an integer > 0 and < 60."}, Messages)
                Assert.False(Form.tmrSample.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub AfterTwentyRowsSamplingStartsAgainAtRowOne()
        IO.File.WriteAllText(ValuesFile, LineRows(19))
        Run(Sub()
                Connect()
                ' Nineteen rows are filled, so this sample fills row 20 and then asks; Answer is
                ' Yes.
                Form.btnSample.PerformClick()
                Assert.Equal("5000", Form.txtPos20.Text)
                Assert.Equal({"The maximum amount of samples have been taken.  Do you wish to continue adding samples at the beginning?"}, Messages)
                Form.btnSample.PerformClick()
                Assert.Equal("5000", Form.txtPos01.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CalcSlopeSavesComputesStoresAndSends()
        IO.File.WriteAllText(ValuesFile, LineRows(3))
        Run(Sub()
                Connect()
                Form.txtPos03.Text = "1031"
                Form.btnCalc.PerformClick()
                ' Points (1, 1010), (2, 1020), (3, 1031): the mean temperature is 2, the sums of
                ' products are -1 × -10.33 + 1 × 10.67 = 21 over 2, slope 10.5.
                Assert.Equal("10.5000", Form.txtSlope.Text)
                Assert.Equal("10.5000", Stored("Slope"))
                ' The magnitude 10 is sent, followed by 1 for a positive slope.
                Assert.Equal("0 64 10 1 0 0 0 0 0 0 0", LastSent(64))
                ' Calc first writes the table back, so the edited third row reaches the file.
                Assert.Equal("1031" & vbTab & "3", IO.File.ReadAllLines(ValuesFile)(2))
            End Sub)
    End Sub

    <Fact>
    Public Sub LeastSquaresUsesAllTwentyRowsAndSkipsRejectedValues()
        IO.File.WriteAllText(ValuesFile, LineRows(20))
        Run(Sub()
                Connect()
                ' All twenty rows lie on position = 1000 + 10 × temperature, so the fitted slope
                ' is exactly 10.
                Form.btnCalc.PerformClick()
                Assert.Equal("10.0000", Form.txtSlope.Text)

                Form.txtTemp19.Text = "200"
                Form.txtPos20.Text = "70000"
                Form.btnCalc.PerformClick()
                ' Each kind of bad value is reported once, and the slope is not recomputed.
                Assert.Equal({"All temperature values must be numeric > -50 and < 150.", "All position values must be numeric >0 and <65535."}, Messages)
                Assert.Equal("10.0000", Form.txtSlope.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SlopeEntryIsStoredAndSentWithItsSign()
        Run(Sub()
                Connect()
                Form.txtSlope.Text = "-3"
                Form.Button1.PerformClick()
                Assert.Equal("-3", Stored("Slope"))
                ' -3 is sent as magnitude 3 with 0 for negative, while the profile keeps the text
                ' "-3".
                Assert.Equal("0 64 3 0 0 0 0 0 0 0 0", LastSent(64))
                Form.txtSlope.Text = "4"
                ' Losing focus sends the slope just as the button does.
                Raise(Form.txtSlope, "OnLostFocus")
                Assert.Equal("0 64 4 1 0 0 0 0 0 0 0", LastSent(64))
            End Sub)
    End Sub

    <Fact>
    Public Sub SlopeOutOfRangeResetsTheBox()
        Run(Sub()
                Connect()
                Form.txtSlope.Text = "150"
                Form.Button1.PerformClick()
                Form.txtSlope.Text = "steep"
                Form.Button1.PerformClick()
                Assert.Equal({"Please enter a numeric value between -100 and 100", "Please enter a numeric value between -100 and 100"}, Messages)
                Assert.Equal("0", Form.txtSlope.Text)
                Assert.Equal("0", Stored("Slope"))
                ' After a refused entry the box and the profile are set to 0, and nothing is sent.
                Assert.Empty(Sent())
            End Sub)
    End Sub

    <Fact>
    Public Sub TrackBoxesMirrorStoreAndSend()
        Run(Sub()
                Connect()
                Form.txtSlope.Text = "2"
                Raise(Form.chkTrack, "OnClick")
                Assert.True(Form.chkTrack1.Checked)
                Assert.Equal("1", Stored("IsTracking"))
                ' Turning tracking on first sends the current slope, then command 58 with 1.
                Assert.Equal({"0 64 2 1 0 0 0 0 0 0 0", "0 58 1 0 0 0 0 0 0 0 0"}, Sent())
                ' Either box switches tracking for both and writes IsTracking.
                Raise(Form.chkTrack1, "OnClick")
                Assert.False(Form.chkTrack.Checked)
                Assert.Equal("0", Stored("IsTracking"))
                Assert.Equal("0 58 0 0 0 0 0 0 0 0 0", LastSent(58))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveValuesWritesTheTableThatTheNextStartReads()
        Run(Sub()
                Start()
                Form.txtPos01.Text = "1200"
                Form.txtTemp01.Text = "20.5"
                Form.SaveValuesToolStripMenuItem.PerformClick()
                Assert.Equal({"1200" & vbTab & "20.5"}, IO.File.ReadAllLines(ValuesFile))
                ' Disposing the first window lets Start make a second one that loads the table
                ' just saved; Run's Finally disposes only the last one.
                Form.Dispose()
                Start()
                Assert.Equal("1200", Form.txtPos01.Text)
            End Sub)
    End Sub

End Class
