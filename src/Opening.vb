''' <summary>
''' Reads the saved COM port name from registry settings on load, defaulting to COM1. A timer hides
''' the form and raises StepEnd after a few ticks. Closing the form asks the user to confirm before
''' the port is shut and the program ends.
''' </summary>
Public Class Opening
    Private Sub Opening_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Beep()
        ACx_INT.Port = GetSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Port", "COM1")
        ' The number after "COM" is read, e.g. "COM3" gives 3 and "COM12" gives 12.
        ACx_INT.PortNo = Val(Mid(ACx_INT.Port, 4))
    End Sub

    Private Sub Opening_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dim ans As String      '回答
        Dim resources_msg As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Opening))


        Beep()
        ans = My.Resources.msg001
        resources_msg.ApplyResources(ans, "msg")


        ans = MsgBox(ans, MsgBoxStyle.YesNo + MsgBoxStyle.Question, My.Resources.msg002)
        If ans = vbYes Then
            ' On Yes, the flag is set, the port is closed and ACxCom is released before End stops
            ' the whole process.
            ACx_INT.monitorEnd = True
            ACx_INT.ACxCom.PortClose()
            'サブスレッド終了
            ACx_INT.ACxCom = Nothing
            End
        End If
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Starting from 0, two ticks raise the count to 2. The third tick then resets the count,
        ' stops the timer, raises StepEnd and hides the form.
        If ACx_INT.Opencount = 2 Then
            Timer1.Enabled = False

            ACx_INT.Opencount = 0
            ACx_INT.StepEnd = True
            Me.Hide()
        Else
            ACx_INT.Opencount += 1
        End If

    End Sub
End Class
