''' <summary>
''' Edits one time setting held in ACx_INT as a count of seconds. On load it shows the current value
''' as MM:SS. OK combines the minutes and seconds boxes into seconds and checks the total against
''' ACx_INT.Low_lim and High_lim. A valid total goes into ACx_INT.setdata at index SetNo, and then
''' either a send is started or the main display is refreshed.
''' </summary>
Public Class SettingTime

    Private Sub SettingTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Minitu, Sec As Short
        Dim Time_M, Time_S As String

        Text_Time1.Select()
        Label4.Text = "00:00 to 99:59"

        ' Integer division and Mod split the stored seconds, so 125 becomes 2 minutes and 5
        ' seconds and displays as "02:05".
        Minitu = ACx_INT.Nowsetdata \ 60
        Sec = ACx_INT.Nowsetdata Mod 60
        Time_M = Format(Minitu, "")

        ' Only single-digit values get a leading zero, so minutes of 100 or more show unpadded.
        Select Case Time_M
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                Time_M = "0" + Time_M
            Case Else
        End Select

        Time_S = Format(Sec, "")

        Select Case Time_S
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                Time_S = "0" + Time_S
            Case Else
        End Select

        Label2.Text = Time_M + ":" + Time_S

    End Sub


    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim settimeS1, settimeS2, settimeS As Short

        ' The entry is rejected only when both boxes are empty; a single empty box counts as zero.
        If Text_Time1.Text = "" And Text_Time2.Text = "" Then
            MsgBox(My.Resources.msg025)
            Beep()
            Text_Time1.Focus()
            Exit Sub
        End If

        If Text_Time1.Text = "" Then
            settimeS1 = 0
        Else
            ' Val reads the leading number, so minutes "1" and seconds "30" give 60 + 30 = 90
            ' seconds.
            settimeS1 = 60 * Val(Text_Time1.Text)
        End If


        If Text_Time2.Text = "" Then
            settimeS2 = 0
        Else
            settimeS2 = Val(Text_Time2.Text)
        End If

        settimeS = settimeS1 + settimeS2

        If settimeS > ACx_INT.High_lim Then
            MsgBox(My.Resources.msg025)
            Text_Time1.Text = ""
            Text_Time2.Text = ""
            Text_Time1.Focus()
            Exit Sub
        End If

        If settimeS < ACx_INT.Low_lim Then
            MsgBox(My.Resources.msg025)
            Text_Time1.Text = ""
            Text_Time2.Text = ""
            Text_Time1.Focus()
            Exit Sub
        End If


        Beep()
        ACx_INT.datachengeflg = True
        ACx_INT.setdata(ACx_INT.SetNo) = settimeS

        ' When online, setting CommState to Sending hands the new value on; offline, the main
        ' display is redrawn directly.
        If ACx_INT.onlineflg = True Then
            ACx_INT.CommState = CommSubState.Sending
        Else
            MainDisp.SelectDispItem()
        End If

        Me.Close()

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub


End Class
