Partial Class AdvancedDivisionProblemControl
    Inherits System.Windows.Forms.UserControl

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents NumberOfDigitsLabel As System.Windows.Forms.Label
    Friend WithEvents NumberOfDigitsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CheckButton As System.Windows.Forms.Button
    Friend WithEvents AnswerLineFinalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DivisionSignLabel As System.Windows.Forms.Label
    Friend WithEvents RemainderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DivisorLabel As System.Windows.Forms.Label
    Friend WithEvents DividendLabel As System.Windows.Forms.Label
    Friend WithEvents RemainderSignLabel As System.Windows.Forms.Label
    Friend WithEvents Line1Label As System.Windows.Forms.Label
    Friend WithEvents Line11TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line12TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line14TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line13TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line2Label As System.Windows.Forms.Label
    Friend WithEvents Line22TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line21TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line3Label As System.Windows.Forms.Label
    Friend WithEvents Line4Label As System.Windows.Forms.Label
    Friend WithEvents Line34TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line33TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line32TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line31TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line24TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line23TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line54TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line53TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line52TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line51TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line44TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line43TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line42TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line41TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line74TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line73TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line72TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line71TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line64TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line63TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line62TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line61TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line84TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line83TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line82TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Line81TextBox As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AdvancedDivisionProblemControl))
        Me.ResultStatus = New System.Windows.Forms.Label
        Me.NumberOfDigitsLabel = New System.Windows.Forms.Label
        Me.NumberOfDigitsComboBox = New System.Windows.Forms.ComboBox
        Me.CheckButton = New System.Windows.Forms.Button
        Me.RemainderSignLabel = New System.Windows.Forms.Label
        Me.RemainderTextBox = New System.Windows.Forms.TextBox
        Me.AnswerLineFinalTextBox = New System.Windows.Forms.TextBox
        Me.DivisorLabel = New System.Windows.Forms.Label
        Me.DivisionSignLabel = New System.Windows.Forms.Label
        Me.DividendLabel = New System.Windows.Forms.Label
        Me.Line11TextBox = New System.Windows.Forms.TextBox
        Me.Line12TextBox = New System.Windows.Forms.TextBox
        Me.Line14TextBox = New System.Windows.Forms.TextBox
        Me.Line13TextBox = New System.Windows.Forms.TextBox
        Me.Line1Label = New System.Windows.Forms.Label
        Me.Line34TextBox = New System.Windows.Forms.TextBox
        Me.Line33TextBox = New System.Windows.Forms.TextBox
        Me.Line32TextBox = New System.Windows.Forms.TextBox
        Me.Line31TextBox = New System.Windows.Forms.TextBox
        Me.Line2Label = New System.Windows.Forms.Label
        Me.Line24TextBox = New System.Windows.Forms.TextBox
        Me.Line23TextBox = New System.Windows.Forms.TextBox
        Me.Line22TextBox = New System.Windows.Forms.TextBox
        Me.Line21TextBox = New System.Windows.Forms.TextBox
        Me.Line54TextBox = New System.Windows.Forms.TextBox
        Me.Line53TextBox = New System.Windows.Forms.TextBox
        Me.Line52TextBox = New System.Windows.Forms.TextBox
        Me.Line51TextBox = New System.Windows.Forms.TextBox
        Me.Line3Label = New System.Windows.Forms.Label
        Me.Line44TextBox = New System.Windows.Forms.TextBox
        Me.Line43TextBox = New System.Windows.Forms.TextBox
        Me.Line42TextBox = New System.Windows.Forms.TextBox
        Me.Line41TextBox = New System.Windows.Forms.TextBox
        Me.Line74TextBox = New System.Windows.Forms.TextBox
        Me.Line73TextBox = New System.Windows.Forms.TextBox
        Me.Line72TextBox = New System.Windows.Forms.TextBox
        Me.Line71TextBox = New System.Windows.Forms.TextBox
        Me.Line4Label = New System.Windows.Forms.Label
        Me.Line64TextBox = New System.Windows.Forms.TextBox
        Me.Line63TextBox = New System.Windows.Forms.TextBox
        Me.Line62TextBox = New System.Windows.Forms.TextBox
        Me.Line61TextBox = New System.Windows.Forms.TextBox
        Me.Line84TextBox = New System.Windows.Forms.TextBox
        Me.Line83TextBox = New System.Windows.Forms.TextBox
        Me.Line82TextBox = New System.Windows.Forms.TextBox
        Me.Line81TextBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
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
        Me.NumberOfDigitsComboBox.Items.AddRange(New Object() {PROBLEM_12_BY_1_NO_REM, PROBLEM_12_BY_1, PROBLEM_3_BY_1, PROBLEM_4_BY_1, PROBLEM_2_BY_2, PROBLEM_3_BY_2, PROBLEM_4_BY_2})
        Me.NumberOfDigitsComboBox.Location = New System.Drawing.Point(8, 28)
        Me.NumberOfDigitsComboBox.MaxDropDownItems = 7
        Me.NumberOfDigitsComboBox.Name = "NumberOfDigitsComboBox"
        Me.NumberOfDigitsComboBox.Size = New System.Drawing.Size(208, 21)
        Me.NumberOfDigitsComboBox.TabIndex = 0
        Me.NumberOfDigitsComboBox.TabStop = False
        '
        'CheckButton
        '
        Me.CheckButton.BackColor = System.Drawing.SystemColors.ControlDark
        Me.CheckButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckButton.Location = New System.Drawing.Point(128, 120)
        Me.CheckButton.Name = "CheckButton"
        Me.CheckButton.Size = New System.Drawing.Size(96, 40)
        Me.CheckButton.TabIndex = 0
        Me.CheckButton.TabStop = False
        Me.CheckButton.Text = "Check"
        '
        'RemainderSignLabel
        '
        Me.RemainderSignLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemainderSignLabel.Location = New System.Drawing.Point(322, 44)
        Me.RemainderSignLabel.Name = "RemainderSignLabel"
        Me.RemainderSignLabel.Size = New System.Drawing.Size(16, 25)
        Me.RemainderSignLabel.TabIndex = 0
        Me.RemainderSignLabel.Text = "r"
        Me.RemainderSignLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RemainderTextBox
        '
        Me.RemainderTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemainderTextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.RemainderTextBox.Location = New System.Drawing.Point(335, 37)
        Me.RemainderTextBox.MaxLength = 2
        Me.RemainderTextBox.Name = "RemainderTextBox"
        Me.RemainderTextBox.Size = New System.Drawing.Size(31, 31)
        Me.RemainderTextBox.TabIndex = 0
        Me.RemainderTextBox.TabStop = False
        Me.RemainderTextBox.Text = ""
        '
        'AnswerLineFinalTextBox
        '
        Me.AnswerLineFinalTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnswerLineFinalTextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.AnswerLineFinalTextBox.Location = New System.Drawing.Point(267, 37)
        Me.AnswerLineFinalTextBox.MaxLength = 4
        Me.AnswerLineFinalTextBox.Name = "AnswerLineFinalTextBox"
        Me.AnswerLineFinalTextBox.Size = New System.Drawing.Size(56, 31)
        Me.AnswerLineFinalTextBox.TabIndex = 0
        Me.AnswerLineFinalTextBox.Text = ""
        '
        'DivisorLabel
        '
        Me.DivisorLabel.BackColor = System.Drawing.Color.Transparent
        Me.DivisorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DivisorLabel.Location = New System.Drawing.Point(210, 77)
        Me.DivisorLabel.Name = "DivisorLabel"
        Me.DivisorLabel.Size = New System.Drawing.Size(40, 27)
        Me.DivisorLabel.TabIndex = 0
        Me.DivisorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DivisionSignLabel
        '
        Me.DivisionSignLabel.BackColor = System.Drawing.Color.Transparent
        Me.DivisionSignLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DivisionSignLabel.Image = CType(resources.GetObject("DivisionSignLabel.Image"), System.Drawing.Image)
        Me.DivisionSignLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DivisionSignLabel.Location = New System.Drawing.Point(250, 69)
        Me.DivisionSignLabel.Name = "DivisionSignLabel"
        Me.DivisionSignLabel.Size = New System.Drawing.Size(80, 40)
        Me.DivisionSignLabel.TabIndex = 0
        '
        'DividendLabel
        '
        Me.DividendLabel.BackColor = System.Drawing.Color.Transparent
        Me.DividendLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DividendLabel.Location = New System.Drawing.Point(266, 77)
        Me.DividendLabel.Name = "DividendLabel"
        Me.DividendLabel.Size = New System.Drawing.Size(56, 27)
        Me.DividendLabel.TabIndex = 0
        Me.DividendLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line11TextBox
        '
        Me.Line11TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line11TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line11TextBox.Location = New System.Drawing.Point(267, 99)
        Me.Line11TextBox.MaxLength = 1
        Me.Line11TextBox.Name = "Line11TextBox"
        Me.Line11TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line11TextBox.TabIndex = 0
        Me.Line11TextBox.TabStop = False
        Me.Line11TextBox.Text = ""
        Me.Line11TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line12TextBox
        '
        Me.Line12TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line12TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line12TextBox.Location = New System.Drawing.Point(280, 99)
        Me.Line12TextBox.MaxLength = 1
        Me.Line12TextBox.Name = "Line12TextBox"
        Me.Line12TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line12TextBox.TabIndex = 0
        Me.Line12TextBox.TabStop = False
        Me.Line12TextBox.Text = ""
        Me.Line12TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line14TextBox
        '
        Me.Line14TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line14TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line14TextBox.Location = New System.Drawing.Point(306, 99)
        Me.Line14TextBox.MaxLength = 1
        Me.Line14TextBox.Name = "Line14TextBox"
        Me.Line14TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line14TextBox.TabIndex = 0
        Me.Line14TextBox.TabStop = False
        Me.Line14TextBox.Text = ""
        Me.Line14TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line13TextBox
        '
        Me.Line13TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line13TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line13TextBox.Location = New System.Drawing.Point(293, 99)
        Me.Line13TextBox.MaxLength = 1
        Me.Line13TextBox.Name = "Line13TextBox"
        Me.Line13TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line13TextBox.TabIndex = 0
        Me.Line13TextBox.TabStop = False
        Me.Line13TextBox.Text = ""
        Me.Line13TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line1Label
        '
        Me.Line1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line1Label.Location = New System.Drawing.Point(250, 98)
        Me.Line1Label.Name = "Line1Label"
        Me.Line1Label.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line1Label.Size = New System.Drawing.Size(88, 37)
        Me.Line1Label.TabIndex = 0
        Me.Line1Label.Text = "____"
        Me.Line1Label.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Line34TextBox
        '
        Me.Line34TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line34TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line34TextBox.Location = New System.Drawing.Point(306, 157)
        Me.Line34TextBox.MaxLength = 1
        Me.Line34TextBox.Name = "Line34TextBox"
        Me.Line34TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line34TextBox.TabIndex = 0
        Me.Line34TextBox.TabStop = False
        Me.Line34TextBox.Text = ""
        Me.Line34TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line33TextBox
        '
        Me.Line33TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line33TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line33TextBox.Location = New System.Drawing.Point(293, 157)
        Me.Line33TextBox.MaxLength = 1
        Me.Line33TextBox.Name = "Line33TextBox"
        Me.Line33TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line33TextBox.TabIndex = 0
        Me.Line33TextBox.TabStop = False
        Me.Line33TextBox.Text = ""
        Me.Line33TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line32TextBox
        '
        Me.Line32TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line32TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line32TextBox.Location = New System.Drawing.Point(280, 157)
        Me.Line32TextBox.MaxLength = 1
        Me.Line32TextBox.Name = "Line32TextBox"
        Me.Line32TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line32TextBox.TabIndex = 0
        Me.Line32TextBox.TabStop = False
        Me.Line32TextBox.Text = ""
        Me.Line32TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line31TextBox
        '
        Me.Line31TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line31TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line31TextBox.Location = New System.Drawing.Point(267, 157)
        Me.Line31TextBox.MaxLength = 1
        Me.Line31TextBox.Name = "Line31TextBox"
        Me.Line31TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line31TextBox.TabIndex = 0
        Me.Line31TextBox.TabStop = False
        Me.Line31TextBox.Text = ""
        Me.Line31TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line2Label
        '
        Me.Line2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line2Label.Location = New System.Drawing.Point(250, 156)
        Me.Line2Label.Name = "Line2Label"
        Me.Line2Label.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line2Label.Size = New System.Drawing.Size(88, 37)
        Me.Line2Label.TabIndex = 0
        Me.Line2Label.Text = "____"
        Me.Line2Label.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Line24TextBox
        '
        Me.Line24TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line24TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line24TextBox.Location = New System.Drawing.Point(306, 130)
        Me.Line24TextBox.MaxLength = 1
        Me.Line24TextBox.Name = "Line24TextBox"
        Me.Line24TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line24TextBox.TabIndex = 0
        Me.Line24TextBox.TabStop = False
        Me.Line24TextBox.Text = ""
        Me.Line24TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line23TextBox
        '
        Me.Line23TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line23TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line23TextBox.Location = New System.Drawing.Point(293, 130)
        Me.Line23TextBox.MaxLength = 1
        Me.Line23TextBox.Name = "Line23TextBox"
        Me.Line23TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line23TextBox.TabIndex = 0
        Me.Line23TextBox.TabStop = False
        Me.Line23TextBox.Text = ""
        Me.Line23TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line22TextBox
        '
        Me.Line22TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line22TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line22TextBox.Location = New System.Drawing.Point(280, 130)
        Me.Line22TextBox.MaxLength = 1
        Me.Line22TextBox.Name = "Line22TextBox"
        Me.Line22TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line22TextBox.TabIndex = 0
        Me.Line22TextBox.TabStop = False
        Me.Line22TextBox.Text = ""
        Me.Line22TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line21TextBox
        '
        Me.Line21TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line21TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line21TextBox.Location = New System.Drawing.Point(267, 130)
        Me.Line21TextBox.MaxLength = 1
        Me.Line21TextBox.Name = "Line21TextBox"
        Me.Line21TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line21TextBox.TabIndex = 0
        Me.Line21TextBox.TabStop = False
        Me.Line21TextBox.Text = ""
        Me.Line21TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line54TextBox
        '
        Me.Line54TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line54TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line54TextBox.Location = New System.Drawing.Point(306, 215)
        Me.Line54TextBox.MaxLength = 1
        Me.Line54TextBox.Name = "Line54TextBox"
        Me.Line54TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line54TextBox.TabIndex = 0
        Me.Line54TextBox.TabStop = False
        Me.Line54TextBox.Text = ""
        Me.Line54TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line53TextBox
        '
        Me.Line53TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line53TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line53TextBox.Location = New System.Drawing.Point(293, 215)
        Me.Line53TextBox.MaxLength = 1
        Me.Line53TextBox.Name = "Line53TextBox"
        Me.Line53TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line53TextBox.TabIndex = 0
        Me.Line53TextBox.TabStop = False
        Me.Line53TextBox.Text = ""
        Me.Line53TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line52TextBox
        '
        Me.Line52TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line52TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line52TextBox.Location = New System.Drawing.Point(280, 215)
        Me.Line52TextBox.MaxLength = 1
        Me.Line52TextBox.Name = "Line52TextBox"
        Me.Line52TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line52TextBox.TabIndex = 0
        Me.Line52TextBox.TabStop = False
        Me.Line52TextBox.Text = ""
        Me.Line52TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line51TextBox
        '
        Me.Line51TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line51TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line51TextBox.Location = New System.Drawing.Point(267, 215)
        Me.Line51TextBox.MaxLength = 1
        Me.Line51TextBox.Name = "Line51TextBox"
        Me.Line51TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line51TextBox.TabIndex = 0
        Me.Line51TextBox.TabStop = False
        Me.Line51TextBox.Text = ""
        Me.Line51TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line3Label
        '
        Me.Line3Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line3Label.Location = New System.Drawing.Point(250, 214)
        Me.Line3Label.Name = "Line3Label"
        Me.Line3Label.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line3Label.Size = New System.Drawing.Size(88, 37)
        Me.Line3Label.TabIndex = 0
        Me.Line3Label.Text = "____"
        Me.Line3Label.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Line44TextBox
        '
        Me.Line44TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line44TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line44TextBox.Location = New System.Drawing.Point(306, 188)
        Me.Line44TextBox.MaxLength = 1
        Me.Line44TextBox.Name = "Line44TextBox"
        Me.Line44TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line44TextBox.TabIndex = 0
        Me.Line44TextBox.TabStop = False
        Me.Line44TextBox.Text = ""
        Me.Line44TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line43TextBox
        '
        Me.Line43TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line43TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line43TextBox.Location = New System.Drawing.Point(293, 188)
        Me.Line43TextBox.MaxLength = 1
        Me.Line43TextBox.Name = "Line43TextBox"
        Me.Line43TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line43TextBox.TabIndex = 0
        Me.Line43TextBox.TabStop = False
        Me.Line43TextBox.Text = ""
        Me.Line43TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line42TextBox
        '
        Me.Line42TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line42TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line42TextBox.Location = New System.Drawing.Point(280, 188)
        Me.Line42TextBox.MaxLength = 1
        Me.Line42TextBox.Name = "Line42TextBox"
        Me.Line42TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line42TextBox.TabIndex = 0
        Me.Line42TextBox.TabStop = False
        Me.Line42TextBox.Text = ""
        Me.Line42TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line41TextBox
        '
        Me.Line41TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line41TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line41TextBox.Location = New System.Drawing.Point(267, 188)
        Me.Line41TextBox.MaxLength = 1
        Me.Line41TextBox.Name = "Line41TextBox"
        Me.Line41TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line41TextBox.TabIndex = 0
        Me.Line41TextBox.TabStop = False
        Me.Line41TextBox.Text = ""
        Me.Line41TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line74TextBox
        '
        Me.Line74TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line74TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line74TextBox.Location = New System.Drawing.Point(306, 273)
        Me.Line74TextBox.MaxLength = 1
        Me.Line74TextBox.Name = "Line74TextBox"
        Me.Line74TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line74TextBox.TabIndex = 0
        Me.Line74TextBox.TabStop = False
        Me.Line74TextBox.Text = ""
        Me.Line74TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line73TextBox
        '
        Me.Line73TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line73TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line73TextBox.Location = New System.Drawing.Point(293, 273)
        Me.Line73TextBox.MaxLength = 1
        Me.Line73TextBox.Name = "Line73TextBox"
        Me.Line73TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line73TextBox.TabIndex = 0
        Me.Line73TextBox.TabStop = False
        Me.Line73TextBox.Text = ""
        Me.Line73TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line72TextBox
        '
        Me.Line72TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line72TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line72TextBox.Location = New System.Drawing.Point(280, 273)
        Me.Line72TextBox.MaxLength = 1
        Me.Line72TextBox.Name = "Line72TextBox"
        Me.Line72TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line72TextBox.TabIndex = 0
        Me.Line72TextBox.TabStop = False
        Me.Line72TextBox.Text = ""
        Me.Line72TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line71TextBox
        '
        Me.Line71TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line71TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line71TextBox.Location = New System.Drawing.Point(267, 273)
        Me.Line71TextBox.MaxLength = 1
        Me.Line71TextBox.Name = "Line71TextBox"
        Me.Line71TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line71TextBox.TabIndex = 0
        Me.Line71TextBox.TabStop = False
        Me.Line71TextBox.Text = ""
        Me.Line71TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line4Label
        '
        Me.Line4Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line4Label.Location = New System.Drawing.Point(250, 272)
        Me.Line4Label.Name = "Line4Label"
        Me.Line4Label.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line4Label.Size = New System.Drawing.Size(88, 37)
        Me.Line4Label.TabIndex = 0
        Me.Line4Label.Text = "____"
        Me.Line4Label.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Line64TextBox
        '
        Me.Line64TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line64TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line64TextBox.Location = New System.Drawing.Point(306, 246)
        Me.Line64TextBox.MaxLength = 1
        Me.Line64TextBox.Name = "Line64TextBox"
        Me.Line64TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line64TextBox.TabIndex = 0
        Me.Line64TextBox.TabStop = False
        Me.Line64TextBox.Text = ""
        Me.Line64TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line63TextBox
        '
        Me.Line63TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line63TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line63TextBox.Location = New System.Drawing.Point(293, 246)
        Me.Line63TextBox.MaxLength = 1
        Me.Line63TextBox.Name = "Line63TextBox"
        Me.Line63TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line63TextBox.TabIndex = 0
        Me.Line63TextBox.TabStop = False
        Me.Line63TextBox.Text = ""
        Me.Line63TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line62TextBox
        '
        Me.Line62TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line62TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line62TextBox.Location = New System.Drawing.Point(280, 246)
        Me.Line62TextBox.MaxLength = 1
        Me.Line62TextBox.Name = "Line62TextBox"
        Me.Line62TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line62TextBox.TabIndex = 0
        Me.Line62TextBox.TabStop = False
        Me.Line62TextBox.Text = ""
        Me.Line62TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line61TextBox
        '
        Me.Line61TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line61TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line61TextBox.Location = New System.Drawing.Point(267, 246)
        Me.Line61TextBox.MaxLength = 1
        Me.Line61TextBox.Name = "Line61TextBox"
        Me.Line61TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line61TextBox.TabIndex = 0
        Me.Line61TextBox.TabStop = False
        Me.Line61TextBox.Text = ""
        Me.Line61TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line84TextBox
        '
        Me.Line84TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line84TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line84TextBox.Location = New System.Drawing.Point(306, 304)
        Me.Line84TextBox.MaxLength = 1
        Me.Line84TextBox.Name = "Line84TextBox"
        Me.Line84TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line84TextBox.TabIndex = 0
        Me.Line84TextBox.TabStop = False
        Me.Line84TextBox.Text = ""
        Me.Line84TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line83TextBox
        '
        Me.Line83TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line83TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line83TextBox.Location = New System.Drawing.Point(293, 304)
        Me.Line83TextBox.MaxLength = 1
        Me.Line83TextBox.Name = "Line83TextBox"
        Me.Line83TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line83TextBox.TabIndex = 0
        Me.Line83TextBox.TabStop = False
        Me.Line83TextBox.Text = ""
        Me.Line83TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line82TextBox
        '
        Me.Line82TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line82TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line82TextBox.Location = New System.Drawing.Point(280, 304)
        Me.Line82TextBox.MaxLength = 1
        Me.Line82TextBox.Name = "Line82TextBox"
        Me.Line82TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line82TextBox.TabIndex = 0
        Me.Line82TextBox.TabStop = False
        Me.Line82TextBox.Text = ""
        Me.Line82TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line81TextBox
        '
        Me.Line81TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line81TextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Line81TextBox.Location = New System.Drawing.Point(267, 304)
        Me.Line81TextBox.MaxLength = 1
        Me.Line81TextBox.Name = "Line81TextBox"
        Me.Line81TextBox.Size = New System.Drawing.Size(15, 27)
        Me.Line81TextBox.TabIndex = 0
        Me.Line81TextBox.TabStop = False
        Me.Line81TextBox.Text = ""
        Me.Line81TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AdvancedDivisionProblemControl
        '
        Me.Controls.Add(Me.AnswerLineFinalTextBox)
        Me.Controls.Add(Me.RemainderTextBox)
        Me.Controls.Add(Me.NumberOfDigitsComboBox)
        Me.Controls.Add(Me.Line84TextBox)
        Me.Controls.Add(Me.Line83TextBox)
        Me.Controls.Add(Me.Line82TextBox)
        Me.Controls.Add(Me.Line81TextBox)
        Me.Controls.Add(Me.Line74TextBox)
        Me.Controls.Add(Me.Line73TextBox)
        Me.Controls.Add(Me.Line72TextBox)
        Me.Controls.Add(Me.Line71TextBox)
        Me.Controls.Add(Me.Line64TextBox)
        Me.Controls.Add(Me.Line63TextBox)
        Me.Controls.Add(Me.Line62TextBox)
        Me.Controls.Add(Me.Line61TextBox)
        Me.Controls.Add(Me.Line54TextBox)
        Me.Controls.Add(Me.Line53TextBox)
        Me.Controls.Add(Me.Line52TextBox)
        Me.Controls.Add(Me.Line51TextBox)
        Me.Controls.Add(Me.Line44TextBox)
        Me.Controls.Add(Me.Line43TextBox)
        Me.Controls.Add(Me.Line42TextBox)
        Me.Controls.Add(Me.Line41TextBox)
        Me.Controls.Add(Me.Line34TextBox)
        Me.Controls.Add(Me.Line33TextBox)
        Me.Controls.Add(Me.Line32TextBox)
        Me.Controls.Add(Me.Line31TextBox)
        Me.Controls.Add(Me.Line24TextBox)
        Me.Controls.Add(Me.Line23TextBox)
        Me.Controls.Add(Me.Line22TextBox)
        Me.Controls.Add(Me.Line21TextBox)
        Me.Controls.Add(Me.Line14TextBox)
        Me.Controls.Add(Me.Line13TextBox)
        Me.Controls.Add(Me.Line12TextBox)
        Me.Controls.Add(Me.Line11TextBox)
        Me.Controls.Add(Me.DividendLabel)
        Me.Controls.Add(Me.RemainderSignLabel)
        Me.Controls.Add(Me.DivisorLabel)
        Me.Controls.Add(Me.DivisionSignLabel)
        Me.Controls.Add(Me.ResultStatus)
        Me.Controls.Add(Me.NumberOfDigitsLabel)
        Me.Controls.Add(Me.CheckButton)
        Me.Controls.Add(Me.Line3Label)
        Me.Controls.Add(Me.Line4Label)
        Me.Controls.Add(Me.Line2Label)
        Me.Controls.Add(Me.Line1Label)
        Me.Name = "AdvancedDivisionProblemControl"
        Me.Size = New System.Drawing.Size(368, 336)
        Me.ResumeLayout(False)

    End Sub

End Class
