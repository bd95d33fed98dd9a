' Draws an analog clock face on a control, showing the Hour and Minute values with hands, tick
' marks and numerals. Every writable property stores its value and calls Invalidate, so the
' control repaints. The Paint handler then captures the event's Graphics in GraphicObject and runs
' DrawClock, which layers frame, face, ticks, numbers, centre dot and hands. Geometry is shared
' state: the SizeChanged handler sets UserControlRadius, UserControlCenter and a radius-scaled
' font, and the drawing routines scale their lengths from that radius. Angles follow the maths
' convention handled by LocatePoint: zero degrees at three o'clock, increasing anticlockwise.
Option Explicit On 

Public Class Clock
    Private m_Minute As Integer
    Private m_Hour As Integer
    Private m_TextFont As Font
    Private m_FrameFillBrush As Brush
    Private m_FaceFillBrush As Brush
    Private m_TextFillBrush As Brush
    Private m_BorderPen As Pen
    Private m_HourHandPen As Pen
    Private m_HourTicksPen As Pen
    Private m_MinuteHandPen As Pen
    Private m_MinuteTicksPen As Pen
    Private m_EnableMinuteTicks As Boolean
    Private m_EnableMinuteHand As Boolean
    Private m_EnableHourHand As Boolean
    Private m_EnableHourNumbers As Boolean

    ''' <summary>
    ''' Width in pixels of the frame ring between the outer circle and the face. It is also the
    ''' margin left between the outer circle and the control's edge.
    ''' </summary>
    Private Const BORDER_SIZE As Integer = 5
    Private Const FRAME_SIZE As Integer = 5
    ''' <summary>
    ''' These ratios are fractions of UserControlRadius. Ticks run inward from 0.9 to 0.85 for
    ''' minutes or to 0.8 for hours, so hour ticks are twice as long. Numerals are centred at 0.7,
    ''' inside the ticks. At radius 85 an hour tick spans 76.5 to 68 pixels from the centre.
    ''' </summary>
    Private Const HOUR_NUMBER_START As Double = 0.7
    Private Const TICK_HOUR_END As Double = 0.8
    Private Const TICK_MINUTE_END As Double = 0.85
    Private Const TICK_START As Double = 0.9
    Private Const LENGTH_OF_MINUTE_HAND As Double = 0.82
    ''' <summary>
    ''' The hour hand is six tenths of the minute hand, 0.492 of the radius.
    ''' </summary>
    Private Const LENGTH_OF_HOUR_HAND As Double = 0.6 * LENGTH_OF_MINUTE_HAND
    ''' <summary>
    ''' Thresholds compared against the radius in pixels, not a font or tick size: below 15 nothing
    ''' is drawn, numerals need more than 50 and ticks more than 60.
    ''' </summary>
    Private Const MINIMUM_CLOCK_SIZE As Integer = 15
    Private Const MINIMUM_FONT_SIZE As Integer = 50
    Private Const MINIMUM_TICK_SIZE As Integer = 60
    ''' <summary>
    ''' Valid only during Paint, where it is set from the event arguments; the Draw routines use it
    ''' and must not be called from elsewhere.
    ''' </summary>
    Private GraphicObject As Graphics
    Private UserControlRadius As Integer
    Private UserControlCenter As Point

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.



        Me.FrameFillBrush = Brushes.Crimson
        Me.FaceFillBrush = Brushes.Cornsilk
        Me.TextFillBrush = Brushes.DarkBlue
        Me.BorderPen = New Pen(Color.Black)
        Me.BorderPen.Width = 2

        Me.HourHandPen = New Pen(Color.Black)
        Me.HourHandPen.Width = 3

        Me.HourTicksPen = New Pen(Color.Black)
        Me.HourTicksPen.Width = 3

        Me.MinuteHandPen = New Pen(Color.Black)
        Me.MinuteHandPen.Width = 2

        Me.MinuteTicksPen = New Pen(Color.Black)
        Me.MinuteTicksPen.Width = 2
        Me.EnableMinuteTicks = True
        Me.EnableMinuteHand = True
        Me.EnableHourHand = True
        Me.EnableHourNumbers = True
        Me.Minute = 30
        Me.Hour = 9

    End Sub

    Public Property BorderPen() As Pen
        Get
            Return m_BorderPen
        End Get
        Set(ByVal Value As Pen)
            m_BorderPen = Value
            ' The property setters below invalidate the control, so any change is redrawn on the
            ' next paint. Setting a pen, brush or font stores the caller's object reference rather
            ' than a copy.
            Me.Invalidate()
        End Set
    End Property

    Public Property EnableHourHand() As Boolean
        Get
            Return m_EnableHourHand
        End Get
        Set(ByVal Value As Boolean)
            m_EnableHourHand = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property EnableHourNumbers() As Boolean
        Get
            Return m_EnableHourNumbers
        End Get
        Set(ByVal Value As Boolean)
            m_EnableHourNumbers = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property EnableMinuteHand() As Boolean
        Get
            Return m_EnableMinuteHand
        End Get
        Set(ByVal Value As Boolean)
            m_EnableMinuteHand = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property EnableMinuteTicks() As Boolean
        Get
            Return m_EnableMinuteTicks
        End Get
        Set(ByVal Value As Boolean)
            m_EnableMinuteTicks = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property FaceFillBrush() As Brush
        Get
            Return m_FaceFillBrush
        End Get
        Set(ByVal Value As Brush)
            m_FaceFillBrush = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property FrameFillBrush() As Brush
        Get
            Return m_FrameFillBrush
        End Get
        Set(ByVal Value As Brush)
            m_FrameFillBrush = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property Hour() As Integer
        Get
            Return m_Hour
        End Get
        Set(ByVal Value As Integer)
            ' No range check is made, but the angle repeats every 12 hours. Hour 21 draws like 9:
            ' 90 - 21.5*30 = -555 degrees, the same direction as -195.
            m_Hour = Value
            Me.Invalidate()
        End Set
    End Property

    'read only
    Public ReadOnly Property HourAsString() As String
        Get
            Return (CStr(m_Hour))
        End Get
    End Property

    Public Property HourHandPen() As Pen
        Get
            Return m_HourHandPen
        End Get
        Set(ByVal Value As Pen)
            m_HourHandPen = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property HourTicksPen() As Pen
        Get
            Return m_HourTicksPen
        End Get
        Set(ByVal Value As Pen)
            m_HourTicksPen = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property Minute() As Integer
        Get
            Return m_Minute
        End Get
        Set(ByVal Value As Integer)
            m_Minute = Value
            Me.Invalidate()
        End Set
    End Property

    'read only
    Public ReadOnly Property MinuteAsString() As String
        Get
            ' Pads single digits, so 5 becomes 05; HourAsString is not padded, so the defaults
            ' read 9:30.
            If m_Minute < 10 Then
                Return ("0" + CStr(m_Minute))
            Else : Return (CStr(m_Minute))
            End If
        End Get
    End Property

    Public Property MinuteHandPen() As Pen
        Get
            Return m_MinuteHandPen
        End Get
        Set(ByVal Value As Pen)
            m_MinuteHandPen = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property MinuteTicksPen() As Pen
        Get
            Return m_MinuteTicksPen
        End Get
        Set(ByVal Value As Pen)
            m_MinuteTicksPen = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property TextFillBrush() As Brush
        Get
            Return m_TextFillBrush
        End Get
        Set(ByVal Value As Brush)
            m_TextFillBrush = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property TextFont() As Font
        Get
            Return m_TextFont
        End Get
        Set(ByVal Value As Font)
            m_TextFont = Value
            Me.Invalidate()
        End Set
    End Property

    'Read-only
    Public ReadOnly Property TimeAsString() As String
        Get
            Return (HourAsString & ":" & MinuteAsString)
        End Get
    End Property
    'ConvertHoursToDegrees()
    Private Function ConvertHoursToDegrees() As Double
        ' Thirty degrees per hour plus half a degree per minute, subtracted from 90 so 12 points
        ' up and the hand turns clockwise. At 9:30: 90 - 9.5*30 = -195 degrees, just above the
        ' left horizontal, between 9 and 10.
        Return (90 - ((Hour + Minute / 60) * 30))
    End Function

    'convertMinutestoDegree()
    'Returns a DOUBLE data type indicating the number of degrees correlating to the specified number of minutes.
    Private Function ConvertMinutesToDegrees() As Double
        ' Six degrees per minute measured from the top: minute 30 gives 90 - 180 = -90 degrees,
        ' straight down.
        Return (90 - (Minute * 6))
    End Function

    'drawCircle() method
    'Parameter is the center point(centerPoint), the radius 9Radius). The EdgePen
    'specifies the vissual characteristincs of the circle's border. the filBrush parameter
    'specifies the fill characteristics for the inside of the circle. When it is Nothing the circle is not filled.
    Private Sub DrawCircle(ByVal CenterPoint As Point, ByVal Radius As Integer, _
        ByVal EdgePen As Pen, ByVal FillBrush As Brush)

        ' CenterPoint is a Point structure passed by value, so Offset moves only this copy to the
        ' top-left corner of the bounding square and leaves the caller's UserControlCenter
        ' unchanged.
        Dim Diameter As Integer = 2 * Radius
        CenterPoint.Offset(-Radius, -Radius)
        Dim BoundingRectangle As New Rectangle(CenterPoint.X, _
            CenterPoint.Y, Diameter, Diameter)

        GraphicObject.DrawEllipse(EdgePen, BoundingRectangle)
        If Not FillBrush Is Nothing Then
            GraphicObject.FillEllipse(FillBrush, BoundingRectangle)
        End If

    End Sub

    'DrawClock
    'purpose of routine: to draw a blank clock face with the current control characteristics
    'parameters: none
    'returns: nothing
    Private Sub DrawClock()
        'no drawing when the radius is small (MINIMUM_CLOCK_SIZE (15))
        If Me.UserControlRadius >= MINIMUM_CLOCK_SIZE Then
            ' The outer circle uses the frame brush and the smaller face circle is painted over
            ' it, leaving a BORDER_SIZE ring. Later steps paint on top of earlier ones, so the
            ' hands are drawn last and cover the centre dot.
            Me.DrawCircle(UserControlCenter, UserControlRadius, _
                Me.BorderPen, Me.FrameFillBrush)

            Me.DrawCircle(UserControlCenter, _
                UserControlRadius - BORDER_SIZE, Me.BorderPen, _
                    Me.FaceFillBrush)

            Me.DrawMinuteTicks()
            Me.DrawHourNumber()
            Me.DrawCircle(Me.UserControlCenter, 2, Me.BorderPen, Brushes.Black)
            Me.DrawHourHand()
            Me.DrawMinuteHand()

        End If
    End Sub
    'drawHourHand()
    Private Sub DrawHourHand()
        If Me.EnableHourHand Then
            ' With radius 85 the tip lies about 42 pixels from the centre, at the angle from
            ' ConvertHoursToDegrees.
            Dim HourHandTip As Point = Me.LocatePoint _
                (Me.UserControlCenter, Me.UserControlRadius * _
                LENGTH_OF_HOUR_HAND, Me.ConvertHoursToDegrees)
            Me.GraphicObject.DrawLine(Me.HourHandPen, _
                Me.UserControlCenter, HourHandTip)
        End If
    End Sub

    'DrawHourNumber() method

    Private Sub DrawHourNumber()
        If UserControlRadius > MINIMUM_FONT_SIZE And Me.EnableHourNumbers = True Then
            Dim Cnt As Integer
            For Cnt = 1 To 12
                Dim Numeral As String = Cnt
                ' The angle 450 - 30*Cnt places 3 at 360 degrees (three o'clock) and 12 at 90
                ' degrees (top), moving clockwise as Cnt grows.
                Dim NumeralPoint As Point = LocatePoint(UserControlCenter, _
                    UserControlRadius * HOUR_NUMBER_START, 360 - 30 * Cnt + 90)
                Dim NumeralSize As SizeF = Me.GraphicObject.MeasureString _
                    (Numeral, Me.TextFont)
                ' Subtracting half the measured size centres the numeral on the point instead of
                ' putting its top-left corner there.
                Dim NumeralOrigin As New _
                    PointF(NumeralPoint.X - NumeralSize.Width / 2, _
                    NumeralPoint.Y - NumeralSize.Height / 2)
                Me.GraphicObject.DrawString(Numeral, Me.TextFont, _
                    Me.TextFillBrush, NumeralOrigin)

            Next Cnt
        End If
    End Sub


    'DrawMinuteHand() method
    Private Sub DrawMinuteHand()
        If Me.EnableMinuteHand Then
            ' At radius 85 the minute hand reaches about 70 pixels, 0.82 of the radius.
            Dim MinuteHandTip As Point = Me.LocatePoint(Me.UserControlCenter, _
                Me.UserControlRadius * LENGTH_OF_MINUTE_HAND, _
                Me.ConvertMinutesToDegrees)
            Me.GraphicObject.DrawLine(Me.MinuteHandPen, _
                Me.UserControlCenter, MinuteHandTip)
        End If
    End Sub

    'DrawminuteTicks() method
    Private Sub DrawMinuteTicks()
        If Me.UserControlRadius > MINIMUM_TICK_SIZE And Me.EnableMinuteTicks Then
            Dim TickEndPoint As New Point()
            Dim TickStartPoint As New Point()

            Dim Cnt As Integer
            ' Steps 6 degrees, one per minute; multiples of 30 fall on the hours and get the
            ' longer hour tick drawn with HourTicksPen.
            For Cnt = 0 To 360 Step 6
                TickStartPoint = Me.LocatePoint(Me.UserControlCenter, _
                    Me.UserControlRadius * TICK_START, Cnt)
                If (Cnt Mod 30) <> 0 Then
                    'draw minute tick
                    TickEndPoint = Me.LocatePoint(Me.UserControlCenter, _
                        Me.UserControlRadius * TICK_MINUTE_END, Cnt)
                    Me.GraphicObject.DrawLine(Me.MinuteTicksPen, _
                        TickStartPoint, TickEndPoint)
                Else
                    'draw hour tick
                    TickEndPoint = Me.LocatePoint(Me.UserControlCenter, _
                        Me.UserControlRadius * TICK_HOUR_END, Cnt)
                    Me.GraphicObject.DrawLine(Me.HourTicksPen, _
                        TickStartPoint, TickEndPoint)
                End If
            Next Cnt
        End If
    End Sub


    'locatepoint() methode
    'Pass (Origin Points), Radius and Degrees data type double and return points.
    Private Function LocatePoint(ByVal Origin As Point, ByVal Radius As Double, _
        ByVal Degrees As Double) As Point
        ' Converts degrees to radians. Y is subtracted because screen Y grows downward, so
        ' positive angles turn anticlockwise on screen. Example: origin (100, 90), radius 85 and
        ' 90 degrees give (100, 5).
        Dim Angle As Double = Degrees * (Math.PI / 180)
        Return New Point(Origin.X + Math.Round(Radius * Math.Cos(Angle)), _
            Origin.Y - Math.Round(Radius * Math.Sin(Angle)))
    End Function
    'Anti - aliasing
    Private Sub ClockUserControl_Paint(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Me.GraphicObject = e.Graphics
        ' Anti-aliasing smooths the circle and hand edges; the Graphics object belongs to this
        ' paint event only.
        Me.GraphicObject.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Me.DrawClock()
    End Sub

    Private Sub ClockUserControl_SizeChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' The radius fits the smaller client dimension with a BORDER_SIZE margin. A 200 by 180
        ' client gives 180/2 - 5 = 85 and centre (100, 90). The Double from / is converted to
        ' Integer on assignment.
        Me.UserControlRadius = Math.Min(Me.ClientRectangle.Width, _
        Me.ClientRectangle.Height) / 2 - BORDER_SIZE

        Me.UserControlCenter = _
            New Point(Me.ClientSize.Width / 2, Me.ClientSize.Height / 2)


        ' Font size scales with radius, 8.2 points at radius 82. Every resize that leaves a positive
        ' radius replaces TextFont, a caller's included, and disposes the old one.
        If UserControlRadius > 0 Then
            Dim OldFont As Font = Me.TextFont
            Me.TextFont = New Font("Microsoft Sans Serif", _
                CSng(UserControlRadius / 10), FontStyle.Bold)
            If Not OldFont Is Nothing Then OldFont.Dispose()
        End If

    End Sub
End Class
