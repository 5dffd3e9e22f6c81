''' <summary>
''' Checks the tray icon against the chosen display settings: Tray_Colours draws the NotifyIcon's
''' icon to a bitmap and collects the distinct RGB colours of every non-transparent pixel in its 16
''' by 16 area, ignoring alpha. The first test selects a blue colour on the Options tab and expects
''' only near-blue pixels with "Blue" stored; it then switches to the program icon, which must be
''' the very Icon object of Main with Icon_Mz "1"; finally, after deactivating, it expects no
''' visible pixels and Icon_Mz "0". Each change is followed by a 1.5 second pause before the icon is
''' read. The other tests close Main or move the mouse over the tray icon with ProcessID 0 and
''' require that the program keeps running, and a double click on the tray must show Main again.
''' </summary>
Public Class TrayTests
    Inherits ProgramTest

    ''' <summary>
    ''' The colours of the tray icon's pixels that are not transparent.
    ''' </summary>
    Private Function Tray_Colours() As Color()
        Return OnUI(Function()
                        Using Picture As Bitmap = MzCPU.NotifyIcon1.Icon.ToBitmap()
                            Return (From x In Enumerable.Range(0, 16) From y In Enumerable.Range(0, 16)
                                    Let Pixel = Picture.GetPixel(x, y) Where Pixel.A > 0 Select Color.FromArgb(Pixel.R, Pixel.G, Pixel.B)).Distinct().ToArray()
                        End Using
                    End Function)
    End Function

    <Fact>
    Public Sub Tray_Shows_The_CPU_Number_In_The_Chosen_Colour_Or_The_Program_Icon()
        OnUI(Sub()
                 Main.KryptonCheckButton2.PerformClick()
                 Main.ToolStripButton1.PerformClick()
                 Main.KryptonColorButton1.SelectedColor = Color.Blue
             End Sub)
        Pause(1500)
        Assert.NotEmpty(Tray_Colours())
        Assert.All(Tray_Colours(), Sub(Pixel) Assert.True(Pixel.R < 16 And Pixel.G < 16 And Pixel.B > 200))
        Assert.Equal("Blue", Microsoft.Win32.Registry.GetValue(Key, "Icon_Color", Nothing))

        OnUI(Sub() Main.KryptonRadioButton2.Checked = True)
        Pause(1500)
        Assert.Same(OnUI(Function() Main.Icon), OnUI(Function() MzCPU.NotifyIcon1.Icon))
        Assert.False(OnUI(Function() Main.KryptonRadioButton3.Checked))
        Assert.Equal("1", Microsoft.Win32.Registry.GetValue(Key, "Icon_Mz", Nothing))

        ' Deactivated, the tray shows the disabled icon, a blank placeholder here.
        OnUI(Sub()
                 Main.KryptonRadioButton3.Checked = True
                 Main.ToolStripButton2.PerformClick()
             End Sub)
        Pause(1500)
        Assert.Empty(Tray_Colours())
        Assert.Equal("0", Microsoft.Win32.Registry.GetValue(Key, "Icon_Mz", Nothing))
    End Sub

    <Fact>
    Public Sub Closing_Main_Leaves_The_Tray_Running_And_A_Double_Click_Opens_Main()
        Dim Closed As Main = OnUI(Function() Main)
        OnUI(Sub() Closed.Close())
        Assert.True(Running())
        Assert.False(OnUI(Function() Closed.Visible))
        OnUI(Sub() Mouse(MzCPU.NotifyIcon1, "OnMouseDoubleClick", 2))
        Pause(500)
        Assert.True(OnUI(Function() Main.Visible))
        Assert.Equal("Acceleration is disabled", OnUI(Function() Main.KryptonTextBox1.Text))
    End Sub

    <Fact>
    Public Sub Hovering_The_Tray_While_No_Program_Has_The_Focus_Leaves_The_Program_Running()
        OnUI(Sub()
                 Main.ToolStripButton1.PerformClick()
                 MzCPU.ProcessID = 0
                 Mouse(MzCPU.NotifyIcon1, "OnMouseMove", 0)
             End Sub)
        Assert.True(Running())
    End Sub
End Class
