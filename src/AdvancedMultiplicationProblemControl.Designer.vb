Partial Class AdvancedMultiplicationProblemControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AnswerLine3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Carry6TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Carry5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Carry3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Carry4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ShowCarryBoxesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ResultStatus As System.Windows.Forms.Label
    Friend WithEvents NumberOfDigitsLabel As System.Windows.Forms.Label
    Friend WithEvents NumberOfDigitsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CheckButton As System.Windows.Forms.Button
    Friend WithEvents Line2Label As System.Windows.Forms.Label
    Friend WithEvents AnswerLine2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AnswerLine1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Carry1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Carry2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SignLabel As System.Windows.Forms.Label
    Friend WithEvents BottomNumberLabel As System.Windows.Forms.Label
    Friend WithEvents Line1Label As System.Windows.Forms.Label
    Friend WithEvents TopNumberLabel As System.Windows.Forms.Label
    Friend WithEvents AnswerLineFinalTextBox As System.Windows.Forms.TextBox

    '   Control initializations.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.AnswerLine3TextBox = New System.Windows.Forms.TextBox
        Me.Carry6TextBox = New System.Windows.Forms.TextBox
        Me.Carry5TextBox = New System.Windows.Forms.TextBox
        Me.Carry3TextBox = New System.Windows.Forms.TextBox
        Me.Carry4TextBox = New System.Windows.Forms.TextBox
        Me.ShowCarryBoxesCheckBox = New System.Windows.Forms.CheckBox
        Me.ResultStatus = New System.Windows.Forms.Label
        Me.NumberOfDigitsLabel = New System.Windows.Forms.Label
        Me.NumberOfDigitsComboBox = New System.Windows.Forms.ComboBox
        Me.CheckButton = New System.Windows.Forms.Button
        Me.Line2Label = New System.Windows.Forms.Label
        Me.AnswerLineFinalTextBox = New System.Windows.Forms.TextBox
        Me.AnswerLine2TextBox = New System.Windows.Forms.TextBox
        Me.AnswerLine1TextBox = New System.Windows.Forms.TextBox
        Me.Carry1TextBox = New System.Windows.Forms.TextBox
        Me.Carry2TextBox = New System.Windows.Forms.TextBox
        Me.SignLabel = New System.Windows.Forms.Label
        Me.BottomNumberLabel = New System.Windows.Forms.Label
        Me.Line1Label = New System.Windows.Forms.Label
        Me.TopNumberLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'AnswerLine3TextBox
        '
        Me.AnswerLine3TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnswerLine3TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnswerLine3TextBox.Location = New System.Drawing.Point(231, 232)
        Me.AnswerLine3TextBox.MaxLength = 6
        Me.AnswerLine3TextBox.Name = "AnswerLine3TextBox"
        Me.AnswerLine3TextBox.Size = New System.Drawing.Size(115, 44)
        Me.AnswerLine3TextBox.TabIndex = 0
        Me.AnswerLine3TextBox.TabStop = False
        Me.AnswerLine3TextBox.Text = ""
        Me.AnswerLine3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Carry6TextBox
        '
        Me.Carry6TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carry6TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Carry6TextBox.Location = New System.Drawing.Point(235, 202)
        Me.Carry6TextBox.MaxLength = 1
        Me.Carry6TextBox.Name = "Carry6TextBox"
        Me.Carry6TextBox.Size = New System.Drawing.Size(13, 20)
        Me.Carry6TextBox.TabIndex = 0
        Me.Carry6TextBox.TabStop = False
        Me.Carry6TextBox.Text = ""
        '
        'Carry5TextBox
        '
        Me.Carry5TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carry5TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Carry5TextBox.Location = New System.Drawing.Point(251, 152)
        Me.Carry5TextBox.MaxLength = 1
        Me.Carry5TextBox.Name = "Carry5TextBox"
        Me.Carry5TextBox.Size = New System.Drawing.Size(13, 20)
        Me.Carry5TextBox.TabIndex = 0
        Me.Carry5TextBox.TabStop = False
        Me.Carry5TextBox.Text = ""
        '
        'Carry3TextBox
        '
        Me.Carry3TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carry3TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Carry3TextBox.Location = New System.Drawing.Point(293, 108)
        Me.Carry3TextBox.MaxLength = 1
        Me.Carry3TextBox.Name = "Carry3TextBox"
        Me.Carry3TextBox.Size = New System.Drawing.Size(13, 20)
        Me.Carry3TextBox.TabIndex = 0
        Me.Carry3TextBox.TabStop = False
        Me.Carry3TextBox.Text = ""
        '
        'Carry4TextBox
        '
        Me.Carry4TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carry4TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Carry4TextBox.Location = New System.Drawing.Point(277, 108)
        Me.Carry4TextBox.MaxLength = 1
        Me.Carry4TextBox.Name = "Carry4TextBox"
        Me.Carry4TextBox.Size = New System.Drawing.Size(13, 20)
        Me.Carry4TextBox.TabIndex = 0
        Me.Carry4TextBox.TabStop = False
        Me.Carry4TextBox.Text = ""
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
        Me.NumberOfDigitsLabel.Size = New System.Drawing.Size(144, 23)
        Me.NumberOfDigitsLabel.TabIndex = 0
        Me.NumberOfDigitsLabel.Text = "Number of Digits"
        '
        'NumberOfDigitsComboBox
        '
        Me.NumberOfDigitsComboBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumberOfDigitsComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NumberOfDigitsComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumberOfDigitsComboBox.Items.AddRange(New Object() {PROBLEM_1_BY_1, PROBLEM_2_BY_1, PROBLEM_2_BY_2, PROBLEM_3_BY_1, PROBLEM_3_BY_2, PROBLEM_3_BY_3})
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
        Me.CheckButton.Location = New System.Drawing.Point(120, 286)
        Me.CheckButton.Name = "CheckButton"
        Me.CheckButton.Size = New System.Drawing.Size(96, 40)
        Me.CheckButton.TabIndex = 0
        Me.CheckButton.TabStop = False
        Me.CheckButton.Text = "Check"
        '
        'Line2Label
        '
        Me.Line2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line2Label.Location = New System.Drawing.Point(213, 277)
        Me.Line2Label.Name = "Line2Label"
        Me.Line2Label.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line2Label.Size = New System.Drawing.Size(144, 10)
        Me.Line2Label.TabIndex = 0
        Me.Line2Label.Text = "_______"
        Me.Line2Label.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'AnswerLineFinalTextBox
        '
        Me.AnswerLineFinalTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnswerLineFinalTextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.AnswerLineFinalTextBox.Location = New System.Drawing.Point(231, 284)
        Me.AnswerLineFinalTextBox.MaxLength = 6
        Me.AnswerLineFinalTextBox.Name = "AnswerLineFinalTextBox"
        Me.AnswerLineFinalTextBox.Size = New System.Drawing.Size(115, 44)
        Me.AnswerLineFinalTextBox.TabIndex = 0
        Me.AnswerLineFinalTextBox.Text = ""
        Me.AnswerLineFinalTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AnswerLine2TextBox
        '
        Me.AnswerLine2TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnswerLine2TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnswerLine2TextBox.Location = New System.Drawing.Point(249, 180)
        Me.AnswerLine2TextBox.MaxLength = 5
        Me.AnswerLine2TextBox.Name = "AnswerLine2TextBox"
        Me.AnswerLine2TextBox.Size = New System.Drawing.Size(97, 44)
        Me.AnswerLine2TextBox.TabIndex = 0
        Me.AnswerLine2TextBox.TabStop = False
        Me.AnswerLine2TextBox.Text = ""
        Me.AnswerLine2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AnswerLine1TextBox
        '
        Me.AnswerLine1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnswerLine1TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnswerLine1TextBox.Location = New System.Drawing.Point(267, 128)
        Me.AnswerLine1TextBox.MaxLength = 4
        Me.AnswerLine1TextBox.Name = "AnswerLine1TextBox"
        Me.AnswerLine1TextBox.Size = New System.Drawing.Size(79, 44)
        Me.AnswerLine1TextBox.TabIndex = 0
        Me.AnswerLine1TextBox.TabStop = False
        Me.AnswerLine1TextBox.Text = ""
        Me.AnswerLine1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.SignLabel.Text = "x"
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
        Me.Line1Label.TextAlign = System.Drawing.ContentAlignment.BottomRight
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
        'AdvancedMultiplicationProblemControl
        '
        Me.Controls.Add(Me.NumberOfDigitsComboBox)
        Me.Controls.Add(Me.AnswerLine3TextBox)
        Me.Controls.Add(Me.Carry6TextBox)
        Me.Controls.Add(Me.Carry5TextBox)
        Me.Controls.Add(Me.Carry3TextBox)
        Me.Controls.Add(Me.Carry4TextBox)
        Me.Controls.Add(Me.ShowCarryBoxesCheckBox)
        Me.Controls.Add(Me.ResultStatus)
        Me.Controls.Add(Me.NumberOfDigitsLabel)
        Me.Controls.Add(Me.CheckButton)
        Me.Controls.Add(Me.AnswerLineFinalTextBox)
        Me.Controls.Add(Me.AnswerLine2TextBox)
        Me.Controls.Add(Me.AnswerLine1TextBox)
        Me.Controls.Add(Me.Carry1TextBox)
        Me.Controls.Add(Me.Carry2TextBox)
        Me.Controls.Add(Me.SignLabel)
        Me.Controls.Add(Me.BottomNumberLabel)
        Me.Controls.Add(Me.Line1Label)
        Me.Controls.Add(Me.TopNumberLabel)
        Me.Controls.Add(Me.Line2Label)
        Me.Name = "AdvancedMultiplicationProblemControl"
        Me.Size = New System.Drawing.Size(368, 336)
        Me.ResumeLayout(False)

    End Sub

End Class
