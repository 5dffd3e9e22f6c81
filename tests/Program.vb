Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as My.Application does, MzCPU as the main form, on a UI thread of its own, and
''' hands the tests' steps to that thread, where the forms' default instances live.
''' </summary>
Public Module Program
    Public Const Key As String = "HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzCPUAccelerator"
    Private UI As Control
    Private UIThread As Thread

    ''' <summary>
    ''' Starts the program, by default on an empty registry, and waits until MzCPU has loaded.
    ''' </summary>
    Public Sub Start(Optional ByVal Fresh As Boolean = True)
        If Fresh Then Registry.CurrentUser.DeleteSubKeyTree("Software\Gartalin Ultimate Tools", False)
        Dim Loaded As New ManualResetEvent(False)
        UIThread = New Thread(Sub()
                                  UI = New Control()
                                  UI.CreateControl()
                                  AddHandler MzCPU.Load, Sub() Loaded.Set()
                                  ' An exception that ends the program's message loop ends this thread, as it
                                  ' would end the program, and is shown, but does not end the test run.
                                  Try
                                      Application.Run(MzCPU)
                                  Catch Ex As Exception
                                      Console.Error.WriteLine(Ex)
                                  End Try
                              End Sub)
        UIThread.IsBackground = True
        UIThread.SetApartmentState(ApartmentState.STA)
        UIThread.Start()
        Loaded.WaitOne()
        Pause(500)
    End Sub

    ''' <summary>
    ''' Exits as the toolbar's Exit does and waits for the program to end. The thread's other forms
    ''' close with it, as they do when the program's process ends, so that no tick of Main's timer
    ''' makes a new MzCPU meanwhile.
    ''' </summary>
    Public Sub Quit()
        If UIThread Is Nothing OrElse Not UIThread.IsAlive Then Exit Sub
        OnUI(Sub()
                 MzCPU.Close()
                 Application.ExitThread()
             End Sub)
        UIThread.Join(10000)
    End Sub

    ''' <summary>
    ''' Runs the steps on the UI thread. The test's execution context is not handed on, because the
    ''' forms' default instances belong to the context they were made in.
    ''' </summary>
    Public Function OnUI(Of T)(ByVal Steps As Func(Of T)) As T
        Dim Result As T
        Using ExecutionContext.SuppressFlow()
            UI.Invoke(Sub() Result = Steps())
        End Using
        Return Result
    End Function

    Public Sub OnUI(ByVal Steps As Action)
        OnUI(Function()
                 Steps()
                 Return True
             End Function)
    End Sub

    ''' <summary>
    ''' Starts steps that open a modal dialog or message box, without waiting for them to end.
    ''' </summary>
    Public Sub Later(ByVal Steps As Action)
        Using ExecutionContext.SuppressFlow()
            UI.BeginInvoke(Steps)
        End Using
    End Sub

    ''' <summary>
    ''' Clicks a button that opens a modal dialog or message box, once its form takes clicks again
    ''' after the last one closed, without waiting for what it opens to close.
    ''' </summary>
    Public Sub Press(ByVal Button As Func(Of Button))
        For i As Integer = 1 To 50
            If OnUI(Function() Button().CanSelect) Then Exit For
            Thread.Sleep(100)
        Next
        Later(Sub() Button().PerformClick())
    End Sub

    ''' <summary>
    ''' Waits for the open message box, presses its button with that text and returns its message.
    ''' </summary>
    Public Function Answer(ByVal Button As String) As String
        For i As Integer = 1 To 100
            Dim Message As String = OnUI(Function()
                                             For Each Box As Form In Application.OpenForms
                                                 If Box.GetType().Name = "MessageBoxForm" Then
                                                     Box.Controls.OfType(Of Button)().First(Function(b) b.Text = Button).PerformClick()
                                                     Return Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box)
                                                 End If
                                             Next
                                             Return Nothing
                                         End Function)
            If Message IsNot Nothing Then Return Message
            Thread.Sleep(100)
        Next
        Throw New TimeoutException("No message box opened.")
    End Function

    ''' <summary>
    ''' The texts of a list's rows, cell by cell.
    ''' </summary>
    Public Function Rows(ByVal List As Func(Of ListView)) As String()()
        Return OnUI(Function() List().Items.Cast(Of ListViewItem).Select(Function(Row) Row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(Cell) Cell.Text).ToArray()).ToArray())
    End Function

    ''' <summary>
    ''' Raises a NotifyIcon event as the user's mouse would.
    ''' </summary>
    Public Sub Mouse(ByVal Tray As NotifyIcon, ByVal Method As String, ByVal Clicks As Integer)
        GetType(NotifyIcon).GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tray, {New MouseEventArgs(MouseButtons.Left, Clicks, 0, 0, 0)})
    End Sub

    ''' <summary>
    ''' Whether the program runs yet: MzCPU's message loop ends when it closes.
    ''' </summary>
    Public Function Running() As Boolean
        Return UIThread.Join(3000) = False
    End Function

    ''' <summary>
    ''' Gives an X program the input focus, as a user's click would, and lets Optimize_Code tick.
    ''' </summary>
    Public Sub Focus(ByVal Program As Process)
        Using Search As Process = Process.Start(New ProcessStartInfo("xdotool", "search --sync --onlyvisible --pid " & Program.Id) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Process.Start("xdotool", "windowfocus " & Search.StandardOutput.ReadLine()).WaitForExit()
        End Using
        Pause(2500)
    End Sub

    ''' <summary>
    ''' Lets the program's timers run.
    ''' </summary>
    Public Sub Pause(ByVal Milliseconds As Integer)
        Thread.Sleep(Milliseconds)
        OnUI(Sub() Application.DoEvents())
    End Sub
End Module

''' <summary>
''' Each test starts the program on an empty registry and exits it afterwards.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Public Sub New()
        Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Quit()
    End Sub
End Class
