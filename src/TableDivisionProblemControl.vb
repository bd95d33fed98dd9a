Public Class TableDivisionProblemControl
    Inherits TableMultiplicationDivisionEquationProblemControl

    ''' <summary>
    ''' The base constructor has already run this class's GenerateProblem, so the first problem
    ''' exists before the division sign is set here.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        MyBase.Equation.Operation = "÷"
    End Sub

    Protected Overrides Function DetermineRealAnswer() As Integer
        ' Integer division loses nothing here, because GenerateProblem always makes FirstNumber a
        ' multiple of SecondNumber. The table is never zero.
        Return CInt(MyBase.Equation.FirstNumber) \ CInt(MyBase.Equation.SecondNumber)
    End Function

    Protected Overrides Sub GenerateProblem()
        'Get the table number that handles the answers
        If ProblemNumber = 0 Then
            MyBase.TableComboBox.Text = "11"
        ElseIf ProblemNumber = 1 Then
            MyBase.TableComboBox.Text = "11"
        ElseIf ProblemNumber = 2 Then
            MyBase.TableComboBox.Text = "11"
        ElseIf ProblemNumber = 3 Then
            MyBase.TableComboBox.Text = "9"
        ElseIf ProblemNumber = 4 Then
            MyBase.TableComboBox.Text = "9"
        ElseIf ProblemNumber = 5 Then
            MyBase.TableComboBox.Text = "9"
        ElseIf ProblemNumber = 6 Then
            MyBase.TableComboBox.Text = "3"
        ElseIf ProblemNumber = 7 Then
            MyBase.TableComboBox.Text = "7"
        ElseIf ProblemNumber = 8 Then
            MyBase.TableComboBox.Text = "12"
        ElseIf ProblemNumber = 9 Then
            MyBase.TableComboBox.Text = "8"
        End If
        MyBase.CurrentTable = MyBase.TableComboBox.Text

        'Figure out which table to use
        Dim tableToUse As Integer
        ' Next(1, 13) excludes 13, so the table is 1 to 12.
        If MyBase.CurrentTable = TYPE_RANDOM Then
            'Determine the table to use when the Type is Random
            tableToUse = MyBase.RandomNumber.Next(1, 13)
        Else
            'Otherwise, just get the table number from the Type combobox
            tableToUse = MyBase.CurrentTable
        End If

        'Ex: 11 [1] /[2] 2 *[3] 11 = 22[4] = 2
        'Ex: 7 [1] /[2] 2 *[3] 7 = 14[4] = 2 remainder 2
        'Ex: 11 [1] /[2] 3 *[3] 11 = 33[4] = 3
        'Ex: 2 [1] /[2] 3 *[3] 2 = 6[4] = 3

        ' For slot 0 the entry is "9" and the table is 11, so this gives 99 ÷ 11 = 9.
        MyBase.Equation.FirstNumber = CInt(NumberArray(ProblemNumber)) * tableToUse
        MyBase.Equation.SecondNumber = tableToUse

        'Get the Direction
        If MyBase.DirectionComboBox.Text = TYPE_RANDOM Then
            'Randomly generate horizontal or vertical
            MyBase.Equation.Horizontal = CBool(MyBase.RandomNumber.Next(0, 2))
        End If

        'Clear the answer line
        ClearAnswerLineTextBox()

        'Increase the current problem number
        ProblemNumber += 1
        ' The ten slots line up with the ten NumberArray entries.
        If ProblemNumber = NumberArray.Length Then
            ProblemNumber = 0
        End If
    End Sub


End Class
