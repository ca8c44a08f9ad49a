''' <summary>
''' Tests for the temperature timer, which asks the focuser for a reading on each tick and shows it
''' in Celsius or Fahrenheit with its sign. The reading is set through SetTemperature and each tick
''' is raised by hand, so no test waits on the timer. The unit choice and the disable box are both
''' written to the profile.
''' </summary>
Public Class TemperatureTests
    Inherits FormTest

    <Fact>
    Public Sub EveryTickReadsAndShowsTheTemperature()
        Run(Sub()
                Connect()
                SetTemperature("21.5")
                ' 6000 ms, so one reading every six seconds.
                Assert.Equal(6000, Form.tmrTemp.Interval)
                Raise(Form.tmrTemp, "OnTick")
                Assert.Equal("0 100 0 0 0 0 0 0 0 0 0", LastSent(100))
                Assert.Equal("+21.5° C", Form.lblTemp.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub NegativeReadingsFahrenheitAndDisable()
        Run(Sub()
                Connect()
                SetTemperature("-1.0")
                Raise(Form.tmrTemp, "OnTick")
                ' The integer part always has two digits and a sign: -1.0 shows as "-01.0".
                Assert.Equal("-01.0° C", Form.lblTemp.Text)

                SetTemperature("21.5")
                Form.rdoDegF.Checked = True
                Raise(Form.tmrTemp, "OnTick")
                ' 21.5 × 9 / 5 + 32 = 70.7.
                Assert.Equal("+70.7° F", Form.lblTemp.Text)
                Assert.Equal("F", Stored("CorF"))

                Form.chkDisable.Checked = True
                Raise(Form.tmrTemp, "OnTick")
                ' Once disabled, a tick leaves the label empty.
                Assert.Equal("", Form.lblTemp.Text)
                Assert.Equal("1", Stored("Disable"))
            End Sub)
    End Sub

End Class
