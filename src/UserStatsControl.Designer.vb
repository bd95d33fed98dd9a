Partial Class UserStatsControl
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

    Friend WithEvents StatsLabel As System.Windows.Forms.Label
    Friend WithEvents CorrectLabel As System.Windows.Forms.Label
    Friend WithEvents IncorrectLabel As System.Windows.Forms.Label
    Friend WithEvents SkippedLabel As System.Windows.Forms.Label
    Friend WithEvents CorrectCountLabel As System.Windows.Forms.Label
    Friend WithEvents IncorrectCountLabel As System.Windows.Forms.Label
    Friend WithEvents SkippedCountLabel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.StatsLabel = New System.Windows.Forms.Label()
        Me.CorrectLabel = New System.Windows.Forms.Label()
        Me.IncorrectLabel = New System.Windows.Forms.Label()
        Me.SkippedLabel = New System.Windows.Forms.Label()
        Me.CorrectCountLabel = New System.Windows.Forms.Label()
        Me.IncorrectCountLabel = New System.Windows.Forms.Label()
        Me.SkippedCountLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'StatsLabel
        '
        Me.StatsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatsLabel.Location = New System.Drawing.Point(8, 8)
        Me.StatsLabel.Name = "StatsLabel"
        Me.StatsLabel.Size = New System.Drawing.Size(160, 24)
        Me.StatsLabel.Text = "Stats"
        '
        'CorrectLabel
        '
        Me.CorrectLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CorrectLabel.Location = New System.Drawing.Point(8, 40)
        Me.CorrectLabel.Name = "CorrectLabel"
        Me.CorrectLabel.Size = New System.Drawing.Size(96, 24)
        Me.CorrectLabel.Text = "Correct"
        '
        'IncorrectLabel
        '
        Me.IncorrectLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncorrectLabel.Location = New System.Drawing.Point(8, 72)
        Me.IncorrectLabel.Name = "IncorrectLabel"
        Me.IncorrectLabel.Size = New System.Drawing.Size(96, 24)
        Me.IncorrectLabel.Text = "Incorrect"
        '
        'SkippedLabel
        '
        Me.SkippedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SkippedLabel.Location = New System.Drawing.Point(8, 104)
        Me.SkippedLabel.Name = "SkippedLabel"
        Me.SkippedLabel.Size = New System.Drawing.Size(96, 24)
        Me.SkippedLabel.Text = "Skipped"
        '
        'CorrectCountLabel
        '
        Me.CorrectCountLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CorrectCountLabel.Location = New System.Drawing.Point(112, 40)
        Me.CorrectCountLabel.Name = "CorrectCountLabel"
        Me.CorrectCountLabel.Size = New System.Drawing.Size(56, 24)
        Me.CorrectCountLabel.Text = "0"
        Me.CorrectCountLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'IncorrectCountLabel
        '
        Me.IncorrectCountLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncorrectCountLabel.Location = New System.Drawing.Point(112, 72)
        Me.IncorrectCountLabel.Name = "IncorrectCountLabel"
        Me.IncorrectCountLabel.Size = New System.Drawing.Size(56, 24)
        Me.IncorrectCountLabel.Text = "0"
        Me.IncorrectCountLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SkippedCountLabel
        '
        Me.SkippedCountLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SkippedCountLabel.Location = New System.Drawing.Point(112, 104)
        Me.SkippedCountLabel.Name = "SkippedCountLabel"
        Me.SkippedCountLabel.Size = New System.Drawing.Size(56, 24)
        Me.SkippedCountLabel.Text = "0"
        Me.SkippedCountLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UserStatsControl
        '
        Me.Controls.Add(Me.SkippedCountLabel)
        Me.Controls.Add(Me.IncorrectCountLabel)
        Me.Controls.Add(Me.CorrectCountLabel)
        Me.Controls.Add(Me.SkippedLabel)
        Me.Controls.Add(Me.IncorrectLabel)
        Me.Controls.Add(Me.CorrectLabel)
        Me.Controls.Add(Me.StatsLabel)
        Me.Name = "UserStatsControl"
        Me.Size = New System.Drawing.Size(176, 144)
        Me.ResumeLayout(False)

    End Sub

End Class
