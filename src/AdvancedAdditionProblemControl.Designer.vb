Partial Public Class AdvancedAdditionProblemControl
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents ShowCarryBoxesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ResultStatus As System.Windows.Forms.Label
    Friend WithEvents NumberOfDigitsLabel As System.Windows.Forms.Label
    Friend WithEvents NumberOfDigitsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CheckButton As System.Windows.Forms.Button
    Friend WithEvents Carry1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Carry2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SignLabel As System.Windows.Forms.Label
    Friend WithEvents BottomNumberLabel As System.Windows.Forms.Label
    Friend WithEvents Line1Label As System.Windows.Forms.Label
    Friend WithEvents TopNumberLabel As System.Windows.Forms.Label
    Friend WithEvents AnswerTextBox As System.Windows.Forms.TextBox

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ShowCarryBoxesCheckBox = New System.Windows.Forms.CheckBox()
        Me.ResultStatus = New System.Windows.Forms.Label()
        Me.NumberOfDigitsLabel = New System.Windows.Forms.Label()
        Me.NumberOfDigitsComboBox = New System.Windows.Forms.ComboBox()
        Me.CheckButton = New System.Windows.Forms.Button()
        Me.AnswerTextBox = New System.Windows.Forms.TextBox()
        Me.Carry1TextBox = New System.Windows.Forms.TextBox()
        Me.Carry2TextBox = New System.Windows.Forms.TextBox()
        Me.SignLabel = New System.Windows.Forms.Label()
        Me.BottomNumberLabel = New System.Windows.Forms.Label()
        Me.Line1Label = New System.Windows.Forms.Label()
        Me.TopNumberLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ShowCarryBoxesCheckBox
        '
        Me.ShowCarryBoxesCheckBox.Checked = True
        Me.ShowCarryBoxesCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowCarryBoxesCheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShowCarryBoxesCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowCarryBoxesCheckBox.Location = New System.Drawing.Point(8, 64)
        Me.ShowCarryBoxesCheckBox.Name = "ShowCarryBoxesCheckBox"
        Me.ShowCarryBoxesCheckBox.Size = New System.Drawing.Size(152, 20)
        Me.ShowCarryBoxesCheckBox.TabIndex = 0
        Me.ShowCarryBoxesCheckBox.TabStop = False
        Me.ShowCarryBoxesCheckBox.Text = "Show Carry Boxes"
        '
        'ResultStatus
        '
        Me.ResultStatus.BackColor = System.Drawing.Color.Transparent
        Me.ResultStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultStatus.ForeColor = System.Drawing.Color.Red
        Me.ResultStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ResultStatus.Location = New System.Drawing.Point(8, 216)
        Me.ResultStatus.Name = "ResultStatus"
        Me.ResultStatus.Size = New System.Drawing.Size(208, 56)
        Me.ResultStatus.TabIndex = 0
        '
        'NumberOfDigitsLabel
        '
        Me.NumberOfDigitsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumberOfDigitsLabel.Location = New System.Drawing.Point(8, 8)
        Me.NumberOfDigitsLabel.Name = "NumberOfDigitsLabel"
        Me.NumberOfDigitsLabel.Size = New System.Drawing.Size(144, 16)
        Me.NumberOfDigitsLabel.TabIndex = 0
        Me.NumberOfDigitsLabel.Text = "Number of Digits"
        '
        'NumberOfDigitsComboBox
        '
        Me.NumberOfDigitsComboBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumberOfDigitsComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NumberOfDigitsComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumberOfDigitsComboBox.Items.AddRange(New Object() {"1 digit + 1 digit", "2 digit + 1 digit", "2 digit + 2 digit", "3 digit + 1 digit", "3 digit + 2 digit", "3 digit + 3 digit"})
        Me.NumberOfDigitsComboBox.Location = New System.Drawing.Point(8, 28)
        Me.NumberOfDigitsComboBox.MaxDropDownItems = 6
        Me.NumberOfDigitsComboBox.Name = "NumberOfDigitsComboBox"
        Me.NumberOfDigitsComboBox.Size = New System.Drawing.Size(112, 21)
        Me.NumberOfDigitsComboBox.TabIndex = 0
        Me.NumberOfDigitsComboBox.TabStop = False
        '
        'CheckButton
        '
        Me.CheckButton.BackColor = System.Drawing.SystemColors.ControlDark
        Me.CheckButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckButton.Location = New System.Drawing.Point(253, 168)
        Me.CheckButton.Name = "CheckButton"
        Me.CheckButton.Size = New System.Drawing.Size(96, 40)
        Me.CheckButton.TabIndex = 0
        Me.CheckButton.TabStop = False
        Me.CheckButton.Text = "Check"
        '
        'AnswerTextBox
        '
        Me.AnswerTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnswerTextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.AnswerTextBox.Location = New System.Drawing.Point(253, 112)
        Me.AnswerTextBox.MaxLength = 5
        Me.AnswerTextBox.Name = "AnswerTextBox"
        Me.AnswerTextBox.Size = New System.Drawing.Size(96, 44)
        Me.AnswerTextBox.TabIndex = 0
        Me.AnswerTextBox.Text = ""
        Me.AnswerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Carry1TextBox
        '
        Me.Carry1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carry1TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Carry1TextBox.Location = New System.Drawing.Point(309, 8)
        Me.Carry1TextBox.MaxLength = 1
        Me.Carry1TextBox.Name = "Carry1TextBox"
        Me.Carry1TextBox.Size = New System.Drawing.Size(13, 20)
        Me.Carry1TextBox.TabIndex = 0
        Me.Carry1TextBox.TabStop = False
        Me.Carry1TextBox.Text = ""
        '
        'Carry2TextBox
        '
        Me.Carry2TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carry2TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Carry2TextBox.Location = New System.Drawing.Point(293, 8)
        Me.Carry2TextBox.MaxLength = 1
        Me.Carry2TextBox.Name = "Carry2TextBox"
        Me.Carry2TextBox.Size = New System.Drawing.Size(13, 20)
        Me.Carry2TextBox.TabIndex = 0
        Me.Carry2TextBox.TabStop = False
        Me.Carry2TextBox.Text = ""
        '
        'SignLabel
        '
        Me.SignLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignLabel.Location = New System.Drawing.Point(261, 64)
        Me.SignLabel.Name = "SignLabel"
        Me.SignLabel.Size = New System.Drawing.Size(16, 32)
        Me.SignLabel.TabIndex = 0
        Me.SignLabel.Text = "+"
        Me.SignLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BottomNumberLabel
        '
        Me.BottomNumberLabel.BackColor = System.Drawing.Color.Transparent
        Me.BottomNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BottomNumberLabel.Location = New System.Drawing.Point(269, 62)
        Me.BottomNumberLabel.Name = "BottomNumberLabel"
        Me.BottomNumberLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BottomNumberLabel.Size = New System.Drawing.Size(80, 37)
        Me.BottomNumberLabel.TabIndex = 0
        Me.BottomNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line1Label
        '
        Me.Line1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line1Label.Location = New System.Drawing.Point(245, 75)
        Me.Line1Label.Name = "Line1Label"
        Me.Line1Label.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line1Label.Size = New System.Drawing.Size(112, 37)
        Me.Line1Label.TabIndex = 0
        Me.Line1Label.Text = "______"
        Me.Line1Label.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TopNumberLabel
        '
        Me.TopNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopNumberLabel.Location = New System.Drawing.Point(269, 30)
        Me.TopNumberLabel.Name = "TopNumberLabel"
        Me.TopNumberLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TopNumberLabel.Size = New System.Drawing.Size(80, 37)
        Me.TopNumberLabel.TabIndex = 0
        Me.TopNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AdvancedAdditionProblemControl
        '
        Me.Controls.Add(Me.NumberOfDigitsComboBox)
        Me.Controls.Add(Me.ShowCarryBoxesCheckBox)
        Me.Controls.Add(Me.ResultStatus)
        Me.Controls.Add(Me.NumberOfDigitsLabel)
        Me.Controls.Add(Me.CheckButton)
        Me.Controls.Add(Me.AnswerTextBox)
        Me.Controls.Add(Me.Carry1TextBox)
        Me.Controls.Add(Me.Carry2TextBox)
        Me.Controls.Add(Me.SignLabel)
        Me.Controls.Add(Me.BottomNumberLabel)
        Me.Controls.Add(Me.Line1Label)
        Me.Controls.Add(Me.TopNumberLabel)
        Me.Name = "AdvancedAdditionProblemControl"
        Me.Size = New System.Drawing.Size(368, 336)
        Me.ResumeLayout(False)

    End Sub

End Class
