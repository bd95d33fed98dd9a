''' <summary>
''' The log: one box for correct answers and one for incorrect or skipped ones.
''' </summary>
Public Class LogBoxesControl

    Private mHorizontal As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Horizontal = False
    End Sub

    Public Sub ClearListBoxes()
        CorrectListBox.Items.Clear()
        IncorrectListBox.Items.Clear()
    End Sub

    ''' <summary>
    ''' False stacks the two boxes in a narrow strip; True puts them side by side.
    ''' </summary>
    Public Property Horizontal() As Boolean
        Get
            Return mHorizontal
        End Get
        Set(ByVal Value As Boolean)
            mHorizontal = Value
            CorrectLabel.SetBounds(8, 8, 200, 16)
            If mHorizontal Then
                CorrectListBox.SetBounds(8, 24, 200, 376)
                IncorrectLabel.SetBounds(224, 8, 200, 16)
                IncorrectListBox.SetBounds(224, 24, 200, 376)
            Else
                CorrectListBox.SetBounds(8, 24, 200, 176)
                IncorrectLabel.SetBounds(8, 208, 200, 16)
                IncorrectListBox.SetBounds(8, 224, 200, 176)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each value is added as a new line and scrolled into view.
    ''' </summary>
    Public WriteOnly Property WriteCorrectListBox() As String
        Set(ByVal Value As String)
            CorrectListBox.TopIndex = CorrectListBox.Items.Add(Value)
        End Set
    End Property

    Public WriteOnly Property WriteIncorrectListBox() As String
        Set(ByVal Value As String)
            IncorrectListBox.TopIndex = IncorrectListBox.Items.Add(Value)
        End Set
    End Property

End Class
