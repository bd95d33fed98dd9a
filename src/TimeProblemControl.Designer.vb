Partial Class TimeProblemControl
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ResultStatus As System.Windows.Forms.Label
    Friend WithEvents CheckButton As System.Windows.Forms.Button
    Friend WithEvents AnswerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ShowHourNumbersCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Clock As Clock
    Friend WithEvents TypeOfProblemLabel As System.Windows.Forms.Label
    Friend WithEvents TypeOfProblemComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents QuestionLabel As System.Windows.Forms.Label
    Friend WithEvents ColonLabel As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ShowHourNumbersCheckBox = New System.Windows.Forms.CheckBox()
        Me.ResultStatus = New System.Windows.Forms.Label()
        Me.TypeOfProblemLabel = New System.Windows.Forms.Label()
        Me.TypeOfProblemComboBox = New System.Windows.Forms.ComboBox()
        Me.CheckButton = New System.Windows.Forms.Button()
        Me.AnswerTextBox = New System.Windows.Forms.TextBox()
        Me.Clock = New Clock()
        Me.QuestionLabel = New System.Windows.Forms.Label()
        Me.ColonLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ShowHourNumbersCheckBox
        '
        Me.ShowHourNumbersCheckBox.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ShowHourNumbersCheckBox.Checked = True
        Me.ShowHourNumbersCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowHourNumbersCheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShowHourNumbersCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowHourNumbersCheckBox.Location = New System.Drawing.Point(8, 64)
        Me.ShowHourNumbersCheckBox.Name = "ShowHourNumbersCheckBox"
        Me.ShowHourNumbersCheckBox.Size = New System.Drawing.Size(160, 24)
        Me.ShowHourNumbersCheckBox.TabIndex = 0
        Me.ShowHourNumbersCheckBox.TabStop = False
        Me.ShowHourNumbersCheckBox.Text = "Show Hour Number"
        Me.ShowHourNumbersCheckBox.TextAlign = System.Drawing.ContentAlignment.TopLeft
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
        Me.TypeOfProblemComboBox.Items.AddRange(New Object() {PROBLEM_HOUR, PROBLEM_MIN_5_INTERVAL, PROBLEM_MIN, PROBLEM_CURRENT_TIME, PROBLEM_CURRENT_TIME_5})
        Me.TypeOfProblemComboBox.Location = New System.Drawing.Point(8, 28)
        Me.TypeOfProblemComboBox.MaxDropDownItems = 10
        Me.TypeOfProblemComboBox.Name = "TypeOfProblemComboBox"
        Me.TypeOfProblemComboBox.Size = New System.Drawing.Size(200, 21)
        Me.TypeOfProblemComboBox.TabIndex = 0
        Me.TypeOfProblemComboBox.TabStop = False
        '
        'CheckButton
        '
        Me.CheckButton.BackColor = System.Drawing.SystemColors.ControlDark
        Me.CheckButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckButton.Location = New System.Drawing.Point(259, 248)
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
        Me.AnswerTextBox.Location = New System.Drawing.Point(259, 190)
        Me.AnswerTextBox.MaxLength = 5
        Me.AnswerTextBox.Name = "AnswerTextBox"
        Me.AnswerTextBox.Size = New System.Drawing.Size(88, 44)
        Me.AnswerTextBox.TabIndex = 0
        Me.AnswerTextBox.Text = ""
        Me.AnswerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Clock
        '
        Me.Clock.EnableHourHand = True
        Me.Clock.EnableHourNumbers = True
        Me.Clock.EnableMinuteHand = True
        Me.Clock.EnableMinuteTicks = True
        Me.Clock.Hour = 9
        Me.Clock.Location = New System.Drawing.Point(208, 0)
        Me.Clock.Minute = 32
        Me.Clock.Name = "Clock"
        Me.Clock.Size = New System.Drawing.Size(160, 168)
        Me.Clock.TabIndex = 1
        Me.Clock.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold)
        '
        'QuestionLabel
        '
        Me.QuestionLabel.BackColor = System.Drawing.SystemColors.HotTrack
        Me.QuestionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QuestionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuestionLabel.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.QuestionLabel.Location = New System.Drawing.Point(8, 136)
        Me.QuestionLabel.Name = "QuestionLabel"
        Me.QuestionLabel.Size = New System.Drawing.Size(208, 56)
        Me.QuestionLabel.TabIndex = 2
        '
        'ColonLabel
        '
        Me.ColonLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ColonLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColonLabel.Location = New System.Drawing.Point(307, 190)
        Me.ColonLabel.Name = "ColonLabel"
        Me.ColonLabel.Size = New System.Drawing.Size(44, 44)
        Me.ColonLabel.TabIndex = 3
        Me.ColonLabel.Text = ":"
        Me.ColonLabel.Visible = False
        '
        'TimeProblemControl
        '
        Me.Controls.Add(Me.ColonLabel)
        Me.Controls.Add(Me.ShowHourNumbersCheckBox)
        Me.Controls.Add(Me.QuestionLabel)
        Me.Controls.Add(Me.TypeOfProblemComboBox)
        Me.Controls.Add(Me.Clock)
        Me.Controls.Add(Me.ResultStatus)
        Me.Controls.Add(Me.TypeOfProblemLabel)
        Me.Controls.Add(Me.CheckButton)
        Me.Controls.Add(Me.AnswerTextBox)
        Me.Name = "TimeProblemControl"
        Me.Size = New System.Drawing.Size(368, 336)
        Me.ResumeLayout(False)

    End Sub

End Class
