' Sets which controls on the main form are visible for the current control setup. OnoffDisplay
' picks one of three visibility patterns for GroupBox6, ProgressBar1 and the labels Lbl_MV1_2 to
' Lbl_MV1_4. PID_Display shows or hides Cmd_Set012 and Lbl_012 and sets the button caption. Both
' methods read settings from the setdata array and, when online, status bits in MonSTATUS1 and
' MonSTATUS2. Neither method reads back any control state, so each result depends only on those
' values at the time of the call.
Option Strict Off
Option Explicit On
Partial Public Class MainDisp
	Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------
    'ON/OFF図表示切換え
    '---------------------------------------------------------------------------
    Public Sub OnoffDisplay()
        ' Offline, setdata(76) and setdata(99) decide whether the mode choice runs. It runs when
        ' both are zero or both are nonzero. When exactly one of them is zero, all five controls
        ' are hidden; for example, setdata(76)=0 with setdata(99)=5 hides everything.
        If (onlineflg = False) Then 'ｵﾌﾗｲﾝ
            If setdata(76) = 0 Then 'ﾌﾞﾀ単位時間=CPU19動作回数1
                If setdata(99) = 0 Then '最大組合せ
                    'CPU18単数のリニア制御と同じ方法で計算する
                    If ((ACx_Version >= 2) And (setdata(96) = 3)) Then '06-04-11 CPU18タイプ調節演算
                        ' Mode 3 on ACx_Version 2 or later shows the bar and labels without
                        ' GroupBox6. The final Else below sets the same values, so a setdata(96)
                        ' of 3 gives this pattern on an earlier version too.
                        GroupBox6.Visible = False
                        ProgressBar1.Visible = True
                        Lbl_MV1_2.Visible = True
                        Lbl_MV1_3.Visible = True
                        Lbl_MV1_4.Visible = True
                    Else
                        ' setdata(96) selects the pattern. A value of 1 shows GroupBox6 together
                        ' with the bar and labels, and 2 hides all five controls. Any other value,
                        ' such as 0 or 4, shows the bar and labels but not GroupBox6.
                        If setdata(96) = 1 Then 'ONOFF
                            GroupBox6.Visible = True
                            ProgressBar1.Visible = True
                            Lbl_MV1_2.Visible = True
                            Lbl_MV1_3.Visible = True
                            Lbl_MV1_4.Visible = True
                        ElseIf setdata(96) = 2 Then 'ﾀｰﾝ
                            GroupBox6.Visible = False
                            ProgressBar1.Visible = False
                            Lbl_MV1_2.Visible = False
                            Lbl_MV1_3.Visible = False
                            Lbl_MV1_4.Visible = False
                        Else
                            GroupBox6.Visible = False
                            ProgressBar1.Visible = True
                            Lbl_MV1_2.Visible = True
                            Lbl_MV1_3.Visible = True
                            Lbl_MV1_4.Visible = True
                        End If

                    End If
                Else
                    ' setdata(76) is zero but setdata(99) is nonzero, so all five controls are
                    ' hidden.
                    GroupBox6.Visible = False
                    ProgressBar1.Visible = False
                    Lbl_MV1_2.Visible = False
                    Lbl_MV1_3.Visible = False
                    Lbl_MV1_4.Visible = False
                End If
            Else
                ' With setdata(76) nonzero, the sense of setdata(99) is reversed. Zero hides
                ' everything, and nonzero runs the same setdata(96) choice as the branch above.
                If setdata(99) = 0 Then '最大組合せ
                    GroupBox6.Visible = False
                    ProgressBar1.Visible = False
                    Lbl_MV1_2.Visible = False
                    Lbl_MV1_3.Visible = False
                    Lbl_MV1_4.Visible = False
                Else
                    '単数のリニア制御と同じ方法で計算する
                    If ((ACx_Version >= 2) And (setdata(96) = 3)) Then '06-04-11 CPU18タイプ調節演算
                        ' Same result as the final Else in this block, so mode 3 gives the bar and
                        ' labels without GroupBox6 whatever ACx_Version is.
                        GroupBox6.Visible = False
                        ProgressBar1.Visible = True
                        Lbl_MV1_2.Visible = True
                        Lbl_MV1_3.Visible = True
                        Lbl_MV1_4.Visible = True
                    Else
                        If setdata(96) = 1 Then 'ONOFF
                            GroupBox6.Visible = True
                            ProgressBar1.Visible = True
                            Lbl_MV1_2.Visible = True
                            Lbl_MV1_3.Visible = True
                            Lbl_MV1_4.Visible = True
                        ElseIf setdata(96) = 2 Then 'ﾀｰﾝ
                            GroupBox6.Visible = False
                            ProgressBar1.Visible = False
                            Lbl_MV1_2.Visible = False
                            Lbl_MV1_3.Visible = False
                            Lbl_MV1_4.Visible = False
                        Else
                            GroupBox6.Visible = False
                            ProgressBar1.Visible = True
                            Lbl_MV1_2.Visible = True
                            Lbl_MV1_3.Visible = True
                            Lbl_MV1_4.Visible = True
                        End If
                    End If

                End If
            End If
        Else 'オンライン

            ' Online, monitored status bits replace setdata(76) and setdata(99). When bit &H1000
            ' of MonSTATUS2 is clear, bit &H800 of MonSTATUS1 decides: if it is clear the mode
            ' choice runs, and if it is set everything is hidden.
            If ((MonSTATUS2 And &H1000) <> &H1000) Then '自動手動運転5(CPU16)
                If ((MonSTATUS1 And &H800) <> &H800) Then '押釦入切
                    If ((ACx_Version >= 2) And (setdata(96) = 3)) Then '06-04-11 CPU18タイプ調節演算
                        GroupBox6.Visible = False
                        ProgressBar1.Visible = True
                        Lbl_MV1_2.Visible = True
                        Lbl_MV1_3.Visible = True
                        Lbl_MV1_4.Visible = True
                    Else
                        If setdata(96) = 1 Then 'ONOFF
                            GroupBox6.Visible = True
                            ProgressBar1.Visible = True
                            Lbl_MV1_2.Visible = True
                            Lbl_MV1_3.Visible = True
                            Lbl_MV1_4.Visible = True
                        ElseIf setdata(96) = 2 Then 'ﾀｰﾝ
                            GroupBox6.Visible = False
                            ProgressBar1.Visible = False
                            Lbl_MV1_2.Visible = False
                            Lbl_MV1_3.Visible = False
                            Lbl_MV1_4.Visible = False
                        Else
                            GroupBox6.Visible = False
                            ProgressBar1.Visible = True
                            Lbl_MV1_2.Visible = True
                            Lbl_MV1_3.Visible = True
                            Lbl_MV1_4.Visible = True
                        End If
                    End If

                Else
                    ' Bit &H800 of MonSTATUS1 is set, so all five controls are hidden regardless
                    ' of setdata(96).
                    GroupBox6.Visible = False
                    ProgressBar1.Visible = False
                    Lbl_MV1_2.Visible = False
                    Lbl_MV1_3.Visible = False
                    Lbl_MV1_4.Visible = False
                End If
            Else
                ' With bit &H1000 of MonSTATUS2 set, bit &H2000 decides, with the opposite sense
                ' to &H800 above. If it is clear everything is hidden; if it is set the mode
                ' choice runs. For example, MonSTATUS2 = &H3000 has both bits set, so the
                ' setdata(96) choice runs.
                If ((MonSTATUS2 And &H2000) <> &H2000) Then '自動手動運転6(CPU16)
                    GroupBox6.Visible = False
                    ProgressBar1.Visible = False
                    Lbl_MV1_2.Visible = False
                    Lbl_MV1_3.Visible = False
                    Lbl_MV1_4.Visible = False
                Else
                    '単数のリニア制御と同じ方法で計算する
                    If ((ACx_Version >= 2) And (setdata(96) = 3)) Then '06-04-11 CPU18タイプ調節演算
                        ' As in the other branches, mode 3 ends with the same pattern as the final
                        ' Else: bar and labels shown, GroupBox6 hidden.
                        GroupBox6.Visible = False
                        ProgressBar1.Visible = True
                        Lbl_MV1_2.Visible = True
                        Lbl_MV1_3.Visible = True
                        Lbl_MV1_4.Visible = True
                    Else
                        If setdata(96) = 1 Then 'ONOFF
                            GroupBox6.Visible = True
                            ProgressBar1.Visible = True
                            Lbl_MV1_2.Visible = True
                            Lbl_MV1_3.Visible = True
                            Lbl_MV1_4.Visible = True
                        ElseIf setdata(96) = 2 Then 'ﾀｰﾝ
                            GroupBox6.Visible = False
                            ProgressBar1.Visible = False
                            Lbl_MV1_2.Visible = False
                            Lbl_MV1_3.Visible = False
                            Lbl_MV1_4.Visible = False
                        Else
                            GroupBox6.Visible = False
                            ProgressBar1.Visible = True
                            Lbl_MV1_2.Visible = True
                            Lbl_MV1_3.Visible = True
                            Lbl_MV1_4.Visible = True
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    '---------------------------------------------------------------------------
    'PID表示
    '---------------------------------------------------------------------------
    Public Sub PID_Display()
        ' A zero setdata(319) hides the button and its label whatever the other settings hold. In
        ' every branch, VisibleSet(12) is set to the same value as Cmd_Set012.Visible so that the
        ' array stays in step with the button.
        If setdata(319) = 0 Then
            Cmd_Set012.Visible = False
            VisibleSet(12) = False 'V1.07
            Lbl_012.Visible = False
        Else
            ' The four tests cover every zero/nonzero combination of setdata(321) and
            ' setdata(322), so exactly one branch runs. When both are nonzero, the button is shown
            ' unless bit &H1000 of MonSTATUS2 is set while &H2000 is clear. For example, &H1000
            ' hides it, while &H3000 or 0 shows it.
            If setdata(321) <> 0 And setdata(322) <> 0 Then
                If ((MonSTATUS2 And &H1000) = &H1000) Then '自動手動運転5(CPU16)
                    If ((MonSTATUS2 And &H2000) = &H2000) Then '自動手動運転6(CPU16)
                        Cmd_Set012.Visible = True
                        VisibleSet(12) = True 'V1.07
                        Lbl_012.Visible = True
                    Else
                        Cmd_Set012.Visible = False
                        VisibleSet(12) = False 'V1.07
                        Lbl_012.Visible = False
                    End If
                Else
                    Cmd_Set012.Visible = True
                    VisibleSet(12) = True 'V1.07
                    Lbl_012.Visible = True
                End If
                ' The caption is copied into LoadResString1(12) so that the array holds the same
                ' text as the button.
                Cmd_Set012.Text = My.Resources.Resources.msg193 '"手動" '###006
                LoadResString1(12) = Cmd_Set012.Text '###006
            ElseIf setdata(321) = 0 And setdata(322) <> 0 Then
                ' The inner test repeats the outer one, so both outer paths show the button
                ' whatever bit &H2000 holds. The caption then switches to msg194.
                If ((MonSTATUS2 And &H2000) = &H2000) Then '自動手動運転6(CPU16)
                    If ((MonSTATUS2 And &H2000) = &H2000) Then '自動手動運転6(CPU16)
                        Cmd_Set012.Visible = True
                        VisibleSet(12) = True 'V1.07
                        Lbl_012.Visible = True
                    Else
                        Cmd_Set012.Visible = False
                        VisibleSet(12) = False 'V1.07
                        Lbl_012.Visible = False
                    End If
                Else
                    Cmd_Set012.Visible = True
                    VisibleSet(12) = True 'V1.07
                    Lbl_012.Visible = True
                End If
                ' The caption is copied into LoadResString1(12) as in the branch above.
                Cmd_Set012.Text = My.Resources.Resources.msg194 '"SP"
                LoadResString1(12) = Cmd_Set012.Text '###006
            ElseIf setdata(321) = 0 And setdata(322) = 0 Then
                ' With both settings zero, the flow is the same as the previous branch: the button
                ' ends up shown on either path, and the caption is msg194.
                If ((MonSTATUS2 And &H2000) = &H2000) Then '自動手動運転6(CPU16)
                    If ((MonSTATUS2 And &H2000) = &H2000) Then '自動手動運転6(CPU16)
                        Cmd_Set012.Visible = True
                        VisibleSet(12) = True 'V1.07
                        Lbl_012.Visible = True
                    Else
                        Cmd_Set012.Visible = False
                        VisibleSet(12) = False 'V1.07
                        Lbl_012.Visible = False
                    End If
                Else
                    Cmd_Set012.Visible = True
                    VisibleSet(12) = True 'V1.07
                    Lbl_012.Visible = True
                End If
                Cmd_Set012.Text = My.Resources.Resources.msg194 '"SP"
                LoadResString1(12) = Cmd_Set012.Text '###006
            ElseIf setdata(321) <> 0 And setdata(322) = 0 Then
                ' setdata(321) is nonzero and setdata(322) is zero, so the button and label are
                ' hidden. Cmd_Set012.Text and LoadResString1(12) are left unchanged, keeping
                ' whatever caption an earlier call set.
                Cmd_Set012.Visible = False
                VisibleSet(12) = False 'V1.07
                Lbl_012.Visible = False
            End If
        End If
    End Sub

End Class
