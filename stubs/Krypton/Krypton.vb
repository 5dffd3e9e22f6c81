' Stand-in for the Krypton toolkit (ComponentFactory.Krypton.Toolkit), which no package registry serves:
' only the members that MzCPUAccelerator uses, on standard Windows Forms controls. Palettes belong to
' the toolkit's renderer: they are kept, not drawn.
Imports System.ComponentModel

Public Enum PaletteModeManager
    ProfessionalSystem
    ProfessionalOffice2003
    Office2007Blue
    Office2007Silver
    Office2007Black
    Office2010Blue
    Office2010Silver
    Office2010Black
    SparkleBlue
    SparkleOrange
    SparklePurple
End Enum

' The designers set these three styles by number only.
Public Enum PaletteBackStyle
    Panel
End Enum

Public Enum LabelStyle
    Normal
End Enum

Public Enum ColorScheme
    None
End Enum

Public Enum HeaderStyle
    Primary
    Secondary
End Enum

''' <summary>
''' The text, extra text and image of a label or button. Text is the control's own Text, so the
''' designers' Values.Text and the translation's Text are one value.
''' </summary>
Public Class ContentValues
    Private ReadOnly Owner As Control

    Public Sub New(ByVal Owner As Control)
        Me.Owner = Owner
    End Sub

    Public Property Text() As String
        Get
            Return Owner.Text
        End Get
        Set(ByVal value As String)
            Owner.Text = value
        End Set
    End Property

    Public Property ExtraText() As String

    ' Label and ButtonBase each have an Image, but no common base holds it, so it is late bound.
    Public Property Image() As Image
        Get
            Return CObj(Owner).Image
        End Get
        Set(ByVal value As Image)
            CObj(Owner).Image = value
        End Set
    End Property
End Class

''' <summary>
''' A header group's heading, shown by its header label.
''' </summary>
Public Class HeaderValues
    Inherits ContentValues

    Public Sub New(ByVal Owner As Control)
        MyBase.New(Owner)
    End Sub

    Public Property Heading() As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property
End Class

Public Class KryptonForm
    Inherits Form
End Class

Public Class KryptonPanel
    Inherits Panel
    Implements ISupportInitialize

    Public Property PanelBackStyle() As PaletteBackStyle

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class

Public Class KryptonLabel
    Inherits Label

    Public ReadOnly Property Values() As New ContentValues(Me)
    Public Property LabelStyle() As LabelStyle

    Public Sub New()
        AutoSize = True
    End Sub
End Class

Public Class KryptonLinkLabel
    Inherits LinkLabel

    Public ReadOnly Property Values() As New ContentValues(Me)
    Public Property LabelStyle() As LabelStyle

    Public Sub New()
        AutoSize = True
    End Sub
End Class

Public Class KryptonButton
    Inherits Button

    Public ReadOnly Property Values() As New ContentValues(Me)
End Class

''' <summary>
''' A button that a click checks and unchecks; it is drawn flat while Checked.
''' </summary>
Public Class KryptonCheckButton
    Inherits KryptonButton

    Private _Checked As Boolean

    Public Property Checked() As Boolean
        Get
            Return _Checked
        End Get
        Set(ByVal value As Boolean)
            _Checked = value
            FlatStyle = If(value, FlatStyle.Flat, FlatStyle.Standard)
        End Set
    End Property

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        Checked = Not Checked
        MyBase.OnClick(e)
    End Sub
End Class

Public Class KryptonCheckBox
    Inherits CheckBox

    Public ReadOnly Property Values() As New ContentValues(Me)

    Public Sub New()
        AutoSize = True
    End Sub
End Class

Public Class KryptonRadioButton
    Inherits RadioButton

    Public ReadOnly Property Values() As New ContentValues(Me)

    Public Sub New()
        AutoSize = True
    End Sub
End Class

Public Class KryptonTextBox
    Inherits TextBox
End Class

''' <summary>
''' A heading above the Panel that holds the group's controls.
''' </summary>
Public Class KryptonHeaderGroup
    Inherits Control
    Implements ISupportInitialize

    Private ReadOnly Header As New Label With {.Dock = DockStyle.Top, .Height = 26, .TextAlign = ContentAlignment.MiddleLeft, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
    Public ReadOnly Property Panel() As New KryptonPanel
    Public ReadOnly Property ValuesPrimary() As New HeaderValues(Header)
    Public Property HeaderVisibleSecondary() As Boolean
    Public Property HeaderStylePrimary() As HeaderStyle

    Public Sub New()
        Controls.Add(Panel)
        Controls.Add(Header)
    End Sub

    ' Until EndInit the panel is sized at once, not by docking, which waits for the designer's
    ' ResumeLayout: the designers anchor the panel's controls against the size it has when they are placed.
    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        Panel.SetBounds(0, Header.Height, Width, Height - Header.Height)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    ' Once placed, the panel fills the group below the heading by docking, so that the form's
    ' scaling, which scales the panel again as the group's child, cannot outgrow the group.
    Public Sub EndInit() Implements ISupportInitialize.EndInit
        Panel.Dock = DockStyle.Fill
    End Sub
End Class

Public Class ColorEventArgs
    Inherits EventArgs

    Public ReadOnly Property Color() As Color

    Public Sub New(ByVal Color As Color)
        Me.Color = Color
    End Sub
End Class

''' <summary>
''' A button that lets the user pick a colour. SelectedColorChanged follows every change of
''' SelectedColor, also one made from code.
''' </summary>
Public Class KryptonColorButton
    Inherits Button

    Private _SelectedColor As Color
    Public Event SelectedColorChanged As EventHandler(Of ColorEventArgs)
    Public ReadOnly Property Values() As New ContentValues(Me)
    Public Property VisibleMoreColors() As Boolean
    Public Property VisibleNoColor() As Boolean
    Public Property VisibleRecent() As Boolean
    Public Property VisibleThemes() As Boolean
    Public Property SchemeStandard() As ColorScheme
    Public Property SchemeThemes() As ColorScheme

    Public Property SelectedColor() As Color
        Get
            Return _SelectedColor
        End Get
        Set(ByVal value As Color)
            If value = _SelectedColor Then Exit Property
            _SelectedColor = value
            RaiseEvent SelectedColorChanged(Me, New ColorEventArgs(value))
        End Set
    End Property

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        Using Picker As New ColorDialog With {.Color = SelectedColor}
            If Picker.ShowDialog(Me) = DialogResult.OK Then SelectedColor = Picker.Color
        End Using
    End Sub
End Class

''' <summary>
''' Keeps the palette that the toolkit's renderer would draw with.
''' </summary>
Public Class KryptonManager
    Inherits Component

    Public Property GlobalPaletteMode() As PaletteModeManager

    Public Sub New(ByVal Container As IContainer)
        Container.Add(Me)
    End Sub
End Class

''' <summary>
''' A thin separating line.
''' </summary>
Public Class KryptonBorderEdge
    Inherits Control

    Public Sub New()
        BackColor = SystemColors.ControlDark
    End Sub
End Class

Public NotInheritable Class KryptonMessageBox
    Public Shared Function Show(ByVal Text As String, ByVal Caption As String, ByVal Buttons As MessageBoxButtons) As DialogResult
        Return MessageBox.Show(Text, Caption, Buttons)
    End Function
End Class
