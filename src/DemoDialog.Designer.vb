Partial Class DemoDialog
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

    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents WMVLabelDescription As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LabelDescription = New System.Windows.Forms.Label
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.WMVLabelDescription = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'LabelDescription
        '
        Me.LabelDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDescription.Location = New System.Drawing.Point(5, 8)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(440, 96)
        Me.LabelDescription.TabIndex = 0
        Me.LabelDescription.Text = "This program will demonstrate some of the many educational programs created by " & _
        "CalriRex. This demo program contains a reduced set of equations. Fully funct" & _
        "ional versions of these and many more programs are available at " & _
        "www.CalriRex.com."
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(188, 208)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.TabIndex = 1
        Me.ButtonOK.Text = "OK"
        '
        'WMVLabelDescription
        '
        Me.WMVLabelDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WMVLabelDescription.Location = New System.Drawing.Point(5, 120)
        Me.WMVLabelDescription.Name = "WMVLabelDescription"
        Me.WMVLabelDescription.Size = New System.Drawing.Size(440, 96)
        Me.WMVLabelDescription.TabIndex = 2
        Me.WMVLabelDescription.Text = "Under the menu item, ""Help->Demos (WMV)"", is a series of Windows Media Video Pla" & _
        "yer files (.wmv) that will demonstrate each problem type. You will need to have " & _
        "the Windows Media Player 9 or 10 installed to view these videos."
        '
        'DemoDialog
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(450, 239)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.WMVLabelDescription)
        Me.Controls.Add(Me.LabelDescription)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DemoDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelreNo's Math Flashcard Demo Software"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
