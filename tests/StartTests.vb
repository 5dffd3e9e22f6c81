Imports ComponentFactory.Krypton.Toolkit

Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub Start_Shows_Main_In_English_On_The_Information_Tab()
        Assert.True(OnUI(Function() Main.Visible))
        Assert.Equal("Gartalin CPU Accelerator", OnUI(Function() Main.Text))
        Assert.Equal("Information", OnUI(Function() Main.KryptonCheckButton1.Text))
        Assert.Equal("Acceleration is disabled", OnUI(Function() Main.KryptonTextBox1.Text))
        Assert.True(OnUI(Function() Main.Info.Visible And Not Main.Options.Visible))
    End Sub

    <Fact>
    Public Sub Start_Minimized_Keeps_Main_Hidden_And_Applies_The_Stored_Tray_Icon_Theme_And_Colour()
        ' Settings are written between Quit and Start(Fresh:=False), so the program reads them at
        ' start-up.
        Quit()
        Microsoft.Win32.Registry.SetValue(Key, "Start_Minimized", "1")
        Microsoft.Win32.Registry.SetValue(Key, "Icon_Mz", "1")
        Microsoft.Win32.Registry.SetValue(Key, "Icon_Color", "Green")
        ' The theme sits under a different key path than the other settings, which use Key.
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzCPUAccelerator_Theme", "Sparkle - Purple")
        Start(Fresh:=False)
        Assert.False(OnUI(Function() Main.Visible))
        Assert.True(OnUI(Function() MzCPU.Icon_Mz))
        Assert.Equal(PaletteModeManager.SparklePurple, OnUI(Function() Main.KryptonManager1.GlobalPaletteMode))
        Assert.Equal(Color.Green, OnUI(Function() Main.Icon_Color))
        ' Started minimized with acceleration off, the tray menu offers "Activate".
        Assert.Equal("Activate", OnUI(Function() MzCPU.ActivateToolStripMenuItem.Text))
    End Sub

    <Fact>
    Public Sub A_Second_Start_Ends_At_Once_While_The_First_Runs()
        ' Runs the built program under mono from its own folder; UseShellExecute is False so the
        ' executable is started directly.
        Dim Program As New ProcessStartInfo("mono", "MzCPUAccelerator.exe") With {.WorkingDirectory = Application.StartupPath, .UseShellExecute = False}
        Using First As Process = Process.Start(Program)
            Try
                ' Gives the first instance four seconds to be running before the second starts.
                Thread.Sleep(4000)
                Using Second As Process = Process.Start(Program)
                    ' WaitForExit returns False after ten seconds, so a second instance that stays
                    ' up fails here.
                    Assert.True(Second.WaitForExit(10000))
                End Using
                Assert.False(First.HasExited)
            Finally
                ' Kill runs in Finally, so the first instance never outlives the test, even when
                ' an assertion fails.
                First.Kill()
            End Try
        End Using
    End Sub
End Class

Public Class TabTests
    Inherits ProgramTest

    <Fact>
    Public Sub Each_Tab_Button_Shows_Its_Group_Alone_And_Stays_The_Only_One_Checked()
        ' Counting down from 3 makes the first click leave the default Information tab, and the
        ' last click comes back to it.
        For Tab As Integer = 3 To 0 Step -1
            Dim Shown As String = OnUI(Function()
                                           Dim Buttons() As KryptonCheckButton = {Main.KryptonCheckButton1, Main.KryptonCheckButton2, Main.KryptonCheckButton3, Main.KryptonCheckButton4}
                                           Dim Groups() As KryptonHeaderGroup = {Main.Info, Main.Options, Main.Exclusions, Main.CPUManage}
                                           Buttons(Tab).PerformClick()
                                           ' Builds eight characters: four for group visibility,
                                           ' then four for button checks, in the same tab order.
                                           Return String.Concat(Groups.Select(Function(g) If(g.Visible, "1", "0"))) & String.Concat(Buttons.Select(Function(b) If(b.Checked, "1", "0")))
                                       End Function)
            ' For Tab = 2, "0000".Remove(2, 1) gives "000", and Insert(2, "1") gives "0010", so
            ' "00100010" is expected.
            Dim Only As String = "0000".Remove(Tab, 1).Insert(Tab, "1")
            Assert.Equal(Only & Only, Shown)
        Next
    End Sub
End Class

Public Class InformationTests
    Inherits ProgramTest

    <Fact>
    Public Sub Information_Shows_Usage_Each_Second_Count_Manager_Clock_And_Cores()
        ' Waits 2.5 seconds so that at least two readings exist; the graph is read at index 1
        ' below.
        Pause(2500)
        ' Read in one step, so that no tick falls between the reading and what shows it.
        Dim Shown() As Object = OnUI(Function() New Object() {Main.CPU_Usage_tmp, Main.KryptonLabel3.Text, Main.ProgressBar1.Value})
        Assert.Equal("Total processor usage: " & Shown(0) & "%", Shown(1))
        Assert.Equal(Shown(0), Shown(2))
        ' Index 1 exists only after a second reading, which the pause above provides.
        Assert.InRange(OnUI(Function() Main.TrackingControl1(1)), 0, 100)
        Assert.Equal("Total applications accelerated: 0", OnUI(Function() Main.KryptonLabel5.Text))
        Assert.Equal("CPU manage feature: Disabled", OnUI(Function() Main.KryptonLabel6.Text))
        ' Clock speed comes from the first processor's "~MHz" registry value, with "0" as the
        ' default.
        Assert.Equal("Processor's clock speed(MHz): " & Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\HARDWARE\DESCRIPTION\System\CentralProcessor\0", "~MHz", "0"), OnUI(Function() Main.KryptonLabel7.Text))
        ' The core count expected is the NUMBER_OF_PROCESSORS environment variable as text.
        Assert.Equal("Number of CPU cores detected: " & Environment.GetEnvironmentVariable("NUMBER_OF_PROCESSORS"), OnUI(Function() Main.KryptonLabel8.Text))
    End Sub
End Class
