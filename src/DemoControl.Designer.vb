Partial Class DemoControl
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

    Friend WithEvents FlashTimer As System.Windows.Forms.Timer
    Friend WithEvents LabelMainText As System.Windows.Forms.Label
    Friend WithEvents LinkLabelWebText As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelDemoBox As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.LabelMainText = New System.Windows.Forms.Label
        Me.LinkLabelWebText = New System.Windows.Forms.LinkLabel
        Me.FlashTimer = New System.Windows.Forms.Timer(Me.components)
        Me.LabelDemoBox = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'LabelMainText
        '
        Me.LabelMainText.BackColor = System.Drawing.SystemColors.ControlDark
        Me.LabelMainText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMainText.ForeColor = System.Drawing.Color.Gold
        Me.LabelMainText.Location = New System.Drawing.Point(16, 2)
        Me.LabelMainText.Name = "LabelMainText"
        Me.LabelMainText.Size = New System.Drawing.Size(168, 28)
        Me.LabelMainText.TabIndex = 7
        Me.LabelMainText.Text = "Demo Version"
        Me.LabelMainText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabelWebText
        '
        Me.LinkLabelWebText.BackColor = System.Drawing.SystemColors.ControlDark
        Me.LinkLabelWebText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelWebText.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LinkLabelWebText.Location = New System.Drawing.Point(16, 30)
        Me.LinkLabelWebText.Name = "LinkLabelWebText"
        Me.LinkLabelWebText.Size = New System.Drawing.Size(168, 30)
        Me.LinkLabelWebText.TabIndex = 0
        Me.LinkLabelWebText.TabStop = True
        Me.LinkLabelWebText.Text = "Go to www.CalriRex.com"
        Me.LinkLabelWebText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LinkLabelWebText.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        'FlashTimer
        '
        Me.FlashTimer.Enabled = True
        Me.FlashTimer.Interval = 1000
        '
        'LabelDemoBox
        '
        Me.LabelDemoBox.BackColor = System.Drawing.SystemColors.ControlDark
        Me.LabelDemoBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDemoBox.Location = New System.Drawing.Point(0, 0)
        Me.LabelDemoBox.Name = "LabelDemoBox"
        Me.LabelDemoBox.Size = New System.Drawing.Size(200, 64)
        Me.LabelDemoBox.TabIndex = 9
        '
        'DemoControl
        '
        Me.Controls.Add(Me.LinkLabelWebText)
        Me.Controls.Add(Me.LabelMainText)
        Me.Controls.Add(Me.LabelDemoBox)
        Me.Name = "DemoControl"
        Me.Size = New System.Drawing.Size(200, 64)
        Me.ResumeLayout(False)

    End Sub

End Class
