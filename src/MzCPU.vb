' Raises the priority of whichever process owns the foreground window, and returns the previously
' raised process to the class it had before. Three timers do the work. Optimize_Code moves the
' boost using per-name classes from Main.ListView1. CPU_Manager applies affinity masks from
' Main.ListView2. Draw_Icon shows the CPU percentage or a status icon in the tray. ProcessID and
' Saved_Priority link the boost to the restores done on deactivation and on close. Load reads
' options from the current-user registry, then starts a worker that picks the CPU usage source
' used by Get_CPU_Usage.
Imports Microsoft.Win32
Imports System.ComponentModel

Public Class MzCPU
    Private Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hwnd As Integer, ByRef procid As Integer) As Integer
    Private Declare Function GetForegroundWindow Lib "user32.dll" () As Integer
    Private Declare Function OpenProcess Lib "kernel32.dll" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessID As Integer) As Integer
    Private Declare Function SetPriorityClass Lib "kernel32.dll" (ByVal hProcess As Integer, ByVal dwPriorityClass As Integer) As Integer
    Private Declare Function CloseHandle Lib "kernel32.dll" (ByVal hObject As Integer) As Integer
    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As Integer) As Integer
    Public Declare Function EmptyWorkingSet Lib "psapi.dll" (ByVal hProcess As Integer) As Integer
    ''' <summary>
    ''' SetPriorityClass needs a handle opened with this access right, so every OpenProcess call
    ''' below asks for it alone.
    ''' </summary>
    Private Const PROCESS_SET_INFORMATION As Integer = &H200
    '-----------------------------------------------------------------------------
    Private Foreground_Window As Integer, Foreground_ID As Integer, Hwnd As Integer, HProc As Integer, Saved_Priority As Integer, Boosted_Apps As Integer
    ''' <summary>
    ''' ProcessID is the process currently raised and is 0 after deactivation; PriOpt is the class
    ''' given to any foreground process whose name is not in Main.ListView1.
    ''' </summary>
    Public ProcessID As Integer, PriOpt As Integer
    Private fontToUse As New Font("Microsoft Sans Serif", 10, FontStyle.Regular, GraphicsUnit.Pixel)
    Private brushToUse As Brush = New SolidBrush(Color.Red)
    ''' <summary>
    ''' One 16x16 bitmap and its Graphics are drawn on every Draw_Icon tick; hIcon keeps the last
    ''' icon handle made from it so the next tick can destroy it.
    ''' </summary>
    Private bitmapText As New Bitmap(16, 16)
    Private g As Graphics = Graphics.FromImage(bitmapText)
    Private hIcon As IntPtr
    Private Tmp_CPU_Usage As Integer
    ''' <summary>
    ''' Counts only the foreground switches that received PriOpt; switches matched by a ListView1
    ''' row are not counted.
    ''' </summary>
    Public Optimized_So_Far As Integer
    Public Mz_Activated As Boolean, Icon_Mz As Boolean, CPU_Manage_Feature As Boolean
    Private Status_Icon_Shown As Boolean = False
    '-----------Language Support System---------------------
    Public _Language_ As String
    '------------------------------------------------------------------
    Public NotifyIconFix As String
    ''' <summary>
    ''' Fallback CPU source, used only when the background worker sets update_CPU_with_pc to True.
    ''' </summary>
    Private perfcounter As New System.Diagnostics.PerformanceCounter
    Private update_CPU_with_pc As Boolean

    Private Sub ExitToolStripMenuItem_Click() Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ActivateToolStripMenuItem_Click() Handles ActivateToolStripMenuItem.Click
        Activate_Mz()
    End Sub

    Private Sub DeActivateToolStripMenuItem_Click() Handles DeActivateToolStripMenuItem.Click
        DeActivate_Mz()
    End Sub

    Private Sub ContextMenuStrip1_Opening() Handles ContextMenuStrip1.Opening
        ' PriOpt holds a priority class: any other than Above Normal and Realtime is shown as High.
        If PriOpt = ProcessPriorityClass.AboveNormal Then
            AboveNormalToolStripMenuItem.Checked = True
            RealtimeToolStripMenuItem.Checked = False
            HighToolStripMenuItem.Checked = False
        ElseIf PriOpt = ProcessPriorityClass.RealTime Then
            RealtimeToolStripMenuItem.Checked = True
            AboveNormalToolStripMenuItem.Checked = False
            HighToolStripMenuItem.Checked = False
        Else
            HighToolStripMenuItem.Checked = True
            RealtimeToolStripMenuItem.Checked = False
            AboveNormalToolStripMenuItem.Checked = False
        End If

        ' The CPU manager menu pair mirrors CPU_Manage_Feature, so only the action that changes
        ' the current state is enabled.
        If CPU_Manage_Feature = True Then
            ActivateToolStripMenuItem1.Enabled = False
            DeactivateToolStripMenuItem1.Enabled = True
        Else
            ActivateToolStripMenuItem1.Enabled = True
            DeactivateToolStripMenuItem1.Enabled = False
        End If

    End Sub

    Private Sub StartNewProcessToolStripMenuItem_Click() Handles StartNewProcessToolStripMenuItem.Click
        Main.Run_New_Process()
    End Sub

    Private Sub ActivateToolStripMenuItem1_Click() Handles ActivateToolStripMenuItem1.Click
        Activate_CPU_Manage()
    End Sub

    Private Sub DeactivateToolStripMenuItem1_Click() Handles DeactivateToolStripMenuItem1.Click
        DeActivate_CPU_Manage()
    End Sub

    Private Sub RealtimeToolStripMenuItem_Click() Handles RealtimeToolStripMenuItem.Click
        ' The tray item only checks the matching option on Main; PriOpt is not assigned here, and
        ' the menu shows its value at the next opening.
        Main.KryptonRadioButton5.Checked = True
    End Sub

    Private Sub HighToolStripMenuItem_Click() Handles HighToolStripMenuItem.Click
        Main.KryptonRadioButton4.Checked = True
    End Sub

    Private Sub AboveNormalToolStripMenuItem_Click() Handles AboveNormalToolStripMenuItem.Click
        Main.KryptonRadioButton1.Checked = True
    End Sub

    '---------------------------Form Load------------------------------
    Private Sub MzCPU_Load() Handles MyBase.Load
        ' The form only hosts the tray icon, its menu and the timers, so it is never shown.
        Me.Hide()
        '-----------Gartalin CPU Accelerator Itself-----------------------------------
        Process.GetCurrentProcess.PriorityBoostEnabled = True
        '-----------------------------------------------------------------------
        If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
            Me.Close()
            Exit Sub
        End If
        '----------Create Registry Keys-------------------------------------
        Dim MzReg As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey _
            ("Software\Gartalin Ultimate Tools\MzCPUAccelerator")
        ' The reads below pass defaults ("0", "English", "Red"), which are returned when a value
        ' is missing from the key.
        If MzReg Is Nothing Then
            My.Computer.Registry.CurrentUser.CreateSubKey _
                ("Software\Gartalin Ultimate Tools\MzCPUAccelerator")
        End If

        MzReg = Nothing
        '--------------------------------------------------------------------
        '---------Start Application Activated--------------------------------
        If My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzCPUAccelerator", _
             "Start_Activated", "0") = "1" Then
            Activate_Mz()
        Else
            DeActivate_Mz()
        End If
        '------------------------------------------------------------------
        '---------Start Minimized------------------------------------------
        If My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzCPUAccelerator", _
             "Start_Minimized", "0") = "1" Then
            ' When starting minimized, options and translation are loaded through Main without
            ' leaving it open.
            Main.Load_Options()
            Main.Close()
            '-----------------Translate Start Minimized------------------
            _Language_ = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzCPUAccelerator_Language", "English"))
            Main.Load_Translation(_Language_)
            '------------------------------------------------------------
        Else
            Main.Show()
            Main.Activate()
        End If
        '--------------------------------------------------------------------------
        '-------------------CPU Manager--------------------------------
        If My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzCPUAccelerator", _
             "CPU_Manager", "0") = "1" Then
            Activate_CPU_Manage()
        End If
        '--------------------------------------------------------------
        If My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzCPUAccelerator", _
             "Icon_Mz", "0") = "1" Then
            ' Icon_Mz makes Draw_Icon show the application icon instead of the drawn percentage.
            Icon_Mz = True
            NotifyIcon1.Icon = Icon
        End If
        '--------------Load Theme-----------------------------
        Main.Load_Theme()
        '------------------------------------------
        '------------------Icon Color--------------------------------------
        '-------------------------------------------------------------------
        Dim Reg_IconColor As String = CStr(My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzCPUAccelerator", _
             "Icon_Color", "Red"))

        ' The stored colour name, for example "Red", goes through Main.Icon_Color before
        ' Change_Brush_Color builds the brush from it.
        Main.KryptonColorButton1.SelectedColor = Color.FromName(Reg_IconColor)
        Main.Icon_Color = Main.KryptonColorButton1.SelectedColor
        Change_Brush_Color()
        '-------------------------------------------------------------------
        '----------------CPU Affinity system > 4 cores----------------------
        If (Environment.ProcessorCount > 4) Or (Environment.ProcessorCount = 1) Then
            Me.ToolStripMenuItem1.Enabled = False
            Main.KryptonCheckBox6.Enabled = False
        End If
        '-------------------------------------------------------------
        BackgroundWorker1.RunWorkerAsync()

    End Sub

    Private Sub MzCPU_Close() Handles MyBase.FormClosed
        NotifyIcon1.Visible = False
        '-------------Restore to normal_Priority---------------------
        Try
            ' Whatever process is recorded as boosted gets Saved_Priority back; any failure, such
            ' as an exited process, is ignored so the form still closes.
            Dim hProcessClose As Integer = OpenProcess(PROCESS_SET_INFORMATION, 0, ProcessID)
            SetPriorityClass(hProcessClose, Saved_Priority)
            CloseHandle(hProcessClose)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Work happens only when the foreground owner differs from ProcessID. Example: focus moves
    ''' from pid 100 to pid 200. Process 100 gets Saved_Priority back, Saved_Priority becomes 200's
    ''' current class, and 200 is raised. Saved_Priority must be read before the new class is set,
    ''' otherwise the later restore would keep the boost.
    ''' </summary>
    Private Sub Optimize_Code_Tick() Handles Optimize_Code.Tick
        Try
            Foreground_Window = GetForegroundWindow()
            GetWindowThreadProcessId(Foreground_Window, Foreground_ID)

            If Foreground_ID <> ProcessID Then
                '-------------Restore to normal_Priority------------------------------
                HProc = OpenProcess(PROCESS_SET_INFORMATION, 0, ProcessID)
                SetPriorityClass(HProc, Saved_Priority)
                CloseHandle(HProc)
                '--------------------------------------------------------------------
                Hwnd = GetForegroundWindow()
                GetWindowThreadProcessId(Hwnd, ProcessID)
                HProc = OpenProcess(PROCESS_SET_INFORMATION, 0, ProcessID)
                Saved_Priority = Process.GetProcessById(ProcessID).PriorityClass
                '----------Priority handler--------------------------------------------------
                For Each item As ListViewItem In Main.ListView1.Items
                    If Process.GetProcessById(ProcessID).ProcessName = item.Text Then
                        SetPriorityClass(HProc, CInt(item.SubItems(2).Text))
                        CloseHandle(HProc)
                        GoTo As_Older_Priority
                    End If
                Next
                '------------------Added value for Optimized_So_far-------------------------------------------
                Optimized_So_Far += 1
                SetPriorityClass(HProc, PriOpt)
                CloseHandle(HProc)
            End If
        Catch
        End Try
' Reached after a list match, after the default boost, or after an exception. On every tick this
' process's own working set is trimmed.
As_Older_Priority:
        EmptyWorkingSet(CInt(Process.GetCurrentProcess.Handle))
    End Sub


    ''' <summary>
    ''' The checks run in a fixed order: disabled icon, then the alert above 90 percent, then the
    ''' application icon, and only then the drawn number.
    ''' </summary>
    Private Sub Draw_Icon_Tick() Handles Draw_Icon.Tick
        ' Status_Icon_Shown records that a status icon replaced the application icon, so the
        ' application icon is set again only once when returning to that mode.
        If Mz_Activated = False Then
            NotifyIcon1.Icon = My.Resources.dsbld
            Status_Icon_Shown = True
            Exit Sub
        End If
        '------------------------------------------------------------------------
        If Main.Visible = True Then
            Tmp_CPU_Usage = Main.CPU_Usage_tmp
        Else
            Tmp_CPU_Usage = Get_CPU_Usage()
        End If
        '----------------------------------------------------------------------------------
        If Tmp_CPU_Usage > 90 Then
            NotifyIcon1.Icon = My.Resources.alert
            Status_Icon_Shown = True
            Exit Sub
        End If
        '----------------------------------------------------------------------------------
        If Icon_Mz = True Then
            If Status_Icon_Shown = True Then
                NotifyIcon1.Icon = Main.Icon
                Status_Icon_Shown = False
            End If

            Exit Sub
        Else
            '-------------Draw Icon-------------------------------
            g.Clear(Color.Transparent)
            ' The number is drawn at x = -2 with the 10-pixel font, in the colour built by
            ' Change_Brush_Color.
            g.DrawString(CStr(Tmp_CPU_Usage), fontToUse, brushToUse, -2, 0)
            Dim hOldIcon As IntPtr = hIcon
            hIcon = bitmapText.GetHicon()
            NotifyIcon1.Icon = Icon.FromHandle(hIcon)
            ' Icon.FromHandle does not own the handle created by GetHicon, so the previous tick's
            ' handle is freed here, once the tray holds the new one; the tray reads the current one
            ' again when its text changes. Without this, one icon handle would accumulate on every tick.
            DestroyIcon(hOldIcon.ToInt32)
            '-----------------------------------------------------
        End If
    End Sub

    Public Sub Change_Brush_Color()
        ' Called after Main.Icon_Color changes; the next Draw_Icon tick draws with the new brush.
        brushToUse = New SolidBrush(Main.Icon_Color)
    End Sub

    ''' <summary>
    ''' The tray and Main toolbar controls are flipped so only Deactivate is usable. The boost
    ''' starts on the next Optimize_Code tick.
    ''' </summary>
    Public Sub Activate_Mz()
        Mz_Activated = True
        ActivateToolStripMenuItem.Enabled = False
        Main.ToolStripButton1.Enabled = False
        DeActivateToolStripMenuItem.Enabled = True
        Main.ToolStripButton2.Enabled = True
        Optimize_Code.Start()
    End Sub

    Public Sub DeActivate_Mz()
        Mz_Activated = False
        ActivateToolStripMenuItem.Enabled = True
        Main.ToolStripButton1.Enabled = True
        DeActivateToolStripMenuItem.Enabled = False
        Main.ToolStripButton2.Enabled = False
        Main.KryptonTextBox1.Text = Main.Commons(2)
        Optimize_Code.Stop()
        ' The boosted process gets back its saved class, and is raised again once reactivated.
        HProc = OpenProcess(PROCESS_SET_INFORMATION, 0, ProcessID)
        SetPriorityClass(HProc, Saved_Priority)
        CloseHandle(HProc)
        ' With ProcessID at 0, the first tick after reactivation sees a different foreground pid
        ' and boosts it.
        ProcessID = 0
    End Sub

    ''' <summary>
    ''' Starting CPU_Manager reapplies the ListView2 masks on every tick until DeActivate_CPU_Manage
    ''' stops it.
    ''' </summary>
    Public Sub Activate_CPU_Manage()
        CPU_Manage_Feature = True
        Main.KryptonCheckBox6.Checked = True
        CPU_Manager.Start()
    End Sub

    Public Sub DeActivate_CPU_Manage()
        CPU_Manage_Feature = False
        Main.KryptonCheckBox6.Checked = False
        CPU_Manager.Stop()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick() Handles NotifyIcon1.MouseDoubleClick
        Main.Show()
    End Sub

    ''' <summary>
    ''' Every process is compared with every ListView2 row, so each tick costs processes times rows
    ''' comparisons, and a process matching several rows ends with the last matching mask.
    ''' </summary>
    Private Sub CPU_Manager_Tick() Handles CPU_Manager.Tick
        For Each p As Process In Process.GetProcesses
            For Each item As ListViewItem In Main.ListView2.Items
                Try
                    If p.ProcessName = item.Text Then
                        ' Column 2 holds the affinity mask as a decimal number, so "3" allows
                        ' processors 0 and 1. Each process has its own Try so that one that
                        ' refuses or has exited, even before its name is read, does not stop the rest.
                        p.ProcessorAffinity = CType(CLng(item.SubItems(2).Text), IntPtr)
                    End If
                Catch
                End Try
            Next
        Next
    End Sub

    Private Sub Notify_Hover() Handles NotifyIcon1.MouseMove
        If Mz_Activated = True Then
            ' As in Timer1_Tick, a failed lookup (a process gone, or pid 0 on Linux) keeps the last text.
            Try
                NotifyIcon1.Text = "Gartalin CPU Accelerator (" & Process.GetProcessById(ProcessID).ProcessName & ")"
            Catch : End Try
        Else
            ' While inactive, the tooltip shows NotifyIconFix instead of a process name.
            NotifyIcon1.Text = "Gartalin CPU Accelerator (" & NotifyIconFix & ")"
        End If
    End Sub

    ''' <summary>
    ''' Tries the CPUUsage query first. If its text converts to Integer, that source is kept.
    ''' Otherwise the "_Total" processor time counter is tried. If that fails too, the flag is left
    ''' False, so Get_CPU_Usage keeps trying the first source.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim cpu_test_value As Integer
        Try
            cpu_test_value = CInt(MzUt.CPUUsage.CPUUsage.Create.Query.ToString)
            update_CPU_with_pc = False
        Catch
            update_CPU_with_pc = True
            GoTo ATTEMPT_PC
        End Try
        Exit Sub
ATTEMPT_PC:
        Try
            perfcounter.CategoryName = "Processor"
            perfcounter.CounterName = "% Processor Time"
            perfcounter.InstanceName = "_Total"
            ' A performance counter's first NextValue returns 0; this call sets the baseline so
            ' later reads in Get_CPU_Usage give real values.
            cpu_test_value = CInt(perfcounter.NextValue)
            update_CPU_with_pc = True
        Catch
            update_CPU_with_pc = False
        End Try
    End Sub

    ''' <summary>
    ''' Returns a whole percentage from the source chosen by the worker. Any exception gives 0,
    ''' which Draw_Icon then draws as "0".
    ''' </summary>
    Public Function Get_CPU_Usage() As Integer
        Try
            If update_CPU_with_pc = False Then
                Return CInt(MzUt.CPUUsage.CPUUsage.Create.Query.ToString)
            End If
            Return CInt(perfcounter.NextValue)
        Catch
            Return 0
        End Try

    End Function

End Class
