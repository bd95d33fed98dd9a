Partial Class TableAdditionSubtractionEquationProblemControl
	Inherits System.Windows.Forms.UserControl

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents ResultStatus As System.Windows.Forms.Label
	Friend WithEvents CheckButton As System.Windows.Forms.Button
	Friend WithEvents TableLabel As System.Windows.Forms.Label
	Friend WithEvents TableComboBox As System.Windows.Forms.ComboBox
	Friend WithEvents DirectionComboBox As System.Windows.Forms.ComboBox
	Friend WithEvents DirectionLabel As System.Windows.Forms.Label
	Friend WithEvents Equation As EquationControl

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.ResultStatus = New System.Windows.Forms.Label
		Me.TableLabel = New System.Windows.Forms.Label
		Me.TableComboBox = New System.Windows.Forms.ComboBox
		Me.CheckButton = New System.Windows.Forms.Button
		Me.Equation = New EquationControl
		Me.DirectionComboBox = New System.Windows.Forms.ComboBox
		Me.DirectionLabel = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'ResultStatus
		'
		Me.ResultStatus.BackColor = System.Drawing.Color.Transparent
		Me.ResultStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ResultStatus.ForeColor = System.Drawing.Color.Red
		Me.ResultStatus.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
		Me.ResultStatus.Location = New System.Drawing.Point(8, 216)
		Me.ResultStatus.Name = "ResultStatus"
		Me.ResultStatus.Size = New System.Drawing.Size(208, 56)
		Me.ResultStatus.TabIndex = 0
		'
		'TableLabel
		'
		Me.TableLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TableLabel.Location = New System.Drawing.Point(8, 8)
		Me.TableLabel.Name = "TableLabel"
		Me.TableLabel.Size = New System.Drawing.Size(48, 23)
		Me.TableLabel.TabIndex = 0
		Me.TableLabel.Text = "Table"
		'
		'TableComboBox
		'
		Me.TableComboBox.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TableComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.TableComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TableComboBox.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "Random"})
		Me.TableComboBox.Location = New System.Drawing.Point(8, 28)
		Me.TableComboBox.MaxDropDownItems = 11
		Me.TableComboBox.Name = "TableComboBox"
		Me.TableComboBox.Size = New System.Drawing.Size(80, 21)
		Me.TableComboBox.TabIndex = 0
		Me.TableComboBox.TabStop = False
		'
		'CheckButton
		'
		Me.CheckButton.BackColor = System.Drawing.SystemColors.ControlDark
		Me.CheckButton.Cursor = System.Windows.Forms.Cursors.Hand
		Me.CheckButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CheckButton.Location = New System.Drawing.Point(232, 96)
		Me.CheckButton.Name = "CheckButton"
		Me.CheckButton.Size = New System.Drawing.Size(96, 40)
		Me.CheckButton.TabIndex = 0
		Me.CheckButton.TabStop = False
		Me.CheckButton.Text = "Check"
		'
		'Equation
		'
		Me.Equation.FirstNumber = "10"
		Me.Equation.Horizontal = False
		Me.Equation.Location = New System.Drawing.Point(128, 32)
		Me.Equation.Name = "Equation"
		Me.Equation.Operation = "+"
		Me.Equation.SecondNumber = "1"
		Me.Equation.Size = New System.Drawing.Size(208, 136)
		Me.Equation.TabIndex = 1
		'
		'DirectionComboBox
		'
		Me.DirectionComboBox.Cursor = System.Windows.Forms.Cursors.Hand
		Me.DirectionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.DirectionComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DirectionComboBox.Items.AddRange(New Object() {DIRECTION_HORIZONTAL, DIRECTION_VERTICAL, "Random"})
		Me.DirectionComboBox.Location = New System.Drawing.Point(8, 88)
		Me.DirectionComboBox.MaxDropDownItems = 6
		Me.DirectionComboBox.Name = "DirectionComboBox"
		Me.DirectionComboBox.Size = New System.Drawing.Size(80, 21)
		Me.DirectionComboBox.TabIndex = 0
		Me.DirectionComboBox.TabStop = False
		'
		'DirectionLabel
		'
		Me.DirectionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DirectionLabel.Location = New System.Drawing.Point(8, 64)
		Me.DirectionLabel.Name = "DirectionLabel"
		Me.DirectionLabel.Size = New System.Drawing.Size(72, 23)
		Me.DirectionLabel.TabIndex = 0
		Me.DirectionLabel.Text = "Direction"
		'
		'TableAdditionSubtractionEquationProblemControl
		'
		Me.Controls.Add(Me.DirectionComboBox)
		Me.Controls.Add(Me.DirectionLabel)
		Me.Controls.Add(Me.TableComboBox)
		Me.Controls.Add(Me.ResultStatus)
		Me.Controls.Add(Me.TableLabel)
		Me.Controls.Add(Me.CheckButton)
		Me.Controls.Add(Me.Equation)
		Me.Name = "TableAdditionSubtractionEquationProblemControl"
		Me.Size = New System.Drawing.Size(368, 336)
		Me.ResumeLayout(False)

	End Sub

End Class
