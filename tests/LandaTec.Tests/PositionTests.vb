''' <summary>
''' Tests for moving the focuser and storing positions, presets and step size, each after Connect. A
''' slew sends the distance from the current position as two bytes, high then low, and then shows
''' and stores the target. Invalid text is answered by a dialog, recorded in Messages, while the
''' stored value stays as it was. Checks read the profile with Stored and the last report for a
''' command with LastSent.
''' </summary>
Public Class PositionTests
    Inherits FormTest

    <Fact>
    Public Sub SlewMovesByTheDifference()
        Run(Sub()
                Connect()
                Form.txtNewPos.Text = "5300"
                Form.btnGoto.PerformClick()
                ' From 5000 to 5300 is 300, sent as 1 and 44 (1 × 256 + 44).
                Assert.Equal("0 102 1 44 5 0 1 0 0 0 0", LastSent(102))
                Assert.Equal("5300", Form.txtCurrent.Text)
                Assert.Equal("5300", Stored("LastPos"))

                ' Fractions are dropped on both sides, so the distance is 100 and the box shows
                ' 5400.
                Form.txtCurrent.Text = "5300.4"
                Form.txtNewPos.Text = "5400.4"
                Form.btnGoto.PerformClick()
                Assert.Equal("0 102 0 100 5 0 1 0 0 0 0", LastSent(102))
                Assert.Equal("5400", Form.txtCurrent.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SlewRejectsTargetsOutsideTheRange()
        Run(Sub()
                Connect()
                Form.txtNewPos.Text = "70000"
                Form.btnGoto.PerformClick()
                Form.txtNewPos.Text = "far"
                Form.btnGoto.PerformClick()
                Assert.Equal({"Please enter a numeric value between 0 and 65535", "Please enter a numeric value between 0 and 65535)"}, Messages)
                ' Connect cleared the log, so empty means neither rejected target reached the
                ' focuser.
                Assert.Empty(Sent())
            End Sub)
    End Sub

    <Fact>
    Public Sub SetAndLeavingTheBoxStoreTheCurrentPosition()
        Run(Sub()
                Connect()
                Form.txtCurrent.Text = "1234"
                Form.btnSet.PerformClick()
                Assert.Equal("1234", Stored("LastPos"))
                Form.txtCurrent.Text = "2345"
                ' Leaving the box stores the position just as the Set button does.
                Raise(Form.txtCurrent, "OnLeave")
                Assert.Equal("2345", Stored("LastPos"))
                Form.txtCurrent.Text = "70000"
                Form.btnSet.PerformClick()
                Raise(Form.txtCurrent, "OnLeave")
                Assert.Equal({"Please enter a numeric value between 0 and 65535", "Please enter a numeric value between 0 and 65535"}, Messages)
                ' 70000 is rejected both by Set and on leaving, so the last good value 2345 stays
                ' stored.
                Assert.Equal("2345", Stored("LastPos"))
            End Sub)
    End Sub

    <Fact>
    Public Sub PresetButtonMovesToThePreset()
        Run(Sub()
                Connect()
                Form.btnP2.PerformClick()
                ' Preset 2 defaults to 2000, 3000 away from 5000, sent as 11 and 184 (11 × 256 +
                ' 184).
                Assert.Equal("0 104 11 184 5 0 1 0 0 0 0", LastSent(104))
                Assert.Equal("2000", Form.txtCurrent.Text)
                Assert.Equal("2000", Stored("LastPos"))
                Form.txtP1.Text = "1000.4"
                Form.btnP1.PerformClick()
                ' "1000.4" counts as 1000, which is 1000 away from 2000: 3 × 256 + 232.
                Assert.Equal("0 104 3 232 5 0 1 0 0 0 0", LastSent(104))
            End Sub)
    End Sub

    <Fact>
    Public Sub LeavingAPresetBoxStoresItInRange()
        Run(Sub()
                Connect()
                Form.txtP1.Text = "1500"
                Raise(Form.txtP1, "OnLeave")
                Assert.Equal("1500", Stored("Preset1"))
                Form.txtP3.Text = "0"
                Raise(Form.txtP3, "OnLeave")
                ' Presets must be at least 1, so 0 is refused and the default 3000 stays stored.
                Assert.Equal({"Please enter a numeric value between 1 and 65535  (Preset 3)"}, Messages)
                Assert.Equal("3000", Stored("Preset3"))
            End Sub)
    End Sub

    <Fact>
    Public Sub StepSizeIsStoredInRange()
        Run(Sub()
                Connect()
                Form.txtSize.Text = "8"
                Raise(Form.txtSize, "OnLeave")
                Assert.Equal("8", Stored("StepSize"))
                Form.txtSize.Text = "101"
                Raise(Form.txtSize, "OnLeave")
                ' Step sizes run from 1 to 100; 101 is refused and 8 stays.
                Assert.Equal({"Please enter a numeric value between 1 and 100"}, Messages)
                Assert.Equal("8", Stored("StepSize"))
            End Sub)
    End Sub

End Class
