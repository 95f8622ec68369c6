' A waiting dialog that fills its two labels and Cancel button from resource strings when it
' loads. Clicking Cancel beeps and sets ACx_INT.CommCancelflg, but the form does not close itself.
Option Explicit On
Option Strict On

Public Class WaitDisp

    '' 2011/01/20 ADD Sta -------------------------------------------------
    Private Sub WaitDisp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ラベルへの値設定
        Me.Label1.Text = My.Resources.msg011
        Me.Label2.Text = My.Resources.msg012
        ' ボタンの値設定
        Me.Cmd_Cancel.Text = My.Resources.msg024
    End Sub
    ' 2011/01/20 ADD End ---------------------------------------------------

    ' 2011/02/18 Sta/**/ -------------------------------------------------
    '処理をキャンセルする
    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        ' Beep gives audible feedback that the click registered.
        Beep()
        ' The flag is only raised here, and this form never resets it.
        ACx_INT.CommCancelflg = True
    End Sub
    ' 2011/02/18 End/**/ -------------------------------------------------

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub
End Class
