Partial Public Class AdvancedSubtractionProblemControl
    Inherits System.Windows.Forms.UserControl

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ResultStatus As System.Windows.Forms.Label
    Friend WithEvents NumberOfDigitsLabel As System.Windows.Forms.Label
    Friend WithEvents NumberOfDigitsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CheckButton As System.Windows.Forms.Button
    Friend WithEvents SignLabel As System.Windows.Forms.Label
    Friend WithEvents BottomNumberLabel As System.Windows.Forms.Label
    Friend WithEvents Line1Label As System.Windows.Forms.Label
    Friend WithEvents Borrow2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Borrow3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Borrow1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ShowBorrowBoxesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TopNumberThousandsLabel As System.Windows.Forms.Label
    Friend WithEvents TopNumberOnesLabel As System.Windows.Forms.Label
    Friend WithEvents TopNumberTensLabel As System.Windows.Forms.Label
    Friend WithEvents TopNumberHundredsLabel As System.Windows.Forms.Label
    Friend WithEvents BorrowSignImageList As System.Windows.Forms.ImageList
    Friend WithEvents AnswerTextBox As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AdvancedSubtractionProblemControl))
        Me.ShowBorrowBoxesCheckBox = New System.Windows.Forms.CheckBox
        Me.ResultStatus = New System.Windows.Forms.Label
        Me.NumberOfDigitsLabel = New System.Windows.Forms.Label
        Me.NumberOfDigitsComboBox = New System.Windows.Forms.ComboBox
        Me.CheckButton = New System.Windows.Forms.Button
        Me.AnswerTextBox = New System.Windows.Forms.TextBox
        Me.Borrow2TextBox = New System.Windows.Forms.TextBox
        Me.Borrow3TextBox = New System.Windows.Forms.TextBox
        Me.SignLabel = New System.Windows.Forms.Label
        Me.BottomNumberLabel = New System.Windows.Forms.Label
        Me.Line1Label = New System.Windows.Forms.Label
        Me.Borrow1TextBox = New System.Windows.Forms.TextBox
        Me.TopNumberThousandsLabel = New System.Windows.Forms.Label
        Me.TopNumberOnesLabel = New System.Windows.Forms.Label
        Me.TopNumberTensLabel = New System.Windows.Forms.Label
        Me.TopNumberHundredsLabel = New System.Windows.Forms.Label
        Me.BorrowSignImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'ShowBorrowBoxesCheckBox
        '
        Me.ShowBorrowBoxesCheckBox.Checked = True
        Me.ShowBorrowBoxesCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowBorrowBoxesCheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShowBorrowBoxesCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowBorrowBoxesCheckBox.Location = New System.Drawing.Point(8, 64)
        Me.ShowBorrowBoxesCheckBox.Name = "ShowBorrowBoxesCheckBox"
        Me.ShowBorrowBoxesCheckBox.Size = New System.Drawing.Size(168, 20)
        Me.ShowBorrowBoxesCheckBox.TabIndex = 0
        Me.ShowBorrowBoxesCheckBox.TabStop = False
        Me.ShowBorrowBoxesCheckBox.Text = "Show Borrow Boxes"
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
        Me.NumberOfDigitsComboBox.Items.AddRange(New Object() {"1 digit - 1 digit", "2 digit - 1 digit", "2 digit - 2 digit", "3 digit - 1 digit", "3 digit - 2 digit", "3 digit - 3 digit"})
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
        'Borrow2TextBox
        '
        Me.Borrow2TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Borrow2TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Borrow2TextBox.Location = New System.Drawing.Point(301, 8)
        Me.Borrow2TextBox.MaxLength = 2
        Me.Borrow2TextBox.Name = "Borrow2TextBox"
        Me.Borrow2TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Borrow2TextBox.Size = New System.Drawing.Size(20, 20)
        Me.Borrow2TextBox.TabIndex = 0
        Me.Borrow2TextBox.TabStop = False
        Me.Borrow2TextBox.Text = ""
        Me.Borrow2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Borrow3TextBox
        '
        Me.Borrow3TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Borrow3TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Borrow3TextBox.Location = New System.Drawing.Point(283, 8)
        Me.Borrow3TextBox.MaxLength = 2
        Me.Borrow3TextBox.Name = "Borrow3TextBox"
        Me.Borrow3TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Borrow3TextBox.Size = New System.Drawing.Size(20, 20)
        Me.Borrow3TextBox.TabIndex = 0
        Me.Borrow3TextBox.TabStop = False
        Me.Borrow3TextBox.Text = ""
        Me.Borrow3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SignLabel
        '
        Me.SignLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignLabel.Location = New System.Drawing.Point(261, 64)
        Me.SignLabel.Name = "SignLabel"
        Me.SignLabel.Size = New System.Drawing.Size(16, 32)
        Me.SignLabel.TabIndex = 0
        Me.SignLabel.Text = "-"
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
        'Borrow1TextBox
        '
        Me.Borrow1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Borrow1TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Borrow1TextBox.Location = New System.Drawing.Point(321, 16)
        Me.Borrow1TextBox.MaxLength = 1
        Me.Borrow1TextBox.Name = "Borrow1TextBox"
        Me.Borrow1TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Borrow1TextBox.Size = New System.Drawing.Size(13, 20)
        Me.Borrow1TextBox.TabIndex = 0
        Me.Borrow1TextBox.TabStop = False
        Me.Borrow1TextBox.Text = ""
        Me.Borrow1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TopNumberThousandsLabel
        '
        Me.TopNumberThousandsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopNumberThousandsLabel.Location = New System.Drawing.Point(277, 30)
        Me.TopNumberThousandsLabel.Name = "TopNumberThousandsLabel"
        Me.TopNumberThousandsLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TopNumberThousandsLabel.Size = New System.Drawing.Size(16, 37)
        Me.TopNumberThousandsLabel.TabIndex = 0
        Me.TopNumberThousandsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TopNumberOnesLabel
        '
        Me.TopNumberOnesLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopNumberOnesLabel.Location = New System.Drawing.Point(325, 30)
        Me.TopNumberOnesLabel.Name = "TopNumberOnesLabel"
        Me.TopNumberOnesLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TopNumberOnesLabel.Size = New System.Drawing.Size(16, 37)
        Me.TopNumberOnesLabel.TabIndex = 0
        Me.TopNumberOnesLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TopNumberTensLabel
        '
        Me.TopNumberTensLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopNumberTensLabel.Location = New System.Drawing.Point(309, 30)
        Me.TopNumberTensLabel.Name = "TopNumberTensLabel"
        Me.TopNumberTensLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TopNumberTensLabel.Size = New System.Drawing.Size(16, 37)
        Me.TopNumberTensLabel.TabIndex = 0
        Me.TopNumberTensLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TopNumberHundredsLabel
        '
        Me.TopNumberHundredsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopNumberHundredsLabel.Location = New System.Drawing.Point(293, 30)
        Me.TopNumberHundredsLabel.Name = "TopNumberHundredsLabel"
        Me.TopNumberHundredsLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TopNumberHundredsLabel.Size = New System.Drawing.Size(16, 37)
        Me.TopNumberHundredsLabel.TabIndex = 0
        Me.TopNumberHundredsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BorrowSignImageList
        '
        Me.BorrowSignImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.BorrowSignImageList.ImageStream = CType(resources.GetObject("BorrowSignImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BorrowSignImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'AdvancedSubtractionProblemControl
        '
        Me.Controls.Add(Me.NumberOfDigitsComboBox)
        Me.Controls.Add(Me.Borrow1TextBox)
        Me.Controls.Add(Me.TopNumberThousandsLabel)
        Me.Controls.Add(Me.TopNumberOnesLabel)
        Me.Controls.Add(Me.TopNumberTensLabel)
        Me.Controls.Add(Me.TopNumberHundredsLabel)
        Me.Controls.Add(Me.ShowBorrowBoxesCheckBox)
        Me.Controls.Add(Me.ResultStatus)
        Me.Controls.Add(Me.NumberOfDigitsLabel)
        Me.Controls.Add(Me.CheckButton)
        Me.Controls.Add(Me.AnswerTextBox)
        Me.Controls.Add(Me.Borrow2TextBox)
        Me.Controls.Add(Me.Borrow3TextBox)
        Me.Controls.Add(Me.SignLabel)
        Me.Controls.Add(Me.BottomNumberLabel)
        Me.Controls.Add(Me.Line1Label)
        Me.Name = "AdvancedSubtractionProblemControl"
        Me.Size = New System.Drawing.Size(368, 336)
        Me.ResumeLayout(False)

    End Sub

End Class
