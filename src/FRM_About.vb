''' <summary>
''' Fills the about box's title and version labels from the assembly info when it loads, keeping
''' only the major and minor version numbers, and closes on OK.
''' </summary>
Public Class FRM_About
    Private Sub FRM_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LBL_Title.Text = My.Application.Info.Title
        LBL_Version.Text = "Version " & My.Application.Info.Version.ToString(2)
    End Sub

    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click
        Me.Close()
    End Sub
End Class
