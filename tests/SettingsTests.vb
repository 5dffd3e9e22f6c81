Imports ComponentFactory.Krypton.Toolkit

Public Class SettingsTests
    Inherits ProgramTest

    ''' <summary>
    ''' Clicks the split button before reading, then returns the texts of the checked
    ''' ToolStripMenuItem children of Menu; OfType skips separators and other item kinds, and an
    ''' empty array means nothing is checked.
    ''' </summary>
    Private Function Checked_Items(ByVal Menu As ToolStripMenuItem) As String()
        Return OnUI(Function()
                        Main.ToolStripSplitButton1.PerformButtonClick()
                        Return Menu.DropDownItems.OfType(Of ToolStripMenuItem).Where(Function(Item) Item.Checked).Select(Function(Item) Item.Text).ToArray()
                    End Function)
    End Function

    <Fact>
    Public Sub Theme_Is_Stored_Applied_And_Checked_And_An_Unknown_One_Is_Office_2010_Blue()
        OnUI(Sub() Main.SparklePurpleToolStripMenuItem.PerformClick())
        ' The stored theme is the menu item's own text, so the registry value, the palette mode
        ' and the single check mark must all agree.
        Assert.Equal("Sparkle - Purple", Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzCPUAccelerator_Theme", Nothing))
        Assert.Equal(PaletteModeManager.SparklePurple, OnUI(Function() Main.KryptonManager1.GlobalPaletteMode))
        Assert.Equal({"Sparkle - Purple"}, Checked_Items(OnUI(Function() Main.ThemeToolStripMenuItem)))

        ' A name the program does not offer, for example "Office 2013 - White", must come back
        ' from Load_Theme as a check on "Office 2010 - Blue".
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzCPUAccelerator_Theme", "Office 2013 - White")
        OnUI(Sub() Main.Load_Theme())
        Assert.Equal({"Office 2010 - Blue"}, Checked_Items(OnUI(Function() Main.ThemeToolStripMenuItem)))
    End Sub

    <Fact>
    Public Sub Language_Is_Listed_Chosen_Stored_And_Applied_And_A_Broken_One_Falls_Back_To_English()
        ' Two extra language files go into the Languages folder beside the program, and Finally
        ' removes them even when an assertion fails.
        Dim Folder As String = IO.Path.Combine(Application.StartupPath, "Languages")
        Try
            ' A copy of English.xml with only two captions changed, so "Info-Test" and "CPU-Test"
            ' can only come from this file; Replace matches element text that is exactly
            ' "Information" or "CPU Manage".
            IO.File.WriteAllText(IO.Path.Combine(Folder, "Test.xml"), IO.File.ReadAllText(IO.Path.Combine(Folder, "English.xml")).Replace(">Information<", ">Info-Test<").Replace(">CPU Manage<", ">CPU-Test<"))
            ' Well-formed XML holding a single info element, which the test expects to raise the
            ' load error and the fall-back to English.
            IO.File.WriteAllText(IO.Path.Combine(Folder, "Broken.xml"), "<MzUltimateTools><MzCPUAccelerator><info>Broken</info></MzCPUAccelerator></MzUltimateTools>")
            Dim Languages As ToolStripMenuItem = OnUI(Function() Main.LanguageToolStripMenuItem)
            Assert.Equal({"English"}, Checked_Items(Languages))
            ' The menu must list exactly the three files by name without ".xml", sorted here so
            ' that the menu's own order does not matter.
            Assert.Equal({"Broken", "English", "Test"}, OnUI(Function() Languages.DropDownItems.Cast(Of ToolStripItem).Select(Function(Item) Item.Text).OrderBy(Function(Text) Text).ToArray()))

            OnUI(Sub() Languages.DropDownItems.Cast(Of ToolStripItem).First(Function(Item) Item.Text = "Test").PerformClick())
            Assert.Equal("Test", Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzCPUAccelerator_Language", Nothing))
            ' One choice must reach captions on both Main and MzCPU.
            Assert.Equal("Info-Test", OnUI(Function() Main.KryptonCheckButton1.Text))
            Assert.Equal("CPU-Test", OnUI(Function() MzCPU.ToolStripMenuItem1.Text))
            Assert.Equal({"Test"}, Checked_Items(Languages))

            ' The click goes through Later because it opens a message, which Answer reads and
            ' closes with OK.
            Later(Sub() Languages.DropDownItems.Cast(Of ToolStripItem).First(Function(Item) Item.Text = "Broken").PerformClick())
            Assert.Equal("An error has occurred, while loading the language file. The default language file (English) will be loaded.", Answer("OK"))
            ' Gives the fall-back time to apply after the message closes.
            Pause(500)
            Assert.Equal("Information", OnUI(Function() Main.KryptonCheckButton1.Text))
            Assert.Equal("CPU Manage", OnUI(Function() MzCPU.ToolStripMenuItem1.Text))
        Finally
            IO.File.Delete(IO.Path.Combine(Folder, "Test.xml"))
            IO.File.Delete(IO.Path.Combine(Folder, "Broken.xml"))
        End Try
    End Sub

    <Fact>
    Public Sub About_Shows_The_Version_And_OK_Closes_It()
        ' Goes through Later so the test can inspect and close the About form while it is open.
        Later(Sub() Main.ToolStripButton5.PerformClick())
        Assert.True(OnUI(Function() About.Visible))
        Assert.Equal("Version " & Application.ProductVersion, OnUI(Function() About.KryptonLabel2.Text))
        OnUI(Sub() About.KryptonButton1.PerformClick())
        Pause(500)
        Assert.False(OnUI(Function() About.Visible))
    End Sub

    <Fact>
    Public Sub Help_Is_A_Compiled_Help_File_Beside_The_Program()
        ' Help.chm must sit beside the program, and its first four bytes, read as ASCII, must be
        ' "ITSF", the signature of a compiled HTML Help file.
        Dim Help() As Byte = IO.File.ReadAllBytes(IO.Path.Combine(Application.StartupPath, "Help.chm"))
        Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(Help, 0, 4))
    End Sub
End Class

''' <summary>
''' The graph on the Information tab: its range and capacity rules.
''' </summary>
Public Class TrackingControlTests

    <Fact>
    Public Sub Readings_Stay_In_Range_And_The_Oldest_Go_First()
        Dim Graph As New TrackingControl With {.Capacity = 5, .KeepFromClearing = 2}
        ' Readings are accepted only from 0 to 100; 101 and -1 are each rejected.
        Assert.Throws(Of ArgumentException)(Sub() Graph.AddValue(101))
        Assert.Throws(Of ArgumentException)(Sub() Graph.AddValue(-1))
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() Graph.Capacity = 0)
        ' KeepFromClearing must stay below Capacity, so 5 fails when Capacity is 5.
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() Graph.KeepFromClearing = 5)
        For Reading As Integer = 1 To 6
            Graph.AddValue(Reading)
        Next
        ' Full at five readings, the sixth keeps only the newest two before it.
        Assert.Equal({4.0F, 5.0F, 6.0F}, {Graph(0), Graph(1), Graph(2)})
        ' After the clearing only three readings remain, so index 3 is out of range.
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() Graph(3))
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() Graph.CellSize = 0)
        ' A capacity at or below KeepFromClearing takes it down too, so a full buffer still frees room.
        Graph.Capacity = 2
        Assert.Equal({5.0F, 6.0F}, {Graph(0), Graph(1)})
        ' With 5 and 6 filling a capacity of 2, adding 7 keeps only 6, the newest before it, and
        ' then appends 7.
        Graph.AddValue(7)
        Assert.Equal({6.0F, 7.0F}, {Graph(0), Graph(1)})
        ' An overflow clears readings but never changes Capacity.
        Assert.Equal(2, Graph.Capacity)
    End Sub
End Class
