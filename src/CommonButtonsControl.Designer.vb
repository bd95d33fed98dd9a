Partial Class CommonButtonsControl
    Inherits System.Windows.Forms.UserControl

    'Control overrides dispose to clean up the component list.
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

    Friend WithEvents StopStartButton As System.Windows.Forms.Button
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents SkipButton As System.Windows.Forms.Button
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents SecondsTimer As System.Windows.Forms.Timer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.StopStartButton = New System.Windows.Forms.Button
        Me.TimeLabel = New System.Windows.Forms.Label
        Me.ResetButton = New System.Windows.Forms.Button
        Me.SkipButton = New System.Windows.Forms.Button
        Me.SecondsTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ClearButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'StopStartButton
        '
        Me.StopStartButton.BackColor = System.Drawing.SystemColors.ControlDark
        Me.StopStartButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StopStartButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopStartButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StopStartButton.Location = New System.Drawing.Point(72, 32)
        Me.StopStartButton.Name = "StopStartButton"
        Me.StopStartButton.Size = New System.Drawing.Size(56, 24)
        Me.StopStartButton.TabIndex = 3
        Me.StopStartButton.TabStop = False
        Me.StopStartButton.Text = STOP_BUTTON_STRING
        '
        'TimeLabel
        '
        Me.TimeLabel.BackColor = System.Drawing.Color.Transparent
        Me.TimeLabel.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLabel.Location = New System.Drawing.Point(16, 8)
        Me.TimeLabel.Name = "TimeLabel"
        Me.TimeLabel.Size = New System.Drawing.Size(112, 16)
        Me.TimeLabel.TabIndex = 0
        Me.TimeLabel.Text = "Time 000:00:00"
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ResetButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ResetButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.Location = New System.Drawing.Point(8, 32)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(56, 24)
        Me.ResetButton.TabIndex = 2
        Me.ResetButton.TabStop = False
        Me.ResetButton.Text = "Reset"
        '
        'SkipButton
        '
        Me.SkipButton.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SkipButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SkipButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SkipButton.Location = New System.Drawing.Point(136, 8)
        Me.SkipButton.Name = "SkipButton"
        Me.SkipButton.Size = New System.Drawing.Size(56, 48)
        Me.SkipButton.TabIndex = 1
        Me.SkipButton.TabStop = False
        Me.SkipButton.Text = "Skip Problem"
        '
        'SecondsTimer
        '
        Me.SecondsTimer.Enabled = True
        Me.SecondsTimer.Interval = 1000
        '
        'ClearButton
        '
        Me.ClearButton.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClearButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ClearButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearButton.Location = New System.Drawing.Point(200, 8)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(56, 48)
        Me.ClearButton.TabIndex = 4
        Me.ClearButton.TabStop = False
        Me.ClearButton.Text = "Clear Problem"
        '
        'CommonButtonsControl
        '
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.SkipButton)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.TimeLabel)
        Me.Controls.Add(Me.StopStartButton)
        Me.Name = "CommonButtonsControl"
        Me.Size = New System.Drawing.Size(264, 64)
        Me.ResumeLayout(False)

    End Sub

End Class
