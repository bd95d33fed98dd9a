''' <summary>
''' Runs a stopwatch-style panel with Stop/Start, Skip, Reset and Clear buttons and a time label.
''' SecondsTimer_Tick advances the hour, minute and second counters and redraws the label, but only
''' while the Stop/Start caption reads "Stop" and that button is enabled. Each button click sets a
''' private flag and calls Invalidate. A host reads the flags through the WasXxxPressed properties,
''' which clear them on read. The caption text itself is the running state that IsStopButton
''' reports.
''' </summary>
Public Class CommonButtonsControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Just make sure these are initialized!
        mSeconds = 0
        mMinutes = 0
        mHours = 0
        mClear = False
        mReset = False
        mSkip = False
        mStopStart = False
    End Sub

    ''' <summary>
    ''' Hours are padded to three digits and minutes and seconds to two, so 1, 5, 9 formats as "Time
    ''' 001:05:09".
    ''' </summary>
    Private Const TIME_FORMAT_STRING As String = "Time {0:D3}:{1:D2}:{2:D2}"
    ''' <summary>
    ''' The Stop/Start button's caption doubles as the run state: it reads "Stop" while the clock
    ''' counts and "Start" while it is paused.
    ''' </summary>
    Private Const STOP_BUTTON_STRING As String = "Stop"
    Private Const START_BUTTON_STRING As String = "Start"

    ''' <summary>
    ''' Only SecondsTimer_Tick advances these counters; ResetButton_Click and the _Enabled setter
    ''' zero them.
    ''' </summary>
    Private mSeconds As Integer
    Private mMinutes As Integer
    Private mHours As Integer
    ''' <summary>
    ''' Each click sets one of these one-shot flags, and the matching WasXxxPressed getter clears
    ''' it.
    ''' </summary>
    Private mClear As Boolean
    Private mReset As Boolean
    Private mSkip As Boolean
    Private mStopStart As Boolean


    Private Sub ClearButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        mClear = True
        Me.Invalidate()
    End Sub

    Private Sub ResetButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        mSeconds = 0
        mMinutes = 0
        mHours = 0
        ' The label is written directly here, so the display shows zero at once instead of waiting
        ' for the next tick.
        Me.TimeLabel.Text = System.String.Format(TIME_FORMAT_STRING, mHours, mMinutes, mSeconds)
        mReset = True
        Me.Invalidate()
    End Sub

    Private Sub SecondsTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondsTimer.Tick
        ' After a Stop click the caption becomes "Start", and after _Enabled is set False the
        ' button is disabled; in either case ticks leave the time unchanged. "And" evaluates both
        ' tests.
        If Me.StopStartButton.Text = STOP_BUTTON_STRING And Me.StopStartButton.Enabled = True Then
            'Calculate the seconds, minutes, and hours.  
            mSeconds += 1
            ' Carries cascade: a tick at 0:59:59 pushes seconds to 60, which resets them and
            ' raises minutes to 60, which then rolls over to give "Time 001:00:00".
            If mSeconds >= 60 Then
                mSeconds = 0
                mMinutes += 1
                If mMinutes >= 60 Then
                    mMinutes = 0
                    mHours += 1
                End If
            End If

            Me.Time = System.String.Format(TIME_FORMAT_STRING, mHours, mMinutes, mSeconds)

        End If
    End Sub

    Private Sub SkipButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SkipButton.Click
        mSkip = True
        Me.Invalidate()
    End Sub

    Private Sub StopStartButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopStartButton.Click
        ' Pausing disables Skip, Reset and Clear, so while stopped only Stop/Start can be clicked.
        If Me.StopStartButton.Text = STOP_BUTTON_STRING Then
            Me.StopStartButton.Text = START_BUTTON_STRING
            Me.StopStartButton.BackColor = System.Drawing.SystemColors.HotTrack
            Me.StopStartButton.ForeColor = System.Drawing.SystemColors.HighlightText
            Me.SkipButton.Enabled = False
            Me.ResetButton.Enabled = False
            Me.ClearButton.Enabled = False
        Else
            Me.StopStartButton.Text = STOP_BUTTON_STRING
            Me.StopStartButton.BackColor = System.Drawing.SystemColors.ControlDark
            Me.StopStartButton.ForeColor = System.Drawing.SystemColors.ControlText
            Me.SkipButton.Enabled = True
            Me.ResetButton.Enabled = True
            Me.ClearButton.Enabled = True
        End If
        ' The flag is set for both directions, so a host must read IsStopButton to learn which way
        ' the button toggled.
        mStopStart = True
        Me.Invalidate()
    End Sub

#Region "Property Procedures"

    ''' <summary>
    ''' The getter reflects only StopStartButton. Setting either value enables or disables all four
    ''' buttons and also zeroes the clock and its display.
    ''' </summary>
    Public Property _Enabled() As Boolean
        Get
            Return Me.StopStartButton.Enabled
        End Get
        Set(ByVal Value As Boolean)
            Me.StopStartButton.Enabled = Value
            Me.ResetButton.Enabled = Value
            Me.SkipButton.Enabled = Value
            Me.ClearButton.Enabled = Value
            mSeconds = 0
            mMinutes = 0
            mHours = 0
            Me.Time = System.String.Format(TIME_FORMAT_STRING, 0, 0, 0)
        End Set
    End Property

    ''' <summary>
    ''' True while the clock is counting, because the caption shows "Stop" only in that state.
    ''' </summary>
    Public ReadOnly Property IsStopButton() As Boolean
        Get
            Dim value As Boolean = False
            If Me.StopStartButton.Text = STOP_BUTTON_STRING Then
                value = True
            End If

            Return value
        End Get
    End Property

    Public Property Time() As String
        Get
            Return Me.TimeLabel.Text
        End Get
        Set(ByVal Value As String)
            Me.TimeLabel.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-once: this returns whether Clear was clicked since the last read. A second read returns
    ''' False until the next click, and the other WasXxxPressed getters behave the same way.
    ''' </summary>
    Public ReadOnly Property WasClearPressed() As Boolean
        Get
            Dim value As Boolean = mClear
            mClear = False
            Return value
        End Get
    End Property

    Public ReadOnly Property WasResetPressed() As Boolean
        Get
            Dim value As Boolean = mReset
            mReset = False
            Return value
        End Get
    End Property

    Public ReadOnly Property WasSkipPressed() As Boolean
        Get
            Dim value As Boolean = mSkip
            mSkip = False
            Return value
        End Get
    End Property

    Public ReadOnly Property WasStopStartPressed() As Boolean
        Get
            Dim value As Boolean = mStopStart
            mStopStart = False
            Return value
        End Get
    End Property

#End Region

End Class
