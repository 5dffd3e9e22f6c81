' Draws a scrolling strip chart of numeric readings over a grid. AddValue appends each reading to
' a list whose capacity acts as the history limit. When that list is full, all but the newest
' KeepFromClearing readings are dropped. Each reading also moves the vertical grid one pixel left
' through Pad. Every change invalidates the control, so OnPaint redraws the grid and then the
' trace, scaled between Minimum and Maximum.
Imports System.ComponentModel

Public Class TrackingControl
    Inherits Control

    Private Const DefaultCapacity As Integer = 2000
    Private Const DefaultKeepFromClearing As Integer = 2000

    Private _Maximum As Single = 100
    Private _Minimum As Single
    Private _CellSize As Integer = 15
    Private Pad As Integer
    Private GridPen As Pen
    Private GraphPen As Pen
    ''' <summary>
    ''' The list's Capacity is the history limit rather than a growth hint; the constructor lowers
    ''' it to 100, and AddValue trims before adding, so the list never grows past it.
    ''' </summary>
    Private Readings As New List(Of Single)(DefaultCapacity)
    Private _KeepFromClearing As Integer

    Public Sub New()
        ' Painting happens only in OnPaint with double buffering, and a resize repaints the whole
        ' control because the trace is laid out from the right edge.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Me.BackColor = Color.Black
        Me.Capacity = 100
        GridPen = New Pen(Color.FromArgb(0, 128, 64), 1)
        GraphPen = New Pen(Color.Lime, 1)
    End Sub

    Public Sub AddValue(ByVal Value As Single)
        If Value < _Minimum OrElse Value > _Maximum Then Throw New ArgumentException
        ' Example: with capacity 100 and KeepFromClearing 20, the 100th reading triggers removal
        ' of the 80 oldest, leaving 20 before the new one is added.
        If Readings.Count = Readings.Capacity Then
            Readings.RemoveRange(0, Readings.Count - _KeepFromClearing)
        End If
        Readings.Add(Value)
        ' Pad counts readings modulo CellSize, so with CellSize 15 it wraps to 0 after every 15th
        ' reading, making the grid appear to scroll with the data.
        Pad += 1
        If Pad Mod _CellSize = 0 Then Pad = 0
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Index 0 is the oldest retained reading and Count - 1 the newest.
    ''' </summary>
    Default Public Property [Value](ByVal Index As Integer) As Single
        Get
            Return Readings(Index)
        End Get
        Set(ByVal value As Single)
            Readings(Index) = value
            Me.Invalidate()
        End Set
    End Property

    <DefaultValue(100)>
    Public Property Capacity() As Integer
        Get
            Return Readings.Capacity
        End Get
        Set(ByVal value As Integer)
            If value <= 0 Then Throw New ArgumentOutOfRangeException()
            If Readings.Capacity = value Then Exit Property
            ' When shrinking below the current count, the oldest readings are removed first so the
            ' newest value readings survive.
            If Readings.Capacity >= value AndAlso value <= Readings.Count Then
                Readings.RemoveRange(0, Readings.Count - value)
            End If
            Readings.Capacity = value
            ' Keep must stay below capacity so a full buffer frees room, so it follows a lower one.
            If _KeepFromClearing >= value Then _KeepFromClearing = value - 1
        End Set
    End Property

    <DefaultValue(0)>
    Public Property KeepFromClearing() As Integer
        Get
            Return _KeepFromClearing
        End Get
        Set(ByVal value As Integer)
            If _KeepFromClearing = value Then Exit Property
            If value < 0 Then Throw New ArgumentOutOfRangeException()
            ' In design mode an over-large value is ignored silently instead of throwing.
            If value >= Readings.Capacity Then
                If Not Me.DesignMode Then Throw New ArgumentOutOfRangeException()
            Else
                _KeepFromClearing = value
            End If
        End Set
    End Property

    <DefaultValue(100.0F)>
    Public Property Maximum() As Single
        Get
            Return _Maximum
        End Get
        Set(ByVal value As Single)
            If _Maximum = value Then Exit Property
            _Maximum = value
            Me.Invalidate()
        End Set
    End Property

    <DefaultValue(0.0F)>
    Public Property Minimum() As Single
        Get
            Return _Minimum
        End Get
        Set(ByVal value As Single)
            If _Minimum = value Then Exit Property
            _Minimum = value
            Me.Invalidate()
        End Set
    End Property

    <DefaultValue(15)>
    Public Property CellSize() As Integer
        Get
            Return _CellSize
        End Get
        Set(ByVal value As Integer)
            If value <= 0 Then Throw New ArgumentOutOfRangeException()
            _CellSize = value
            If Pad Mod _CellSize = 0 Then Pad = 0
            Me.Invalidate()
        End Set
    End Property

    <DefaultValue(GetType(Color), "0, 128, 64")>
    Public Property GridColor() As Color
        Get
            Return GridPen.Color
        End Get
        Set(ByVal value As Color)
            GridPen.Color = value
            Me.Invalidate()
        End Set
    End Property

    <DefaultValue(GetType(Color), "Lime")>
    Public Property GraphColor() As Color
        Get
            Return GraphPen.Color
        End Get
        Set(ByVal value As Color)
            GraphPen.Color = value
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        
        Dim FirstX, LastX As Integer
        Dim YScale As Single
        Dim W As Integer = Me.Width
        Dim H As Integer = Me.Height
        
        ' Vertical lines start at the right edge and step left, offset by Pad so they move in step
        ' with the trace.
        For i As Integer = W To 0 Step -_CellSize
            g.DrawLine(GridPen, i - Pad, 0, i - Pad, H)
        Next
        For i As Integer = H To 0 Step -_CellSize
            g.DrawLine(GridPen, 0, i, W, i)
        Next

        ' The newest reading lands at the right edge. For example, width 200 with 50 readings
        ' gives FirstX = 150.
        FirstX = W - Readings.Count
        LastX = W - 2
        ' Minimum maps to the bottom and Maximum to the top; with height 100, range 0 to 100 and a
        ' reading of 25, y is 75.
        YScale = H / (_Maximum - _Minimum)

        ' Each step joins reading i - FirstX to the next one. When there are more readings than
        ' pixels, FirstX is negative and only the newest ones fit. Fewer than two readings draw
        ' nothing.
        For i As Integer = Math.Max(FirstX, 0) To LastX
            g.DrawLine(GraphPen, CSng(i), H - (Readings(i - FirstX) - _Minimum) * YScale, CSng(i + 1), H - (Readings(i - FirstX + 1) - _Minimum) * YScale)
        Next

        MyBase.OnPaint(e)
    End Sub

End Class
