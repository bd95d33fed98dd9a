''' <summary>
''' Presents long-division practice problems drawn in order from fixed dividend and divisor tables
''' and grades the typed quotient and remainder. GenerateProblem reads the chosen level from the
''' combo box, takes the next table pair, writes it into the dividend and divisor labels, and calls
''' UpdateAnswerLineTextBoxes to size the working grid from the true quotient. The check handler
''' parses the user's entries, compares them with the quotient and remainder recomputed from those
''' labels, and on success moves straight to the next problem. The host reads the outcome through
''' the ProblemInterface members; the two answer flags reset themselves once they are read.
''' </summary>
Public Class AdvancedDivisionProblemControl
    Implements ProblemInterface

    Private Const PROBLEM_12_BY_1_NO_REM As String = "1 and 2 digits ÷ 1 digit (No Remainder)"
    Private Const PROBLEM_12_BY_1 As String = "1 and 2 digits ÷ 1 digit"
    Private Const PROBLEM_3_BY_1 As String = "3 digit ÷ 1 digit"
    Private Const PROBLEM_4_BY_1 As String = "4 digit ÷ 1 digit"
    Private Const PROBLEM_2_BY_2 As String = "2 digit ÷ 2 digit"
    Private Const PROBLEM_3_BY_2 As String = "3 digit ÷ 2 digit"
    Private Const PROBLEM_4_BY_2 As String = "4 digit ÷ 2 digit"
    Private ProblemNumber As Integer
    ''' <summary>
    ''' Each Divisor/Dividend array pair is matched by index, so entry i of both forms one problem,
    ''' such as 32 ÷ 8 from the first pair. Every array has five entries, which keeps the shared
    ''' ProblemNumber index in range.
    ''' </summary>
    Private Divisor12x1NoRemArray() As Integer = {8, 4, 7, 4, 6}
    Private Dividend12x1NoRemArray() As Integer = {32, 20, 28, 8, 48}
    Private Divisor12x1Array() As Integer = {5, 4, 6, 2, 9}
    Private Dividend12x1Array() As Integer = {72, 47, 49, 15, 86}
    Private Divisor3x1Array() As Integer = {9, 5, 6, 7, 2}
    Private Dividend3x1Array() As Integer = {259, 740, 423, 540, 951}
    Private Divisor4x1Array() As Integer = {7, 9, 3, 5, 4}
    Private Dividend4x1Array() As Integer = {2209, 8325, 2677, 3126, 9705}
    Private Divisor2x2Array() As Integer = {66, 34, 29, 50, 79}
    Private Dividend2x2Array() As Integer = {91, 97, 76, 70, 99}
    Private Divisor3x2Array() As Integer = {80, 23, 55, 64, 69}
    Private Dividend3x2Array() As Integer = {325, 922, 194, 758, 226}
    Private Divisor4x2Array() As Integer = {72, 21, 27, 63, 48}
    Private Dividend4x2Array() As Integer = {9878, 3869, 4507, 7616, 1165}
    Private CorrectAnswer As Boolean
    Private WrongAnswer As Boolean
    Private ProblemAndAnswer As String
    Private RandomNumber As Random
    ''' <summary>
    ''' Working grid of eight rows and four columns: two rows per quotient digit and one column per
    ''' dividend digit, so it fits up to four-digit dividends and quotients.
    ''' </summary>
    Private AnswerTextBoxes(7, 3) As TextBox
    Private LineLabels() As Label
    ''' <summary>
    ''' Holds the level of the problem now on screen, so checking keeps using that level even after
    ''' the combo box selection changes.
    ''' </summary>
    Private CurrentNumberOfDigits As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        AnswerTextBoxes(0, 0) = Line11TextBox
        ' Rows follow the Line number in each control name and columns follow its second digit, so
        ' the grid indices line up with the loops in UpdateAnswerLineTextBoxes and Enabled.
        AnswerTextBoxes(0, 1) = Line12TextBox
        AnswerTextBoxes(0, 2) = Line13TextBox
        AnswerTextBoxes(0, 3) = Line14TextBox
        AnswerTextBoxes(1, 0) = Line21TextBox
        AnswerTextBoxes(1, 1) = Line22TextBox
        AnswerTextBoxes(1, 2) = Line23TextBox
        AnswerTextBoxes(1, 3) = Line24TextBox
        AnswerTextBoxes(2, 0) = Line31TextBox
        AnswerTextBoxes(2, 1) = Line32TextBox
        AnswerTextBoxes(2, 2) = Line33TextBox
        AnswerTextBoxes(2, 3) = Line34TextBox
        AnswerTextBoxes(3, 0) = Line41TextBox
        AnswerTextBoxes(3, 1) = Line42TextBox
        AnswerTextBoxes(3, 2) = Line43TextBox
        AnswerTextBoxes(3, 3) = Line44TextBox
        AnswerTextBoxes(4, 0) = Line51TextBox
        AnswerTextBoxes(4, 1) = Line52TextBox
        AnswerTextBoxes(4, 2) = Line53TextBox
        AnswerTextBoxes(4, 3) = Line54TextBox
        AnswerTextBoxes(5, 0) = Line61TextBox
        AnswerTextBoxes(5, 1) = Line62TextBox
        AnswerTextBoxes(5, 2) = Line63TextBox
        AnswerTextBoxes(5, 3) = Line64TextBox
        AnswerTextBoxes(6, 0) = Line71TextBox
        AnswerTextBoxes(6, 1) = Line72TextBox
        AnswerTextBoxes(6, 2) = Line73TextBox
        AnswerTextBoxes(6, 3) = Line74TextBox
        AnswerTextBoxes(7, 0) = Line81TextBox
        AnswerTextBoxes(7, 1) = Line82TextBox
        AnswerTextBoxes(7, 2) = Line83TextBox
        AnswerTextBoxes(7, 3) = Line84TextBox

        LineLabels = New Label() {Line1Label, Line2Label, Line3Label, Line4Label}
        RandomNumber = New Random()
        ' GenerateProblem reads the combo text, so it must be set to a level before the first
        ' problem is made; the item text has to match one of the level constants exactly.
        NumberOfDigitsComboBox.Text = NumberOfDigitsComboBox.Items(0)
        CorrectAnswer = False
        WrongAnswer = False
        ProblemNumber = 0
        GenerateProblem()
    End Sub

    Private Sub ClearAnswerLineTextBoxes()
        Dim Line As Integer
        Dim Column As Integer

        For Line = 0 To 7
            For Column = 0 To 3
                ' All 32 boxes are cleared, including hidden ones, so nothing is left over from a
                ' problem with a different grid size.
                AnswerTextBoxes(Line, Column).Clear()
            Next
        Next

        RemainderTextBox.Clear()
        AnswerLineFinalTextBox.Clear()
        AnswerLineFinalTextBox.Focus()
    End Sub
    Private Function DetermineRealAnswer_Main() As Integer
        Dim Answer As Integer
        ' Both operands come from the label text, so the labels must already hold the current
        ' problem; the backslash operator truncates, so 72 ÷ 5 gives 14.
        Answer = CInt(DividendLabel.Text) \ CInt(DivisorLabel.Text)
        Return Answer
    End Function
    Private Function DetermineRealAnswer_Remainder() As Integer
        Dim Answer As Integer
        ' For 72 ÷ 5 this gives 2, the remainder that goes with the quotient from
        ' DetermineRealAnswer_Main.
        Answer = CInt(DividendLabel.Text) Mod CInt(DivisorLabel.Text)
        Return Answer
    End Function

    Private Sub GenerateProblem()
        Dim Divisor As Integer
        Dim Dividend As Integer
        Dim Divisor2 As Integer
        Dim Dividend2 As Integer

        ' Captured here, once per problem, so a later combo change does not affect the problem
        ' being checked.
        CurrentNumberOfDigits = NumberOfDigitsComboBox.Text

        If CurrentNumberOfDigits = PROBLEM_12_BY_1_NO_REM Then
            ' ProblemNumber is one index shared by all levels, so after a level switch the next
            ' problem comes from the same position in the new table instead of its start.
            Divisor = Divisor12x1NoRemArray(Me.ProblemNumber)
            Dividend = Dividend12x1NoRemArray(Me.ProblemNumber)
            Me.ProblemNumber = Me.ProblemNumber + 1
            If Me.ProblemNumber = Divisor12x1NoRemArray.Length Then Me.ProblemNumber = 0
            ' The no-remainder level hides the remainder input and sign; CorrectProblemAndAnswer
            ' relies on this visibility to choose its format.
            RemainderTextBox.Visible = False
            RemainderSignLabel.Visible = False
        Else
            RemainderTextBox.Visible = True
            RemainderSignLabel.Visible = True

            If CurrentNumberOfDigits = PROBLEM_12_BY_1 Then
                Divisor = Divisor12x1Array(Me.ProblemNumber)
                Dividend = Dividend12x1Array(Me.ProblemNumber)
                Me.ProblemNumber = Me.ProblemNumber + 1
                If Me.ProblemNumber = Divisor12x1Array.Length Then Me.ProblemNumber = 0
            ElseIf CurrentNumberOfDigits = PROBLEM_3_BY_1 Then
                Divisor = Divisor3x1Array(Me.ProblemNumber)
                Dividend = Dividend3x1Array(Me.ProblemNumber)
                Me.ProblemNumber = Me.ProblemNumber + 1
                If Me.ProblemNumber = Divisor3x1Array.Length Then Me.ProblemNumber = 0
            ElseIf CurrentNumberOfDigits = PROBLEM_4_BY_1 Then
                Divisor = Divisor4x1Array(Me.ProblemNumber)
                Dividend = Dividend4x1Array(Me.ProblemNumber)
                Me.ProblemNumber = Me.ProblemNumber + 1
                If Me.ProblemNumber = Divisor4x1Array.Length Then Me.ProblemNumber = 0
            ElseIf CurrentNumberOfDigits = PROBLEM_2_BY_2 Then
                Divisor2 = Divisor2x2Array(Me.ProblemNumber)
                Dividend2 = Dividend2x2Array(Me.ProblemNumber)
                Me.ProblemNumber = Me.ProblemNumber + 1
                If Me.ProblemNumber = Divisor2x2Array.Length Then Me.ProblemNumber = 0

                ' If the divisor is the larger number, the two are swapped so the larger one
                ' becomes the dividend and the quotient is at least 1; for the first pair, 66 and
                ' 91, no swap is needed and the problem is 91 ÷ 66.
                If Divisor2 > Dividend2 Then
                    Divisor = Dividend2
                    Dividend = Divisor2
                Else
                    Divisor = Divisor2
                    Dividend = Dividend2
                End If
            ElseIf CurrentNumberOfDigits = PROBLEM_3_BY_2 Then
                Divisor = Divisor3x2Array(Me.ProblemNumber)
                Dividend = Dividend3x2Array(Me.ProblemNumber)
                Me.ProblemNumber = Me.ProblemNumber + 1
                If Me.ProblemNumber = Divisor3x2Array.Length Then Me.ProblemNumber = 0
            ElseIf CurrentNumberOfDigits = PROBLEM_4_BY_2 Then
                Divisor = Divisor4x2Array(Me.ProblemNumber)
                Dividend = Dividend4x2Array(Me.ProblemNumber)
                Me.ProblemNumber = Me.ProblemNumber + 1
                If Me.ProblemNumber = Divisor4x2Array.Length Then Me.ProblemNumber = 0
            End If
        End If

        ' The labels must be filled before UpdateAnswerLineTextBoxes, because it works out the
        ' quotient and the grid width from their text.
        DividendLabel.Text = Dividend
        DivisorLabel.Text = Divisor
        UpdateAnswerLineTextBoxes()

        ClearAnswerLineTextBoxes()
    End Sub

    Private Sub UpdateAnswerLineTextBoxes()
        Dim Row As Integer
        Dim Column As Integer

        For Row = 0 To 7
            For Column = 0 To 3
                AnswerTextBoxes(Row, Column).Visible = False
            Next
        Next
        For Row = 0 To 3
            LineLabels(Row).Visible = False
        Next

        Dim Quotient As String = DetermineRealAnswer_Main().ToString
        Dim Size As Size
        Dim Location As Point

        ' For 259 ÷ 9 the quotient is 28, so rows 0 to 3 and columns 0 to 2 of the grid are shown,
        ' along with the first two line labels.
        For Row = 0 To (Quotient.Length * 2) - 1
            For Column = 0 To DividendLabel.Text.Length - 1
                AnswerTextBoxes(Row, Column).Visible = True
            Next
        Next
        For Column = 0 To Quotient.Length - 1
            LineLabels(Column).Visible = True
        Next

        ' Width grows 12 pixels per extra quotient digit: a two-digit quotient gives 18 + 12 = 30.
        Size = New Size(18 + (12 * (Quotient.Length - 1)), 31)
        AnswerLineFinalTextBox.MaxLength = Quotient.Length
        AnswerLineFinalTextBox.Size = Size

        Location = New Point(267, 37)
        ' Right-aligns the quotient box over the dividend's last digit: for 259 ÷ 9 the X position
        ' is 267 + (3 − 2) × 13 = 280.
        Location.X = Location.X + (DividendLabel.Text.Length - Quotient.Length) * 13
        AnswerLineFinalTextBox.Location = Location
        Location = New Point(283, 44)
        ' The remainder sign and box move 13 pixels right for each dividend digit after the first,
        ' so a three-digit dividend puts them at 309 and 323.
        Location.X = Location.X + (DividendLabel.Text.Length - 1) * 13
        RemainderSignLabel.Location = Location
        Location = New Point(297, 37)
        Location.X = Location.X + (DividendLabel.Text.Length - 1) * 13
        RemainderTextBox.Location = Location
    End Sub

    Private Sub AnswerRemainderTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnswerLineFinalTextBox.KeyPress, RemainderTextBox.KeyPress
        ResultStatusText = Nothing
        ' Pressing Enter in either input runs the same check as the button; any other key only
        ' clears the status text.
        If e.KeyChar = ControlChars.Cr Then CheckButton_Click(sender, e)
    End Sub

    Private Sub CheckButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton.Click
        Try
            Dim AnswerAsInteger As Integer
            Dim RemainderAnswerAsInteger As Integer

            ' Integer.Parse throws on empty or non-numeric text, decimals included. Control then
            ' goes to the Catch, which shows a message instead of a verdict.
            AnswerAsInteger = Integer.Parse(AnswerLineFinalTextBox.Text)
            ' The no-remainder level has no remainder to parse, so 0 is used, which matches the
            ' true remainder of those exact divisions.
            If CurrentNumberOfDigits = PROBLEM_12_BY_1_NO_REM Then
                RemainderAnswerAsInteger = 0
            Else
                RemainderAnswerAsInteger = Integer.Parse(RemainderTextBox.Text)
            End If

            Dim RealAnswerMain As Integer
            Dim RealAnswerRemainder As Integer
            RealAnswerMain = DetermineRealAnswer_Main()
            RealAnswerRemainder = DetermineRealAnswer_Remainder()
            ' Built only after both parses succeed, so when parsing fails the previous text stays
            ' in place.
            ProblemAndAnswer = DividendLabel.Text & " ÷ " & DivisorLabel.Text & " = " & AnswerLineFinalTextBox.Text
            If CurrentNumberOfDigits <> PROBLEM_12_BY_1_NO_REM Then ProblemAndAnswer &= " r " & RemainderTextBox.Text

            ' Uses And/Or, which do not short-circuit, so both sides are always evaluated; the
            ' no-remainder clause accepts a right quotient alone.
            If ((CurrentNumberOfDigits = PROBLEM_12_BY_1_NO_REM) And (RealAnswerMain = AnswerAsInteger)) Or ((RealAnswerMain = AnswerAsInteger) And (RealAnswerRemainder = RemainderAnswerAsInteger)) Then
                ResultStatusText = "Correct"
                Me.CorrectAnswer = True
                ' On a right answer a new problem follows at once and its inputs are cleared,
                ' while the status label still shows Correct; a wrong answer leaves the entries
                ' for another try.
                GenerateProblem()
            Else
                ResultStatusText = "Incorrect"
                Me.WrongAnswer = True
            End If
        Catch
            ' Checking only which boxes hold text decides whether to report a missing part; the
            ' remainder is never missing at the no-remainder level. Any other failure shows no
            ' message.
            If (AnswerLineFinalTextBox.Text.Length > 0) And (RemainderTextBox.Text.Length = 0) And (CurrentNumberOfDigits <> PROBLEM_12_BY_1_NO_REM) Then
                ResultStatusText = "Remainder is Missing."
            ElseIf (AnswerLineFinalTextBox.Text.Length = 0) And (RemainderTextBox.Text.Length > 0) Then
                ResultStatusText = "Answer is Missing."
            ElseIf (AnswerLineFinalTextBox.Text.Length > 0) Or (RemainderTextBox.Text.Length > 0) Then
                ResultStatusText = ""
            Else
                ResultStatusText = ""
            End If
        Finally
            AnswerLineFinalTextBox.Focus()
            Invalidate()
        End Try
    End Sub

    Private Sub FutureChange_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumberOfDigitsComboBox.SelectedValueChanged
        ' Only a notice: the level is read again in GenerateProblem, so the problem on screen
        ' keeps its current level.
        ResultStatusText = "Change will not apply until next problem."
        AnswerLineFinalTextBox.Focus()
    End Sub

    Private Sub ShowCarryBoxesCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ResultStatusText = Nothing
        ' Lays out the grid again for the current problem without changing it.
        UpdateAnswerLineTextBoxes()
    End Sub

    Private Sub TextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ResultStatusText = Nothing
    End Sub

    Public Sub Clear() Implements ProblemInterface.Clear
        ResultStatusText = Nothing
        ' Empties the inputs but keeps the current problem and its place in the table.
        ClearAnswerLineTextBoxes()
    End Sub

    Public ReadOnly Property CorrectProblemAndAnswer() As String Implements ProblemInterface.CorrectProblemAndAnswer
        Get
            ' The remainder box is hidden only at the no-remainder level, so the result is, for
            ' example, 32 ÷ 8 = 4 there and 72 ÷ 5 = 14 r 2 otherwise.
            If RemainderTextBox.Visible = False Then
                Return DividendLabel.Text & " ÷ " & DivisorLabel.Text & " = " & DetermineRealAnswer_Main()
            Else
                Return DividendLabel.Text & " ÷ " & DivisorLabel.Text & " = " & DetermineRealAnswer_Main() & " r " & DetermineRealAnswer_Remainder()
            End If
        End Get
    End Property

    Public Overloads Property Enabled() As Boolean Implements ProblemInterface.Enabled
        Get
            Return AnswerLineFinalTextBox.Enabled
        End Get
        Set(ByVal Value As Boolean)
            AnswerLineFinalTextBox.Enabled = Value
            NumberOfDigitsComboBox.Enabled = Value
            NumberOfDigitsLabel.Enabled = Value
            CheckButton.Enabled = Value
            RemainderTextBox.Enabled = Value

            ' The quotient is recomputed so that only the grid rows and columns shown for this
            ' problem change state; hidden boxes keep their current Enabled value.
            Dim Quotient As String = DetermineRealAnswer_Main.ToString
            Dim Line As Integer
            Dim Column As Integer
            For Line = 0 To (Quotient.Length * 2) - 1
                For Column = 0 To DividendLabel.Text.Length - 1
                    AnswerTextBoxes(Line, Column).Enabled = Value
                Next
            Next
            ' When the control is enabled it takes focus so the user can start typing.
            If Value = True Then Focus()
        End Set
    End Property

    Public ReadOnly Property IsCorrectAnswer() As Boolean Implements ProblemInterface.IsCorrectAnswer
        Get
            Dim Temp As Boolean
            ' Reading the property returns the flag and resets it, so each right answer is
            ' reported once; later reads give False until the next right answer.
            Temp = Me.CorrectAnswer
            Me.CorrectAnswer = False
            Return Temp
        End Get
    End Property

    Public ReadOnly Property IsWrongAnswer() As Boolean Implements ProblemInterface.IsWrongAnswer
        Get
            Dim Temp As Boolean
            ' Works like IsCorrectAnswer but for wrong answers; the two flags are separate, so
            ' both can be True until each is read.
            Temp = Me.WrongAnswer
            Me.WrongAnswer = False
            Return Temp
        End Get
    End Property

    Public Sub Reset() Implements ProblemInterface.Reset
        ResultStatusText = ""
        ' Moves to the next problem in the table rather than showing the same one again.
        GenerateProblem()
        ClearAnswerLineTextBoxes()
    End Sub

    Public Property ResultStatusText() As String Implements ProblemInterface.ResultStatusText
        Get
            Return ResultStatus.Text
        End Get
        Set(ByVal Value As String)
            ' Stores the text in the ResultStatus label, the only place this status is kept;
            ' setting Nothing shows an empty label.
            ResultStatus.Text = Value
        End Set
    End Property

    Public ReadOnly Property UsersProblemAndAnswer() As String Implements ProblemInterface.UsersProblemAndAnswer
        Get
            ' Returns the user's last parsed entry as text from the check handler, or Nothing
            ' before any check has parsed.
            Return ProblemAndAnswer
        End Get
    End Property

    Public Shadows Property Visible() As Boolean Implements ProblemInterface.Visible
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            ' Shadows the base property so the interface member can be implemented, and passes the
            ' value straight through.
            MyBase.Visible = Value
        End Set
    End Property

End Class
