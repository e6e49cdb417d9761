' Draws a text string in a two-color linear gradient on the control and animates it by moving the
' gradient's end point on each timer tick. The Load handler creates the drawing surface and
' records the current font, text, alignment and width. Each tick compares these recorded values
' with the live ones and wipes the control when any differ, so text from an earlier layout does
' not remain. Otherwise frames are painted over one another without erasing. The Graphics in grfx
' is shared by clear and the tick handler, so Load must run before either.
Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class AnimGradLabel

#Region "Private Members"
    ''' <summary>
    ''' Horizontal coordinate of the gradient's end point, moved by gradiantStep on each tick.
    ''' </summary>
    Protected currentGradientShift As Integer = 10
    Protected gradiantStep As Integer = 5
    Private grfx As Graphics
#End Region

#Region "Public Properties"
    'gradient first color
    Private _first As Color = Color.White
    <System.ComponentModel.Category("Extended Validation"), _
    System.ComponentModel.Description("Первый цвет градиента"), _
    System.ComponentModel.DefaultValue(True)> _
    Public Property FirstColor() As Color
        Get
            Return _first
        End Get
        Set(ByVal Value As Color)
            _first = Value
        End Set
    End Property

    'gradient second color
    Private _second As Color = Color.Black
    <System.ComponentModel.Category("Extended Validation"), _
   System.ComponentModel.Description("Второй цвет градиента"), _
   System.ComponentModel.DefaultValue(True)> _
    Public Property SecondColor() As Color
        Get
            Return _second
        End Get
        Set(ByVal Value As Color)
            _second = Value
        End Set
    End Property

    'animated text
    Private _text As String = "GALDELIX anim label"
    <System.ComponentModel.Category("Extended Validation"), _
    System.ComponentModel.Description("Анимируемый текст"), _
    System.ComponentModel.DefaultValue(True)> _
    Public Property TextString() As String
        Get
            Return _text
        End Get
        Set(ByVal Value As String)
            _text = Value
        End Set
    End Property

    'timer interval
    Private _int As Long = 15
    <System.ComponentModel.Category("Extended Validation"), _
    System.ComponentModel.Description("Интервал (мс), по истечении которого будет прорисован следующий кадр (мин. - 15)"), _
    System.ComponentModel.DefaultValue(True)> _
    Public Property TimerInterval() As String
        Get
            Return _int
        End Get
        Set(ByVal Value As String)
            _int = Value
        End Set
    End Property

    'string alignment
    Private _align As align = align.Center
    <System.ComponentModel.Category("Extended Validation"), _
    System.ComponentModel.Description("Интервал (мс), по истечении которого будет прорисован следующий кадр (мин. - 15)"), _
    System.ComponentModel.DefaultValue(True)> _
    Public Property TextStrAlign() As align
        Get
            Return _align
        End Get
        Set(ByVal Value As align)
            _align = Value
        End Set
    End Property
#End Region

#Region "Old Value Storage"
    'old value storage for clearing control area in case of some property changing
    Private _oldtext As String
    Private _oldfont As Font
    Private _oldalign As align
    Private _oldwidth As Long

    Public Enum align
        Center = 0
        Left = 1
        Right = 2
    End Enum
#End Region

#Region "Public Methods"
    'clear control area
    Public Sub clear()
        ' Fills the whole control with its background color, erasing every earlier frame; it
        ' relies on grfx having been created by Load.
        grfx.Clear(Me.BackColor)
    End Sub
#End Region

#Region "Event Handling"
    'raise timer tick event handler
    Private Sub tmrAnimateLogo_Tick(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles tmrAnimateLogo.Tick
        'in case of font changing -> clearing control area
        If Me.Font IsNot _oldfont Then
            _oldfont = Me.Font
            clear()
        End If

        'in case of width changing -> clearing
        If _oldwidth <> Me.Width Then
            _oldwidth = Me.Width
            clear()
        End If

        'in case of alignment changing -> clearing
        If _oldalign <> _align Then
            _oldalign = _align
            clear()
        End If

        'in case of text changing -> clearing
        If _oldtext <> _text Then
            _oldtext = _text
            clear()
        End If

        'set up default timer interval value if needed
        If TimerInterval = 0 Then
            TimerInterval = 15
            tmrAnimateLogo.Interval = 15
        Else
            'else user entered interval value
            tmrAnimateLogo.Interval = CInt(TimerInterval)
        End If

        'string position, calcs and interpolation
        grfx.Dispose()
        grfx = Me.CreateGraphics()
        grfx.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Dim strtext As String = _text
        Dim textSize As SizeF = grfx.MeasureString(strtext, Me.Font)
        Dim dp As PointF
        ' Text is always centered vertically. Horizontally, with a 200-pixel client width and
        ' 120-pixel text, Center gives x = 40, Left gives 0 and Right gives 80.
        If _align = align.Center Then
            dp = New PointF((Me.ClientSize.Width - textSize.Width) / 2, (Me.ClientSize.Height - textSize.Height) / 2)
        Else
            If _align = align.Left Then
                dp = New PointF(0, (Me.ClientSize.Height - textSize.Height) / 2)
            Else
                If _align = align.Right Then
                    dp = New PointF((Me.ClientSize.Width - textSize.Width), (Me.ClientSize.Height - textSize.Height) / 2)
                End If
            End If
        End If

        ' The gradient runs from the text's top-left point to (currentGradientShift, 50). As that
        ' end point moves, the color bands slide across the text.
        Dim lgbrush As LinearGradientBrush = New LinearGradientBrush(dp, New PointF(currentGradientShift, 50), _first, _second)
        grfx.DrawString(strtext, Me.Font, lgbrush, dp)
        lgbrush.Dispose()
        currentGradientShift += gradiantStep
        ' Only exact equality is checked. Starting at 10 in steps of 5, the shift hits 500 after
        ' 98 ticks, and steps of 8 then carry it between 500 and -500 in 125 ticks each way.
        If currentGradientShift = 500 Then
            gradiantStep = -8
        Else
            If currentGradientShift = -500 Then
                gradiantStep = 8

            End If
        End If

    End Sub

    'control loading event
    Private Sub AnimGradLabel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Seeding the old values with the current ones means the first tick finds no change and
        ' does not clear again.
        grfx = Me.CreateGraphics()
        grfx.Clear(Me.BackColor)
        _oldfont = Me.Font
        _oldtext = Me.TextString
        _oldalign = Me.TextStrAlign
        _oldwidth = Me.Width
    End Sub
#End Region

End Class
