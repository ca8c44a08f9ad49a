Imports System.Reflection
Imports System.Threading
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on its own STA thread against the main window that the program's start makes,
''' with a fresh profile, an empty training table file and the stand-in focuser. Every modal
''' dialog is answered and its text recorded in Messages.
''' </summary>
Public MustInherit Class FormTest

    ''' <summary>
    ''' Registry key under the current user that holds the driver's profile; the constructor deletes
    ''' the whole tree so that Stored and Store start from an empty profile in every test.
    ''' </summary>
    Protected Const DriverKey As String = "Software\ASCOM\Focuser Drivers\ASCOM.LandaTec.Focuser"
    ''' <summary>
    ''' Training table file beside the test binaries, emptied by the constructor; tests that need
    ''' rows write it before Run so the next Start loads them.
    ''' </summary>
    Protected Shared ReadOnly ValuesFile As String = AppDomain.CurrentDomain.BaseDirectory & "compvalues.txt"
    Private Shared ReadOnly TempFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "landatec-test-temp.txt")
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Protected Form As main_frm
    Protected ReadOnly Messages As New List(Of String)
    Protected Answer As DialogResult = DialogResult.Yes
    Private reports As New IO.StringWriter()

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this resets the shared registry key, table
    ''' file, environment and temperature every time; that shared state is also why parallel runs
    ''' are turned off for the assembly.
    ''' </summary>
    Public Sub New()
        Registry.CurrentUser.DeleteSubKeyTree(DriverKey, False)
        IO.File.WriteAllText(ValuesFile, "")
        Environment.SetEnvironmentVariable("FOCUSER_UNPLUGGED", Nothing)
        ' The temperature file path travels through this variable, and SetTemperature rewrites the
        ' same file during a test.
        Environment.SetEnvironmentVariable("FOCUSER_TEMP_FILE", TempFile)
        SetTemperature("20.0")
    End Sub

    ''' <summary>
    ''' Windows Forms controls need an STA thread, so the body runs on a new one, and Run blocks on
    ''' Join until it ends.
    ''' </summary>
    Protected Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(
            Sub()
                Dim stderr As IO.TextWriter = Console.Error
                ' A Windows Forms timer ticks through the thread's message loop, which keeps
                ' running inside a modal dialog, so AnswerDialogs can close dialogs that would
                ' otherwise block the body for good.
                Dim closer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler closer.Tick, AddressOf AnswerDialogs
                ' Everything the program writes to standard error during the body collects in
                ' reports, which Sent reads; the old writer comes back in Finally.
                Console.SetError(reports)
                closer.Start()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    closer.Dispose()
                    If Form IsNot Nothing Then Form.Dispose()
                    Console.SetError(stderr)
                End Try
            End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        ' Rethrowing through ExceptionDispatchInfo keeps the failing assertion's own stack trace
        ' on the test thread.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Makes and shows the main window as My.Application's start does.
    Protected Sub Start()
        Dim app As New Global.LandaTec.My.MyApplication()
        ' The generated application class creates its main form in a non-public OnCreateMainForm
        ' and exposes it through the non-public MainForm property, so both are reached through
        ' reflection.
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Form = app.GetType().GetProperty("MainForm", Hidden).GetValue(app)
        Form.Show()
    End Sub

    Protected Sub Connect()
        Start()
        Form.btnConnect.PerformClick()
        ' Clearing the captured text drops the connection's own traffic, so Sent and LastSent only
        ' see what the test does afterwards.
        reports.GetStringBuilder().Clear()
    End Sub

    ' Raises an event that Windows Forms has no public way to raise, as the user's action does.
    Protected Shared Sub Raise(ByVal target As Object, ByVal onEvent As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(onEvent, Hidden).Invoke(target, New Object() {If(e, EventArgs.Empty)})
    End Sub

    Protected Shared Sub Press(ByVal button As Control, ByVal onEvent As String)
        Raise(button, onEvent, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    ' The reports that reached the focuser, one line of bytes each, as the stand-in logs them.
    Protected Function Sent() As String()
        ' Splitting on both CR and LF and dropping empties turns each CRLF-ended line into one
        ' entry.
        Return reports.ToString().Split(New Char() {ChrW(10), ChrW(13)}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Protected Function LastSent(ByVal command As Byte) As String
        ' Matches on the second space-separated field, so LastSent(102) finds "0 102 1 44 ..." but
        ' not a line whose 102 falls elsewhere.
        Return Sent().LastOrDefault(Function(line) line.Split(" "c)(1) = command.ToString())
    End Function

    Protected Shared Function Stored(ByVal name As String) As String
        Return Profile().GetValue("ASCOM.LandaTec.Focuser", name)
    End Function

    Protected Shared Sub Store(ByVal name As String, ByVal value As String)
        Profile().WriteValue("ASCOM.LandaTec.Focuser", name, value)
    End Sub

    Protected Shared Sub SetTemperature(ByVal celsius As String)
        IO.File.WriteAllText(TempFile, celsius)
    End Sub

    Private Shared Function Profile() As ASCOM.Helper.Profile
        Return New ASCOM.Helper.Profile With {.DeviceTypeV = "Focuser"}
    End Function

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        ' ToList takes a snapshot first, because closing a dialog changes Application.OpenForms
        ' while the loop runs; only forms shown modally are picked.
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
            If TypeOf dialog Is frmAbout Then
                Messages.Add(dialog.Text)
                DirectCast(dialog, frmAbout).btnOK.PerformClick()
            Else
                ' Other dialogs keep their text in a non-public msgbox_text field; setting
                ' DialogResult on a modal form closes it with that answer.
                Messages.Add(dialog.GetType().GetField("msgbox_text", Hidden).GetValue(dialog))
                dialog.DialogResult = Answer
            End If
        Next
    End Sub

End Class
