''' <summary>
''' On the first start with no profile, the program writes its defaults to the profile, loads the
''' training table from the values file and leaves the focus controls off until it connects.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub FirstStartCreatesProfileDefaultsAndFillsTrainingTable()
        ' Rows are tab-separated position and temperature, one per line; the file is written
        ' before Run so that Start reads it.
        IO.File.WriteAllText(ValuesFile, "1200" & vbTab & "20.5" & vbLf & "1250" & vbTab & "18.00" & vbLf)
        Run(Sub()
                Start()
                Assert.True(Form.Visible)
                Assert.Equal("LandaTec v2.1", Form.Text)
                Assert.Equal({"5", "1000", "2000", "3000", "4000", "5000", "10", "4", "C", "1"},
                             {"FSpeed", "Preset1", "Preset2", "Preset3", "Preset4", "LastPos", "Steps", "StepSize", "CorF", "StepMode"}.Select(AddressOf Stored))
                ' The text appears exactly as written, so "18.00" keeps its two decimals.
                Assert.Equal({"1200", "20.5", "1250", "18.00"}, {Form.txtPos01.Text, Form.txtTemp01.Text, Form.txtPos02.Text, Form.txtTemp02.Text})
                Assert.False(Form.Focus_In.Enabled)
            End Sub)
    End Sub

End Class
