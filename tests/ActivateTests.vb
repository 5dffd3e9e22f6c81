Public Class ActivateTests
    Inherits ProgramTest

    ''' <summary>
    ''' Gives an X program the input focus, as a user's click would, and lets Optimize_Code tick.
    ''' </summary>
    Private Sub Focus(ByVal Program As Process)
        Using Search As Process = Process.Start(New ProcessStartInfo("xdotool", "search --sync --onlyvisible --pid " & Program.Id) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Process.Start("xdotool", "windowfocus " & Search.StandardOutput.ReadLine()).WaitForExit()
        End Using
        Pause(2500)
    End Sub

    Private Function Class_Of(ByVal Program As Process) As ProcessPriorityClass
        Return Process.GetProcessById(Program.Id).PriorityClass
    End Function

    <Fact>
    Public Sub Activated_Raises_The_Foreground_Program_And_Puts_The_Previous_One_Back()
        Using A As Process = Process.Start("xclock"), B As Process = Process.Start("xclock")
            Try
                OnUI(Sub() Main.ToolStripButton1.PerformClick())
                Focus(A)
                Assert.Equal(ProcessPriorityClass.High, Class_Of(A))
                Assert.EndsWith("(xclock)", OnUI(Function() Main.KryptonTextBox1.Text))
                Assert.Equal("Total applications accelerated: 1", OnUI(Function() Main.KryptonLabel5.Text))

                Focus(B)
                Assert.Equal(ProcessPriorityClass.Normal, Class_Of(A))
                Assert.Equal(ProcessPriorityClass.High, Class_Of(B))

                ' An exclusion row's class wins over the chosen level, and is not counted.
                Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzCPUAccelerator\Exclude", "xclock", 64)
                OnUI(Sub() Main.Load_Options())
                Focus(A)
                Assert.Equal(ProcessPriorityClass.Normal, Class_Of(B))
                Assert.Equal(ProcessPriorityClass.Idle, Class_Of(A))
                Assert.Equal(2, OnUI(Function() MzCPU.Optimized_So_Far))

                OnUI(Sub() Main.ToolStripButton2.PerformClick())
                Focus(B)
                Assert.Equal(ProcessPriorityClass.Normal, Class_Of(B))
                Assert.Equal("Acceleration is disabled", OnUI(Function() Main.KryptonTextBox1.Text))
            Finally
                A.Kill()
                B.Kill()
            End Try
        End Using
    End Sub
End Class
