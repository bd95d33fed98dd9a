Public Class AboutForm
    Private Sub AboutForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The same type is passed to each AssemblyInfoData call below.
        Dim AssemblyType As System.Type = GetType(AboutForm)
        AuthorTitle.Text = AssemblyInfoData.AssemblyTitle(AssemblyType)
        AuthorCompany.Text = AssemblyInfoData.AssemblyCompany(AssemblyType)
        AuthorDescription.Text = AssemblyInfoData.AssemblyDescription(AssemblyType)
        AuthorVersion.Text = "Version: " & AssemblyInfoData.AssemblyVersion(AssemblyType)
        AuthorCopyright.Text = AssemblyInfoData.AssemblyCopyright(AssemblyType)
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
