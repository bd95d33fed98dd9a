Partial Class LogForm
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents LogBoxesControl As LogBoxesControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LogBoxesControl = New LogBoxesControl()
        Me.SuspendLayout()
        '
        'LogBoxesControl
        '
        Me.LogBoxesControl.Horizontal = True
        Me.LogBoxesControl.Location = New System.Drawing.Point(0, 0)
        Me.LogBoxesControl.Name = "LogBoxesControl"
        Me.LogBoxesControl.Size = New System.Drawing.Size(432, 408)
        Me.LogBoxesControl.TabIndex = 0
        Me.LogBoxesControl.TabStop = False
        '
        'LogForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(432, 408)
        Me.Controls.Add(Me.LogBoxesControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "LogForm"
        Me.ShowInTaskbar = False
        Me.Text = "Log"
        Me.ResumeLayout(False)

    End Sub

End Class
