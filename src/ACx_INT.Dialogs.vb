Option Strict Off
Option Explicit On

''' <summary>The part of init_setdata that reaches the entry dialogs; built together with them.</summary>
Partial Module ACx_INT

    ''' <summary>
    ''' Label2 shows the current value and Label4 the range, as the chart buttons fill SettingDisp1
    ''' (MainDisp.22.vb:433-437); item 101 is edited in ManualSetting, every other number in
    ''' SettingDisp.
    ''' </summary>
    Private Sub ShowOnDialog(ByVal now As String, ByVal range As String)
        If SetNo = 101 Then
            ManualSetting.Label2.Text = now
            ManualSetting.Label4.Text = range
        Else
            SettingDisp.Label2.Text = now
            SettingDisp.Label4.Text = range
        End If
    End Sub

End Module
