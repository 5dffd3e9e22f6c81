''' <summary>
''' Launches a user-chosen program pinned to the CPUs picked with four checkboxes. On load, the
''' dialog checks one box for each logical processor, up to four, and disables the boxes beyond that
''' count. Confirming the file picker copies its path into the text box. The launch button turns the
''' checked boxes into an affinity bitmask, starts the program, applies the mask and closes the
''' dialog only on success.
''' </summary>
Public Class Dialog2
    ''' <summary>
    ''' Holds the processor count read on load; only the load handler reads it.
    ''' </summary>
    Dim allCPU As Integer

    Private Sub Button1_Click() Handles KryptonButton1.Click
        ' Only shows the picker; the path reaches the text box in the FileOk handler, so
        ' cancelling leaves the current text unchanged.
        OpenFileDialog1.Title = "Select file..."
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.FileName = "MzCPUAccelerator.exe"
        OpenFileDialog1.Filter = "All files (*.*)|*.*"
        OpenFileDialog1.ShowDialog()
    End Sub
    Private Sub Button2_Click() Handles KryptonButton2.Click
        ' The boxes map to mask bits 1, 2, 4 and 8, and each later If overrides earlier ones. For
        ' boxes 1, 2 and 4, the pair checks leave 10, then the last triple sets 11 = 1+2+8.
        Dim affinity As Integer

        If KryptonCheckBox1.Checked = True Then
            affinity = 1
        End If
        If KryptonCheckBox2.Checked = True Then
            affinity = 2
        End If
        If KryptonCheckBox3.Checked = True Then
            affinity = 4
        End If
        If KryptonCheckBox4.Checked = True Then
            affinity = 8
        End If
        If KryptonCheckBox1.Checked = True And KryptonCheckBox2.Checked = True Then
            affinity = 3
        End If
        If KryptonCheckBox1.Checked = True And KryptonCheckBox3.Checked = True Then
            affinity = 5
        End If
        If KryptonCheckBox1.Checked = True And KryptonCheckBox4.Checked = True Then
            affinity = 9
        End If
        If KryptonCheckBox2.Checked = True And KryptonCheckBox3.Checked = True Then
            affinity = 6
        End If
        If KryptonCheckBox2.Checked = True And KryptonCheckBox4.Checked = True Then
            affinity = 10
        End If
        If KryptonCheckBox3.Checked = True And KryptonCheckBox4.Checked = True Then
            affinity = 12
        End If

        If KryptonCheckBox1.Checked = True And KryptonCheckBox2.Checked = True And KryptonCheckBox3.Checked = True Then
            affinity = 7
        End If
        If KryptonCheckBox2.Checked = True And KryptonCheckBox3.Checked = True And KryptonCheckBox4.Checked = True Then
            affinity = 14
        End If
        If KryptonCheckBox1.Checked = True And KryptonCheckBox3.Checked = True And KryptonCheckBox4.Checked = True Then
            affinity = 13
        End If
        If KryptonCheckBox1.Checked = True And KryptonCheckBox2.Checked = True And KryptonCheckBox4.Checked = True Then
            affinity = 11
        End If

        If KryptonCheckBox1.Checked = True And KryptonCheckBox2.Checked = True And KryptonCheckBox3.Checked = True And KryptonCheckBox4.Checked = True Then
            affinity = 15
        End If

        ' With no box checked the mask would stay 0, so the launch is refused here.
        If KryptonCheckBox1.Checked = False And KryptonCheckBox2.Checked = False And KryptonCheckBox3.Checked = False And KryptonCheckBox4.Checked = False Then
            MsgBox(Main.Dlgs_Dlg2, MsgBoxStyle.Critical, Main.Text)
            Exit Sub
        End If

        ' An empty path returns silently, unlike the no-CPU case, which shows a message.
        If KryptonTextBox1.Text = "" Then Exit Sub
        Try
            Dim newFile As System.IO.FileInfo
            newFile = My.Computer.FileSystem.GetFileInfo(KryptonTextBox1.Text)

            Dim runProcess As New Process
            runProcess.StartInfo.FileName = newFile.FullName
            ' The program starts in its own folder, so it can find files relative to itself.
            runProcess.StartInfo.WorkingDirectory = newFile.Directory.FullName
            runProcess.Start()
            ' Affinity can only be set once the process has started, so it runs on all cores for a
            ' moment. A failure from here up is shown and the dialog stays open.
            runProcess.ProcessorAffinity = affinity
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Main.Text)
            Exit Sub
        End Try
        ' Reached only when the start and the affinity assignment both succeed.
        Me.Close()
    End Sub
    Private Sub OpenFileDialog1_FileOk() Handles OpenFileDialog1.FileOk
        ' FileOk fires only on confirmation.
        KryptonTextBox1.Text = OpenFileDialog1.FileName
    End Sub
    Private Sub Dialog2_Load() Handles MyBase.Load
        ' With more than four processors, none of the branches below match and the boxes keep
        ' their designer state.
        allCPU = Environment.ProcessorCount

        ' On one processor only box 1 stays usable, so the mask can only be 1.
        If allCPU = 1 Then
            KryptonCheckBox1.Checked = True
            KryptonCheckBox2.Enabled = False
            KryptonCheckBox3.Enabled = False
            KryptonCheckBox4.Enabled = False
        End If
        If allCPU = 2 Then
            KryptonCheckBox1.Checked = True
            KryptonCheckBox2.Checked = True
            KryptonCheckBox3.Enabled = False
            KryptonCheckBox4.Enabled = False
        End If

        If allCPU = 3 Then
            KryptonCheckBox1.Checked = True
            KryptonCheckBox2.Checked = True
            KryptonCheckBox3.Checked = True
            KryptonCheckBox4.Enabled = False
        End If

        If allCPU = 4 Then
            KryptonCheckBox1.Checked = True
            KryptonCheckBox2.Checked = True
            KryptonCheckBox3.Checked = True
            KryptonCheckBox4.Checked = True
        End If
    End Sub
End Class
