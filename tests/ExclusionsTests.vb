Public Class ExclusionsTests
    Inherits ProgramTest

    Private ReadOnly Name As String = Process.GetCurrentProcess().ProcessName

    <Fact>
    Public Sub Added_Exclusion_Is_Listed_Stored_And_Reloaded_At_Start()
        OnUI(Sub() Main.KryptonCheckButton3.PerformClick())
        Later(Sub() Main.KryptonButton1.PerformClick())
        Pause(1000)
        OnUI(Sub()
                 Dialog1.ListView1.Items.Cast(Of ListViewItem).First(Function(Row) Row.Text = Name).Selected = True
                 Dialog1.KryptonRadioButton1.Checked = True
             End Sub)
        Later(Sub() Dialog1.KryptonButton3.PerformClick())
        Assert.Equal("The process '" & Name & "' has been added to the exclusion list.", Answer("OK"))
        OnUI(Sub() Dialog1.KryptonButton2.PerformClick())
        Assert.Equal(64, Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzCPUAccelerator\Exclude", Name, Nothing))

        Quit()
        Start(Fresh:=False)
        Assert.Equal({Name, "Idle", "64"}, OnUI(Function() Main.ListView1.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(Cell) Cell.Text).ToArray()))
    End Sub
End Class
