Public Class ConnectTests
    Inherits FormTest

    <Fact>
    Public Sub ConnectLoadsProfileAndShowsTheUnit()
        Run(Sub()
                Start()
                Store("Preset1", "1500")
                Store("Ignore", "1")
                Form.btnConnect.PerformClick()
                Assert.Equal("Connected", Form.btnConnect.Text)
                Assert.Equal("2.1.0", Form.lblFirm1.Text & "." & Form.lblFirm2.Text & "." & Form.lblFirm3.Text)
                Assert.Equal({"5", "5", "1500", "2000", "10", "4", "5000"},
                             {Form.TrackBar1.Value.ToString(), Form.txtFSpeed.Text, Form.txtP1.Text, Form.txtP2.Text, Form.txtSteps.Text, Form.txtSize.Text, Form.txtCurrent.Text})
                Assert.True(Form.rdoDegC.Checked And Form.rdoFull.Checked And Form.chkIgnore.Checked And Not Form.chkDisable.Checked)
                Assert.True(Form.Focus_In.Enabled)
                Assert.Equal("0 56 1 0 0 0 0 0 0 0 0", LastSent(56))
            End Sub)
    End Sub

    <Fact>
    Public Sub ConnectMenuConnects()
        Run(Sub()
                Start()
                Form.ConnectToolStripMenuItem.PerformClick()
                Assert.Equal("Connected", Form.btnConnect.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub NoUnitLeavesControlsDisabled()
        Environment.SetEnvironmentVariable("FOCUSER_UNPLUGGED", "1")
        Run(Sub()
                Start()
                Form.btnConnect.PerformClick()
                Assert.Equal({"No LandaTec Unit Detected."}, Messages)
                Assert.False(Form.Focus_In.Enabled)
                Assert.Equal("&Connect", Form.btnConnect.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SecondClickDisconnectsAndStopsTheRefresh()
        Run(Sub()
                Connect()
                Form.btnConnect.PerformClick()
                Assert.Equal("Connect", Form.btnConnect.Text)
                Assert.False(Form.Focus_In.Enabled)
                Assert.False(Form.tmrCurrent.Enabled Or Form.tmrTemp.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub SwappedDirectionsKeepContinuousMode()
        Run(Sub()
                Start()
                Store("RevDirs", "1")
                Form.btnConnect.PerformClick()
                Assert.True(Form.chkSwap.Checked)
                Assert.True(Form.rdoCont.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub LinkedProfileAsksWhetherAscomIsConnected()
        Run(Sub()
                Start()
                Store("ASCOMLinked", "1")
                Form.btnConnect.PerformClick()
                Assert.Equal({"It looks like ASCOM is connected to the device is this correct?",
                              "Software features remain disabled until ASCOM is disconnected"}, Messages)
                Assert.False(Form.Focus_In.Enabled)
                Assert.Equal("&Connect", Form.btnConnect.Text)
                Assert.Empty(Sent())

                Store("ASCOMLinked", "0")
                Form.btnConnect.PerformClick()
                Store("ASCOMLinked", "1")
                Form.btnConnect.PerformClick()
                Assert.Equal("Connect", Form.btnConnect.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub NoToTheAscomQuestionEnablesTheControlsForGood()
        Run(Sub()
                Start()
                Store("ASCOMLinked", "1")
                Answer = DialogResult.No
                Form.btnConnect.PerformClick()
                Assert.Equal("0", Stored("ASCOMLinked"))
                Raise(Form.tmrCurrent, "OnTick")
                Assert.True(Form.Focus_In.Enabled And Form.tmrTemp.Enabled)
            End Sub)
    End Sub

End Class
