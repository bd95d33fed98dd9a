''' <summary>
''' This is the shared table drill. Subclasses supply DetermineRealAnswer and may replace
''' GenerateProblem, and the host reads results through ProblemInterface.
''' </summary>
Public MustInherit Class TableMultiplicationDivisionEquationProblemControl
    Inherits System.Windows.Forms.UserControl
    Implements ProblemInterface

    'Declare constants that make comparing the values easier in the code
    Protected Const DIRECTION_HORIZONTAL As String = "Horizontal"
    Protected Const DIRECTION_VERTICAL As String = "Vertical"
    Protected Const DIRECTION_RANDOM As String = "Random"
    ''' <summary>
    ''' DIRECTION_RANDOM and TYPE_RANDOM hold the same text, and GenerateProblem tests the direction
    ''' box against TYPE_RANDOM. Both must stay equal and must match the combobox items.
    ''' </summary>
    Protected Const TYPE_RANDOM As String = "Random"

    'Defines the array with all the numbers used in this class (10 numbers)
    Protected NumberArray() As String = {"9", "6", "3", "8", "4", "12", "11", "7", "10", "2"}

    'Defines the current problem number
    Protected ProblemNumber As Integer

    'Flags which define if the user entered a correct or wrong answer 
    Protected CorrectAnswer As Boolean
    ''' <summary>
    ''' Each flag is cleared only by its own getter, so after a wrong answer and then a correct one
    ''' both are True until read.
    ''' </summary>
    Protected WrongAnswer As Boolean

    'Define the problem and the users answer
    Protected ProblemAndAnswer As String

    'Defines the random number class used for all randome numbers needed in this class
    Protected RandomNumber As Random

    'Defines the current table
    Protected CurrentTable As String

    ''' <summary>
    ''' RandomNumber and both combobox defaults must be set before GenerateProblem, which reads
    ''' them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        RandomNumber = New Random

        'Load the direction combobox with the default value of "Random"
        Me.DirectionComboBox.Text = DIRECTION_RANDOM

        'Load the combobox with the default value of Random
        Me.TableComboBox.Text = TYPE_RANDOM

        'Set the flags for correct and wrong answers to the default value of false.
        CorrectAnswer = False
        WrongAnswer = False

        'Set the problem number to zero and generate the first problem
        ProblemNumber = 0
        ' An overriding GenerateProblem runs here, before the subclass constructor's own
        ' statements.
        GenerateProblem()
    End Sub

    ''' <summary>
    ''' This computes the expected answer from the numbers Equation shows now.
    ''' </summary>
    Protected MustOverride Function DetermineRealAnswer() As Integer

#Region " Control Generated Events "

    Protected Sub CheckButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton.Click
        ' Integer.Parse throws on empty or non-numeric text, which lands in the Catch. Decimal text
        ' such as "21.6" throws too, rather than being rounded to a right answer.
        Try
            'Try parsing the users answer
            Dim userAnswer As Integer = Integer.Parse(Equation.Answer)

            'Figure out the correct answer
            Dim realAnswer As Integer = DetermineRealAnswer()

            'Since both were able to be parsed into Integers, the user entered
            '    numeric values and can go ahead and determine if the answer is right
            ProblemAndAnswer = Equation.FirstNumber & " " & Equation.Operation & " " & Equation.SecondNumber & " = " & Equation.Answer
            If realAnswer = userAnswer Then
                ResultStatusText = "Correct"
                CorrectAnswer = True
                ' ProblemAndAnswer was built first, so UsersProblemAndAnswer keeps the problem
                ' just answered while CorrectProblemAndAnswer now describes the new one.
                GenerateProblem()
            Else
                ResultStatusText = "Incorrect"
                ' The problem is kept, so the user can retry it.
                WrongAnswer = True
            End If
        Catch
            'If # 1 or # 2 can't be parsed into Integers, the user entered non-numeric values
            'Output a message based on if the reason for the nonnumeric entry is nothing being
            '     entered at all, or some nonnumeric characters entered.
            If Equation.Answer.Length = 0 Then
                ' An empty answer shows no message and sets neither flag.
                ResultStatusText = Nothing
            Else
                ResultStatusText = "Answer can not contain letters (non-numeric characters)"
            End If
        Finally
            'Focus the cursor on the answer line textbox and redraw this control
            ' so the background image is cleaned up
            Equation.Focus()
            Me.Invalidate()
        End Try


    End Sub

    ''' <summary>
    ''' A new table choice takes effect only when the next problem is generated.
    ''' </summary>
    Protected Sub FutureChange_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TableComboBox.SelectedValueChanged
        'Focus the cursor in the answer line textbox
        Equation.Focus()
    End Sub

    ''' <summary>
    ''' Choosing Random leaves the current orientation, and GenerateProblem picks a new one for each
    ''' problem.
    ''' </summary>
    Protected Sub DirectionComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DirectionComboBox.SelectedValueChanged
        'Figure out if the direction should be horizontal, vertical or random
        If DirectionComboBox.Text = DIRECTION_HORIZONTAL Then
            'Show the current equation in the horizontal view
            Equation.Horizontal = True
        ElseIf DirectionComboBox.Text = DIRECTION_VERTICAL Then
            'Show the current equation in the vertical view
            Equation.Horizontal = False
        End If

        'Focus the cursor in the answer line textbox
        Equation.Focus()
    End Sub

    Protected Sub Equation_Invalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles Equation.Invalidated
        'Clear the result status
        ResultStatusText = Nothing
        If Equation.IsEnterPressed Then
            ' CheckButton_Click uses neither argument, so Nothing is passed for both.
            CheckButton_Click(Nothing, Nothing)
        End If
    End Sub

#End Region

#Region " Generic Procedures "

    Protected Sub ClearAnswerLineTextBox()
        'Clear the answer line textbox
        Equation.ClearAnswer()
        'Focus the cursor on the equation
        Equation.Focus()
    End Sub

    Protected Overridable Sub GenerateProblem()
        'Get the table based on what I think is pretty-ish
        If ProblemNumber = 0 Then
            Me.TableComboBox.Text = "11"
        ElseIf ProblemNumber = 1 Then
            Me.TableComboBox.Text = "11"
        ElseIf ProblemNumber = 2 Then
            Me.TableComboBox.Text = "11"
        ElseIf ProblemNumber = 3 Then
            Me.TableComboBox.Text = "9"
        ElseIf ProblemNumber = 4 Then
            Me.TableComboBox.Text = "9"
        ElseIf ProblemNumber = 5 Then
            Me.TableComboBox.Text = "9"
        ElseIf ProblemNumber = 6 Then
            Me.TableComboBox.Text = "3"
        ElseIf ProblemNumber = 7 Then
            Me.TableComboBox.Text = "7"
        ElseIf ProblemNumber = 8 Then
            Me.TableComboBox.Text = "12"
        ElseIf ProblemNumber = 9 Then
            Me.TableComboBox.Text = "8"
        End If
        ' One branch runs for each slot 0 to 9 and replaces the user's table choice.
        Me.CurrentTable = Me.TableComboBox.Text

        'Figure out which table to use
        If Me.CurrentTable = TYPE_RANDOM Then
            'Determine the table to use when the Type is Random
            Equation.FirstNumber = RandomNumber.Next(1, 13)
        Else
            'Otherwise, just get the table number from the Type combobox
            Equation.FirstNumber = Me.CurrentTable
        End If
        ' Slot 0 gives table 11 and entry "9", so 11 x 9 = 99.
        Equation.SecondNumber = NumberArray(ProblemNumber)
        'Ex: 11 [1] x [2] 2 = 22
        'Ex: 7 [1] x [2] 2 = 14
        'Ex: 11 [1] x [2] 3 = 33
        'Ex: 2 [1] x [2] 3 = 6


        'Get the Direction
        If DirectionComboBox.Text = TYPE_RANDOM Then
            'Randomly generate horizontal or vertical
            Equation.Horizontal = CBool(RandomNumber.Next(0, 2))
        End If

        'Clear the answer line
        ClearAnswerLineTextBox()

        'Increase the current problem number
        Me.ProblemNumber += 1
        ' This wraps after ten problems, one per NumberArray entry.
        If Me.ProblemNumber = Me.NumberArray.Length Then
            Me.ProblemNumber = 0
        End If
    End Sub

    ''' <summary>
    ''' Unlike Reset, this keeps the current problem.
    ''' </summary>
    Public Sub Clear() Implements ProblemInterface.Clear
        'Reset the result status
        ResultStatusText = Nothing

        'Clear the answer line
        ClearAnswerLineTextBox()
    End Sub

    Public ReadOnly Property CorrectProblemAndAnswer() As String Implements ProblemInterface.CorrectProblemAndAnswer
        Get
            Return Equation.FirstNumber & " " & Equation.Operation & " " & Equation.SecondNumber & " = " & DetermineRealAnswer()
        End Get
    End Property

    ''' <summary>
    ''' Overloads hides the inherited Enabled, so only calls through this type or ProblemInterface
    ''' reach this setter.
    ''' </summary>
    Public Overloads Property Enabled() As Boolean Implements ProblemInterface.Enabled
        Get
            Return Equation.Enabled
        End Get
        Set(ByVal Value As Boolean)
            'Set the enabled property of all visual controls
            Equation.Enabled = Value
            ' The table combobox is disabled for either Value.
            TableComboBox.Enabled = False
            DirectionComboBox.Enabled = Value
            CheckButton.Enabled = Value

            'If this control is enabled...
            If Value Then
                'Focus on this control
                Me.Focus()
            End If
        End Set
    End Property

    Public ReadOnly Property IsCorrectAnswer() As Boolean Implements ProblemInterface.IsCorrectAnswer
        Get
            'Since the user entered the correct answer, as soon as this flag state has been read,
            '    set the CorrectAnswer to False until the next time the user enters the correct answer.
            '    This prevents a user from entering a correct answer and repeatedly play the
            '    good result sound.
            Dim lastCorrectAnswer As Boolean = CorrectAnswer
            CorrectAnswer = False
            Return lastCorrectAnswer
        End Get
    End Property

    Public ReadOnly Property IsWrongAnswer() As Boolean Implements ProblemInterface.IsWrongAnswer
        Get
            'Since the user entered the wrong answer, as soon as this flag state has been read,
            '    set the WrongAnswer to False until the next time the user enters a wrong answer.
            '    This prevents a user from entering a wrong answer and repeatedly play the wrong
            '    result sound.
            Dim lastWrongAnswer As Boolean = WrongAnswer
            WrongAnswer = False
            Return lastWrongAnswer
        End Get
    End Property

    ''' <summary>
    ''' This moves on to the next slot rather than repeating the current problem.
    ''' </summary>
    Public Sub Reset() Implements ProblemInterface.Reset
        'Reset the result status
        ResultStatusText = Nothing

        'Generate the next problem
        GenerateProblem()

        'Clear the answer line
        ClearAnswerLineTextBox()
    End Sub

    Public Property ResultStatusText() As String Implements ProblemInterface.ResultStatusText
        Get
            Return ResultStatus.Text
        End Get
        Set(ByVal Value As String)
            ResultStatus.Text = Value
        End Set
    End Property

    Public ReadOnly Property UsersProblemAndAnswer() As String Implements ProblemInterface.UsersProblemAndAnswer
        Get
            Return ProblemAndAnswer
        End Get
    End Property

    ''' <summary>
    ''' This passes straight through to the inherited Visible so ProblemInterface can expose it.
    ''' </summary>
    Public Overloads Property Visible() As Boolean Implements ProblemInterface.Visible
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property

#End Region


End Class
