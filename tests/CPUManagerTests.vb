Imports ComponentFactory.Krypton.Toolkit

Public Class CPUManagerTests
    Inherits ProgramTest

    Private ReadOnly Name As String = Process.GetCurrentProcess().ProcessName

    ''' <summary>
    ''' Opens Dialog1 in CPU mode from the CPU Manage tab, picks this test's own process, ticks the
    ''' boxes of those numbers and presses Add.
    ''' </summary>
    Private Sub Add_Managed(ByVal ParamArray Boxes() As Integer)
        Press(Function() Main.KryptonButton3)
        OnUI(Sub()
                 Dialog1.ListView1.Items.Cast(Of ListViewItem).First(Function(Row) Row.Text = Name).Selected = True
                 For Each Box As KryptonCheckBox In Dialog1.GroupBox2.Controls
                     Box.Checked = Boxes.Contains(CInt(Box.Name.Substring(15)))
                 Next
             End Sub)
        Press(Function() Dialog1.KryptonButton3)
    End Sub

    <Fact>
    Public Sub CPU_Manager_Lists_And_Stores_The_Chosen_CPUs_And_Is_Enabled_Again_At_Start()
        OnUI(Sub()
                 Main.KryptonCheckButton4.PerformClick()
                 Main.KryptonCheckBox6.Checked = True
             End Sub)
        Assert.True(OnUI(Function() MzCPU.CPU_Manage_Feature And MzCPU.CPU_Manager.Enabled))
        Assert.Equal("CPU manage feature: Enabled", OnUI(Function() Main.KryptonLabel6.Text))
        Add_Managed(1, 2)
        Assert.Equal("The process '" & Name & "' will run on (CPU0 + CPU1) from now on.", Answer("OK"))
        OnUI(Sub() Dialog1.KryptonButton2.PerformClick())
        Assert.Equal({New String() {Name, "CPU0 + CPU1", "3"}}, Rows(Function() Main.ListView2))
        Assert.Equal(3, Microsoft.Win32.Registry.GetValue(Key & "\CPUManage", Name, Nothing))

        Quit()
        Start(Fresh:=False)
        Assert.True(OnUI(Function() Main.KryptonCheckBox6.Checked And MzCPU.CPU_Manage_Feature))
        Assert.Equal({New String() {Name, "CPU0 + CPU1", "3"}}, Rows(Function() Main.ListView2))

        OnUI(Sub() MzCPU.DeactivateToolStripMenuItem1.PerformClick())
        Assert.False(OnUI(Function() Main.KryptonCheckBox6.Checked Or MzCPU.CPU_Manager.Enabled))
        OnUI(Sub()
                 Main.KryptonCheckButton4.PerformClick()
                 Main.ListView2.Items(0).Selected = True
                 Main.KryptonButton4.PerformClick()
             End Sub)
        Assert.Empty(Rows(Function() Main.ListView2))
        Assert.Null(Microsoft.Win32.Registry.GetValue(Key & "\CPUManage", Name, Nothing))

        ' Enabled from the tray while Main is closed, the manager is enabled again at start.
        OnUI(Sub()
                 Main.Close()
                 MzCPU.ActivateToolStripMenuItem1.PerformClick()
             End Sub)
        Quit()
        Start(Fresh:=False)
        Assert.True(OnUI(Function() Main.KryptonCheckBox6.Checked And MzCPU.CPU_Manage_Feature))
    End Sub

    <Fact>
    Public Sub CPU_Manager_Keeps_Running_While_Other_Processes_Start_And_Exit()
        Microsoft.Win32.Registry.SetValue(Key, "CPU_Manager", "1")
        Microsoft.Win32.Registry.SetValue(Key & "\CPUManage", Name, 1)
        Quit()
        Start(Fresh:=False)
        Using Runner As Process = Process.Start("/bin/bash", "-c ""while :; do /bin/true; done""")
            Try
                ' The manager passes every 2 s: a few passes while processes exit beneath them.
                Thread.Sleep(5000)
                Assert.True(Running())
            Finally
                Runner.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Dialog1_Turns_Boxes_Into_Masks_And_Names_And_A_Mask_Into_Boxes()
        Dim Count As String = Environment.GetEnvironmentVariable("NUMBER_OF_PROCESSORS")
        Try
            Environment.SetEnvironmentVariable("NUMBER_OF_PROCESSORS", "4")
            OnUI(Sub() Main.KryptonCheckButton4.PerformClick())
            Add_Managed(1, 3)
            Answer("OK")
            OnUI(Sub() Dialog1.KryptonButton2.PerformClick())
            Assert.Equal({New String() {Name, "CPU0 + CPU2", "5"}}, Rows(Function() Main.ListView2))
            For Each Choice In {({2, 3, 4}, "CPU1 + CPU2 + CPU3", "14"), ({1, 2, 4}, "CPU0 + CPU1 + CPU3", "11"), ({1, 2, 3, 4}, "CPU0 + CPU1 + CPU2 + CPU3", "15")}
                Add_Managed(Choice.Item1)
                Assert.Equal("The process '" & Name & "' is already managed. Do you want to replace it?", Answer("OK"))
                Answer("OK")
                OnUI(Sub() Dialog1.KryptonButton2.PerformClick())
                Assert.Equal({New String() {Name, Choice.Item2, Choice.Item3}}, Rows(Function() Main.ListView2))
            Next

            ' A row's mask ticks the boxes of its bits: with two processors 3 is CPU 0 and CPU 1,
            ' with three 7 is all three, with four 5 is CPU 0 and CPU 2.
            For Each Machine In {("2", "3", "1100"), ("3", "7", "1110"), ("4", "5", "1010")}
                Environment.SetEnvironmentVariable("NUMBER_OF_PROCESSORS", Machine.Item1)
                Press(Function() Main.KryptonButton3)
                Dim Ticked As String = OnUI(Function()
                                                Dim Row As ListViewItem = Dialog1.ListView1.Items.Cast(Of ListViewItem).First(Function(r) r.Text = Name)
                                                Row.SubItems(2).Text = Machine.Item2
                                                Row.Selected = True
                                                Return String.Concat({Dialog1.KryptonCheckBox1, Dialog1.KryptonCheckBox2, Dialog1.KryptonCheckBox3, Dialog1.KryptonCheckBox4}.Select(Function(Box) If(Box.Checked, "1", "0")))
                                            End Function)
                OnUI(Sub() Dialog1.KryptonButton2.PerformClick())
                Assert.Equal(Machine.Item3, Ticked)
            Next
        Finally
            Environment.SetEnvironmentVariable("NUMBER_OF_PROCESSORS", Count)
        End Try
    End Sub
End Class

Public Class RunProcessTests
    Inherits ProgramTest

    <Fact>
    Public Sub Run_New_Process_Starts_The_Chosen_Program()
        Dim Before As Integer = Process.GetProcessesByName("xclock").Length
        OnUI(Sub() Main.KryptonCheckButton4.PerformClick())
        Press(Function() Main.KryptonButton5)
        OnUI(Sub()
                 Dialog2.KryptonTextBox1.Text = "/usr/bin/xclock"
                 Dialog2.KryptonCheckBox1.Checked = True
                 Dialog2.KryptonButton2.PerformClick()
             End Sub)
        Pause(1000)
        Assert.False(OnUI(Function() Dialog2.Visible))
        Dim Started() As Process = Process.GetProcessesByName("xclock")
        Array.ForEach(Started, Sub(p) p.Kill())
        Assert.Equal(Before + 1, Started.Length)
    End Sub

    <Fact>
    Public Sub Run_New_Process_Refuses_Without_A_CPU()
        Dim Before As Integer = Process.GetProcessesByName("xclock").Length
        Later(Sub() MzCPU.StartNewProcessToolStripMenuItem.PerformClick())
        OnUI(Sub()
                 Dialog2.KryptonTextBox1.Text = "/usr/bin/xclock"
                 For Each Box As KryptonCheckBox In {Dialog2.KryptonCheckBox1, Dialog2.KryptonCheckBox2, Dialog2.KryptonCheckBox3, Dialog2.KryptonCheckBox4}
                     Box.Checked = False
                 Next
             End Sub)
        Press(Function() Dialog2.KryptonButton2)
        Assert.Equal("Please select at least one CPU.", Answer("OK"))
        Assert.True(OnUI(Function() Dialog2.Visible))
        OnUI(Sub() Dialog2.Close())
        Assert.Equal(Before, Process.GetProcessesByName("xclock").Length)
    End Sub
End Class
