''' <summary>
''' A Windows Forms control that runs a long-multiplication drill, taking each problem in turn from
''' fixed pairs of top and bottom numbers for the digit category chosen in the combo box.
''' GenerateProblem fills the two number labels, lays out the answer and carry boxes with
''' UpdateAnswerLineTextBoxes, then clears them and sets focus with ClearAnswerLineTextBoxes, in
''' that order. CheckButton_Click, run by the button or by Enter in the final box, compares the
''' parsed final answer with the product of the labels and moves to the next problem only when it
''' matches. Carry1 and Carry2 are shared by all answer lines: the Enter and Leave handlers keep a
''' separate text for each line in two arrays, indexed by LastAnswerLineTextBox. The result goes to
''' the host through ProblemInterface, and the two answer flags are cleared when they are read.
''' </summary>
Public Class AdvancedMultiplicationProblemControl
    Inherits System.Windows.Forms.UserControl
    Implements ProblemInterface  'from this dll

    ''' <summary>
    ''' Comparisons use these strings against the combo box text, so they must match its items
    ''' exactly. Any text that matches none of them falls into the 3 x 3 branch of GenerateProblem.
    ''' </summary>
    Private Const PROBLEM_1_BY_1 As String = "1 digit x 1 digit"
    Private Const PROBLEM_2_BY_1 As String = "2 digit x 1 digit"
    Private Const PROBLEM_2_BY_2 As String = "2 digit x 2 digit"
    Private Const PROBLEM_3_BY_1 As String = "3 digit x 1 digit"
    Private Const PROBLEM_3_BY_2 As String = "3 digit x 2 digit"
    Private Const PROBLEM_3_BY_3 As String = "3 digit x 3 digit"

    ''' <summary>
    ''' A single index is shared by every category, so changing category carries on from the current
    ''' position in the new arrays. All the arrays have five elements, so the index stays in range.
    ''' For example, after the pair at index 4 it becomes 5 and then returns to 0.
    ''' </summary>
    Private ProblemNumber As Integer
    ''' <summary>
    ''' Top and bottom arrays pair up by index. Only the top array's length is checked when the
    ''' index wraps, so each bottom array must be at least as long as its top array.
    ''' </summary>
    Private TopNumber1x1Array() As Integer = {9, 6, 3, 3, 1}
    Private BottomNumber1x1Array() As Integer = {5, 1, 2, 9, 3}
    Private TopNumber2x1Array() As Integer = {71, 97, 32, 86, 28}
    Private BottomNumber2x1Array() As Integer = {5, 6, 2, 1, 1}
    Private TopNumber2x2Array() As Integer = {40, 99, 31, 58, 88}
    Private BottomNumber2x2Array() As Integer = {11, 37, 16, 24, 77}
    Private TopNumber3x1Array() As Integer = {699, 737, 343, 428, 781}
    Private BottomNumber3x1Array() As Integer = {1, 8, 6, 7, 1}
    Private TopNumber3x2Array() As Integer = {140, 687, 690, 942, 518}
    Private BottomNumber3x2Array() As Integer = {87, 88, 55, 88, 43}
    Private TopNumber3x3Array() As Integer = {259, 854, 495, 497, 220}
    Private BottomNumber3x3Array() As Integer = {179, 342, 115, 939, 915}
    ''' <summary>
    ''' Set by CheckButton_Click and reset to False only when the host reads IsCorrectAnswer or
    ''' IsWrongAnswer.
    ''' </summary>
    Private CorrectAnswer As Boolean
    Private WrongAnswer As Boolean
    ''' <summary>
    ''' Built from the user's raw text each time the final box parses, whether the answer is right
    ''' or wrong. It stays Nothing until the first parse succeeds.
    ''' </summary>
    Private ProblemAndAnswer As String
    Private RandomNumber As Random
    ''' <summary>
    ''' A copy of the combo text taken in GenerateProblem. Layout, focus and carry handling read
    ''' this copy rather than the combo box, which keeps a new selection from taking effect
    ''' mid-problem.
    ''' </summary>
    Private CurrentNumberOfDigits As String
    ''' <summary>
    ''' Ranges from 0 to 3: 0 to 2 name the three answer lines, and 3 is the slot used when only the
    ''' final box is shown.
    ''' </summary>
    Private LastAnswerLineTextBox As Integer

    ''' <summary>
    ''' An upper bound of 3 gives four elements, indices 0 to 3, so each value of
    ''' LastAnswerLineTextBox has its own slot for the Carry1 and Carry2 text.
    ''' </summary>
    Private CarryBox1Data(3), CarryBox2Data(3) As String


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        RandomNumber = New Random
        ' This must come before GenerateProblem, because that method reads the category from the
        ' combo text.
        NumberOfDigitsComboBox.Text = NumberOfDigitsComboBox.Items(0)
        CorrectAnswer = False
        WrongAnswer = False
        ProblemNumber = 0

        GenerateProblem()

    End Sub

    '   Clears the contents of all answer and carry box textboxes.
    Private Sub ClearAnswerLineTextBoxes()

        ' Array.Clear resets the slots to Nothing. Both arrays have four elements, so the first
        ' array's length covers the second as well.
        Array.Clear(CarryBox1Data, 0, CarryBox1Data.Length)
        Array.Clear(CarryBox2Data, 0, CarryBox1Data.Length)
        Carry1TextBox.Clear()
        Carry2TextBox.Clear()
        Carry3TextBox.Clear()
        Carry4TextBox.Clear()
        Carry5TextBox.Clear()
        Carry6TextBox.Clear()
        AnswerLine1TextBox.Clear()
        AnswerLine2TextBox.Clear()
        AnswerLine3TextBox.Clear()
        AnswerLineFinalTextBox.Clear()

        ' Problems with a one-digit bottom number use only the final box, so focus goes there with
        ' carry slot 3. Other problems start on the first partial-product line with slot 0.
        If CurrentNumberOfDigits = PROBLEM_1_BY_1 Or _
           CurrentNumberOfDigits = PROBLEM_2_BY_1 Or _
           CurrentNumberOfDigits = PROBLEM_3_BY_1 Then
            AnswerLineFinalTextBox.Focus()
            LastAnswerLineTextBox = 3
        Else
            AnswerLine1TextBox.Focus()
            LastAnswerLineTextBox = 0
        End If

    End Sub

    '   Determines the correct answer.
    Private Function DetermineRealAnswer() As Integer

        ' Reads the operands back from the labels, which GenerateProblem always fills with
        ' integers. The largest stored product, 497 x 939 = 466683, fits in an Integer.
        DetermineRealAnswer = CInt(TopNumberLabel.Text) * CInt(BottomNumberLabel.Text)

    End Function

    '   Creates a new problem based on the number of digits selected.
    Private Sub GenerateProblem()

        Dim TopNumber As Integer
        Dim BottomNumber As Integer

        ' Only this line moves the selected category into CurrentNumberOfDigits, so a combo box
        ' change takes effect here.
        CurrentNumberOfDigits = NumberOfDigitsComboBox.Text
        If CurrentNumberOfDigits = PROBLEM_1_BY_1 Then
            TopNumber = TopNumber1x1Array(ProblemNumber)
            BottomNumber = BottomNumber1x1Array(ProblemNumber)
            ProblemNumber += 1
            If ProblemNumber = TopNumber1x1Array.Length Then
                ProblemNumber = 0
            End If
        ElseIf CurrentNumberOfDigits = PROBLEM_2_BY_1 Then
            TopNumber = TopNumber2x1Array(ProblemNumber)
            BottomNumber = BottomNumber2x1Array(ProblemNumber)
            ProblemNumber += 1
            If ProblemNumber = TopNumber2x1Array.Length Then
                ProblemNumber = 0
            End If
        ElseIf CurrentNumberOfDigits = PROBLEM_2_BY_2 Then
            TopNumber = TopNumber2x2Array(ProblemNumber)
            BottomNumber = BottomNumber2x2Array(ProblemNumber)
            ProblemNumber += 1
            If ProblemNumber = TopNumber2x2Array.Length Then
                ProblemNumber = 0
            End If
        ElseIf CurrentNumberOfDigits = PROBLEM_3_BY_1 Then
            TopNumber = TopNumber3x1Array(ProblemNumber)
            BottomNumber = BottomNumber3x1Array(ProblemNumber)
            ProblemNumber += 1
            If ProblemNumber = TopNumber3x1Array.Length Then
                ProblemNumber = 0
            End If
        ElseIf CurrentNumberOfDigits = PROBLEM_3_BY_2 Then
            TopNumber = TopNumber3x2Array(ProblemNumber)
            BottomNumber = BottomNumber3x2Array(ProblemNumber)
            ProblemNumber += 1
            If ProblemNumber = TopNumber3x2Array.Length Then
                ProblemNumber = 0
            End If
        Else
            TopNumber = TopNumber3x3Array(ProblemNumber)
            BottomNumber = BottomNumber3x3Array(ProblemNumber)
            ProblemNumber += 1
            If ProblemNumber = TopNumber3x3Array.Length Then
                ProblemNumber = 0
            End If
        End If
        ' The integers convert implicitly to the label text that DetermineRealAnswer later parses
        ' back.
        TopNumberLabel.Text = TopNumber
        BottomNumberLabel.Text = BottomNumber
        ' Layout runs first because ClearAnswerLineTextBoxes then focuses a box whose visibility
        ' this call has just set.
        UpdateAnswerLineTextBoxes()
        ClearAnswerLineTextBoxes()

    End Sub

    '   Fixes the layout of the answerline textboxes according to number of digits selected.
    Private Sub UpdateAnswerLineTextBoxes()

        Dim YOffset As Integer

        ' A 15-pixel downward shift is applied to the answer boxes only when carry boxes are shown
        ' for a problem with a two- or three-digit bottom number.
        YOffset = 0
        ' Every carry box is hidden first, so only the ones the branch below turns on end up
        ' visible. If the check box is unchecked, all of them stay hidden.
        Carry1TextBox.Visible = False
        Carry2TextBox.Visible = False
        Carry3TextBox.Visible = False
        Carry4TextBox.Visible = False
        Carry5TextBox.Visible = False
        Carry6TextBox.Visible = False

        If ShowCarryBoxesCheckBox.Checked Then
            ' A 1 x 1 problem shows no carry boxes, so this branch is empty on purpose.
            If CurrentNumberOfDigits = PROBLEM_1_BY_1 Then
            ElseIf CurrentNumberOfDigits = PROBLEM_2_BY_1 Then
                Carry1TextBox.Visible = True
            ElseIf CurrentNumberOfDigits = PROBLEM_2_BY_2 Then
                Carry1TextBox.Visible = True
                Carry3TextBox.Visible = True
                Carry4TextBox.Visible = True
                YOffset = 15
            ElseIf CurrentNumberOfDigits = PROBLEM_3_BY_1 Then
                Carry1TextBox.Visible = True
                Carry2TextBox.Visible = True
            ElseIf CurrentNumberOfDigits = PROBLEM_3_BY_2 Then
                Carry1TextBox.Visible = True
                Carry2TextBox.Visible = True
                Carry3TextBox.Visible = True
                Carry4TextBox.Visible = True
                Carry5TextBox.Visible = True
                YOffset = 15
            ElseIf CurrentNumberOfDigits = PROBLEM_3_BY_3 Then
                Carry1TextBox.Visible = True
                Carry2TextBox.Visible = True
                Carry3TextBox.Visible = True
                Carry4TextBox.Visible = True
                Carry5TextBox.Visible = True
                Carry6TextBox.Visible = True
                YOffset = 15
            End If
        End If

        ' Each partial-product line sits 18 pixels further left and 52 pixels lower than the one
        ' above it.
        AnswerLine1TextBox.Location = New Point(269, 113 + YOffset)
        AnswerLine2TextBox.Location = New Point(251, 165 + YOffset)
        AnswerLine3TextBox.Location = New Point(233, 217 + YOffset)
        ' There are three layouts. With a one-digit bottom number, the final box alone takes the
        ' first line's place. With two digits, two partial lines show and the final box takes the
        ' third row. Otherwise three partial lines show and the final box takes the fourth row.
        ' For example, 2 x 2 with carries shown puts the final box at (233, 232).
        If CurrentNumberOfDigits = PROBLEM_1_BY_1 Or _
           CurrentNumberOfDigits = PROBLEM_2_BY_1 Or _
           CurrentNumberOfDigits = PROBLEM_3_BY_1 Then
            AnswerLine1TextBox.Visible = False
            AnswerLine2TextBox.Visible = False
            AnswerLine3TextBox.Visible = False
            Line2Label.Visible = False
            AnswerLineFinalTextBox.Location = New Point(233, 113 + YOffset)
            ' The Check button's position never includes YOffset.
            CheckButton.Location = New Point(243, 163)
        ElseIf CurrentNumberOfDigits = PROBLEM_2_BY_2 Or _
            CurrentNumberOfDigits = PROBLEM_3_BY_2 Then
            AnswerLine1TextBox.Visible = True
            AnswerLine2TextBox.Visible = True
            AnswerLine3TextBox.Visible = False
            Line2Label.Visible = True
            Line2Label.Location = New Point(213, 210 + YOffset)
            AnswerLineFinalTextBox.Location = New Point(233, 217 + YOffset)
            CheckButton.Location = New Point(240, 286)
        Else
            AnswerLine1TextBox.Visible = True
            AnswerLine2TextBox.Visible = True
            AnswerLine3TextBox.Visible = True
            Line2Label.Visible = True
            Line2Label.Location = New Point(213, 262 + YOffset)
            AnswerLineFinalTextBox.Location = New Point(233, 269 + YOffset)
            CheckButton.Location = New Point(120, 286)
        End If

    End Sub

    '   Keep track of properties for carry boxes.
    Private Sub AnswerLine1TextBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerLine1TextBox.Enter
        ' Each answer line's Enter handler loads that line's saved carry text into the shared
        ' Carry1 and Carry2 boxes and enables them again, since the final box's Enter handler may
        ' have disabled them.
        Carry1TextBox.Text = CarryBox1Data(0)
        Carry1TextBox.Enabled = True
        Carry2TextBox.Text = CarryBox2Data(0)
        Carry2TextBox.Enabled = True
    End Sub

    '   Keep track of properties for carry boxes.
    Private Sub AnswerLine2TextBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerLine2TextBox.Enter
        Carry1TextBox.Text = CarryBox1Data(1)
        Carry1TextBox.Enabled = True
        Carry2TextBox.Text = CarryBox2Data(1)
        Carry2TextBox.Enabled = True
    End Sub

    '   Keep track of properties for carry boxes.
    Private Sub AnswerLine3TextBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerLine3TextBox.Enter
        Carry1TextBox.Text = CarryBox1Data(2)
        Carry1TextBox.Enabled = True
        Carry2TextBox.Text = CarryBox2Data(2)
        Carry2TextBox.Enabled = True
    End Sub

    '   Keep track of which answer line textbox we are in.
    Private Sub AnswerLine1TextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerLine1TextBox.Leave
        LastAnswerLineTextBox = 0
    End Sub

    '   Keep track of which answer line textbox we are in.
    Private Sub AnswerLine2TextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerLine2TextBox.Leave
        LastAnswerLineTextBox = 1
    End Sub

    '   Keep track of which answer line textbox we are in.
    Private Sub AnswerLine3TextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerLine3TextBox.Leave
        LastAnswerLineTextBox = 2
    End Sub

    Private Sub AnswerLineFinalTextBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerLineFinalTextBox.Enter
        ' When partial lines are visible, Carry1 and Carry2 are blanked and disabled for the final
        ' sum. The saved arrays are untouched, so the text returns when a line is entered again.
        ' In the single-line layout the boxes stay enabled.
        If AnswerLine1TextBox.Visible Then
            Carry1TextBox.Text = ""
            Carry1TextBox.Enabled = False
            Carry2TextBox.Text = ""
            Carry2TextBox.Enabled = False
        Else
            Carry1TextBox.Enabled = True
            Carry2TextBox.Enabled = True
        End If

    End Sub

    '   When Enter key pressed check to see if we need to move on to the next problem.
    Private Sub AnswerLineFinalTextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles AnswerLineFinalTextBox.KeyPress

        ' Any keystroke in the final box wipes the previous status message.
        ResultStatusText = Nothing  'Clear answer status.

        ' Keys.Enter converts to character 13, the carriage return a KeyPress reports for Enter.
        ' The KeyPressEventArgs is passed on as plain EventArgs.
        If e.KeyChar = CChar(ChrW(Keys.Enter)) Then
            CheckButton_Click(sender, e)
        End If

    End Sub

    '   Save answer from GUI variable.
    Private Sub Carry1TextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Carry1TextBox.Leave
        ' LastAnswerLineTextBox is never above 3, so this index stays within the four-element
        ' array.
        CarryBox1Data(LastAnswerLineTextBox) = Carry1TextBox.Text
    End Sub

    '   Save answer from GUI variable.
    Private Sub Carry2TextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Carry2TextBox.Leave
        CarryBox2Data(LastAnswerLineTextBox) = Carry2TextBox.Text
    End Sub

    '   After the check button is pressed move on to next problem and clear old one or
    '   reset answerline and wait for button press.
    Private Sub CheckButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton.Click

        Dim UsersAnswer As Integer
        Dim RealAnswer As Integer

        Try

            ' Integer.Parse throws for empty or non-numeric text, decimals included. The Catch below
            ' handles both cases.
            UsersAnswer = Integer.Parse(AnswerLineFinalTextBox.Text)

            ' The product is recalculated from the labels, not looked up in the arrays.
            RealAnswer = DetermineRealAnswer()

            ' This is recorded before the comparison, so a wrong attempt is reported too. A failed
            ' parse skips it and leaves the previous value.
            ProblemAndAnswer = TopNumberLabel.Text & " x " & _
                               BottomNumberLabel.Text & " = " & _
                               AnswerLineFinalTextBox.Text

            ' A correct answer sets the flag and at once advances to the next problem, which
            ' clears the boxes. A wrong answer keeps the problem so the user can try again. Both
            ' flags stay set until the host reads them.
            If RealAnswer = UsersAnswer Then
                ResultStatusText = "Correct"
                Me.CorrectAnswer = True
                GenerateProblem()
            Else
                ResultStatusText = "Incorrect"
                WrongAnswer = True
            End If

        Catch ex As Exception
            ' Integer.Parse also throws on overflow, so an answer with too many digits gets the
            ' same message. It accepts surrounding spaces and a leading sign.
            If AnswerLineFinalTextBox.Text.Length = 0 Then
                ResultStatusText = ""
            Else
                ResultStatusText = "Answer can not contain letters (non-numeric characters)"
            End If
        Finally
            ' This runs on every path, so focus returns to the final box even after a failed
            ' conversion. A correct answer leaves the focus where the new problem put it.
            If ResultStatusText <> "Correct" Then AnswerLineFinalTextBox.Focus()
            ' Requests a repaint so the new status and layout are shown.
            Invalidate()
        End Try

    End Sub

    '   Keep track of when user changes setting on the combo box so we don't change any
    '   settings until the next problem.
    Private Sub FutureChange_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumberOfDigitsComboBox.SelectedValueChanged
        ' This only warns the user. The new category is copied into CurrentNumberOfDigits at the
        ' next GenerateProblem.
        ResultStatusText = "Change will not apply until next problem."
        AnswerLineFinalTextBox.Focus()
    End Sub

    '   Toggle display of carry boxes.
    Private Sub ShowCarryBoxesCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowCarryBoxesCheckBox.CheckedChanged
        ' Unlike the combo box, this change applies at once, because the layout uses the category
        ' already copied for the current problem.
        ResultStatusText = Nothing  'Clear answer status.
        AnswerLineFinalTextBox.Focus()
        UpdateAnswerLineTextBoxes()
    End Sub

    '   Clear the answer status if the user begins typing.
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Carry1TextBox.KeyPress, Carry2TextBox.KeyPress, _
        AnswerLine1TextBox.KeyPress, AnswerLine2TextBox.KeyPress, _
        AnswerLine3TextBox.KeyPress, _
        Carry3TextBox.KeyPress, Carry4TextBox.KeyPress, Carry5TextBox.KeyPress, Carry6TextBox.KeyPress

        ' This handler is shared by every answer and carry box except the final box, which clears
        ' the status in its own KeyPress handler.
        ResultStatusText = Nothing  'Clear answer status.

    End Sub

    '   Clears the result status and the answerline textboxes.
    Public Sub Clear() Implements ProblemInterface.Clear

        ' The current problem and the position in its arrays are kept; only the typed input and
        ' the status are wiped.
        ResultStatusText = Nothing  'Clear answer status.
        ClearAnswerLineTextBoxes()

    End Sub
    '   Returns the correct problem and solution as a string.
    Public ReadOnly Property CorrectProblemAndAnswer() As String Implements ProblemInterface.CorrectProblemAndAnswer
        Get
            ' Gives, for example, "9 x 5 = 45". It uses the correct product, while
            ' UsersProblemAndAnswer uses the typed text.
            Return TopNumberLabel.Text & " x " & _
                               BottomNumberLabel.Text & " = " & DetermineRealAnswer()
        End Get
    End Property

    '   Sets the enable status of entire problem.
    Public Property Enabled() As Boolean Implements ProblemInterface.Enabled
        Get
            ' The getter reports only the final box, while the setter changes every input.
            Return AnswerLineFinalTextBox.Enabled
        End Get
        Set(ByVal Value As Boolean)
            ' Enabling also re-enables Carry1 and Carry2 even when the final box's Enter handler
            ' had disabled them.
            AnswerLine1TextBox.Enabled = Value
            AnswerLine2TextBox.Enabled = Value
            AnswerLine3TextBox.Enabled = Value
            AnswerLineFinalTextBox.Enabled = Value

            Carry1TextBox.Enabled = Value
            Carry2TextBox.Enabled = Value
            Carry3TextBox.Enabled = Value
            Carry4TextBox.Enabled = Value
            Carry5TextBox.Enabled = Value
            Carry6TextBox.Enabled = Value

            NumberOfDigitsComboBox.Enabled = Value
            NumberOfDigitsLabel.Enabled = Value
            ShowCarryBoxesCheckBox.Enabled = Value

            CheckButton.Enabled = Value
            If Value Then
                ' Focus is moved to this control only when enabling, not when disabling.
                Focus()
            End If
        End Set

    End Property

    ''' <summary>
    ''' Returns True at most once per correct check: the read clears the flag, so a second read
    ''' gives False until the next correct answer.
    ''' </summary>
    Public ReadOnly Property IsCorrectAnswer() As Boolean Implements ProblemInterface.IsCorrectAnswer
        Get
            Dim Result As Boolean = Me.CorrectAnswer
            Me.CorrectAnswer = False
            Return Result
        End Get
    End Property

    '   Returns true if an answer was incorrect. (reading this property clears it)
    Public ReadOnly Property IsWrongAnswer() As Boolean Implements ProblemInterface.IsWrongAnswer
        Get
            Dim Result As Boolean = Me.WrongAnswer
            Me.WrongAnswer = False
            Return Result
        End Get
    End Property

    '   Clears the result status, generates a new problem and erases the answerline textboxes.
    Public Sub Reset() Implements ProblemInterface.Reset

        ' Moves to the next pair in the cycle rather than restarting at index 0.
        ResultStatusText = ""
        GenerateProblem()
        ClearAnswerLineTextBoxes()

    End Sub

    '   Shows if the answer was correct or incorrect and clears it after the check button is pressed.
    Public Property ResultStatusText() As String Implements ProblemInterface.ResultStatusText
        Get
            ' The status lives only in the ResultStatus label's text; there is no separate field.
            Return ResultStatus.Text
        End Get
        Set(ByVal Value As String)
            ResultStatus.Text = Value
        End Set
    End Property


    Public ReadOnly Property UsersProblemAndAnswer() As String Implements ProblemInterface.UsersProblemAndAnswer
        Get
            ' Holds the last attempt that parsed, even after a correct answer has moved on to a
            ' new problem.
            Return ProblemAndAnswer
        End Get
    End Property

    'Set/get the value of the Visible property of the current object.
    Public Overloads Property Visible() As Boolean Implements ProblemInterface.Visible
        Get
            ' Simply passes through to the base Visible property so it can be exposed through
            ' ProblemInterface.
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property

End Class
