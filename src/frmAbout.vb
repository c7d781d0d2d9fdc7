Public Class frmAbout

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        labDescription.Text = My.Application.Info.Description
        labVersion.Text = "Versie " & My.Application.Info.Version.ToString
        labCopyright.Text = frmMain.cCopyrightString
    End Sub

    ''' <summary>
    ''' AppStatus 100 asks the caller to open the licence tab of the settings.
    ''' </summary>
    Private Sub butLicense_Click(sender As Object, e As EventArgs) Handles butLicense.Click
        frmMain.AppStatus = 100
        Close()
    End Sub
End Class
