<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MzCPU
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Optimize_Code = New System.Windows.Forms.Timer(Me.components)
        Me.Draw_Icon = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ActivateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeActivateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PriorityLevelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RealtimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HighToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboveNormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.StartNewProcessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ActivateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeactivateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CPU_Manager = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Optimize_Code
        '
        Me.Optimize_Code.Interval = 1000
        '
        'Draw_Icon
        '
        Me.Draw_Icon.Enabled = True
        Me.Draw_Icon.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Text = "Gartalin CPU Accelerator"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActivateToolStripMenuItem, Me.DeActivateToolStripMenuItem, Me.ToolStripSeparator1, Me.PriorityLevelToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 148)
        '
        'ActivateToolStripMenuItem
        '
        Me.ActivateToolStripMenuItem.Image = My.Resources.Resources.Update
        Me.ActivateToolStripMenuItem.Name = "ActivateToolStripMenuItem"
        Me.ActivateToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ActivateToolStripMenuItem.Text = "Activate"
        '
        'DeActivateToolStripMenuItem
        '
        Me.DeActivateToolStripMenuItem.Image = My.Resources.Resources._Error
        Me.DeActivateToolStripMenuItem.Name = "DeActivateToolStripMenuItem"
        Me.DeActivateToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DeActivateToolStripMenuItem.Text = "Deactivate"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'PriorityLevelToolStripMenuItem
        '
        Me.PriorityLevelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RealtimeToolStripMenuItem, Me.HighToolStripMenuItem, Me.AboveNormalToolStripMenuItem})
        Me.PriorityLevelToolStripMenuItem.Image = My.Resources.Resources.Driver_Update
        Me.PriorityLevelToolStripMenuItem.Name = "PriorityLevelToolStripMenuItem"
        Me.PriorityLevelToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PriorityLevelToolStripMenuItem.Text = "Priority Level"
        '
        'RealtimeToolStripMenuItem
        '
        Me.RealtimeToolStripMenuItem.Name = "RealtimeToolStripMenuItem"
        Me.RealtimeToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.RealtimeToolStripMenuItem.Text = "Realtime"
        '
        'HighToolStripMenuItem
        '
        Me.HighToolStripMenuItem.Name = "HighToolStripMenuItem"
        Me.HighToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.HighToolStripMenuItem.Text = "High"
        '
        'AboveNormalToolStripMenuItem
        '
        Me.AboveNormalToolStripMenuItem.Name = "AboveNormalToolStripMenuItem"
        Me.AboveNormalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.AboveNormalToolStripMenuItem.Text = "Above Normal"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartNewProcessToolStripMenuItem, Me.ToolStripSeparator5, Me.ActivateToolStripMenuItem1, Me.DeactivateToolStripMenuItem1})
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.DLL_File
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem1.Text = "Manage CPU"
        '
        'StartNewProcessToolStripMenuItem
        '
        Me.StartNewProcessToolStripMenuItem.Image = My.Resources.Resources.GoLtrHS
        Me.StartNewProcessToolStripMenuItem.Name = "StartNewProcessToolStripMenuItem"
        Me.StartNewProcessToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.StartNewProcessToolStripMenuItem.Text = "Start new process"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(166, 6)
        '
        'ActivateToolStripMenuItem1
        '
        Me.ActivateToolStripMenuItem1.Image = My.Resources.Resources.DLL_File1
        Me.ActivateToolStripMenuItem1.Name = "ActivateToolStripMenuItem1"
        Me.ActivateToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.ActivateToolStripMenuItem1.Text = "Activate feature"
        '
        'DeactivateToolStripMenuItem1
        '
        Me.DeactivateToolStripMenuItem1.Image = My.Resources.Resources._Error
        Me.DeactivateToolStripMenuItem1.Name = "DeactivateToolStripMenuItem1"
        Me.DeactivateToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.DeactivateToolStripMenuItem1.Text = "Deactivate feature"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(149, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.Error2
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'CPU_Manager
        '
        Me.CPU_Manager.Interval = 2000
        '
        'MzCPU
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(145, 19)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MzCPU"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Gartalin CPU Accelerator"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Optimize_Code As System.Windows.Forms.Timer
    Friend WithEvents Draw_Icon As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents CPU_Manager As System.Windows.Forms.Timer
    Friend WithEvents ActivateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeActivateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PriorityLevelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RealtimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HighToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboveNormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartNewProcessToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ActivateToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeactivateToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker

End Class
