''' <summary>
''' On load, the status text and the progress bar maximum depend on DownLoad_flg: 361 when it is
''' False, 325 when it is True. When datachengeflg2 is also set, DownLoad_flg is cleared after it
''' has been read.
''' </summary>
Public Class ReadDisp
    Private Sub ReadDisp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = My.Resources.msg011
        If ACx_INT.DownLoad_flg = False Then
            Label3.Text = My.Resources.msg013
            WaitBar.Maximum = 361
        Else
            Label3.Text = My.Resources.msg075
            WaitBar.Maximum = 325
            If ACx_INT.datachengeflg2 = True Then
                ACx_INT.DownLoad_flg = False
            End If
        End If
    End Sub

End Class
