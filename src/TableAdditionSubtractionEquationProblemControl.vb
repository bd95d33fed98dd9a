' Base for table drill controls that pose "table operator number" problems in the Equation control
' and check the typed answer against the DetermineRealAnswer result supplied by each subclass.
' GenerateProblem walks a fixed cycle of ten table/second-number pairs, advancing ProblemNumber
' and wrapping back to zero. CheckButton_Click, reached by the button or by Enter through
' Equation_Invalidated, parses the answer, records the attempt text and sets the correct or wrong
' flag. A correct answer moves on to the next problem. The ProblemInterface members expose these
' flags and texts to the caller, and each flag read also resets it.
Partial Public MustInherit Class TableAdditionSubtractionEquationProblemControl : Implements ProblemInterface

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

		RandomNumber = New Random
		DirectionComboBox.Text = DIRECTION_RANDOM
		TableComboBox.Text = TYPE_RANDOM

		CorrectAnswer = False
		WrongAnswer = False
		' Starting at zero means the first problem posed is table 7 with second number 1.
		ProblemNumber = 0

		GenerateProblem()
	End Sub

	' Direction
	Protected Const DIRECTION_HORIZONTAL As String = "Horizontal"
	Protected Const DIRECTION_VERTICAL As String = "Vertical"
	Protected Const DIRECTION_RANDOM As String = "Random"

	' Type
	Protected Const TYPE_RANDOM As String = "Random"

	' Default Numbers for problem generation.
	Protected NumberArray() As String = {"1", "6", "3", "8", "4", "5", "1", "2", "1", "2"}
	Protected ProblemNumber As Integer
	Protected CorrectAnswer As Boolean
	Protected WrongAnswer As Boolean
	Protected ProblemAndAnswer As String
	Protected RandomNumber As Random
	Protected CurrentTable As String ' Current table the student is practicing.

	Protected Sub ClearAnswerLineTextBox()
		Equation.ClearAnswer()
		Equation.Focus()
	End Sub

	Protected MustOverride Function DetermineRealAnswer() As Integer

	''' <summary>
	''' ProblemNumber selects both the table and NumberArray's entry, so the two stay paired. For
	''' example, ProblemNumber 3 gives 9 and "8", and the counter then moves to 4.
	''' </summary>
	Protected Overridable Sub GenerateProblem()
		If ProblemNumber = 0 Then
			TableComboBox.Text = "7"
		ElseIf ProblemNumber = 1 Then
			TableComboBox.Text = "7"
		ElseIf ProblemNumber = 2 Then
			TableComboBox.Text = "7"
		ElseIf ProblemNumber = 3 Then
			TableComboBox.Text = "9"
		ElseIf ProblemNumber = 4 Then
			TableComboBox.Text = "9"
		ElseIf ProblemNumber = 5 Then
			TableComboBox.Text = "9"
		ElseIf ProblemNumber = 6 Then
			TableComboBox.Text = "3"
		ElseIf ProblemNumber = 7 Then
			TableComboBox.Text = "3"
		ElseIf ProblemNumber = 8 Then
			TableComboBox.Text = "10"
		ElseIf ProblemNumber = 9 Then
			TableComboBox.Text = "8"
		End If

		' The table chosen above overwrites any user choice made in TableComboBox before it is
		' copied here.
		CurrentTable = TableComboBox.Text

		' If the student wants to practice a random table then a random number is generated
		' for the problem.
		If CurrentTable = TYPE_RANDOM Then Equation.FirstNumber = RandomNumber.Next(1, 11) _
		 Else Equation.FirstNumber = CurrentTable
		Equation.SecondNumber = NumberArray(ProblemNumber)

		' If the student wants the direction of the problems to vary then a vertical/ 
		' horizontal problem is selected randomly.
		If DirectionComboBox.Text = DIRECTION_RANDOM Then Equation.Horizontal = RandomNumber.Next(0, 2)

		' To get rid of previous answers or focus rectangles the line text box must
		' be cleared.
		ClearAnswerLineTextBox()

		ProblemNumber += 1
		' NumberArray has ten entries, so after problem index 9 the cycle restarts at index 0.
		' This keeps the next NumberArray lookup in range.
		If ProblemNumber = NumberArray.Length Then ProblemNumber = 0
	End Sub

	Protected Sub CheckButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton.Click
		Dim UserAnswer, Answer As Integer
		Try

			' Integer.Parse throws on text that is not a whole number, including an empty answer, and
			' the Catch below sorts the two cases apart.
			UserAnswer = Integer.Parse(Equation.Answer)
			Answer = DetermineRealAnswer()
			' This is built before GenerateProblem runs, so it records the problem the student
			' actually answered. It does not describe the next problem.
			ProblemAndAnswer = Equation.FirstNumber & " " & Equation.Operation & _
				" " & Equation.SecondNumber & " = " & Equation.Answer
			If Answer = UserAnswer Then
				ResultStatusText = "Correct"
				CorrectAnswer = True
				' The next problem is generated only after a correct answer. A wrong answer leaves
				' the same problem in place for another try.
				GenerateProblem()
			Else
				ResultStatusText = "Incorrect"
				WrongAnswer = True
			End If
		Catch InputNotIntegerException As Exception
			' An empty answer simply clears the status. Any other unparsable text gets the
			' non-numeric message.
			If Equation.Answer.Length = 0 Then
				ResultStatusText = Nothing
			Else
				ResultStatusText = "Answer can not contain letters (non-numeric characters)"
			End If
		Finally
			Equation.Focus()

			Invalidate()
		End Try
	End Sub

	Protected Sub DirectionComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DirectionComboBox.SelectedValueChanged
		If DirectionComboBox.Text = DIRECTION_HORIZONTAL Then
			Equation.Horizontal = True
		ElseIf DirectionComboBox.Text = DIRECTION_VERTICAL Then
			Equation.Horizontal = False
		End If
		Equation.Focus()
	End Sub

	Protected Sub FutureChange_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TableComboBox.SelectedValueChanged
		Equation.Focus()
	End Sub

	Protected Sub Equation_Invalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles Equation.Invalidated
		ResultStatusText = Nothing
		' Any repaint of Equation clears the status. When it reports Enter, the check runs with
		' Nothing arguments, which CheckButton_Click never reads.
		If Equation.IsEnterPressed Then CheckButton_Click(Nothing, Nothing)
	End Sub

#Region " ProblemInterface Members "

	Public Sub Clear() Implements ProblemInterface.Clear
		ResultStatusText = Nothing
		ClearAnswerLineTextBox()
	End Sub

	''' <summary>
	''' This is computed from whatever problem Equation currently holds. After a correct check, that
	''' is already the next problem.
	''' </summary>
	Public ReadOnly Property CorrectProblemAndAnswer() As String Implements ProblemInterface.CorrectProblemAndAnswer
		Get
			Return Equation.FirstNumber & " " & Equation.Operation & " " & _
				Equation.SecondNumber & " = " & DetermineRealAnswer()
		End Get
	End Property

	Public Property Enabled() As Boolean Implements ProblemInterface.Enabled
		Get
			Return Equation.Enabled
		End Get
		Set(ByVal Value As Boolean)
			Equation.Enabled = Value
			TableComboBox.Enabled = False
			DirectionComboBox.Enabled = Value
			CheckButton.Enabled = Value

			If Value Then Focus()
		End Set
	End Property

	''' <summary>
	''' The read clears the flag, so each correct check is reported to the caller once.
	''' IsWrongAnswer works the same way.
	''' </summary>
	Public ReadOnly Property IsCorrectAnswer() As Boolean Implements ProblemInterface.IsCorrectAnswer
		Get
			Dim ReturnValue As Boolean = CorrectAnswer
			CorrectAnswer = False
			Return ReturnValue
		End Get
	End Property

	Public ReadOnly Property IsWrongAnswer() As Boolean Implements ProblemInterface.IsWrongAnswer
		Get
			Dim ReturnValue As Boolean = WrongAnswer
			WrongAnswer = False
			Return ReturnValue
		End Get
	End Property

	''' <summary>
	''' GenerateProblem already clears the answer line, so calling ClearAnswerLineTextBox here
	''' repeats that step.
	''' </summary>
	Public Sub Reset() Implements ProblemInterface.Reset
		ResultStatusText = Nothing
		GenerateProblem()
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

	''' <summary>
	''' This holds the text of the last checked attempt, whether right or wrong. It stays Nothing
	''' until the first answer parses as an integer.
	''' </summary>
	Public ReadOnly Property UsersProblemAndAnswer() As String Implements ProblemInterface.UsersProblemAndAnswer
		Get
			Return ProblemAndAnswer
		End Get
	End Property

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
