' Displays a main label that blinks on FlashTimer and a link label that starts a browser process
' with a stored address. Most properties pass colors and text straight through to the two labels.
' MainTextFlashRate is the only member that starts, stops or retimes the blinking, and a rate of
' zero holds the label steady. WebAddress is only stored and is read when the link is clicked.
Option Strict On
Option Explicit On

Public Class DemoControl

    ''' <summary>
    ''' Until MainTextFlashRate is set, the getter returns this default and FlashTimer keeps its
    ''' designer settings.
    ''' </summary>
    Private mFlashTimerInterval As Integer = 1000
    ''' <summary>
    ''' This address is passed to the browser process when the link is clicked.
    ''' </summary>
    Private mWebAddress As String = "http://www.CalriRex.com"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub FlashTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlashTimer.Tick
        ' Each tick flips visibility, so one on/off cycle takes two intervals; a rate of 1000
        ' blinks with a 2-second period.
        If Me.LabelMainText.Visible = True Then
            Me.LabelMainText.Visible = False
        Else
            Me.LabelMainText.Visible = True
        End If
        Me.Invalidate()
    End Sub

    Private Sub LinkLabelWebText_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelWebText.LinkClicked
        'This changes the link visited color.  
        Me.LinkLabelWebText.LinkVisited = True

        ' Starts "IExplore" with the stored address as its argument.
        System.Diagnostics.Process.Start("IExplore", Me.mWebAddress)
    End Sub

    Public Property MainTextFlashRate() As Integer
        Get
            Return mFlashTimerInterval
        End Get
        Set(ByVal Value As Integer)
            mFlashTimerInterval = Value
            ' Zero stops the timer and forces the label visible, so it cannot stay hidden partway
            ' through a blink.
            If mFlashTimerInterval = 0 Then
                FlashTimer.Enabled = False
                LabelMainText.Visible = True
            Else
                FlashTimer.Enabled = True
                FlashTimer.Interval = mFlashTimerInterval
            End If

        End Set
    End Property

    Public Property MainTextColor() As System.Drawing.Color
        Get
            Return LabelMainText.ForeColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            LabelMainText.ForeColor = Value
        End Set
    End Property

    Public Property MainTextValue() As String
        Get
            Return LabelMainText.Text
        End Get
        Set(ByVal Value As String)
            LabelMainText.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' A new address takes effect on the next link click, since the field is read only inside
    ''' LinkLabelWebText_LinkClicked.
    ''' </summary>
    Public Property WebAddress() As String
        Get
            Return mWebAddress
        End Get
        Set(ByVal Value As String)
            mWebAddress = Value
        End Set
    End Property

    Public Property WebTextLinkColor() As System.Drawing.Color
        Get
            Return LinkLabelWebText.LinkColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            LinkLabelWebText.LinkColor = Value
        End Set
    End Property

    Public Property WebTextVisitedLinkColor() As System.Drawing.Color
        Get
            Return LinkLabelWebText.VisitedLinkColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            LinkLabelWebText.VisitedLinkColor = Value
        End Set
    End Property

    Public Property WebTextValue() As String
        Get
            Return LinkLabelWebText.Text
        End Get
        Set(ByVal Value As String)
            LinkLabelWebText.Text = Value
        End Set
    End Property

End Class
