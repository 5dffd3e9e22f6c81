' Connects the form's controls to its behaviour. Each Handles clause routes a control event to a
' thin handler, which forwards to a like-named routine on Main. Only the group buttons and the
' theme and language menus pass their event data on; every other handler drops sender and e. Each
' control named in a Handles clause must be a WithEvents field of this class.
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Main
    Inherits KryptonForm

    ''' <summary>
    ''' CheckedChanged is raised whenever Checked flips, so Start_Minimized runs both when the box
    ''' is ticked and when it is cleared, and it gets no value saying which.
    ''' </summary>
    Private Sub Handle_Start_Minimized(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonCheckBox3.CheckedChanged
        Start_Minimized()
    End Sub
    Private Sub Handle_Start_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonCheckBox2.CheckedChanged
        Start_Activated()
    End Sub
    Private Sub Handle_Start_Windows_StartUp(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonCheckBox1.CheckedChanged
        Start_Windows_StartUp()
    End Sub
    Private Sub Handle_Start_Updates(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonCheckBox4.CheckedChanged
        Start_Updates()
    End Sub
    ''' <summary>
    ''' One handler serves four check buttons, and passing sender on lets Show_Group tell which of
    ''' them was clicked.
    ''' </summary>
    Private Sub Handle_Show_Group(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonCheckButton1.Click, KryptonCheckButton2.Click, KryptonCheckButton3.Click, KryptonCheckButton4.Click
        Show_Group(sender)
    End Sub
    ''' <summary>
    ''' A radio button also raises CheckedChanged when it becomes unchecked. If these radio buttons
    ''' share a container, choosing another one therefore calls Above_Normal again.
    ''' </summary>
    Private Sub Handle_Above_Normal(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonRadioButton1.CheckedChanged
        Above_Normal()
    End Sub
    ''' <summary>
    ''' The ColorEventArgs holding the new colour is dropped here, so Color_Changed receives no
    ''' colour argument.
    ''' </summary>
    Private Sub Handle_Color_Changed(ByVal sender As Object, ByVal e As ColorEventArgs) Handles KryptonColorButton1.SelectedColorChanged
        Color_Changed()
    End Sub

    Private Sub Handle_Show_CPU_Usage(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonRadioButton3.CheckedChanged
        Show_CPU_Usage()
    End Sub
    Private Sub Handle_Show_Mz_Icon(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonRadioButton2.CheckedChanged
        Show_Mz_Icon()
    End Sub
    Private Sub Handle_RealTime(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonRadioButton5.CheckedChanged
        RealTime()
    End Sub
    Private Sub Handle_High(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonRadioButton4.CheckedChanged
        _High()
    End Sub
    Private Sub Handle_Remove_Item(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton2.Click
        Remove_Item()
    End Sub
    Private Sub Handle_Add_exclude(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton1.Click
        Add_exclude()
    End Sub
    Private Sub Handle_Run_New_Process(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton5.Click
        Run_New_Process()
    End Sub
    Private Sub Handle_Remove_CPU(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton4.Click
        Remove_CPU()
    End Sub
    Private Sub Handle_Add_CPU(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton3.Click
        Add_CPU()
    End Sub
    Private Sub Handle_Enable_CPUManager(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonCheckBox6.CheckedChanged
        Enable_CPUManager()
    End Sub
    Private Sub Handle_Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Timer1_Tick()
    End Sub
    ''' <summary>
    ''' DropDownOpening is raised before the split button's menu is shown. The ButtonClick event
    ''' handled below fires only for the main part of the button, not for its arrow.
    ''' </summary>
    Private Sub Handle_ToolStripSplitButton1_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripSplitButton1.DropDownOpening
        ToolStripSplitButton1_DropDownOpening()
    End Sub
    Private Sub Handle_ToolStripSplitButton1_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripSplitButton1.ButtonClick
        ToolStripSplitButton1_ButtonClick()
    End Sub
    Private Sub Handle_CheckForUpdatesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        CheckForUpdatesToolStripMenuItem_Click()
    End Sub
    ''' <summary>
    ''' The ToolStripItemClickedEventArgs is passed on whole, so Change_Theme can read ClickedItem
    ''' to tell which theme entry was chosen. The language menu below works the same way.
    ''' </summary>
    Private Sub Handle_Change_Theme(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ThemeToolStripMenuItem.DropDownItemClicked
        Change_Theme(sender, e)
    End Sub
    Private Sub Handle_Change_Language(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles LanguageToolStripMenuItem.DropDownItemClicked
        Change_Language(sender, e)
    End Sub
End Class
