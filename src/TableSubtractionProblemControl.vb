Public Class TableSubtractionProblemControl
    Inherits TableAdditionSubtractionEquationProblemControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        MyBase.Equation.Operation = "-"
    End Sub

    ''' <summary>
    ''' The result is never negative, because GenerateProblem places the larger number first.
    ''' </summary>
    Protected Overrides Function DetermineRealAnswer() As Integer
        Return CInt(MyBase.Equation.FirstNumber) - CInt(MyBase.Equation.SecondNumber)
    End Function


    ''' <summary>
    ''' One branch sets the table for each slot 0 to 9. Any later slot keeps whatever table the
    ''' combobox already shows.
    ''' </summary>
    Protected Overrides Sub GenerateProblem()
        'Get the table based on what I think is pretty-ish
        If ProblemNumber = 0 Then
            MyBase.TableComboBox.Text = "7"
        ElseIf ProblemNumber = 1 Then
            MyBase.TableComboBox.Text = "7"
        ElseIf ProblemNumber = 2 Then
            MyBase.TableComboBox.Text = "7"
        ElseIf ProblemNumber = 3 Then
            MyBase.TableComboBox.Text = "9"
        ElseIf ProblemNumber = 4 Then
            MyBase.TableComboBox.Text = "9"
        ElseIf ProblemNumber = 5 Then
            MyBase.TableComboBox.Text = "9"
        ElseIf ProblemNumber = 6 Then
            MyBase.TableComboBox.Text = "3"
        ElseIf ProblemNumber = 7 Then
            MyBase.TableComboBox.Text = "3"
        ElseIf ProblemNumber = 8 Then
            MyBase.TableComboBox.Text = "10"
        ElseIf ProblemNumber = 9 Then
            MyBase.TableComboBox.Text = "8"
        End If
        MyBase.CurrentTable = MyBase.TableComboBox.Text

        'Figure out which table to use
        Dim tableToUse As Integer
        ' Next(1, 11) excludes 11, so random tables here run 1 to 10.
        If MyBase.CurrentTable = "Random" Then
            'Determine the table to use when the Type is Random
            tableToUse = MyBase.RandomNumber.Next(1, 11)
        Else
            'Otherwise, just get the table number from the Type combobox
            tableToUse = MyBase.CurrentTable
        End If
        Dim secondNumber As Integer = NumberArray(ProblemNumber)

        'Put the larger number first
        If tableToUse > secondNumber Then
            ' Putting the larger number first keeps the difference at zero or above. Table 7 with
            ' entry 3 gives 7 - 3 = 4, and with entry 12 gives 12 - 7 = 5. Equal values give 0.
            MyBase.Equation.FirstNumber = tableToUse
            MyBase.Equation.SecondNumber = secondNumber
        Else
            MyBase.Equation.FirstNumber = secondNumber
            MyBase.Equation.SecondNumber = tableToUse
        End If

        'Get the Direction
        If MyBase.DirectionComboBox.Text = "Random" Then
            'Randomly generate horizontal or vertical
            MyBase.Equation.Horizontal = CBool(MyBase.RandomNumber.Next(0, 2))
        End If

        'Clear the answer line
        ClearAnswerLineTextBox()

        'Increase the current problem number
        ProblemNumber += 1
        ' This wraps at the length of NumberArray, so slots past 9 are reached only if the array
        ' is longer than ten.
        If ProblemNumber = NumberArray.Length Then
            ProblemNumber = 0
        End If
    End Sub

End Class
