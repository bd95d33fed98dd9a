<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents AuthorCompany As System.Windows.Forms.Label
    Friend WithEvents AuthorDescription As System.Windows.Forms.Label
    Friend WithEvents AuthorCopyright As System.Windows.Forms.Label
    Friend WithEvents AuthorVersion As System.Windows.Forms.Label
    Friend WithEvents AuthorTitle As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OKButton = New System.Windows.Forms.Button
        Me.AuthorCompany = New System.Windows.Forms.Label
        Me.AuthorDescription = New System.Windows.Forms.Label
        Me.AuthorCopyright = New System.Windows.Forms.Label
        Me.AuthorVersion = New System.Windows.Forms.Label
        Me.AuthorTitle = New System.Windows.Forms.Label
        Me.SuspendLayout()
        'OKButton
        Me.OKButton.BackColor = System.Drawing.SystemColors.ControlDark
        Me.OKButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKButton.Location = New System.Drawing.Point(224, 264)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(73, 32)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "OK"
        'AuthorCompany
        Me.AuthorCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AuthorCompany.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AuthorCompany.Location = New System.Drawing.Point(16, 31)
        Me.AuthorCompany.Name = "AuthorCompany"
        Me.AuthorCompany.Size = New System.Drawing.Size(280, 23)
        Me.AuthorCompany.TabIndex = 21
        'AuthorDescription
        Me.AuthorDescription.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AuthorDescription.Location = New System.Drawing.Point(16, 72)
        Me.AuthorDescription.Name = "AuthorDescription"
        Me.AuthorDescription.Size = New System.Drawing.Size(280, 46)
        Me.AuthorDescription.TabIndex = 19
        'AuthorCopyright
        Me.AuthorCopyright.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AuthorCopyright.Location = New System.Drawing.Point(16, 168)
        Me.AuthorCopyright.Name = "AuthorCopyright"
        Me.AuthorCopyright.Size = New System.Drawing.Size(280, 32)
        Me.AuthorCopyright.TabIndex = 20
        'AuthorVersion
        Me.AuthorVersion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AuthorVersion.Location = New System.Drawing.Point(16, 152)
        Me.AuthorVersion.Name = "AuthorVersion"
        Me.AuthorVersion.Size = New System.Drawing.Size(280, 16)
        Me.AuthorVersion.TabIndex = 18
        'AuthorTitle
        Me.AuthorTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AuthorTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AuthorTitle.Location = New System.Drawing.Point(16, 8)
        Me.AuthorTitle.Name = "AuthorTitle"
        Me.AuthorTitle.Size = New System.Drawing.Size(280, 23)
        Me.AuthorTitle.TabIndex = 17
        'AboutForm
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(310, 306)
        Me.ControlBox = False
        Me.Controls.Add(Me.AuthorCompany)
        Me.Controls.Add(Me.AuthorDescription)
        Me.Controls.Add(Me.AuthorCopyright)
        Me.Controls.Add(Me.AuthorVersion)
        Me.Controls.Add(Me.AuthorTitle)
        Me.Controls.Add(Me.OKButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "AboutForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About SelreNo's Math Flashcard Program"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
