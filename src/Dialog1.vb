''' <summary>
''' Lists the running processes with their icons and lets the user add one to a list on the Main
''' form, either with a chosen priority class or with a processor affinity mask, and stores that
''' choice in the current user's registry. Load picks the mode by comparing the dialog's caption
''' with a string from Main, showing Panel1 with priority radio buttons or Panel2 with four
''' processor check boxes, and Refresh_Processes later reuses whichever panel is visible. Selecting
''' a row records its name in Process_Name, which Add_Process then uses as both the new list entry
''' and the registry value name. In affinity mode, selecting a row also ticks the boxes from that
''' row's stored mask, while CheckboxesCPU turns ticked boxes back into a mask and CPU_Names turns a
''' mask into readable text.
''' </summary>
Public Class Dialog1

    ''' <summary>
    ''' Set when a row is selected and read by Add_Process, both for the new row on Main and as the
    ''' registry value name.
    ''' </summary>
    Dim Process_Name As String
    ''' <summary>
    ''' Text of the checked priority radio button, filled by priority_Radio and shown in the second
    ''' column of Main's list.
    ''' </summary>
    Dim Priority_Name As String
    ''' <summary>
    ''' Numeric ProcessPriorityClass value of the checked radio, such as 128 for High or 32 for
    ''' Normal; this number is what goes into the third column and the registry.
    ''' </summary>
    Dim priNo As Integer

    Private Sub Dialog1_Load(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both lists are emptied together so that image positions start again at 0, matching the
        ' ImageIndex values handed out below.
        ListView1.Items.Clear()
        ImageList1.Images.Clear()

        ' Grows only after an icon was actually added, so the nth listed row always points at the
        ' nth image even when failing processes are skipped.
        Dim IconCount As Integer = 0
        Dim myItem As ListViewItem

        ' The caption decides the mode: priority editing on Panel1, or processor affinity on
        ' Panel2.
        If Me.Text = Main.Dlgs_Dlg1(11) Then
            Panel1.Visible = True
            Panel2.Visible = False

            For Each proc As Process In Process.GetProcesses
                ' Reading PriorityClass or MainModule throws for processes this user cannot open.
                ' The half-built row is then removed, so only fully readable processes are listed.
                ' A process that exits before its name is read adds no row, so none is removed.
                Try
                    myItem = Nothing
                    myItem = ListView1.Items.Add(proc.ProcessName)
                    myItem.SubItems.Add(proc.PriorityClass.ToString)

                    ImageList1.Images.Add(System.Drawing.Icon.ExtractAssociatedIcon _
                                          (proc.MainModule.FileVersionInfo.FileName))
                    myItem.ImageIndex = IconCount

                    IconCount += 1
                Catch
                    If myItem IsNot Nothing Then myItem.Remove()
                End Try
            Next
        Else
            Panel1.Visible = False
            Panel2.Visible = True

            For Each proc As Process In Process.GetProcesses
                Try
                    myItem = Nothing
                    myItem = ListView1.Items.Add(proc.ProcessName)
                    ' Reading ProcessorAffinity also needs access to the other process, so it can
                    ' throw just like PriorityClass, and the half-built row is then removed in the
                    ' Catch.
                    myItem.SubItems.Add(CPU_Names(proc.ProcessorAffinity.ToInt32))
                    ' This third subitem holds the raw affinity mask. With only two columns it is
                    ' never shown, but Check_CPU_Boxes reads it back from SubItems(2).
                    myItem.SubItems.Add(proc.ProcessorAffinity.ToInt32)

                    ImageList1.Images.Add(System.Drawing.Icon.ExtractAssociatedIcon _
                                          (proc.MainModule.FileVersionInfo.FileName))
                    myItem.ImageIndex = IconCount

                    IconCount += 1
                Catch
                    If myItem IsNot Nothing Then myItem.Remove()
                End Try
            Next

            ' The environment string is converted implicitly to Integer. Two processors disable
            ' boxes 3 and 4, three disable box 4, and any other count leaves all four boxes
            ' enabled.
            Dim CPUcount As Integer = Environment.GetEnvironmentVariable("NUMBER_OF_PROCESSORS")
            If CPUcount = 2 Then
                KryptonCheckBox3.Enabled = False
                KryptonCheckBox4.Enabled = False
            End If
            If CPUcount = 3 Then
                KryptonCheckBox4.Enabled = False
            End If
        End If
        ' Rows with an empty name are dropped before the count is shown, so the status line counts
        ' only rows left in the list.
        Check_Values()
        ToolStripStatusLabel1.Text = " " & Main.Dlgs_Dlg1(13) & " " & ListView1.Items.Count
    End Sub

    ''' <summary>
    ''' Removes every row whose first column is empty.
    ''' </summary>
    Private Sub Check_Values()
        Dim itm As ListViewItem
        For Each itm In ListView1.Items
            If itm.SubItems(0).Text = "" Then
                itm.Remove()
            End If
        Next
    End Sub
    Private Sub Me_Close() Handles KryptonButton2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the list in the same way as Load, keeping the current mode because Load already set
    ''' which panel is visible.
    ''' </summary>
    Private Sub Refresh_Processes() Handles KryptonButton1.Click
        ImageList1.Images.Clear()
        ListView1.Items.Clear()
        ' Restarts at 0 because the image list was just cleared.
        Dim IconCount As Integer = 0
        Dim myItem As ListViewItem

        If Panel1.Visible = True Then

            For Each proc As Process In Process.GetProcesses
                Try
                    myItem = Nothing
                    myItem = ListView1.Items.Add(proc.ProcessName)
                    myItem.SubItems.Add(proc.PriorityClass.ToString)
                    ImageList1.Images.Add(System.Drawing.Icon.ExtractAssociatedIcon _
                                          (proc.MainModule.FileVersionInfo.FileName))
                    myItem.ImageIndex = IconCount
                    IconCount += 1
                Catch
                    If myItem IsNot Nothing Then myItem.Remove()
                End Try
            Next
        Else
            For Each proc As Process In Process.GetProcesses
                Try
                    myItem = Nothing
                    myItem = ListView1.Items.Add(proc.ProcessName)
                    myItem.SubItems.Add(CPU_Names(proc.ProcessorAffinity.ToInt32))
                    myItem.SubItems.Add(proc.ProcessorAffinity.ToInt32)
                    ImageList1.Images.Add(System.Drawing.Icon.ExtractAssociatedIcon _
                                          (proc.MainModule.FileVersionInfo.FileName))
                    myItem.ImageIndex = IconCount
                    IconCount += 1
                Catch
                    If myItem IsNot Nothing Then myItem.Remove()
                End Try
            Next
        End If
        ToolStripStatusLabel1.Text = " " & Main.Dlgs_Dlg1(13) & " " & ListView1.Items.Count
    End Sub
    ''' <summary>
    ''' On deselection SelectedItems is empty, so index 0 throws. The empty Catch ignores it, and
    ''' Process_Name keeps the last selected name.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ListView1.SelectedIndexChanged
        ' In priority mode selection only re-reads the radios, while in affinity mode it sets the
        ' check boxes from the row's hidden mask column.
        If Panel1.Visible = True Then
            Try
                Process_Name = ListView1.SelectedItems(0).Text
                priority_Radio()
            Catch
            End Try
        Else
            Try
                Process_Name = ListView1.SelectedItems(0).Text
                Check_CPU_Boxes()
            Catch
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Adds the selected process to Main's priority list or affinity list, replacing any entry with
    ''' the same name, and writes the chosen value to the registry.
    ''' </summary>
    Private Sub Add_Process() Handles KryptonButton3.Click
        If Panel1.Visible = True Then
            ' Nothing is added without a selected row that has a name.
            If ListView1.SelectedItems.Count = 0 OrElse ListView1.SelectedItems(0).Text = "" Then
                Exit Sub
            End If
            ' A priority must be chosen first; otherwise priority_Radio would leave Priority_Name
            ' and priNo at stale or empty values.
            If KryptonRadioButton1.Checked = False And KryptonRadioButton2.Checked = False And _
                            KryptonRadioButton3.Checked = False And _
                            KryptonRadioButton4.Checked = False And _
                            KryptonRadioButton5.Checked = False And KryptonRadioButton6.Checked = False Then

                MsgBox(Main.Dlgs_Dlg1(4), vbInformation, "Gartalin CPU Accelerator")
                Exit Sub
            End If
            Dim New_Item As ListViewItem
            Dim Listed_Item As ListViewItem

            ' An entry of the same name already on Main is replaced only if the user confirms;
            ' Cancel leaves both the list and the registry unchanged.
            For Each Listed_Item In Main.ListView1.Items
                If Listed_Item.Text = Process_Name Then
                    If MessageBox.Show(Main.Dlgs_Dlg1(5) & " '" & Process_Name & "' " & _
                                       Main.Dlgs_Dlg1(8), Me.Text, _
                       MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = _
                       Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                    ' The old row goes away so the name appears only once after the new row is
                    ' added.
                    Listed_Item.Remove()
                End If
            Next
            ' Radios are usually clicked after the row was selected, so they are read again here
            ' to pick up the current choice.
            priority_Radio()
            New_Item = Main.ListView1.Items.Add(Process_Name)
            New_Item.SubItems.Add(Priority_Name)
            New_Item.SubItems.Add(priNo)

            ' The process name is the value name, so adding the same process again overwrites its
            ' stored priority number.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzCPUAccelerator\Exclude", _
            Process_Name, priNo)

            MsgBox(Main.Dlgs_Dlg1(5) & " '" & Process_Name & "' " & Main.Dlgs_Dlg1(9), _
            vbInformation, "Gartalin CPU Accelerator")
        Else
            If ListView1.SelectedItems.Count = 0 OrElse ListView1.SelectedItems(0).Text = "" Then
                Exit Sub
            End If
            ' With no box ticked CheckboxesCPU returns Nothing, so this guard comes before any
            ' mask is built.
            If KryptonCheckBox1.Checked = False And _
            KryptonCheckBox2.Checked = False And _
            KryptonCheckBox3.Checked = False And _
            KryptonCheckBox4.Checked = False Then
                MsgBox(Main.Dlgs_Dlg2, vbCritical, "Gartalin CPU Accelerator")
                Exit Sub
            End If
            Dim New_Item As ListViewItem
            Dim Listed_Item As ListViewItem
            For Each Listed_Item In Main.ListView2.Items
                If Listed_Item.Text = Process_Name Then
                    If MessageBox.Show(Main.Dlgs_Dlg1(5) & " '" & Process_Name & "' " & _
                                       Main.Dlgs_Dlg1(3), "Gartalin CPU Accelerator", _
                       MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                    Listed_Item.Remove()
                End If
            Next

            ' CheckboxesCPU recomputes the mask from the boxes on each call, so the name column,
            ' the mask column, the registry value and the message all show the same mask.
            New_Item = Main.ListView2.Items.Add(Process_Name)
            New_Item.SubItems.Add(CPU_Names(CheckboxesCPU))
            New_Item.SubItems.Add(CheckboxesCPU)

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzCPUAccelerator\CPUManage", _
                 Process_Name, CheckboxesCPU)

            MsgBox(Main.Dlgs_Dlg1(5) & " '" & Process_Name & "' " & Main.Dlgs_Dlg1(6) & " (" & CPU_Names(CheckboxesCPU) & _
                    ") " & Main.Dlgs_Dlg1(10), vbOKOnly, "Process added successfully")

        End If
    End Sub

    ''' <summary>
    ''' Reads the checked radio's text and priority class.
    ''' </summary>
    Private Sub priority_Radio()
        ' The first checked radio wins; if none is checked both fields keep their previous values.
        If KryptonRadioButton1.Checked = True Then
            Priority_Name = KryptonRadioButton1.Text
            priNo = ProcessPriorityClass.Idle
        ElseIf KryptonRadioButton2.Checked = True Then
            Priority_Name = KryptonRadioButton2.Text
            priNo = ProcessPriorityClass.BelowNormal
        ElseIf KryptonRadioButton3.Checked = True Then
            Priority_Name = KryptonRadioButton3.Text
            priNo = ProcessPriorityClass.Normal
        ElseIf KryptonRadioButton4.Checked = True Then
            Priority_Name = KryptonRadioButton4.Text
            priNo = ProcessPriorityClass.AboveNormal
        ElseIf KryptonRadioButton5.Checked = True Then
            Priority_Name = KryptonRadioButton5.Text
            priNo = ProcessPriorityClass.High
        ElseIf KryptonRadioButton6.Checked = True Then
            Priority_Name = KryptonRadioButton6.Text
            priNo = ProcessPriorityClass.RealTime
        End If
    End Sub
    Private Sub Check_CPU_Boxes()
        ' The mask comes from the hidden third column written during listing, converted from text
        ' to Integer.
        Dim CPUS As Integer = ListView1.SelectedItems(0).SubItems(2).Text
        Dim CPUcount As Integer = Environment.GetEnvironmentVariable("NUMBER_OF_PROCESSORS")

        ' All boxes are cleared first so ticks from the previously selected process do not carry
        ' over.
        KryptonCheckBox1.Checked = False
        KryptonCheckBox2.Checked = False
        KryptonCheckBox3.Checked = False
        KryptonCheckBox4.Checked = False

        ' With two processors only masks 1, 2 and 3 tick anything; any other mask leaves both
        ' boxes clear.
        If CPUcount = 2 Then
            If CPUS = 1 Then
                KryptonCheckBox1.Checked = True
            End If
            If CPUS = 2 Then
                KryptonCheckBox2.Checked = True
            End If
            If CPUS = 3 Then
                KryptonCheckBox1.Checked = True
                KryptonCheckBox2.Checked = True
            End If
        End If
        ' With three or four processors, box n is ticked when bit n of the mask is set, so 5 ticks
        ' CPU 0 and CPU 2.
        If CPUcount = 3 Or CPUcount = 4 Then
            If (CPUS And 1) <> 0 Then
                KryptonCheckBox1.Checked = True
            End If
            If (CPUS And 2) <> 0 Then
                KryptonCheckBox2.Checked = True
            End If
            If (CPUS And 4) <> 0 Then
                KryptonCheckBox3.Checked = True
            End If
            If (CPUS And 8) <> 0 Then
                KryptonCheckBox4.Checked = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds an affinity mask from the four boxes, worth 1, 2, 4 and 8. Later rules overwrite
    ''' earlier ones, and they run from single boxes to pairs, triples and finally all four, so the
    ''' last match is the sum of the ticked bits. For example, boxes 1, 3 and 4 first give 1, 4 and
    ''' 8, then pairs give 5, 9 and 12, and the triple rule gives 13. With no box ticked nothing is
    ''' assigned and the result is Nothing.
    ''' </summary>
    Private Function CheckboxesCPU()
        If KryptonCheckBox1.Checked = True Then
            CheckboxesCPU = 1
        End If
        If KryptonCheckBox2.Checked = True Then
            CheckboxesCPU = 2
        End If
        If KryptonCheckBox3.Checked = True Then
            CheckboxesCPU = 4
        End If
        If KryptonCheckBox4.Checked = True Then
            CheckboxesCPU = 8
        End If
        ' Pair rules override the single-box values; for boxes 2 and 4 the result becomes 10.
        If KryptonCheckBox1.Checked And KryptonCheckBox2.Checked Then
            CheckboxesCPU = 3
        End If
        If KryptonCheckBox1.Checked And KryptonCheckBox3.Checked Then
            CheckboxesCPU = 5
        End If
        If KryptonCheckBox1.Checked And KryptonCheckBox4.Checked Then
            CheckboxesCPU = 9
        End If
        If KryptonCheckBox2.Checked And KryptonCheckBox3.Checked Then
            CheckboxesCPU = 6
        End If
        If KryptonCheckBox2.Checked And KryptonCheckBox4.Checked Then
            CheckboxesCPU = 10
        End If
        If KryptonCheckBox3.Checked And KryptonCheckBox4.Checked Then
            CheckboxesCPU = 12
        End If
        ' Triple rules come after every pair so they override them; for boxes 1, 2 and 4 the pairs
        ' give 3, 9 and 10, then this group gives 11.
        If KryptonCheckBox1.Checked And KryptonCheckBox2.Checked And KryptonCheckBox3.Checked Then
            CheckboxesCPU = 7
        End If
        If KryptonCheckBox1.Checked And KryptonCheckBox2.Checked And KryptonCheckBox4.Checked Then
            CheckboxesCPU = 11
        End If
        If KryptonCheckBox4.Checked And KryptonCheckBox2.Checked And KryptonCheckBox3.Checked Then
            CheckboxesCPU = 14
        End If
        If KryptonCheckBox1.Checked And KryptonCheckBox4.Checked And KryptonCheckBox3.Checked Then
            CheckboxesCPU = 13
        End If
        ' Checked last, so ticking all four boxes yields 15 even though the triple rules matched
        ' before it.
        If KryptonCheckBox1.Checked And KryptonCheckBox2.Checked And KryptonCheckBox3.Checked And _
                                    KryptonCheckBox4.Checked Then
            CheckboxesCPU = 15
        End If
    End Function
    ''' <summary>
    ''' Turns an affinity mask from 1 to 15 into CPU names. For example, 11 = 8 + 2 + 1 gives "CPU0
    ''' + CPU1 + CPU3". Any other value returns Nothing, a String that a list shows empty, so a process
    ''' whose mask has no name here is still listed.
    ''' </summary>
    Public Function CPU_Names(ByVal Mask) As String
        ' Mask is untyped, so it accepts both the Integer from ProcessorAffinity and the Object
        ' returned by CheckboxesCPU and is compared by late binding.
        If Mask = 1 Then
            Return "CPU0"
        ElseIf Mask = 2 Then
            Return "CPU1"
        ElseIf Mask = 3 Then
            Return "CPU0 + CPU1"
        ElseIf Mask = 4 Then
            Return "CPU2"
        ElseIf Mask = 5 Then
            Return "CPU0 + CPU2"
        ElseIf Mask = 6 Then
            Return "CPU1 + CPU2"
        ElseIf Mask = 7 Then
            Return "CPU0 + CPU1 + CPU2"

        ElseIf Mask = 8 Then
            Return "CPU3"
        ElseIf Mask = 9 Then
            Return "CPU0 + CPU3"
        ElseIf Mask = 10 Then
            Return "CPU1 + CPU3"
        ElseIf Mask = 11 Then
            Return "CPU0 + CPU1 + CPU3"
        ElseIf Mask = 12 Then
            Return "CPU2 + CPU3"
        ElseIf Mask = 13 Then
            Return "CPU0 + CPU2 + CPU3"
        ElseIf Mask = 14 Then
            Return "CPU1 + CPU2 + CPU3"
        ElseIf Mask = 15 Then
            Return "CPU0 + CPU1 + CPU2 + CPU3"
        End If
    End Function
End Class
