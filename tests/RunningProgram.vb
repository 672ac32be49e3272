Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program through its own entry point, My.MyApplication.Main, on a UI thread of its
''' own, and runs each test step on that thread, where My.Forms.EMI is the main form.
''' </summary>
Public NotInheritable Class RunningProgram
    Implements IDisposable

    Private ReadOnly UiThread As Thread
    Private ReadOnly Window As Form
    Private ReadOnly SettingsFolder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        ' My.Settings, saved on exit, go to Mono's user.config under XDG_DATA_HOME: a folder that Dispose removes.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", SettingsFolder)
        UiThread = New Thread(Sub() Global.EMICalculator.My.MyApplication.Main(New String() {}))
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.Start()
        Dim waited = Stopwatch.StartNew()
        Do While Window Is Nothing OrElse Not Window.IsHandleCreated OrElse Not Window.Visible
            If waited.Elapsed.TotalSeconds > 30 Then Throw New TimeoutException("The main window did not open.")
            Thread.Sleep(50)
            Window = Application.OpenForms.OfType(Of Global.EMICalculator.EMI)().FirstOrDefault()
        Loop
    End Sub

    ''' <summary>Runs a step on the UI thread and hands it the main form.</summary>
    Public Function Run(Of T)(stepOnUi As Func(Of Global.EMICalculator.EMI, T)) As T
        Return CType(Window.Invoke(New Func(Of T)(Function() stepOnUi(Global.EMICalculator.My.Forms.EMI))), T)
    End Function

    Public Sub Run(stepOnUi As Action(Of Global.EMICalculator.EMI))
        Run(Function(main) As Object
                stepOnUi(main)
                Return Nothing
            End Function)
    End Sub

    ''' <summary>
    ''' Runs a step that shows a message box, closes the box from a timer and returns its text.
    ''' </summary>
    Public Function RunAndReadMessage(stepOnUi As Action(Of Global.EMICalculator.EMI)) As String
        Return Run(Function(main)
                       Dim message As String = Nothing
                       Dim closer As New Windows.Forms.Timer With {.Interval = 100}
                       AddHandler closer.Tick, Sub()
                                                   Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                                   If box Is Nothing Then Return
                                                   closer.Stop()
                                                   message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                                   box.Close()
                                               End Sub
                       closer.Start()
                       stepOnUi(main)
                       closer.Dispose()
                       Return message
                   End Function)
    End Function

    ''' <summary>Raises a control's event as the user's action would, e.g. Raise(box, "OnClick", EventArgs.Empty).</summary>
    Public Shared Sub Raise(control As Control, handler As String, e As EventArgs)
        control.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>Closes the main window and waits until the program has ended.</summary>
    Public Sub Close()
        If Not UiThread.IsAlive Then Return
        Run(Sub(main) main.Close())
        If Not UiThread.Join(30000) Then Throw New TimeoutException("The program did not end.")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Close()
        If Directory.Exists(SettingsFolder) Then Directory.Delete(SettingsFolder, True)
    End Sub
End Class
