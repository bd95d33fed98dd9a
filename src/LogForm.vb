''' <summary>
''' The separate log window, shown on narrow screens instead of the log in the main window.
''' </summary>
Public Class LogForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' MainForm keeps one log window for the whole run, so the close box only hides it.
    ''' </summary>
    Private Sub LogForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Public Sub ClearListBoxes()
        LogBoxesControl.ClearListBoxes()
    End Sub

    Public WriteOnly Property WriteCorrectListBox() As String
        Set(ByVal Value As String)
            LogBoxesControl.WriteCorrectListBox = Value
        End Set
    End Property

    Public WriteOnly Property WriteIncorrectListBox() As String
        Set(ByVal Value As String)
            LogBoxesControl.WriteIncorrectListBox = Value
        End Set
    End Property

End Class
