Partial Class LogBoxesControl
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

    Friend WithEvents CorrectLabel As System.Windows.Forms.Label
    Friend WithEvents CorrectListBox As System.Windows.Forms.ListBox
    Friend WithEvents IncorrectLabel As System.Windows.Forms.Label
    Friend WithEvents IncorrectListBox As System.Windows.Forms.ListBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.CorrectLabel = New System.Windows.Forms.Label()
        Me.CorrectListBox = New System.Windows.Forms.ListBox()
        Me.IncorrectLabel = New System.Windows.Forms.Label()
        Me.IncorrectListBox = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'CorrectLabel
        '
        Me.CorrectLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CorrectLabel.Name = "CorrectLabel"
        Me.CorrectLabel.Text = "Correct"
        '
        'CorrectListBox
        '
        Me.CorrectListBox.IntegralHeight = False
        Me.CorrectListBox.Name = "CorrectListBox"
        Me.CorrectListBox.TabStop = False
        '
        'IncorrectLabel
        '
        Me.IncorrectLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncorrectLabel.Name = "IncorrectLabel"
        Me.IncorrectLabel.Text = "Incorrect / Skipped"
        '
        'IncorrectListBox
        '
        Me.IncorrectListBox.IntegralHeight = False
        Me.IncorrectListBox.Name = "IncorrectListBox"
        Me.IncorrectListBox.TabStop = False
        '
        'LogBoxesControl
        '
        Me.Controls.Add(Me.IncorrectListBox)
        Me.Controls.Add(Me.IncorrectLabel)
        Me.Controls.Add(Me.CorrectListBox)
        Me.Controls.Add(Me.CorrectLabel)
        Me.Name = "LogBoxesControl"
        Me.Size = New System.Drawing.Size(432, 408)
        Me.ResumeLayout(False)

    End Sub

End Class
