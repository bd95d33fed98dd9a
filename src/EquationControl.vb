''' <summary>
''' Shows one sum of a table drill and the box for its answer. The host is told of each key typed
''' in the answer box through this control's own Invalidated event, and reads IsEnterPressed there.
''' </summary>
Public Class EquationControl

    Private mHorizontal As Boolean
    Private mEnterPressed As Boolean
    Private mKeyTyped As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Horizontal = False
    End Sub

    ''' <summary>
    ''' Every key clears the host's status; Enter is latched first, so the host runs its check.
    ''' </summary>
    Private Sub AnswerTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnswerTextBox.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            mEnterPressed = True
            e.Handled = True
        End If
        mKeyTyped = True
        Me.Invalidate()
        mKeyTyped = False
    End Sub

    ''' <summary>
    ''' Showing or hiding the parts of the sum invalidates this control too; only a typed key is
    ''' passed on to the host, or a new sum would wipe the host's "Correct".
    ''' </summary>
    Protected Overrides Sub OnInvalidated(ByVal e As System.Windows.Forms.InvalidateEventArgs)
        If mKeyTyped Then
            mKeyTyped = False
            MyBase.OnInvalidated(e)
        End If
    End Sub

    Public Sub ClearAnswer()
        AnswerTextBox.Clear()
    End Sub

    ''' <summary>
    ''' Puts the cursor in the answer box.
    ''' </summary>
    Public Shadows Function Focus() As Boolean
        Return AnswerTextBox.Focus()
    End Function

    Public ReadOnly Property Answer() As String
        Get
            Return AnswerTextBox.Text
        End Get
    End Property

    Public Property FirstNumber() As String
        Get
            Return FirstNumberLabel.Text
        End Get
        Set(ByVal Value As String)
            FirstNumberLabel.Text = Value
        End Set
    End Property

    Public Property SecondNumber() As String
        Get
            Return SecondNumberLabel.Text
        End Get
        Set(ByVal Value As String)
            SecondNumberLabel.Text = Value
        End Set
    End Property

    Public Property Operation() As String
        Get
            Return OperationLabel.Text
        End Get
        Set(ByVal Value As String)
            OperationLabel.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' True shows "7 + 1 = [answer]" on one line; False shows the sum in columns, the first number
    ''' over the operation and the second number, a rule, and the answer box under it.
    ''' </summary>
    Public Property Horizontal() As Boolean
        Get
            Return mHorizontal
        End Get
        Set(ByVal Value As Boolean)
            mHorizontal = Value
            ' The host's Check button covers the lower right of this control, so the columns keep
            ' to the left and the single line keeps to the top.
            If mHorizontal Then
                FirstNumberLabel.SetBounds(0, 8, 48, 34)
                OperationLabel.SetBounds(48, 8, 24, 34)
                SecondNumberLabel.SetBounds(72, 8, 48, 34)
                SecondNumberLabel.TextAlign = ContentAlignment.MiddleLeft
                AnswerTextBox.SetBounds(144, 6, 64, 36)
            Else
                FirstNumberLabel.SetBounds(24, 0, 72, 34)
                OperationLabel.SetBounds(0, 34, 24, 34)
                SecondNumberLabel.SetBounds(24, 34, 72, 34)
                SecondNumberLabel.TextAlign = ContentAlignment.MiddleRight
                AnswerTextBox.SetBounds(16, 76, 80, 36)
            End If
            EqualsLabel.Visible = mHorizontal
            LineLabel.Visible = Not mHorizontal
        End Set
    End Property

    ''' <summary>
    ''' Read-and-clear: True once after Enter was pressed in the answer box.
    ''' </summary>
    Public ReadOnly Property IsEnterPressed() As Boolean
        Get
            Dim value As Boolean = mEnterPressed
            mEnterPressed = False
            Return value
        End Get
    End Property

End Class
