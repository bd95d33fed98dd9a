Partial Class EquationControl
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

    Friend WithEvents FirstNumberLabel As System.Windows.Forms.Label
    Friend WithEvents OperationLabel As System.Windows.Forms.Label
    Friend WithEvents SecondNumberLabel As System.Windows.Forms.Label
    Friend WithEvents EqualsLabel As System.Windows.Forms.Label
    Friend WithEvents LineLabel As System.Windows.Forms.Label
    Friend WithEvents AnswerTextBox As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FirstNumberLabel = New System.Windows.Forms.Label()
        Me.OperationLabel = New System.Windows.Forms.Label()
        Me.SecondNumberLabel = New System.Windows.Forms.Label()
        Me.EqualsLabel = New System.Windows.Forms.Label()
        Me.LineLabel = New System.Windows.Forms.Label()
        Me.AnswerTextBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'FirstNumberLabel
        '
        Me.FirstNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstNumberLabel.Name = "FirstNumberLabel"
        Me.FirstNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OperationLabel
        '
        Me.OperationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OperationLabel.Name = "OperationLabel"
        Me.OperationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SecondNumberLabel
        '
        Me.SecondNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondNumberLabel.Name = "SecondNumberLabel"
        '
        'EqualsLabel
        '
        Me.EqualsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqualsLabel.Location = New System.Drawing.Point(120, 8)
        Me.EqualsLabel.Name = "EqualsLabel"
        Me.EqualsLabel.Size = New System.Drawing.Size(24, 34)
        Me.EqualsLabel.Text = "="
        Me.EqualsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LineLabel
        '
        Me.LineLabel.BackColor = System.Drawing.Color.Black
        Me.LineLabel.Location = New System.Drawing.Point(0, 70)
        Me.LineLabel.Name = "LineLabel"
        Me.LineLabel.Size = New System.Drawing.Size(96, 3)
        '
        'AnswerTextBox
        '
        Me.AnswerTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnswerTextBox.ForeColor = System.Drawing.SystemColors.Highlight
        Me.AnswerTextBox.MaxLength = 4
        Me.AnswerTextBox.Name = "AnswerTextBox"
        Me.AnswerTextBox.TabIndex = 0
        Me.AnswerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EquationControl
        '
        Me.Controls.Add(Me.AnswerTextBox)
        Me.Controls.Add(Me.LineLabel)
        Me.Controls.Add(Me.EqualsLabel)
        Me.Controls.Add(Me.SecondNumberLabel)
        Me.Controls.Add(Me.OperationLabel)
        Me.Controls.Add(Me.FirstNumberLabel)
        Me.Name = "EquationControl"
        Me.Size = New System.Drawing.Size(208, 136)
        Me.ResumeLayout(False)

    End Sub

End Class
