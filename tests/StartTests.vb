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
End Class

Public Class TabTests
    Inherits ProgramTest

    <Fact>
    Public Sub Each_Tab_Button_Shows_Its_Group_Alone_And_Stays_The_Only_One_Checked()
        For Tab As Integer = 3 To 0 Step -1
            Dim Shown As String = OnUI(Function()
                                           Dim Buttons() As KryptonCheckButton = {Main.KryptonCheckButton1, Main.KryptonCheckButton2, Main.KryptonCheckButton3, Main.KryptonCheckButton4}
                                           Dim Groups() As KryptonHeaderGroup = {Main.Info, Main.Options, Main.Exclusions, Main.CPUManage}
                                           Buttons(Tab).PerformClick()
                                           Return String.Concat(Groups.Select(Function(g) If(g.Visible, "1", "0"))) & String.Concat(Buttons.Select(Function(b) If(b.Checked, "1", "0")))
                                       End Function)
            Dim Only As String = "0000".Remove(Tab, 1).Insert(Tab, "1")
            Assert.Equal(Only & Only, Shown)
        Next
    End Sub
End Class
