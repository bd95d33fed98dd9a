''' <summary>
''' Shows a set of coins, or bills and coins, drawn on a panel and checks the pupil's typed total in
''' dollars against their sum. GenerateProblem picks the next fixed list of pieces, works out its
''' total as a Decimal and the problem text, then repaints the panel, whose Paint handler draws that
''' same list. CheckButton_Click runs from the button or from Enter in the answer box: it parses the
''' answer, sets the status and a read-and-clear flag, and moves on only when the answer is right.
''' The ProblemInterface members let the host read those flags and texts, clear the answer, reset,
''' and enable or disable the control.
''' </summary>
Public Class MoneyProblemControl
    Implements ProblemInterface

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        TypeOfProblemComboBox.Text = TypeOfProblemComboBox.Items(0)
        ' Both answer flags start cleared and the cycle starts at its first problem before that
        ' problem is built.
        CorrectAnswer = False
        WrongAnswer = False
        ProblemNumber = 0
        GenerateProblem()
    End Sub

#Region " Constants "
    Private Const PROBLEM_COINS As String = "Coins"
    Private Const PROBLEM_BILLS_AND_COINS As String = "Bills and Coins"
    ''' <summary>
    ''' Gap in pixels between pieces, between rows, and from the panel's left and top edges.
    ''' </summary>
    Private Const MONEY_SPACING As Integer = 6
    ''' <summary>
    ''' Every bill is drawn at this one size, whatever its value.
    ''' </summary>
    Private Const BILL_WIDTH As Integer = 96
    Private Const BILL_HEIGHT As Integer = 48
#End Region

#Region " Member Variables "
    ''' <summary>
    ''' Index of the next problem. Both types share it, so changing type keeps the place in the
    ''' cycle rather than starting again.
    ''' </summary>
    Private ProblemNumber As Integer
    ''' <summary>
    ''' Each problem is the list of pieces shown, in cents: 100 and more are bills, the rest coins.
    ''' </summary>
    Private CoinsArray()() As Integer = { _
            New Integer() {25, 10, 5, 1, 1}, _
            New Integer() {25, 25, 10, 10, 5}, _
            New Integer() {10, 5, 5, 1, 1, 1}, _
            New Integer() {50, 25, 10, 1}, _
            New Integer() {25, 25, 25, 10, 5, 1, 1}}
    ''' <summary>
    ''' This list is read with the same counter as CoinsArray, so it needs at least as many
    ''' problems; both lists hold five.
    ''' </summary>
    Private BillsAndCoinsArray()() As Integer = { _
            New Integer() {100, 25, 10}, _
            New Integer() {500, 100, 100, 25, 5, 1}, _
            New Integer() {1000, 500, 10, 10}, _
            New Integer() {100, 100, 50, 25, 25, 1}, _
            New Integer() {2000, 100, 5, 1, 1}}
    ''' <summary>
    ''' The pieces of the current problem, shared by GenerateProblem and MoneyPanel_Paint; it refers
    ''' to the list entry itself.
    ''' </summary>
    Private Money() As Integer
    Private CorrectAnswer As Boolean
    Private WrongAnswer As Boolean
    Private Problem As String
    ''' <summary>
    ''' Exact total in dollars. Decimal holds 42 cents as exactly 0.42, so the equality test in
    ''' CheckButton_Click can match it.
    ''' </summary>
    Private RealAnswer As Decimal
    ''' <summary>
    ''' Problem text with the pupil's own typed answer, set only when the answer parses, whether
    ''' right or wrong.
    ''' </summary>
    Private ProblemAndAnswer_User As String
    Private CurrentTypeOfProblem As String
#End Region

#Region " Private Subroutines "
    Private Sub ClearAnswerLineTextBox()
        Me.AnswerTextBox.Clear()
        Me.AnswerTextBox.Focus()
    End Sub

    Private Sub GenerateProblem()
        Dim Piece As Integer

        ' The type is read here only, so a new choice applies from the next problem.
        Me.CurrentTypeOfProblem = Me.TypeOfProblemComboBox.Text
        ' Only this one text is compared, so any other combo text, empty included, gives a coins
        ' problem.
        If (Me.CurrentTypeOfProblem = PROBLEM_BILLS_AND_COINS) Then
            Me.Money = Me.BillsAndCoinsArray(ProblemNumber)
        Else
            Me.Money = Me.CoinsArray(ProblemNumber)
        End If

        ProblemNumber += 1
        ' Both lists hold five problems, so wrapping at CoinsArray.Length cycles the index 0 to 4
        ' for either type.
        If (ProblemNumber = Me.CoinsArray.Length) Then
            ProblemNumber = 0
        End If

        Me.RealAnswer = 0
        Me.Problem = ""
        ' Worked example: {25, 10, 5, 1, 1} sums to 0.25 + 0.10 + 0.05 + 0.01 + 0.01 = 0.42 and
        ' builds "25¢ + 10¢ + 5¢ + 1¢ + 1¢"; the separator goes only before the second and later
        ' pieces.
        For Each Piece In Me.Money
            Me.RealAnswer += Piece / 100D
            If (Me.Problem.Length > 0) Then
                Me.Problem += " + "
            End If
            Me.Problem += MoneyLabel(Piece)
        Next

        ' The panel repaints with the new pieces, and the answer box is left empty and focused.
        Me.MoneyPanel.Invalidate()
        Me.ClearAnswerLineTextBox()
    End Sub

    ''' <summary>
    ''' Bills read "$5", coins "25¢".
    ''' </summary>
    Private Function MoneyLabel(ByVal Cents As Integer) As String
        ' Integer division keeps whole dollars: 2000 gives "$20" and 500 gives "$5", while 50
        ' reads "50¢".
        If (Cents >= 100) Then
            Return "$" & CStr(Cents \ 100)
        Else
            Return CStr(Cents) & "¢"
        End If
    End Function

    ''' <summary>
    ''' Coins are drawn larger as they are worth more, except the dime, the smallest coin.
    ''' </summary>
    Private Function CoinDiameter(ByVal Cents As Integer) As Integer
        Select Case Cents
            Case 1
                Return 38
            Case 5
                Return 42
            Case 10
                Return 34
            Case 25
                Return 48
            ' Any other coin value, such as 50, gets the largest size.
            Case Else
                Return 54
        End Select
    End Function

    ''' <summary>
    ''' Lays the money out left to right in rows, bills first as labelled rectangles and coins as
    ''' labelled circles, wrapping at the panel's edge.
    ''' </summary>
    Private Sub MoneyPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MoneyPanel.Paint
        Dim GraphicObject As Graphics = e.Graphics
        Dim Piece As Integer
        Dim X As Integer = MONEY_SPACING
        Dim Y As Integer = MONEY_SPACING
        Dim RowHeight As Integer = 0
        Dim PieceSize As Size
        Dim PieceRectangle As Rectangle
        ' One StringFormat centres each label both ways inside its piece's rectangle.
        Dim Centered As New StringFormat()
        Centered.Alignment = StringAlignment.Center
        Centered.LineAlignment = StringAlignment.Center

        GraphicObject.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        For Each Piece In Me.Money
            If (Piece >= 100) Then
                PieceSize = New Size(BILL_WIDTH, BILL_HEIGHT)
            Else
                PieceSize = New Size(CoinDiameter(Piece), CoinDiameter(Piece))
            End If
            ' Wrap when the piece would pass the right edge. On a panel 250 wide, bills start at X
            ' 6 and 108, and a third would end at 306, so it moves to X 6, Y 6 + 48 + 6 = 60.
            If (X + PieceSize.Width > Me.MoneyPanel.ClientSize.Width) Then
                X = MONEY_SPACING
                Y += RowHeight + MONEY_SPACING
                RowHeight = 0
            End If
            PieceRectangle = New Rectangle(New Point(X, Y), PieceSize)
            ' Bills are green rectangles, pennies copper circles, and every other coin a silver
            ' circle.
            If (Piece >= 100) Then
                GraphicObject.FillRectangle(Brushes.DarkSeaGreen, PieceRectangle)
                GraphicObject.DrawRectangle(Pens.DarkGreen, PieceRectangle)
            ElseIf (Piece = 1) Then
                GraphicObject.FillEllipse(Brushes.Peru, PieceRectangle)
                GraphicObject.DrawEllipse(Pens.SaddleBrown, PieceRectangle)
            Else
                GraphicObject.FillEllipse(Brushes.Silver, PieceRectangle)
                GraphicObject.DrawEllipse(Pens.DimGray, PieceRectangle)
            End If
            GraphicObject.DrawString(MoneyLabel(Piece), Me.MoneyPanel.Font, Brushes.Black, _
                New RectangleF(PieceRectangle.X, PieceRectangle.Y, PieceRectangle.Width, PieceRectangle.Height), Centered)
            X += PieceSize.Width + MONEY_SPACING
            ' Rows are as tall as their tallest piece, so the next row clears a bill or a large
            ' coin.
            RowHeight = Math.Max(RowHeight, PieceSize.Height)
        Next
    End Sub
#End Region

#Region " Event Handlers "
    Private Sub AnswerTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnswerTextBox.KeyPress
        ' Any keystroke clears the last result. Enter acts like the Check button.
        Me.ResultStatusText = Nothing
        If e.KeyChar = ControlChars.Cr Then
            Me.CheckButton_Click(sender, e)
        End If
    End Sub

    Private Sub CheckButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton.Click
        Dim UserAnswer As Decimal
        Try
            ' CDec throws on empty or non-numeric text, and the Catch sorts the two apart.
            UserAnswer = CDec(Me.AnswerTextBox.Text)
            ' Set before the comparison, so UsersProblemAndAnswer holds the pupil's text, such as
            ' "... = .75", for both outcomes.
            Me.ProblemAndAnswer_User = Me.Problem & " = " & Me.AnswerTextBox.Text
            ' Decimal equality ignores trailing zeros, so "0.42" and "0.420" both match 0.42.
            If (UserAnswer = Me.RealAnswer) Then
                Me.ResultStatusText = "Correct"
                Me.CorrectAnswer = True
                Me.GenerateProblem()
            Else
                ' A wrong value keeps the same money for another try.
                Me.ResultStatusText = "Incorrect"
                Me.WrongAnswer = True
            End If
        Catch
            ' An empty box also throws but gets no message; any other text that will not parse
            ' gets the letters message.
            If (Me.AnswerTextBox.Text.Length = 0) Then
                Me.ResultStatusText = Nothing
            Else
                Me.ResultStatusText = "Answer can not contain letters (non-numeric characters)"
            End If
        Finally
            Me.AnswerTextBox.Focus()
            ' Invalidate runs after the flags are set, so code handling this control's Invalidated
            ' event can already read them.
            Me.Invalidate()
        End Try
    End Sub

    Private Sub FutureChange_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeOfProblemComboBox.SelectedValueChanged
        ' Only the status changes here; GenerateProblem reads the new type when it next runs.
        Me.ResultStatusText = "Change will not apply until next problem."
        Me.AnswerTextBox.Focus()
    End Sub
#End Region

#Region " ProblemInterface "

    Public Sub Clear() Implements ProblemInterface.Clear
        ' Clears the status and the answer but keeps the current problem and both answer flags.
        Me.ResultStatusText = Nothing
        Me.ClearAnswerLineTextBox()
    End Sub

    Public ReadOnly Property CorrectProblemAndAnswer() As String Implements ProblemInterface.CorrectProblemAndAnswer
        Get
            ' "0.00" always gives two decimals, so 15.2 reads "15.20".
            Return Me.Problem & " = " & Format(Me.RealAnswer, "0.00")
        End Get
    End Property

    Public Property Enabled() As Boolean Implements ProblemInterface.Enabled
        Get
            ' The answer box stands for all three parts, which the setter switches together.
            Return Me.AnswerTextBox.Enabled
        End Get
        Set(ByVal Value As Boolean)
            Me.AnswerTextBox.Enabled = Value
            Me.TypeOfProblemComboBox.Enabled = Value
            Me.CheckButton.Enabled = Value
            If (Value = True) Then
                ' Re-enabling puts the focus back on the control.
                Me.Focus()
            End If
        End Set
    End Property

    Public ReadOnly Property IsCorrectAnswer() As Boolean Implements ProblemInterface.IsCorrectAnswer
        Get
            ' Reading this property clears the flag, so each answer reports True only once.
            Dim Value As Boolean = Me.CorrectAnswer
            Me.CorrectAnswer = False
            Return Value
        End Get
    End Property

    Public ReadOnly Property IsWrongAnswer() As Boolean Implements ProblemInterface.IsWrongAnswer
        Get
            Dim Value As Boolean = Me.WrongAnswer
            Me.WrongAnswer = False
            Return Value
        End Get
    End Property

    ''' <summary>
    ''' Reset moves on to the next problem in the cycle.
    ''' </summary>
    Public Sub Reset() Implements ProblemInterface.Reset
        ' The combo text chosen by now takes effect here, since GenerateProblem reads it.
        Me.ResultStatusText = ""
        Me.GenerateProblem()
    End Sub

    Public Property ResultStatusText() As String Implements ProblemInterface.ResultStatusText
        Get
            Return Me.ResultStatus.Text
        End Get
        Set(ByVal Value As String)
            Me.ResultStatus.Text = Value
        End Set
    End Property

    Public ReadOnly Property UsersProblemAndAnswer() As String Implements ProblemInterface.UsersProblemAndAnswer
        Get
            ' Nothing until the first answer that parses.
            Return Me.ProblemAndAnswer_User
        End Get
    End Property

    ''' <summary>
    ''' Shadows the Control property so that the interface can expose it; both accessors use the
    ''' base value.
    ''' </summary>
    Public Shadows Property Visible() As Boolean Implements ProblemInterface.Visible
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property
#End Region

End Class
