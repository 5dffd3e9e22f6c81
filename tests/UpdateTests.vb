''' <summary>
''' Observes the updater through updater.log in the program folder: Lines returns its lines, or none
''' when the file is missing, and each test counts lines before acting so that only new lines are
''' compared. A menu check must add exactly one line with the product name, the version and
''' "-English". A start with Start_Updates "1" must add the same line ending in "-English?", and a
''' later start with "0" must add nothing more.
''' </summary>
Public Class UpdateTests
    Inherits ProgramTest

    Private ReadOnly Log As String = IO.Path.Combine(Application.StartupPath, "updater.log")

    Private Function Lines() As String()
        Return If(IO.File.Exists(Log), IO.File.ReadAllLines(Log), New String() {})
    End Function

    <Fact>
    Public Sub Check_For_Updates_Runs_The_Updater_With_Product_Version_And_Language()
        Dim Before As Integer = Lines().Length
        OnUI(Sub() Main.CheckForUpdatesToolStripMenuItem.PerformClick())
        Assert.Equal({"-" & Application.ProductName & " -" & Application.ProductVersion & " -English"}, Lines().Skip(Before))
    End Sub

    <Fact>
    Public Sub Start_Up_Check_Runs_Only_When_Start_Updates_Is_Set()
        Quit()
        Dim Before As Integer = Lines().Length
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzCPUAccelerator", "Start_Updates", "1")
        Start(Fresh:=False)
        Pause(3000)
        Assert.Equal({"-" & Application.ProductName & " -" & Application.ProductVersion & " -English?"}, Lines().Skip(Before))

        Quit()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzCPUAccelerator", "Start_Updates", "0")
        Start(Fresh:=False)
        Pause(3000)
        Assert.Equal(Before + 1, Lines().Length)
    End Sub
End Class
