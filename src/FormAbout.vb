''' <summary>
''' Shows the application's four-part assembly version when the window loads, and closes the window
''' on OK.
''' </summary>
Public Class FormAbout
    Private Sub FormAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelVersion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Close()
    End Sub
End Class
