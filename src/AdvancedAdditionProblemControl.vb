Partial Public Class AdvancedAdditionProblemControl
    Implements ProblemInterface

#Region " Variables "

    'Dropdown options
    Private Const PROBLEM_1_BY_1 As String = "1 digit + 1 digit"
    ''' <summary>
    ''' These strings must match the combo box items exactly. GenerateProblem treats any text
    ''' that matches none of them as 3 x 3.
    ''' </summary>
    Private Const PROBLEM_2_BY_1 As String = "2 digit + 1 digit"
    Private Const PROBLEM_2_BY_2 As String = "2 digit + 2 digit"
    Private Const PROBLEM_3_BY_1 As String = "3 digit + 1 digit"
    Private Const PROBLEM_3_BY_2 As String = "3 digit + 2 digit"
    Private Const PROBLEM_3_BY_3 As String = "3 digit + 3 digit"

    'Used to traverse through our list of pre-stored numbers
    Private ProblemNumber As Integer
    'Top Number 1x1
    Private TopNumber1x1Array() As Integer = { _
            9, _
            6, _
            3, _
            3, _
            1 _
        }
    'Bottom Number 1x1 
    Private BottomNumber1x1Array() As Integer = { _
            5, _
            1, _
            2, _
            9, _
            3 _
        }
    'Top Number 2x1
    Private TopNumber2x1Array() As Integer = { _
            71, _
            97, _
            32, _
            86, _
            28 _
        }
    'Bottom Number 2x1
    Private BottomNumber2x1Array() As Integer = { _
            5, _
            6, _
            2, _
            1, _
            1 _
        }
    'Top Number 2x2
    Private TopNumber2x2Array() As Integer = { _
            40, _
            99, _
            31, _
            58, _
            88 _
        }
    'Bottom Number 2x2
    Private BottomNumber2x2Array() As Integer = { _
            11, _
            37, _
            16, _
            24, _
            77 _
        }
    'Top Number 3x1
    Private TopNumber3x1Array() As Integer = { _
            699, _
            737, _
            343, _
            428, _
            781 _
        }
    'Bottom Number 3x1
    Private BottomNumber3x1Array() As Integer = { _
            1, _
            8, _
            6, _
            7, _
            1 _
        }
    'Top Number 3x2
    Private TopNumber3x2Array() As Integer = { _
            140, _
            687, _
            690, _
            942, _
            518 _
        }
    'Bottom Number 3x2
    Private BottomNumber3x2Array() As Integer = { _
            87, _
            88, _
            55, _
            88, _
            43 _
        }
    'Top Number 3x3
    Private TopNumber3x3Array() As Integer = { _
            259, _
            854, _
            495, _
            497, _
            220 _
        }
    'Bottom Number 3x3
    Private BottomNumber3x3Array() As Integer = { _
            179, _
            342, _
            115, _
            939, _
            915 _
        }

    Private CorrectAnswer As Boolean
    Private WrongAnswer As Boolean
    Private ProblemAndAnswer As String

    ' Generating Random Numbers
    Private RandomNumber As Random

    ''' <summary>
    ''' Captured only in GenerateProblem, so a new combo box choice takes effect at the next
    ''' problem. UpdateAnswerLineTextBoxes reads this value, not the combo box.
    ''' </summary>
    Private CurrentNumberOfDigits As String

#End Region

#Region " Constructor "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        RandomNumber = New Random

        'Defaults
        NumberOfDigitsComboBox.Text = NumberOfDigitsComboBox.Items(0)

        ' Start with no pending result for the host to read.
        CorrectAnswer = False
        WrongAnswer = False

        ProblemNumber = 0

        'Create the first problem
        GenerateProblem()

    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Reset or Clear the Answer textboxes
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearAnswerLineTextBoxes()
        ' Clear the answer box and carry boxes
        Carry1TextBox.Clear()
        Carry2TextBox.Clear()
        AnswerTextBox.Clear()

        ' Set focus on the answer line box.
        AnswerTextBox.Focus()

    End Sub

    ''' <summary>
    ''' Returns correct answer
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DetermineRealAnswer() As Integer

        Dim RealAnswer As Integer

        'Perform the mathematical calculation
        RealAnswer = CInt(TopNumberLabel.Text) + CInt(BottomNumberLabel.Text)

        Return RealAnswer

    End Function

    ''' <summary>
    ''' Generate problem from the pre-stored list based on # of digits
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GenerateProblem()

        Dim BottomNumber, TopNumber As Integer

        ' Remember the currently selected # of digits.
        CurrentNumberOfDigits = NumberOfDigitsComboBox.Text

        'Generate the top and bottom numbers by selecting from list

        If CurrentNumberOfDigits = PROBLEM_1_BY_1 Then

            ' ProblemNumber is shared by every difficulty and wraps on the length of the list
            ' in use, so all twelve arrays must keep the same length. With five entries each,
            ' answering two 1 x 1 problems leaves ProblemNumber at 2, and switching to 3 x 3
            ' then starts with 495 + 115.
            TopNumber = TopNumber1x1Array(ProblemNumber)
            BottomNumber = BottomNumber1x1Array(ProblemNumber)

            'Increment to the next question
            ProblemNumber = ProblemNumber + 1
            'If we are at the end of the list, reset it
            If ProblemNumber = TopNumber1x1Array.Length Then ProblemNumber = 0

        ElseIf CurrentNumberOfDigits = PROBLEM_2_BY_1 Then

            TopNumber = TopNumber2x1Array(ProblemNumber)
            BottomNumber = BottomNumber2x1Array(ProblemNumber)
            'Increment to the next question
            ProblemNumber = ProblemNumber + 1
            'If we are at the end of the list, reset it
            If ProblemNumber = TopNumber2x1Array.Length Then ProblemNumber = 0

        ElseIf CurrentNumberOfDigits = PROBLEM_2_BY_2 Then

            TopNumber = TopNumber2x2Array(ProblemNumber)
            BottomNumber = BottomNumber2x2Array(ProblemNumber)
            'Increment to the next question
            ProblemNumber = ProblemNumber + 1
            'If we are at the end of the list, reset it
            If ProblemNumber = TopNumber2x2Array.Length Then ProblemNumber = 0

        ElseIf CurrentNumberOfDigits = PROBLEM_3_BY_1 Then

            TopNumber = TopNumber3x1Array(ProblemNumber)
            BottomNumber = BottomNumber3x1Array(ProblemNumber)
            'Increment to the next question
            ProblemNumber = ProblemNumber + 1
            'If we are at the end of the list, reset it
            If ProblemNumber = TopNumber3x1Array.Length Then ProblemNumber = 0

        ElseIf CurrentNumberOfDigits = PROBLEM_3_BY_2 Then

            TopNumber = TopNumber3x2Array(ProblemNumber)
            BottomNumber = BottomNumber3x2Array(ProblemNumber)
            'Increment to the next question
            ProblemNumber = ProblemNumber + 1
            'If we are at the end of the list, reset it
            If ProblemNumber = TopNumber3x2Array.Length Then ProblemNumber = 0
        Else

            'Number of digits 3 x 3
            TopNumber = TopNumber3x3Array(ProblemNumber)
            BottomNumber = BottomNumber3x3Array(ProblemNumber)
            'Increment to the next question
            ProblemNumber = ProblemNumber + 1
            'If we are at the end of the list, reset it
            If ProblemNumber = TopNumber3x3Array.Length Then ProblemNumber = 0

        End If

        ' Set the problem number labels.
        TopNumberLabel.Text = CStr(TopNumber)
        BottomNumberLabel.Text = CStr(BottomNumber)

        'Update the answer line, if # of digits or show carries options changed.
        UpdateAnswerLineTextBoxes()

        ' Clear the answer line and carry boxes.
        ClearAnswerLineTextBoxes()

    End Sub

    Private Sub UpdateAnswerLineTextBoxes()

        ' Both carry boxes are hidden first, so unchecking the option or choosing 1 x 1 leaves
        ' none showing. Hiding them does not clear their text.
        Carry1TextBox.Visible = False
        Carry2TextBox.Visible = False

        ' Update answer line label and display carry boxes.
        If ShowCarryBoxesCheckBox.Checked Then

            ' Based on # of digits update the label, if the carry boxes should be shown. 1 x 1 does not require carry boxes.

            If CurrentNumberOfDigits = PROBLEM_1_BY_1 Then
                ' Number of digits 1 x 1 does not apply

            ElseIf CurrentNumberOfDigits = PROBLEM_2_BY_1 Or CurrentNumberOfDigits = PROBLEM_2_BY_2 Then

                'Make visible to allow student input
                Carry1TextBox.Visible = True


            ElseIf CurrentNumberOfDigits = PROBLEM_3_BY_1 Or CurrentNumberOfDigits = PROBLEM_3_BY_2 Or CurrentNumberOfDigits = PROBLEM_3_BY_3 Then

                'Make visible to allow student input
                Carry1TextBox.Visible = True
                ' 2-digit tops get one carry box and 3-digit tops get two. CheckButton_Click
                ' never reads the carry boxes, so they are not graded.
                Carry2TextBox.Visible = True

            End If
        End If

    End Sub

#End Region

#Region " EventHandlers "

    ''' <summary>
    ''' Runs on every key, including Enter, so any earlier result is cleared before a new check
    ''' writes its own.
    ''' </summary>
    Private Sub AnswerTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnswerTextBox.KeyPress

        ' Clear the result status, as the problem has changed
        ResultStatusText = Nothing

        'If Entered key, claims to be check button being clicked.
        If e.KeyChar = Chr(13) Then
            ' Enter is treated as pressing Check. The KeyPressEventArgs is passed on as plain
            ' EventArgs.
            CheckButton_Click(sender, e)
        End If

    End Sub

    Private Sub CheckButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton.Click

        Try

            'Get User Answer
            Dim UserAnswer As Integer = Integer.Parse(AnswerTextBox.Text)
            ' Integer.Parse throws on empty or non-numeric text, and the Catch block handles both.
            ' Text with a decimal point throws too rather than being rounded.
            Dim RealAnswer As Integer = DetermineRealAnswer()

            ' Set the strings used to log the problem status.
            ProblemAndAnswer = TopNumberLabel.Text & " + " & BottomNumberLabel.Text & " = " & AnswerTextBox.Text

            'If Right
            If RealAnswer = UserAnswer Then
                ' "Correct" stays visible because GenerateProblem does not touch the status
                ' text. After a wrong answer the same problem and the typed answer remain.
                ResultStatusText = ("Correct")
                CorrectAnswer = True

                'Generate next problem
                GenerateProblem()

            Else

                'If wrong    
                ResultStatusText = ("Incorrect")
                WrongAnswer = True

            End If

        Catch

            ' Reached when the answer cannot be read. An empty box gives a blank status
            ' instead of an error message.
            If (AnswerTextBox.Text.Length = 0) Then
                ResultStatusText = ("")
            Else
                ResultStatusText = "Answer can not contain letters (non-numeric characters)"
            End If

        Finally

            AnswerTextBox.Focus()
            Invalidate()

        End Try

    End Sub

    Private Sub FutureChange_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumberOfDigitsComboBox.SelectedValueChanged

        ' Changing difficulty leaves the current problem in place; see CurrentNumberOfDigits.
        ResultStatusText = "Change will not apply until next problem."
        AnswerTextBox.Focus()

    End Sub

    Private Sub ShowCarryBoxesCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowCarryBoxesCheckBox.CheckedChanged

        ' Clear the result status, as the problem has changed
        ResultStatusText = Nothing

        ' set focus on the answer line box.
        AnswerTextBox.Focus()

        ' Update the answer line label and carry box visibility, checkbox has been changed.
        UpdateAnswerLineTextBoxes()

    End Sub

    Private Sub TextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Carry1TextBox.Enter, Carry2TextBox.Enter
        ResultStatusText = Nothing
    End Sub

#End Region

#Region " IProblem Implementation "

    ' Public correct PROBLEM and ANSWER.
    Public ReadOnly Property CorrectProblemAndAnswer() As String Implements ProblemInterface.CorrectProblemAndAnswer
        Get
            ' Built from the labels currently shown. After a correct answer these already hold
            ' the next problem, e.g. "40 + 11 = 51" rather than the one just solved.
            CorrectProblemAndAnswer = TopNumberLabel.Text & " + " & BottomNumberLabel.Text & " = " & DetermineRealAnswer()
        End Get
    End Property

    ' Public Enabled state.
    Public Property Enabled() As Boolean Implements ProblemInterface.Enabled
        Get
            ' Only AnswerTextBox is reported. The setter changes the listed child controls and
            ' leaves MyBase.Enabled as it was.
            Return AnswerTextBox.Enabled
        End Get
        Set(ByVal Value As Boolean)

            ' Enable/disable the following controls.
            AnswerTextBox.Enabled = Value
            Carry1TextBox.Enabled = Value
            Carry2TextBox.Enabled = Value
            NumberOfDigitsComboBox.Enabled = Value
            NumberOfDigitsLabel.Enabled = Value
            ShowCarryBoxesCheckBox.Enabled = Value
            CheckButton.Enabled = Value

            ' Set focus to the parent control.
            If Value = True Then Focus()

        End Set
    End Property

    ' Public CorrectAnswer
    Public ReadOnly Property IsCorrectAnswer() As Boolean Implements ProblemInterface.IsCorrectAnswer
        Get
            ' One-shot flag: reading it returns the value and clears it, so a second read
            ' without a new check returns False.
            IsCorrectAnswer = CorrectAnswer
            CorrectAnswer = False
        End Get
    End Property

    ' Public WrongAnswer
    Public ReadOnly Property IsWrongAnswer() As Boolean Implements ProblemInterface.IsWrongAnswer
        Get
            ' One-shot flag like IsCorrectAnswer. A wrong answer does not advance the problem,
            ' so each retry sets it again.
            IsWrongAnswer = WrongAnswer
            WrongAnswer = False
        End Get

    End Property

    ' Public ResetProblem
    Public Sub Reset() Implements ProblemInterface.Reset

        ' Reset moves on to the next problem in the list; it does not return to the first one.
        ResultStatusText = ""

        'Generate next problem
        GenerateProblem()

        ClearAnswerLineTextBoxes()

    End Sub

    Public Sub Clear() Implements ProblemInterface.Clear

        ' Clear the result status and textboxes.
        ResultStatusText = Nothing
        ClearAnswerLineTextBoxes()

    End Sub

    ' Public ResultStatusText
    Public Property ResultStatusText() As String Implements ProblemInterface.ResultStatusText
        Get
            Return ResultStatus.Text
        End Get
        Set(ByVal Value As String)
            ResultStatus.Text = Value
        End Set
    End Property

    ' Public Problem and Answer entered by user.
    Public ReadOnly Property UsersProblemAndAnswer() As String Implements ProblemInterface.UsersProblemAndAnswer
        Get
            Return ProblemAndAnswer
        End Get
    End Property

    ' Public Visible state.
    Public Property Visible() As Boolean Implements ProblemInterface.Visible
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)

            MyBase.Visible = Value

        End Set
    End Property

#End Region

End Class
