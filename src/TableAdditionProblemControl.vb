Partial Public Class TableAdditionProblemControl

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

		Equation.Operation = "+"

	End Sub

	''' <summary>
	''' Number strings convert with CInt, so "7" and "1" give 8.
	''' </summary>
	Protected Overrides Function DetermineRealAnswer() As Integer
		Return CInt(Equation.FirstNumber) + CInt(Equation.SecondNumber)
	End Function
End Class
