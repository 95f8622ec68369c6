''' <summary>
''' Shows an about box titled from a resource string, with the application's version number, and
''' closes on its button.
''' </summary>
Public Class SubDisp_About

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub SubDisp_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.msg090

        Label5.Text = My.Application.Info.Version.ToString
    End Sub
End Class
