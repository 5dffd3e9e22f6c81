Public Class ActivateTests
    Inherits ProgramTest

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
                OnUI(Sub() Mouse(MzCPU.NotifyIcon1, "OnMouseMove", 0))
                Assert.Equal("Gartalin CPU Accelerator (xclock)", OnUI(Function() MzCPU.NotifyIcon1.Text))

                Focus(B)
                Assert.Equal(ProcessPriorityClass.Normal, Class_Of(A))
                Assert.Equal(ProcessPriorityClass.High, Class_Of(B))

                ' An exclusion row's class wins over the chosen level, and is not counted.
                Microsoft.Win32.Registry.SetValue(Key & "\Exclude", "xclock", 64)
                OnUI(Sub() Main.Load_Options())
                Focus(A)
                Assert.Equal(ProcessPriorityClass.Normal, Class_Of(B))
                Assert.Equal(ProcessPriorityClass.Idle, Class_Of(A))
                Assert.Equal(2, OnUI(Function() MzCPU.Optimized_So_Far))

                ' Deactivated, the raised program gets back its class; reactivated, it is raised again.
                OnUI(Sub() Main.ToolStripButton2.PerformClick())
                Assert.Equal(ProcessPriorityClass.Normal, Class_Of(A))
                OnUI(Sub() Main.ToolStripButton1.PerformClick())
                Pause(2500)
                Assert.Equal(ProcessPriorityClass.Idle, Class_Of(A))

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

    <Fact>
    Public Sub Exit_Puts_The_Optimized_Program_Back_And_Ends_The_Program()
        Using A As Process = Process.Start("xclock")
            Try
                OnUI(Sub() MzCPU.ActivateToolStripMenuItem.PerformClick())
                Focus(A)
                Assert.Equal(ProcessPriorityClass.High, Class_Of(A))
                OnUI(Sub() Main.ToolStripButton4.PerformClick())
                Assert.False(Running())
                Assert.Equal(ProcessPriorityClass.Normal, Class_Of(A))
            Finally
                A.Kill()
            End Try
        End Using
    End Sub
End Class
