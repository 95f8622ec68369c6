' Refreshes the main monitor form from the latest instrument state: status words MonSTATUS1 and
' MonSTATUS2, option word MonOPUSE, type word MonSETTYPE, the setdata array and strings built by
' MakeTextdata. Their bits become label texts, colours, visibility and bar fill levels.
' SelectDispItem first draws PV, then picks one of seven layouts for SV, the MEMO/STEP value, the
' timer and the MV1 or deviation bars, then handles MV2, CT, digital inputs, outputs, AT/AR,
' events and on/off controls. It rebuilds the item pages when datachengeflg is set, while
' stanbyflg is clear, or in standby when TypeChangeflg is set; otherwise it calls only
' PID_Display. Any runtime error goes to the L0 handler, which resumes at the following statement,
' so a failed statement is skipped and the rest of the refresh still runs.
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Threading.Thread
Imports ACxEtherClass
Imports System.IO.Ports
Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form
#Region "初期ページ1へ"
    ''' <summary>
    ''' 初期ページ1へ
    ''' </summary>
    Public Sub SelectDispItem()
        ' From here on, a runtime error jumps to L0 and resumes with the next statement. This
        ' covers errors in this Sub and errors in called methods that do not handle their own. A
        ' failed assignment leaves that control as it was, and the refresh continues.
        On Error GoTo L0
        ' Offline, this pumps the Windows message queue with DoEvents; online, it sets
        ' ACx_INT.ACxCom.EventsCheck instead. The same line recurs between the heavier steps
        ' further down.
        If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
        '-----------------共通設定------------------

        Lbl_PV.TextAlign = ContentAlignment.MiddleRight '表示位置を右寄せに設定

        '------------------ＰＶ(上限、下限)表示-----------------------
        If (MonSTATUS1 And &H200) = &H200 Then 'PV1入力異常(上限)の場合

            ' Bit &H200 is tested before &H400, so if both are set the upper indicator wins. Only
            ' the flagged indicator turns red, and both return to white only in the normal case.
            ' The dashes are read back at the end, where Power_flg is clear, to add a U or D
            ' suffix.
            Lbl_PV.Text = "-----" : Lbl_UP.BackColor = Color.Red

        ElseIf (MonSTATUS1 And &H400) = &H400 Then 'PV1入力異常(下限)の場合

            Lbl_PV.Text = "-----" : Lbl_DOWN.BackColor = Color.Red
        Else '正常の場合

            ' The normal reading comes from MakeTextdata(109) and both limit indicators are
            ' cleared. The deviation-bar code below parses this label with Val, so the text format
            ' produced here feeds that arithmetic.
            Lbl_PV.Text = MakeTextdata(109) : Lbl_UP.BackColor = Color.White : Lbl_DOWN.BackColor = Color.White

        End If


        ' Option bit &H1 of MonOPUSE decides what shows the MEMO/STEP pair. With the bit, any of
        ' setdata(40) to setdata(43) equal to 1 shows both labels; without it, only STEP bit
        ' &H1000 of MonSTATUS2 does. The layouts below rename Lbl_MEMO1 but never change this
        ' visibility.
        If (MonOPUSE And &H1) = &H1 Then
            If setdata(40) = 1 Or setdata(41) = 1 Or setdata(42) = 1 Or setdata(43) = 1 Then
                Lbl_MEMO1.Visible = True
                Lbl_MEMO.Visible = True
            Else
                Lbl_MEMO1.Visible = False
                Lbl_MEMO.Visible = False
            End If
        Else
            If (MonSTATUS2 And &H1000) = &H1000 Then
                Lbl_MEMO1.Visible = True
                Lbl_MEMO.Visible = True
            Else
                Lbl_MEMO1.Visible = False
                Lbl_MEMO.Visible = False
            End If
        End If

        ' These are scratch values for the deviation bars. PV and SV text is parsed with Val,
        ' scaled by a power of ten from DecimalPoint into whole counts, and rounded on assignment
        ' to Integer, so the difference is taken in the display's last digit. All four start at 0
        ' on each call.
        Dim PV_Point, SV_Point, PV_SV_Sabun, PV_SV_Fix As Integer
        ' The layout branches are tested in order and the first match wins: STEP bit &H1000 with
        ' setdata(76) = 1; STEP with run bit &H2000; STEP with setdata(76) = 0; STEP without
        ' &H2000; online; setdata(76) = 1; otherwise plain offline. STEP layouts caption the memo
        ' STEP and show the timer and WAIT; the other two caption it MEMO and hide the timer.
        If ((MonSTATUS2 And &H1000) = &H1000) And (setdata(76) = 1) Then
            ' When setdata(88) is 0, TabControl4 is hidden and reset to its first page; any other
            ' value shows it. In a one-line If, both statements after Then belong to the Then
            ' part. The same rule runs again after the layout branches.
            If (setdata(88) = 0) Then TabControl4.Visible = False : TabControl4.SelectedIndex = 0 Else TabControl4.Visible = True
            Lbl_MEMO1.Text = "STEP" : Lbl_TIME2.Visible = True
            Lbl_TIME.Visible = True : Lbl_WAIT.Visible = True
            'SM・STEP実行中または、実行停止中の場合MONITOR画面の動作
            If (MonSTATUS2 And &H2000) = &H2000 Then
                Lbl_SV.Text = MakeTextdata(112) : Lbl_MEMO.Text = MakeTextdata(114) : Lbl_TIME.Visible = True : Label3.Visible = True
                If setdata(77) = 0 Then Label3.Text = My.Resources.msg279 Else Label3.Text = My.Resources.msg280

                ' MonTIME is split into a quotient and remainder of 60 and joined with a colon,
                ' padding the remainder with a zero below 10. For example, 125 gives 2 and 5, so
                ' ":0" goes between them. A value of 42 stays under 60 and gets the fixed "00:"
                ' prefix. The quotient is never padded.
                If MonTIME >= 60 Then
                    ReadTime1 = MonTIME \ 60 : ReadTime2 = MonTIME Mod 60
                    If ReadTime2 < 10 Then Lbl_TIME.Text = Format(ReadTime1, "") & ":0" & Format(ReadTime2, "") Else Lbl_TIME.Text = Format(ReadTime1, "") & ":" & Format(ReadTime2, "")
                Else
                    If MonTIME < 10 Then Lbl_TIME.Text = "00:0" & Format(MonTIME, "") Else Lbl_TIME.Text = "00:" & Format(MonTIME, "")
                End If

                ' The MV1 text is always refreshed, but the bar it drives depends on setdata(96).
                ' A value of 3 uses the bar-graph reading, but only with ACx15Aflg set and
                ' ACx_Version at least 2. A value of 1 switches to the two deviation bars.
                ' Anything else, including 3 on other devices, uses MV1.
                Lbl_MV1.Text = MakeTextdata(110)
                Dim MV1Data As String
                ' The clamp tests MakeTextdata(358), but the fill uses Monbar_graph in tenths plus
                ' an offset of 5, so 5 is the empty mark and 105 the full one. For example,
                ' Monbar_graph 426 gives 42.6 + 5, rounded to 48 on assignment.
                If (ACx15Aflg = True) And (ACx_Version >= 2) And (setdata(96) = 3) Then
                    MV1Data = MakeTextdata(358)
                    If Val(MV1Data) >= 100 Then
                        ProgressBar1.Value = 105
                    ElseIf Val(MV1Data) <= 0 Then
                        ProgressBar1.Value = 5
                    Else
                        ProgressBar1.Value = ((Monbar_graph / 10) + 5)   ' MV1の%を表示
                    End If
                ElseIf setdata(96) = 1 Then
                    ' In deviation mode, ProgressBar3 grows when PV is below SV and ProgressBar4
                    ' when PV is above it. An input over or under range pegs the matching bar at
                    ' 110 and empties the other, without parsing the labels.
                    If (MonSTATUS1 And &H200) = &H200 Then
                        ProgressBar3.Value = 0 : ProgressBar4.Value = 110
                    ElseIf (MonSTATUS1 And &H400) = &H400 Then
                        ProgressBar3.Value = 110 : ProgressBar4.Value = 0
                    Else
                        ' DecimalPoint selects the scale, and any value other than 0 to 3,
                        ' negatives included, uses 10000. For example, with DecimalPoint 1, PV
                        ' "25.3" and SV "24.0" become 253 and 240, so the difference is 13.
                        Select Case DecimalPoint
                            Case 0
                                PV_Point = Val(Lbl_PV.Text) : SV_Point = Val(Lbl_SV.Text)
                            Case 1
                                PV_Point = Val(Lbl_PV.Text) * 10 : SV_Point = Val(Lbl_SV.Text) * 10
                            Case 2
                                PV_Point = Val(Lbl_PV.Text) * 100 : SV_Point = Val(Lbl_SV.Text) * 100
                            Case 3
                                PV_Point = Val(Lbl_PV.Text) * 1000 : SV_Point = Val(Lbl_SV.Text) * 1000
                            Case Else
                                PV_Point = Val(Lbl_PV.Text) * 10000 : SV_Point = Val(Lbl_SV.Text) * 10000
                        End Select

                        PV_SV_Sabun = PV_Point - SV_Point
                        ' The difference is counted in steps of setdata(97), and Fix truncates
                        ' toward zero. Continuing the example with setdata(97) = 5, 13 / 5 = 2.6
                        ' gives 2, and -13 would give -2. With setdata(97) at 0 the quotient is
                        ' not finite; if storing it raises an error, Resume Next continues with
                        ' PV_SV_Fix still 0.
                        PV_SV_Fix = Fix(PV_SV_Sabun / setdata(97))
                        ' Beyond ±10 steps, one bar is full at 110 and the other empty. Zero sets
                        ' both bars to 10. Otherwise each step adds 10 to a base of 10 on the side
                        ' given by the sign. For example, 2 gives ProgressBar4 30 with
                        ' ProgressBar3 0, and -3 gives ProgressBar3 40 with ProgressBar4 0.
                        If PV_SV_Fix > 10 Then
                            ProgressBar3.Value = 0 : ProgressBar4.Value = 110
                        ElseIf PV_SV_Fix < -10 Then
                            ProgressBar3.Value = 110 : ProgressBar4.Value = 0
                        ElseIf PV_SV_Fix = 0 Then
                            ProgressBar3.Value = 10 : ProgressBar4.Value = 10
                        ElseIf PV_SV_Fix < 0 Then
                            ' PV_SV_Fix is overwritten with the scaled magnitude, so the signed
                            ' step count is gone after this line.
                            ProgressBar4.Value = 0 : PV_SV_Fix = PV_SV_Fix * -1 * 10
                            ProgressBar3.Value = (PV_SV_Fix + 10)
                        Else
                            ProgressBar3.Value = 0
                            ProgressBar4.Value = ((PV_SV_Fix * 10) + 10)
                        End If
                    End If
                Else
                    ' Bit &H10 of MonSETTYPE only changes how the exact limits are treated. With
                    ' it, MV1 text of exactly 0 or 100 falls through to the computed fill; without
                    ' it, those values peg at 5 and 110. Values beyond the limits peg either way.
                    ' For example, MonMV1 523 gives 52.3 + 5, rounded to 57.
                    If (MonSETTYPE And &H10) = &H10 Then
                        If Val(Lbl_MV1.Text) > 100 Then
                            ProgressBar1.Value = 110
                        ElseIf Val(Lbl_MV1.Text) < 0 Then
                            ProgressBar1.Value = 5
                        Else
                            ProgressBar1.Value = ((MonMV1 / 10) + 5)   ' MV1の%を表示
                        End If
                    Else
                        If Val(Lbl_MV1.Text) >= 100 Then
                            ProgressBar1.Value = 110
                        ElseIf Val(Lbl_MV1.Text) <= 0 Then
                            ProgressBar1.Value = 5
                        Else
                            ProgressBar1.Value = ((MonMV1 / 10) + 5)   ' MV1の%を表示
                        End If
                    End If
                End If
                '##########################
                'STEP WAIT中SET
                '##########################
                If (MonSTATUS2 And &H4000) = &H4000 Then Lbl_WAIT.BackColor = Color.Orange Else Lbl_WAIT.BackColor = Color.White

            Else
                ' In STEP mode without &H2000, the values are cleared and ProgressBar1 is emptied.
                ' ProgressBar3 and ProgressBar4 keep whatever they last showed.
                Lbl_SV.Text = "" : Lbl_MEMO.Text = "" : Lbl_TIME.Text = "" : Lbl_MV1.Text = "" : Label3.Visible = True
                If setdata(77) = 0 Then Label3.Text = My.Resources.msg279 Else Label3.Text = My.Resources.msg280
                ProgressBar1.Value = 0
            End If

        ElseIf ((MonSTATUS2 And &H1000) = &H1000) And ((MonSTATUS2 And &H2000) = &H2000) Then
            ' This branch is reached in STEP mode with &H2000 set when setdata(76) is not 1. It
            ' draws the same running display as the first branch, without the inner &H2000 test.
            If (setdata(88) = 0) Then TabControl4.Visible = False : TabControl4.SelectedIndex = 0 Else TabControl4.Visible = True
            Lbl_MEMO1.Text = "STEP" : Lbl_TIME2.Visible = True
            Lbl_SV.Text = MakeTextdata(112) : Lbl_MEMO.Text = MakeTextdata(114)
            Lbl_TIME.Visible = True : Label3.Visible = True
            If setdata(77) = 0 Then Label3.Text = My.Resources.msg279 Else Label3.Text = My.Resources.msg280

            ' This is the same split as above: MonTIME 600 gives quotient 10 and remainder 0, so
            ' ":0" goes before the remainder.
            If MonTIME >= 60 Then
                ReadTime1 = MonTIME \ 60 : ReadTime2 = MonTIME Mod 60
                If ReadTime2 < 10 Then Lbl_TIME.Text = Format(ReadTime1, "") & ":0" & Format(ReadTime2, "") Else Lbl_TIME.Text = Format(ReadTime1, "") & ":" & Format(ReadTime2, "")
            Else
                If MonTIME < 10 Then Lbl_TIME.Text = "00:0" & Format(MonTIME, "") Else Lbl_TIME.Text = "00:" & Format(MonTIME, "")
            End If

            Lbl_MV1.Text = MakeTextdata(110)
            Dim MV1Data As String
                ' The bar selection is identical to the first branch. A change to the clamping or
                ' deviation rules has to be repeated in all five layouts that draw these bars.
                If (ACx15Aflg = True) And (ACx_Version >= 2) And (setdata(96) = 3) Then
                    MV1Data = MakeTextdata(358)
                    If Val(MV1Data) >= 100 Then
                        ProgressBar1.Value = 105
                    ElseIf Val(MV1Data) <= 0 Then
                        ProgressBar1.Value = 5
                    Else
                        ProgressBar1.Value = ((Monbar_graph / 10) + 5)   ' MV1の%を表示
                    End If
                ElseIf setdata(96) = 1 Then
                    If (MonSTATUS1 And &H200) = &H200 Then
                        ProgressBar3.Value = 0 : ProgressBar4.Value = 110
                    ElseIf (MonSTATUS1 And &H400) = &H400 Then
                        ProgressBar3.Value = 110 : ProgressBar4.Value = 0
                    Else
                        Select Case DecimalPoint
                            Case 0
                                PV_Point = Val(Lbl_PV.Text) : SV_Point = Val(Lbl_SV.Text)
                            Case 1
                                PV_Point = Val(Lbl_PV.Text) * 10 : SV_Point = Val(Lbl_SV.Text) * 10
                            Case 2
                                PV_Point = Val(Lbl_PV.Text) * 100 : SV_Point = Val(Lbl_SV.Text) * 100
                            Case 3
                                PV_Point = Val(Lbl_PV.Text) * 1000 : SV_Point = Val(Lbl_SV.Text) * 1000
                            Case Else
                                PV_Point = Val(Lbl_PV.Text) * 10000 : SV_Point = Val(Lbl_SV.Text) * 10000
                        End Select

                        PV_SV_Sabun = PV_Point - SV_Point
                        PV_SV_Fix = Fix(PV_SV_Sabun / setdata(97))
                        If PV_SV_Fix > 10 Then
                            ProgressBar3.Value = 0 : ProgressBar4.Value = 110
                        ElseIf PV_SV_Fix < -10 Then
                            ProgressBar3.Value = 110 : ProgressBar4.Value = 0
                        ElseIf PV_SV_Fix = 0 Then
                            ProgressBar3.Value = 10 : ProgressBar4.Value = 10
                        ElseIf PV_SV_Fix < 0 Then
                            ProgressBar4.Value = 0 : PV_SV_Fix = PV_SV_Fix * -1 * 10
                            ProgressBar3.Value = (PV_SV_Fix + 10)
                        Else
                            ProgressBar3.Value = 0
                            ProgressBar4.Value = ((PV_SV_Fix * 10) + 10)
                        End If
                    End If
                Else
                    If (MonSETTYPE And &H10) = &H10 Then
                        If Val(Lbl_MV1.Text) > 100 Then
                            ProgressBar1.Value = 110
                        ElseIf Val(Lbl_MV1.Text) < 0 Then
                            ProgressBar1.Value = 5
                        Else
                            ProgressBar1.Value = ((MonMV1 / 10) + 5)   ' MV1の%を表示
                        End If
                    Else
                        If Val(Lbl_MV1.Text) >= 100 Then
                            ProgressBar1.Value = 110
                        ElseIf Val(Lbl_MV1.Text) <= 0 Then
                            ProgressBar1.Value = 5
                        Else
                            ProgressBar1.Value = ((MonMV1 / 10) + 5)   ' MV1の%を表示
                        End If
                    End If
                End If
            ' WAIT is made visible and turns orange while bit &H4000 of MonSTATUS2 is set;
            ' otherwise it is white.
            Lbl_WAIT.Visible = True : If (MonSTATUS2 And &H4000) = &H4000 Then Lbl_WAIT.BackColor = Color.Orange Else Lbl_WAIT.BackColor = Color.White

        ElseIf ((MonSTATUS2 And &H1000) = &H1000) And setdata(76) = 0 Then
            ' This branch is entered in STEP mode with setdata(76) = 0 once the branches above
            ' have not matched. Its body mirrors the first branch.
            If (setdata(88) = 0) Then TabControl4.Visible = False : TabControl4.SelectedIndex = 0 Else TabControl4.Visible = True
            Lbl_MEMO1.Text = "STEP" : Lbl_TIME2.Visible = True
            Lbl_TIME.Visible = True : Lbl_WAIT.Visible = True
            'SM・STEP実行中または、実行停止中の場合MONITOR画面の動作
            If (MonSTATUS2 And &H2000) = &H2000 Then
                Lbl_SV.Text = MakeTextdata(112) : Lbl_MEMO.Text = MakeTextdata(114) : Lbl_TIME.Visible = True : Label3.Visible = True
                If setdata(77) = 0 Then Label3.Text = My.Resources.msg279 Else Label3.Text = My.Resources.msg280

                If MonTIME >= 60 Then
                    ReadTime1 = MonTIME \ 60 : ReadTime2 = MonTIME Mod 60
                    If ReadTime2 < 10 Then Lbl_TIME.Text = Format(ReadTime1, "") & ":0" & Format(ReadTime2, "") Else Lbl_TIME.Text = Format(ReadTime1, "") & ":" & Format(ReadTime2, "")
                Else
                    If MonTIME < 10 Then Lbl_TIME.Text = "00:0" & Format(MonTIME, "") Else Lbl_TIME.Text = "00:" & Format(MonTIME, "")
                End If

                Lbl_MV1.Text = MakeTextdata(110)
                Dim MV1Data As String
                If (ACx15Aflg = True) And (ACx_Version >= 2) And (setdata(96) = 3) Then
                    MV1Data = MakeTextdata(358)
                    If Val(MV1Data) >= 100 Then
                        ProgressBar1.Value = 105
                    ElseIf Val(MV1Data) <= 0 Then
                        ProgressBar1.Value = 5
                    Else
                        ProgressBar1.Value = ((Monbar_graph / 10) + 5)   ' MV1の%を表示
                    End If
                ElseIf setdata(96) = 1 Then
                    If (MonSTATUS1 And &H200) = &H200 Then
                        ProgressBar3.Value = 0 : ProgressBar4.Value = 110
                    ElseIf (MonSTATUS1 And &H400) = &H400 Then
                        ProgressBar3.Value = 110 : ProgressBar4.Value = 0
                    Else
                        Select Case DecimalPoint
                            Case 0
                                PV_Point = Val(Lbl_PV.Text) : SV_Point = Val(Lbl_SV.Text)
                            Case 1
                                PV_Point = Val(Lbl_PV.Text) * 10 : SV_Point = Val(Lbl_SV.Text) * 10
                            Case 2
                                PV_Point = Val(Lbl_PV.Text) * 100 : SV_Point = Val(Lbl_SV.Text) * 100
                            Case 3
                                PV_Point = Val(Lbl_PV.Text) * 1000 : SV_Point = Val(Lbl_SV.Text) * 1000
                            Case Else
                                PV_Point = Val(Lbl_PV.Text) * 10000 : SV_Point = Val(Lbl_SV.Text) * 10000
                        End Select

                        PV_SV_Sabun = PV_Point - SV_Point
                        ' setdata(97) is shared by every layout, so one value sets the bar
                        ' sensitivity for all of them.
                        PV_SV_Fix = Fix(PV_SV_Sabun / setdata(97))
                        If PV_SV_Fix > 10 Then
                            ProgressBar3.Value = 0 : ProgressBar4.Value = 110
                        ElseIf PV_SV_Fix < -10 Then
                            ProgressBar3.Value = 110 : ProgressBar4.Value = 0
                        ElseIf PV_SV_Fix = 0 Then
                            ProgressBar3.Value = 10 : ProgressBar4.Value = 10
                        ElseIf PV_SV_Fix < 0 Then
                            ProgressBar4.Value = 0 : PV_SV_Fix = PV_SV_Fix * -1 * 10
                            ProgressBar3.Value = (PV_SV_Fix + 10)
                        Else
                            ProgressBar3.Value = 0
                            ProgressBar4.Value = ((PV_SV_Fix * 10) + 10)
                        End If
                    End If
                Else
                    If (MonSETTYPE And &H10) = &H10 Then
                        If Val(Lbl_MV1.Text) > 100 Then
                            ProgressBar1.Value = 110
                        ElseIf Val(Lbl_MV1.Text) < 0 Then
                            ProgressBar1.Value = 5
                        Else
                            ProgressBar1.Value = ((MonMV1 / 10) + 5)   ' MV1の%を表示
                        End If
                    Else
                        If Val(Lbl_MV1.Text) >= 100 Then
                            ProgressBar1.Value = 110
                        ElseIf Val(Lbl_MV1.Text) <= 0 Then
                            ProgressBar1.Value = 5
                        Else
                            ProgressBar1.Value = ((MonMV1 / 10) + 5)   ' MV1の%を表示
                        End If
                    End If
                End If
                '##########################
                'STEP WAIT中SET
                '##########################
                If (MonSTATUS2 And &H4000) = &H4000 Then Lbl_WAIT.BackColor = Color.Orange Else Lbl_WAIT.BackColor = Color.White
            Else
                ' This is the idle STEP display: blank values and an empty ProgressBar1, with the
                ' deviation bars left as they were.
                Lbl_SV.Text = "" : Lbl_MEMO.Text = "" : Lbl_TIME.Text = "" : Lbl_MV1.Text = "" : Label3.Visible = True
                If setdata(77) = 0 Then Label3.Text = My.Resources.msg279 Else Label3.Text = My.Resources.msg280
                ProgressBar1.Value = 0
            End If

        ElseIf ((MonSTATUS2 And &H1000) = &H1000) And ((MonSTATUS2 And &H2000) <> &H2000) Then
            ' This branch is reached only in STEP mode with &H2000 clear and setdata(76) other
            ' than 0 or 1. Every value is blanked, as in the idle part of the first branch.
            If (setdata(88) = 0) Then TabControl4.Visible = False : TabControl4.SelectedIndex = 0 Else TabControl4.Visible = True
            Lbl_MEMO1.Text = "STEP" : Lbl_TIME2.Visible = True
            Lbl_TIME.Visible = True : Lbl_SV.Text = "" : Lbl_MEMO.Text = "" : Lbl_TIME.Text = "" : Lbl_MV1.Text = ""
            Lbl_WAIT.Visible = True : Label3.Visible = True
            If setdata(77) = 0 Then Label3.Text = My.Resources.msg279 Else Label3.Text = My.Resources.msg280
            ProgressBar1.Value = 0

        ElseIf (ACx_INT.onlineflg = True) Then 'オンライン中

            ' This is the online layout, reached only with STEP bit &H1000 clear: the caption
            ' becomes MEMO and the timer is hidden.
            Lbl_TIME2.Visible = False : Lbl_MEMO1.Text = "MEMO" '画面非表示
            'SV表示(0.0%で表示)
            If (MonSTATUS1 And &H800) = &H800 Then '動作停止の場合

                ' Bit &H800 of MonSTATUS1 replaces SV with the literal "oFF  ". Val of that text
                ' is 0, so in deviation mode the bars then count PV against zero. The closing
                ' block writes the same literal to Label_SV.
                Lbl_SV.Text = "oFF  "

            Else


                Lbl_SV.Text = MakeTextdata(112)

            End If

            ' Lbl_TIME and Label3 are hidden and the time text is cleared, so nothing from an
            ' earlier STEP display stays on screen.
            Lbl_MEMO.Text = MakeTextdata(114) : Lbl_TIME.Visible = False : Label3.Visible = False : Lbl_TIME.Text = ""
            Lbl_MV1.Text = MakeTextdata(110)
            Dim MV1Data As String
                If (ACx15Aflg = True) And (ACx_Version >= 2) And (setdata(96) = 3) Then
                    MV1Data = MakeTextdata(358)
                    If Val(MV1Data) >= 100 Then
                        ProgressBar1.Value = 105
                    ElseIf Val(MV1Data) <= 0 Then
                        ProgressBar1.Value = 5
                    Else
                        ProgressBar1.Value = ((Monbar_graph / 10) + 5)   ' MV1の%を表示
                    End If
                ElseIf setdata(96) = 1 Then
                    If (MonSTATUS1 And &H200) = &H200 Then
                        ProgressBar3.Value = 0 : ProgressBar4.Value = 110
                    ElseIf (MonSTATUS1 And &H400) = &H400 Then
                        ProgressBar3.Value = 110 : ProgressBar4.Value = 0
                    Else
                        ' PV and SV are parsed from the labels just written in this branch, so the
                        ' "oFF  " case above feeds an SV count of 0.
                        Select Case DecimalPoint
                            Case 0
                                PV_Point = Val(Lbl_PV.Text) : SV_Point = Val(Lbl_SV.Text)
                            Case 1
                                PV_Point = Val(Lbl_PV.Text) * 10 : SV_Point = Val(Lbl_SV.Text) * 10
                            Case 2
                                PV_Point = Val(Lbl_PV.Text) * 100 : SV_Point = Val(Lbl_SV.Text) * 100
                            Case 3
                                PV_Point = Val(Lbl_PV.Text) * 1000 : SV_Point = Val(Lbl_SV.Text) * 1000
                            Case Else
                                PV_Point = Val(Lbl_PV.Text) * 10000 : SV_Point = Val(Lbl_SV.Text) * 10000
                        End Select

                        PV_SV_Sabun = PV_Point - SV_Point
                        PV_SV_Fix = Fix(PV_SV_Sabun / setdata(97))
                        If PV_SV_Fix > 10 Then
                            ProgressBar3.Value = 0 : ProgressBar4.Value = 110
                        ElseIf PV_SV_Fix < -10 Then
                            ProgressBar3.Value = 110 : ProgressBar4.Value = 0
                        ElseIf PV_SV_Fix = 0 Then
                            ProgressBar3.Value = 10 : ProgressBar4.Value = 10
                        ElseIf PV_SV_Fix < 0 Then
                            ProgressBar4.Value = 0 : PV_SV_Fix = PV_SV_Fix * -1 * 10
                            ProgressBar3.Value = (PV_SV_Fix + 10)
                        Else
                            ProgressBar3.Value = 0
                            ProgressBar4.Value = ((PV_SV_Fix * 10) + 10)
                        End If
                    End If
                Else
                    If (MonSETTYPE And &H10) = &H10 Then
                        If Val(Lbl_MV1.Text) > 100 Then
                            ProgressBar1.Value = 110
                        ElseIf Val(Lbl_MV1.Text) < 0 Then
                            ProgressBar1.Value = 5
                        Else
                            ProgressBar1.Value = ((MonMV1 / 10) + 5)   ' MV1の%を表示
                        End If
                    Else
                        If Val(Lbl_MV1.Text) >= 100 Then
                            ProgressBar1.Value = 110
                        ElseIf Val(Lbl_MV1.Text) <= 0 Then
                            ProgressBar1.Value = 5
                        Else
                            ProgressBar1.Value = ((MonMV1 / 10) + 5)   ' MV1の%を表示
                        End If
                    End If
                End If
            ' WAIT is hidden outside the STEP layouts; its colour is left unchanged.
            Lbl_WAIT.Visible = False

        ElseIf setdata(76) = 1 Then
            ' This is offline with setdata(76) = 1 and the STEP bit clear: a STEP layout with
            ' every value blank. TabControl4 is handled by the rule after the branches.
            Lbl_MEMO1.Text = "STEP" : Lbl_TIME2.Visible = True
            Lbl_TIME.Visible = True : Lbl_SV.Text = "" : Lbl_MEMO.Text = "" : Lbl_TIME.Text = "" : Lbl_MV1.Text = ""
            Lbl_WAIT.Visible = True : Label3.Visible = True
            If setdata(77) = 0 Then Label3.Text = My.Resources.msg279 Else Label3.Text = My.Resources.msg280
            ProgressBar1.Value = 0

        Else

            ' This is the plain offline layout, matching the online one, including "oFF  " for bit
            ' &H800.
            Lbl_TIME2.Visible = False : Lbl_MEMO1.Text = "MEMO" '画面非表示
            'SV表示(0.0%で表示)
            If (MonSTATUS1 And &H800) = &H800 Then '動作停止の場合

                Lbl_SV.Text = "oFF  "

            Else


                Lbl_SV.Text = MakeTextdata(112)

            End If

            Lbl_MEMO.Text = MakeTextdata(114) : Lbl_TIME.Visible = False : Label3.Visible = False : Lbl_TIME.Text = ""
            Lbl_MV1.Text = MakeTextdata(110)
            Dim MV1Data As String
                If (ACx15Aflg = True) And (ACx_Version >= 2) And (setdata(96) = 3) Then
                    MV1Data = MakeTextdata(358)
                    If Val(MV1Data) >= 100 Then
                        ProgressBar1.Value = 105
                    ElseIf Val(MV1Data) <= 0 Then
                        ProgressBar1.Value = 5
                    Else
                        ProgressBar1.Value = ((Monbar_graph / 10) + 5)   ' MV1の%を表示
                    End If
                ElseIf setdata(96) = 1 Then
                    If (MonSTATUS1 And &H200) = &H200 Then
                        ProgressBar3.Value = 0 : ProgressBar4.Value = 110
                    ElseIf (MonSTATUS1 And &H400) = &H400 Then
                        ProgressBar3.Value = 110 : ProgressBar4.Value = 0
                    Else
                        Select Case DecimalPoint
                            Case 0
                                PV_Point = Val(Lbl_PV.Text) : SV_Point = Val(Lbl_SV.Text)
                            Case 1
                                PV_Point = Val(Lbl_PV.Text) * 10 : SV_Point = Val(Lbl_SV.Text) * 10
                            Case 2
                                PV_Point = Val(Lbl_PV.Text) * 100 : SV_Point = Val(Lbl_SV.Text) * 100
                            Case 3
                                PV_Point = Val(Lbl_PV.Text) * 1000 : SV_Point = Val(Lbl_SV.Text) * 1000
                            Case Else
                                PV_Point = Val(Lbl_PV.Text) * 10000 : SV_Point = Val(Lbl_SV.Text) * 10000
                        End Select

                        PV_SV_Sabun = PV_Point - SV_Point
                        PV_SV_Fix = Fix(PV_SV_Sabun / setdata(97))
                        If PV_SV_Fix > 10 Then
                            ProgressBar3.Value = 0 : ProgressBar4.Value = 110
                        ElseIf PV_SV_Fix < -10 Then
                            ProgressBar3.Value = 110 : ProgressBar4.Value = 0
                        ElseIf PV_SV_Fix = 0 Then
                            ProgressBar3.Value = 10 : ProgressBar4.Value = 10
                        ElseIf PV_SV_Fix < 0 Then
                            ProgressBar4.Value = 0 : PV_SV_Fix = PV_SV_Fix * -1 * 10
                            ProgressBar3.Value = (PV_SV_Fix + 10)
                        Else
                            ProgressBar3.Value = 0
                            ProgressBar4.Value = ((PV_SV_Fix * 10) + 10)
                        End If
                    End If
                Else
                    If (MonSETTYPE And &H10) = &H10 Then
                        If Val(Lbl_MV1.Text) > 100 Then
                            ProgressBar1.Value = 110
                        ElseIf Val(Lbl_MV1.Text) < 0 Then
                            ProgressBar1.Value = 5
                        Else
                            ProgressBar1.Value = ((MonMV1 / 10) + 5)   ' MV1の%を表示
                        End If
                    Else
                        If Val(Lbl_MV1.Text) >= 100 Then
                            ProgressBar1.Value = 110
                        ElseIf Val(Lbl_MV1.Text) <= 0 Then
                            ProgressBar1.Value = 5
                        Else
                            ProgressBar1.Value = ((MonMV1 / 10) + 5)   ' MV1の%を表示
                        End If
                    End If
                End If
            Lbl_WAIT.Visible = False

        End If


        ' The setdata(88) rule is applied again here, covering the online and offline layouts that
        ' do not set TabControl4 themselves.
        If setdata(88) = 0 Then TabControl4.Visible = False : TabControl4.SelectedIndex = 0 Else TabControl4.Visible = True

        '##########################
        'MV2有り認識 & SET
        '##########################
        If ((MonOPUSE And &H4000) = &H4000) = False Then
            ' MV2 appears only when bit &H4000 of MonOPUSE is clear and &H100 is set, and the same
            ' gate controls OUT2 below. In STEP mode the value shows only while &H2000 is set;
            ' otherwise text and bar are cleared.
            If (MonOPUSE And &H100) = &H100 Then
                Lbl_MV2.Visible = True : Label4.Visible = True : Lbl_MV2_1.Visible = True : Lbl_MV2_2.Visible = True
                Lbl_MV2_3.Visible = True : Lbl_MV2_4.Visible = True
                ProgressBar2.Visible = True
                If (MonSTATUS2 And &H1000) = &H1000 Then
                    If (MonSTATUS2 And &H2000) = &H2000 Then
                        Lbl_MV2.Text = MakeTextdata(111)
                        ' Bit &H40 of MonSETTYPE does for MV2 what &H10 does for MV1: with it,
                        ' exactly 0 and 100 use the computed fill. Val of empty text is 0, which
                        ' the strict test misses, so the explicit empty check sends it to 5. For
                        ' example, MonMV2 350 gives 35 + 5 = 40.
                        If (MonSETTYPE And &H40) = &H40 Then
                            If Val(Lbl_MV2.Text) > 100 Then
                                ProgressBar2.Value = 110
                            ElseIf Val(Lbl_MV2.Text) < 0 Then
                                ProgressBar2.Value = 5
                            ElseIf Lbl_MV2.Text = "" Then
                                ProgressBar2.Value = 5
                            Else
                                ProgressBar2.Value = ((MonMV2 / 10) + 5)     ' MV2の%を表示
                            End If
                        Else
                            ' Here empty text already matches the <= 0 test through Val, so it
                            ' also ends at 5.
                            If Val(Lbl_MV2.Text) >= 100 Then
                                ProgressBar2.Value = 110
                            ElseIf Val(Lbl_MV2.Text) <= 0 Then
                                ProgressBar2.Value = 5
                            ElseIf Lbl_MV2.Text = "" Then
                                ProgressBar2.Value = 5
                            Else
                                ProgressBar2.Value = ((MonMV2 / 10) + 5)     ' MV2の%を表示
                            End If
                        End If
                    Else
                        Lbl_MV2.Text = "" : ProgressBar2.Value = 0
                    End If
                Else
                    ' Outside STEP mode, MV2 is always read from MakeTextdata(111) and clamped the
                    ' same way.
                    Lbl_MV2.Text = MakeTextdata(111)
                    If (MonSETTYPE And &H40) = &H40 Then
                        If Val(Lbl_MV2.Text) > 100 Then
                            ProgressBar2.Value = 110
                        ElseIf Val(Lbl_MV2.Text) < 0 Then
                            ProgressBar2.Value = 5
                        ElseIf Lbl_MV2.Text = "" Then
                            ProgressBar2.Value = 5
                        Else
                            ProgressBar2.Value = ((MonMV2 / 10) + 5)     ' MV2の%を表示
                        End If
                    Else
                        If Val(Lbl_MV2.Text) >= 100 Then
                            ProgressBar2.Value = 110
                        ElseIf Val(Lbl_MV2.Text) <= 0 Then
                            ProgressBar2.Value = 5
                        ElseIf Lbl_MV2.Text = "" Then
                            ProgressBar2.Value = 5
                        Else
                            ProgressBar2.Value = ((MonMV2 / 10) + 5)     ' MV2の%を表示
                        End If
                    End If
                End If
            Else
                ' Without the MV2 option, all six MV2 labels and ProgressBar2 are hidden, and the
                ' text and bar are reset.
                Lbl_MV2.Visible = False : Label4.Visible = False : Lbl_MV2_1.Visible = False : Lbl_MV2_2.Visible = False
                Lbl_MV2_3.Visible = False : Lbl_MV2_4.Visible = False
                ProgressBar2.Visible = False
                Lbl_MV2.Text = "" : ProgressBar2.Value = 0
            End If
        Else
            Lbl_MV2.Visible = False : Label4.Visible = False : Lbl_MV2_1.Visible = False : Lbl_MV2_2.Visible = False
            Lbl_MV2_3.Visible = False : Lbl_MV2_4.Visible = False
            ProgressBar2.Visible = False
            Lbl_MV2.Text = "" : ProgressBar2.Value = 0
        End If

        '##########################
        'CT有り認識 & SET
        '##########################
        If ((MonOPUSE And &H4000) = &H4000) = False Then
            ' The CT values come from MakeTextdata(117) and (118); CT2 is filled only with option
            ' &H40 and is blanked otherwise. With &H20 clear, the CT labels keep their last text
            ' and visibility. With &H4000 set, all six CT labels are hidden.
            If (MonOPUSE And &H20) = &H20 Then
                Lbl_CT1.Text = MakeTextdata(117)
                If (MonOPUSE And &H40) = &H40 Then
                    Lbl_CT2.Text = MakeTextdata(118)
                Else
                    Lbl_CT2.Text = ""
                End If
            End If
        Else
            Lbl_CT1.Visible = False : Lbl_CT2.Visible = False : Lbl_CT1_1.Visible = False : Lbl_CT1_2.Visible = False
            Lbl_CT2_1.Visible = False : Lbl_CT2_2.Visible = False
        End If

        '##########################
        'DI$ON有り認識 & SET
        '##########################
        If (MonOPUSE And &H1) = &H1 Then
            ' Option &H1 shows IN1 and IN2, and &H80 hides IN3 and IN4. Their colours are set in a
            ' later block that uses the same option bits.
            Lbl_IN1.Visible = True : Lbl_IN2.Visible = True
            If (MonOPUSE And &H80) = &H80 Then
                Lbl_IN3.Visible = False : Lbl_IN4.Visible = False
            Else
                Lbl_IN3.Visible = True : Lbl_IN4.Visible = True
            End If
        Else
            Lbl_IN1.Visible = False : Lbl_IN2.Visible = False : Lbl_IN3.Visible = False : Lbl_IN4.Visible = False
        End If
        '##########################
        'OUT1・2有り SET
        '##########################
        If (MonSTATUS1 And &H1) = &H1 Then Lbl_OUT1.BackColor = Color.Green Else Lbl_OUT1.BackColor = Color.White
        ' OUT1 is drawn from bit &H1 of MonSTATUS1 in every case. OUT2 uses bit &H2 and follows
        ' the MV2 gate above.
        If ((MonOPUSE And &H4000) = &H4000) = False Then
            If (MonOPUSE And &H100) = &H100 Then
                Lbl_OUT2.Visible = True
                If (MonSTATUS1 And &H2) = &H2 Then Lbl_OUT2.BackColor = Color.Yellow Else Lbl_OUT2.BackColor = Color.White
            Else
                Lbl_OUT2.Visible = False
            End If
        Else
            Lbl_OUT2.Visible = False
        End If
        ' The AT lamp colour follows bit &H2000 of MonSTATUS1. Whether the lamp shows, and whether
        ' it reads AT or AR, is decided next.
        If (MonSTATUS1 And &H2000) = &H2000 Then Lbl_AT.BackColor = Color.Yellow Else Lbl_AT.BackColor = Color.White
        '##########################
        'ATR or AR SET
        '##########################
        If (setdata(319) <> 0) And (setdata(321) <> 0) And (setdata(322) <> 0) Then
            Lbl_AT.Visible = True : Lbl_AT.Text = "AT"
        ElseIf (setdata(319) <> 0) And (setdata(321) = 0) And (setdata(322) <> 0) Then
            Lbl_AT.Visible = True : Lbl_AT.Text = "AR"
        ElseIf (setdata(319) <> 0) And (setdata(321) = 0) And (setdata(322) = 0) Then
            Lbl_AT.Visible = True : Lbl_AT.Text = "AR"
        Else
            Lbl_AT.Visible = False : Lbl_AT.Text = ""
        End If

        '##########################
        'DI$ON SET
        '##########################
        If (MonOPUSE And &H1) = &H1 Then
            ' Each available input turns aquamarine while its bit in MonSTATUS2 (&H1, &H2, &H4,
            ' &H8) is set. Inputs removed by &H80 or by a missing &H1 option are forced white.
            If (MonSTATUS2 And &H1) = &H1 Then Lbl_IN1.BackColor = Color.Aquamarine Else Lbl_IN1.BackColor = Color.White
            If (MonSTATUS2 And &H2) = &H2 Then Lbl_IN2.BackColor = Color.Aquamarine Else Lbl_IN2.BackColor = Color.White
            If (MonOPUSE And &H80) = &H80 Then
                Lbl_IN3.BackColor = Color.White : Lbl_IN4.BackColor = Color.White
            Else
                If (MonSTATUS2 And &H4) = &H4 Then Lbl_IN3.BackColor = Color.Aquamarine Else Lbl_IN3.BackColor = Color.White
                If (MonSTATUS2 And &H8) = &H8 Then Lbl_IN4.BackColor = Color.Aquamarine Else Lbl_IN4.BackColor = Color.White
            End If
        Else
            Lbl_IN1.BackColor = Color.White : Lbl_IN2.BackColor = Color.White : Lbl_IN3.BackColor = Color.White : Lbl_IN4.BackColor = Color.White
        End If

        '##########################
        'EVT1～5 SET
        '##########################
        If (MonSTATUS1 And &H4) = &H4 Then Lbl_EVT1.BackColor = Color.Red Else Lbl_EVT1.BackColor = Color.White
        ' EVT1 is drawn from bit &H4 of MonSTATUS1 in every case. EVT2 and EVT3 need &H4000 clear
        ' plus option bits &H2 and &H4, and turn red on status bits &H8 and &H10. With &H4000 set,
        ' they are only hidden and keep their colour.
        If ((MonOPUSE And &H4000) = &H4000) = False Then
            If (MonOPUSE And &H2) = &H2 Then
                Lbl_EVT2.Visible = True
                If (MonSTATUS1 And &H8) = &H8 Then Lbl_EVT2.BackColor = Color.Red Else Lbl_EVT2.BackColor = Color.White
            Else
                Lbl_EVT2.Visible = False : Lbl_EVT2.BackColor = Color.White
            End If

            If (MonOPUSE And &H4) = &H4 Then
                Lbl_EVT3.Visible = True
                If (MonSTATUS1 And &H10) = &H10 Then Lbl_EVT3.BackColor = Color.Red Else Lbl_EVT3.BackColor = Color.White
            Else
                Lbl_EVT3.Visible = False : Lbl_EVT3.BackColor = Color.White
            End If
        Else
            Lbl_EVT2.Visible = False : Lbl_EVT3.Visible = False
        End If
        ' EVT4 and EVT5 depend only on option bits &H8 and &H10, not on &H4000. They turn red on
        ' status bits &H20 and &H40.
        If (MonOPUSE And &H8) = &H8 Then
            Lbl_EVT4.Visible = True
            If (MonSTATUS1 And &H20) = &H20 Then Lbl_EVT4.BackColor = Color.Red Else Lbl_EVT4.BackColor = Color.White
        Else
            Lbl_EVT4.Visible = False : Lbl_EVT4.BackColor = Color.White
        End If
        If (MonOPUSE And &H10) = &H10 Then
            Lbl_EVT5.Visible = True
            If (MonSTATUS1 And &H40) = &H40 Then Lbl_EVT5.BackColor = Color.Red Else Lbl_EVT5.BackColor = Color.White
        Else
            Lbl_EVT5.Visible = False : Lbl_EVT5.BackColor = Color.White
        End If
        OnoffDisplay() 'オンオフコントロール表示

        '*****************変化表示**********************
        If (datachengeflg = True) Then '項目切換の場合

            ' A full rebuild runs Tanei, then MemorySet when setdata(76) is 0; otherwise it makes
            ' TabControl3 and the eight listed tab pages visible. ItemDisplay1 to 3, Display1,
            ' SM4Display for setdata(76) = 1, and Zone_Display follow. Because failed calls are
            ' skipped by Resume Next, datachengeflg is cleared even if a step fails.
            Tanei()
            If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
            If setdata(76) = 0 Then

                MemorySet()

            Else
                TabControl3.Visible = True
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.YOKOKUMENU, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU1, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU2, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.RENDO, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMMENU, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMHISTORY, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU1, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU2, True)
            End If
            If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
            ItemDisplay1() '項目表示１
            If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
            ItemDisplay2() '項目表示２
            If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
            ItemDisplay3() '項目表示３
            Display1() 'PID/FUZZYの表示
            If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
            If setdata(76) = 1 Then

                SM4Display()
                If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
            End If
            Zone_Display()
            datachengeflg = False

        Else


            ' Without a change request, a full rebuild still runs on every call while stanbyflg is
            ' clear, and it also clears TypeChangeflg. While stanbyflg is set, the rebuild runs
            ' only when TypeChangeflg is set, and then without Display1 and SM4Display.
            If (stanbyflg = False) Then

                Tanei()
                If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
                If setdata(76) = 0 Then

                    MemorySet()

                Else
                    TabControl3.Visible = True
                    _tabPageManager.ChangeTabPageVisible(TabPageINDEX.YOKOKUMENU, True)
                    _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU1, True)
                    _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU2, True)
                    _tabPageManager.ChangeTabPageVisible(TabPageINDEX.RENDO, True)
                    _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMMENU, True)
                    _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMHISTORY, True)
                    _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU1, True)
                    _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU2, True)
                End If
                If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
                ItemDisplay1() '項目表示１
                If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
                ItemDisplay2() '項目表示２
                If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
                ItemDisplay3() '項目表示３
                If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
                Display1() 'PID/FUZZYの表示
                If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
                If setdata(76) = 1 Then

                    SM4Display()
                    If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
                End If

                Zone_Display()
                datachengeflg = False
                ' TypeChangeflg is consumed here; otherwise a later call in standby would rebuild
                ' again.
                If (TypeChangeflg = True) Then

                    TypeChangeflg = False
                End If

            Else
                If (TypeChangeflg = True) Then

                    Tanei()

                    If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
                    If setdata(76) = 0 Then

                        MemorySet()

                    Else
                        TabControl3.Visible = True
                        _tabPageManager.ChangeTabPageVisible(TabPageINDEX.YOKOKUMENU, True)
                        _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU1, True)
                        _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU2, True)
                        _tabPageManager.ChangeTabPageVisible(TabPageINDEX.RENDO, True)
                        _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMMENU, True)
                        _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMHISTORY, True)
                        _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU1, True)
                        _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU2, True)
                    End If
                    If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
                    ItemDisplay1() '項目表示１
                    If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
                    ItemDisplay2() '項目表示２
                    If ACx_INT.onlineflg = False Then System.Windows.Forms.Application.DoEvents() Else ACx_INT.ACxCom.EventsCheck = True '他のイベント処理を行う
                    ItemDisplay3() '項目表示３
                    ' Both flags are cleared after this reduced rebuild.
                    Zone_Display()
                    datachengeflg = False
                    TypeChangeflg = False

                Else
                    ' In standby with nothing changed, only PID_Display runs, and the item pages
                    ' keep their current content.
                    PID_Display()
                End If
            End If
        End If

        ' Label_PV, Label_SV, Label_MV1 and Label_MV2 form a second readout, updated only while
        ' Power_flg is False.
        Label_PV.TextAlign = ContentAlignment.MiddleRight

        '*****************保留状態表示******************
        If (Power_flg = False) Then
            ' Dashes get a one-character suffix: U for bit &H200, D for &H400, a space otherwise,
            ' so "-----" becomes "-----U" on an upper input error. A valid reading is fetched
            ' again from MakeTextdata(109) rather than copied from Lbl_PV.
            If (Lbl_PV.Text = "-----") Then
                If ((MonSTATUS1 And &H200) = &H200) Then '上限シンボル表示
                    Label_PV.Text = Lbl_PV.Text & "U"
                ElseIf ((MonSTATUS1 And &H400) = &H400) Then '下限シンボル表示
                    Label_PV.Text = Lbl_PV.Text & "D"
                Else
                    Label_PV.Text = Lbl_PV.Text & " "
                End If
            Else
                Label_PV.Text = MakeTextdata(109)
            End If
            'SV表示(0.0%で表示)
            If (MonSTATUS1 And &H800) = &H800 Then '動作停止の場合
                Label_SV.Text = "oFF  "
            Else
                Label_SV.Text = MakeTextdata(112)
            End If
            Label_MV1.Text = MakeTextdata(110)
            ' This MV2 text is gated only on option &H100; bit &H4000 is not tested here.
            If (MonOPUSE And &H100) = &H100 Then
                Label_MV2.Text = MakeTextdata(111)
            Else
                Label_MV2.Text = ""
            End If
        End If

        ' Exit Sub keeps the normal path from falling into the handler below.
        Exit Sub
L0:
        ' Resumes at the statement after the one that failed; the error is neither logged nor
        ' shown.
        Resume Next
    End Sub

#End Region

End Class
