''' <summary>
''' This uses the base GenerateProblem, so slot 0 gives table 11 times entry 9 = 99.
''' </summary>
Public Class TableMultiplicationProblemControl
    Inherits TableMultiplicationDivisionEquationProblemControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        MyBase.Equation.Operation = "x"
    End Sub

    Protected Overrides Function DetermineRealAnswer() As Integer
        Return CInt(MyBase.Equation.FirstNumber) * CInt(MyBase.Equation.SecondNumber)
    End Function


End Class
