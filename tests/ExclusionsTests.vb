Public Class ExclusionsTests
    Inherits ProgramTest

    Private ReadOnly Name As String = Process.GetCurrentProcess().ProcessName

    ''' <summary>
    ''' Adds this test's own process through Dialog1 in priority mode, with the radio of that index.
    ''' </summary>
    Private Sub Add_Exclusion(ByVal Radio As Integer)
        Press(Function() Main.KryptonButton1)
        OnUI(Sub()
                 Dialog1.ListView1.Items.Cast(Of ListViewItem).First(Function(Row) Row.Text = Name).Selected = True
                 Dialog1.GroupBox1.Controls.OfType(Of ComponentFactory.Krypton.Toolkit.KryptonRadioButton).First(Function(r) r.Name = "KryptonRadioButton" & Radio).Checked = True
             End Sub)
        Press(Function() Dialog1.KryptonButton3)
    End Sub

    <Fact>
    Public Sub Added_Exclusion_Is_Listed_Stored_Reloaded_At_Start_And_Removed()
        OnUI(Sub() Main.KryptonCheckButton3.PerformClick())
        Add_Exclusion(1)
        Assert.Equal("The process '" & Name & "' has been added to the exclusion list.", Answer("OK"))
        OnUI(Sub() Dialog1.KryptonButton2.PerformClick())
        Assert.Equal(64, Microsoft.Win32.Registry.GetValue(Key & "\Exclude", Name, Nothing))

        Quit()
        Start(Fresh:=False)
        Assert.Equal({New String() {Name, "Idle", "64"}}, Rows(Function() Main.ListView1))
        OnUI(Sub()
                 Main.KryptonCheckButton3.PerformClick()
                 Main.ListView1.Items(0).Selected = True
                 Main.KryptonButton2.PerformClick()
             End Sub)
        Assert.Empty(Rows(Function() Main.ListView1))
        Assert.Null(Microsoft.Win32.Registry.GetValue(Key & "\Exclude", Name, Nothing))
    End Sub

    <Fact>
    Public Sub A_Listed_Process_Is_Replaced_Only_When_The_Prompt_Is_Confirmed()
        OnUI(Sub() Main.KryptonCheckButton3.PerformClick())
        Add_Exclusion(1)
        Answer("OK")
        OnUI(Sub() Dialog1.KryptonButton2.PerformClick())
        Add_Exclusion(5)
        Assert.Equal("The process '" & Name & "' is already in the list. Do you want to replace it?", Answer("Cancel"))
        Assert.Equal({New String() {Name, "Idle", "64"}}, Rows(Function() Main.ListView1))
        Press(Function() Dialog1.KryptonButton3)
        Answer("OK")
        Answer("OK")
        OnUI(Sub() Dialog1.KryptonButton2.PerformClick())
        Assert.Equal({New String() {Name, "High", "128"}}, Rows(Function() Main.ListView1))
        Assert.Equal(128, Microsoft.Win32.Registry.GetValue(Key & "\Exclude", Name, Nothing))
    End Sub

    <Fact>
    Public Sub Dialog1_Keeps_Listing_A_Running_Program_While_Others_Start_And_Exit()
        ' A copy of bash, so that its name is its own, starts short-lived processes without end.
        Dim Copy As String = IO.Path.Combine(IO.Path.GetTempPath(), "refloop")
        IO.File.Copy("/bin/bash", Copy, True)
        Using Runner As Process = Process.Start(Copy, "-c ""while :; do /bin/true; done""")
            Try
                OnUI(Sub() Main.KryptonCheckButton3.PerformClick())
                Press(Function() Main.KryptonButton1)
                For i As Integer = 1 To 20
                    OnUI(Sub() Dialog1.KryptonButton1.PerformClick())
                    Assert.Contains(Rows(Function() Dialog1.ListView1), Function(Row) Row(0) = "refloop")
                Next
                OnUI(Sub() Dialog1.KryptonButton2.PerformClick())
            Finally
                Runner.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Remove_With_Nothing_Selected_Changes_Nothing()
        Microsoft.Win32.Registry.SetValue(Key & "\Exclude", "xclock", 64)
        Microsoft.Win32.Registry.SetValue(Key & "\CPUManage", "xclock", 1)
        OnUI(Sub()
                 Main.Load_Options()
                 Main.KryptonCheckButton3.PerformClick()
                 Main.KryptonButton2.PerformClick()
                 Main.KryptonCheckButton4.PerformClick()
                 Main.KryptonButton4.PerformClick()
             End Sub)
        Assert.Equal(1, OnUI(Function() Main.ListView1.Items.Count + Main.ListView2.Items.Count - 1))
        Assert.Equal(64, Microsoft.Win32.Registry.GetValue(Key & "\Exclude", "xclock", Nothing))
        Assert.Equal(1, Microsoft.Win32.Registry.GetValue(Key & "\CPUManage", "xclock", Nothing))
    End Sub
End Class
