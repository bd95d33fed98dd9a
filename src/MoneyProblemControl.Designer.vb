Partial Class MoneyProblemControl
    Inherits System.Windows.Forms.UserControl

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

    Friend WithEvents ResultStatus As System.Windows.Forms.Label
    Friend WithEvents CheckButton As System.Windows.Forms.Button
    Friend WithEvents AnswerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DollarLabel As System.Windows.Forms.Label
    Friend WithEvents MoneyPanel As System.Windows.Forms.Panel
    Friend WithEvents TypeOfProblemLabel As System.Windows.Forms.Label
    Friend WithEvents TypeOfProblemComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents QuestionLabel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ResultStatus = New System.Windows.Forms.Label()
        Me.TypeOfProblemLabel = New System.Windows.Forms.Label()
        Me.TypeOfProblemComboBox = New System.Windows.Forms.ComboBox()
        Me.CheckButton = New System.Windows.Forms.Button()
        Me.AnswerTextBox = New System.Windows.Forms.TextBox()
        Me.DollarLabel = New System.Windows.Forms.Label()
        Me.MoneyPanel = New System.Windows.Forms.Panel()
        Me.QuestionLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ResultStatus
        '
        Me.ResultStatus.BackColor = System.Drawing.Color.Transparent
        Me.ResultStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultStatus.ForeColor = System.Drawing.Color.Red
        Me.ResultStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ResultStatus.Location = New System.Drawing.Point(8, 128)
        Me.ResultStatus.Name = "ResultStatus"
        Me.ResultStatus.Size = New System.Drawing.Size(184, 48)
        Me.ResultStatus.TabIndex = 0
        '
        'TypeOfProblemLabel
        '
        Me.TypeOfProblemLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypeOfProblemLabel.Location = New System.Drawing.Point(8, 8)
        Me.TypeOfProblemLabel.Name = "TypeOfProblemLabel"
        Me.TypeOfProblemLabel.Size = New System.Drawing.Size(144, 23)
        Me.TypeOfProblemLabel.TabIndex = 0
        Me.TypeOfProblemLabel.Text = "Type Of Problem"
        '
        'TypeOfProblemComboBox
        '
        Me.TypeOfProblemComboBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TypeOfProblemComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeOfProblemComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypeOfProblemComboBox.Items.AddRange(New Object() {PROBLEM_COINS, PROBLEM_BILLS_AND_COINS})
        Me.TypeOfProblemComboBox.Location = New System.Drawing.Point(8, 28)
        Me.TypeOfProblemComboBox.Name = "TypeOfProblemComboBox"
        Me.TypeOfProblemComboBox.Size = New System.Drawing.Size(176, 21)
        Me.TypeOfProblemComboBox.TabIndex = 0
        Me.TypeOfProblemComboBox.TabStop = False
        '
        'CheckButton
        '
        Me.CheckButton.BackColor = System.Drawing.SystemColors.ControlDark
        Me.CheckButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckButton.Location = New System.Drawing.Point(368, 216)
        Me.CheckButton.Name = "CheckButton"
        Me.CheckButton.Size = New System.Drawing.Size(88, 44)
        Me.CheckButton.TabIndex = 0
        Me.CheckButton.TabStop = False
        Me.CheckButton.Text = "Check"
        '
        'AnswerTextBox
        '
        Me.AnswerTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnswerTextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.AnswerTextBox.Location = New System.Drawing.Point(232, 216)
        Me.AnswerTextBox.MaxLength = 6
        Me.AnswerTextBox.Name = "AnswerTextBox"
        Me.AnswerTextBox.Size = New System.Drawing.Size(120, 44)
        Me.AnswerTextBox.TabIndex = 0
        Me.AnswerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DollarLabel
        '
        Me.DollarLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DollarLabel.Location = New System.Drawing.Point(200, 216)
        Me.DollarLabel.Name = "DollarLabel"
        Me.DollarLabel.Size = New System.Drawing.Size(32, 44)
        Me.DollarLabel.TabIndex = 0
        Me.DollarLabel.Text = "$"
        '
        'MoneyPanel
        '
        Me.MoneyPanel.BackColor = System.Drawing.Color.Cornsilk
        Me.MoneyPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MoneyPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MoneyPanel.Location = New System.Drawing.Point(200, 8)
        Me.MoneyPanel.Name = "MoneyPanel"
        Me.MoneyPanel.Size = New System.Drawing.Size(312, 200)
        Me.MoneyPanel.TabIndex = 1
        '
        'QuestionLabel
        '
        Me.QuestionLabel.BackColor = System.Drawing.SystemColors.HotTrack
        Me.QuestionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QuestionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuestionLabel.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.QuestionLabel.Location = New System.Drawing.Point(8, 64)
        Me.QuestionLabel.Name = "QuestionLabel"
        Me.QuestionLabel.Size = New System.Drawing.Size(184, 56)
        Me.QuestionLabel.TabIndex = 2
        Me.QuestionLabel.Text = "How much money is shown? (for example 1.35)"
        '
        'MoneyProblemControl
        '
        Me.Controls.Add(Me.MoneyPanel)
        Me.Controls.Add(Me.QuestionLabel)
        Me.Controls.Add(Me.TypeOfProblemComboBox)
        Me.Controls.Add(Me.ResultStatus)
        Me.Controls.Add(Me.TypeOfProblemLabel)
        Me.Controls.Add(Me.CheckButton)
        Me.Controls.Add(Me.DollarLabel)
        Me.Controls.Add(Me.AnswerTextBox)
        Me.Name = "MoneyProblemControl"
        Me.Size = New System.Drawing.Size(520, 336)
        Me.ResumeLayout(False)

    End Sub

End Class
