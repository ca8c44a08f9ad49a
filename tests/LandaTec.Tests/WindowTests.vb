''' <summary>
''' Tests for layout and window commands: colour scheme, netbook size, the expanding training panel,
''' the About dialog, exit, and the lock while ASCOM has the driver. Fits checks that a control can
''' still be reached after a layout change by adding up its parents' offsets up to the main window.
''' </summary>
Public Class WindowTests
    Inherits FormTest

    ' Whether the control lies wholly inside the window's client area, where the user can reach it.
    Private Function Fits(ByVal control As Control) As Boolean
        Dim bounds As Rectangle = control.Bounds
        Dim parent As Control = control.Parent
        ' Each control's Bounds are relative to its parent, so each enclosing container's location
        ' is added until the form is reached.
        While parent IsNot Form
            bounds.Offset(parent.Location)
            parent = parent.Parent
        End While
        Return Form.ClientRectangle.Contains(bounds)
    End Function

    <Fact>
    Public Sub NightVisionSwitchesTheColourScheme()
        Run(Sub()
                Start()
                Form.NightVisionToolStripMenuItem.PerformClick()
                Assert.Equal(Color.DarkRed, Form.Focus_In.BackColor)
                ' Night vision swaps the two picture boxes as well as the colours.
                Assert.True(Form.pb_nv.Visible And Not Form.pb_dv.Visible)
                Form.NightVisionToolStripMenuItem.PerformClick()
                Assert.Equal(Color.Transparent, Form.Focus_In.BackColor)
                Assert.Equal(Color.Black, Form.Focus_In.ForeColor)
                Assert.True(Form.pb_dv.Visible And Not Form.pb_nv.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub NetbookModeSwitchesTheLayout()
        Run(Sub()
                Start()
                Form.NetbookModeToolStripMenuItem.PerformClick()
                Assert.Equal(New Size(507, 304), Form.Size)
                Assert.False(Form.txtCurrent.Visible)
                ' In the small layout the Connect and Exit buttons must not overlap.
                Assert.False(Form.btnConnect.Bounds.IntersectsWith(Form.btnExit.Bounds))
                Form.NetbookModeToolStripMenuItem.PerformClick()
                Assert.Equal(New Size(507, 568), Form.Size)
                Assert.True(Form.txtCurrent.Visible)
                Assert.True(Fits(Form.btnExp))
            End Sub)
    End Sub

    <Fact>
    Public Sub ExpandButtonShowsAndHidesTheTrainingPanel()
        Run(Sub()
                Start()
                Form.btnExp.PerformClick()
                ' The expanded window is 1150 wide and shows both training group boxes; collapsing
                ' returns it to 500.
                Assert.Equal(1150, Form.Width)
                Assert.True(Fits(Form.GroupBox2) And Fits(Form.GroupBox6))
                Form.btnExp.PerformClick()
                Assert.Equal(500, Form.Width)
                Assert.True(Fits(Form.btnExp))
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutOpensTheDialogThatItsButtonCloses()
        Run(Sub()
                Start()
                Form.AboutToolStripMenuItem.PerformClick()
                Assert.Equal({"About LandaTec"}, Messages)
                ' The About dialog was closed by its OK button, so no visible one is left.
                Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is frmAbout AndAlso f.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitButtonAndMenuCloseTheProgram()
        Run(Sub()
                Start()
                Form.btnExit.PerformClick()
                Assert.True(Form.IsDisposed)
                ' Closing disposes the window, so a new one is started to test the menu entry.
                Start()
                Form.ExitToolStripMenuItem.PerformClick()
                Assert.True(Form.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub AscomLockDisablesUntilReset()
        Run(Sub()
                Connect()
                Store("ASCOMLinked", "1")
                Store("LastPos", "777")
                ' A tick of tmrCurrent reads the lock from the profile: while it is "1" the focus
                ' controls and the temperature timer are off and the stored position is shown.
                Raise(Form.tmrCurrent, "OnTick")
                Assert.False(Form.Focus_In.Enabled Or Form.tmrTemp.Enabled)
                Assert.Equal("777", Form.txtCurrent.Text)
                ' Button2 writes "0", and the next tick turns the controls and the timer back on.
                Form.Button2.PerformClick()
                Assert.Equal("0", Stored("ASCOMLinked"))
                Raise(Form.tmrCurrent, "OnTick")
                Assert.True(Form.Focus_In.Enabled And Form.tmrTemp.Enabled)
            End Sub)
    End Sub

End Class
