' Draws the trend chart inside PictureBox1 on every paint: a grid first, then up to four traces
' read from Label_PV, Label_SV, Label_MV1 and Label_MV2. While ACx_INT.onlineflg and ChartStartflg
' are both set, each checked trace turns its label value into a dot position, stores it at index
' ACx_INT.Dotcount in that trace's arrays, and redraws the whole trace from them. In any other
' state the stored segments are only replayed, and no ACx_INT field is changed. All point history
' lives in ACx_INT arrays that persist between paints. Dotcount and Xcount are read here but never
' changed, so only a change to them adds a new point.
Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

#Region "ｸﾞﾗﾌ表示"
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

        Dim S As Integer

        ' Each trace takes its colour from a button's BackColor at paint time, so a colour change
        ' shows on the next repaint. pen draws the PV trace, pen1 the SV trace, pen2 the MV1 trace
        ' and pen3 the MV2 trace.
        Dim pen As New Pen(Cmd_Color1.BackColor)
        Dim pen1 As New Pen(Cmd_Color2.BackColor)
        Dim pen2 As New Pen(Cmd_Color3.BackColor)
        Dim pen3 As New Pen(Cmd_Color4.BackColor)

        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ''''縦線の描画
        ' Horizontal grid lines sit at multiples of 250/Chart_Y measured up from the bottom,
        ' leaving out the top and bottom edges. Chart_Y 5 gives 50, 100, 150 and 200. Chart_Y 1
        ' gives no lines, because the loop runs from 250 down to 0 with a positive step. sU rounds
        ' while su1 and DIV_Y truncate; Chart_Y 3 gives 83 and 166. If Val of Chart_Y is 0, 250/0
        ' is infinite and the conversion to Integer throws OverflowException.
        Dim sU As Integer = 250 / Val(ACx_INT.Chart_Y)
        Dim su1 As Integer = Int(250 / Val(ACx_INT.Chart_Y) * (Val(ACx_INT.Chart_Y) - 1))
        Dim DIV_Y As Integer = Int(250 / Val(ACx_INT.Chart_Y))

        For S = sU To su1 Step DIV_Y
            e.Graphics.DrawLine(System.Drawing.Pens.Silver, 0, PictureBox1.Size.Height - S, 700, PictureBox1.Size.Height - S)
        Next

        ''''横線の描画
        Dim b As Integer
        ' Nine vertical lines at x 70, 140 … 630 split a 700-pixel width into ten columns. They
        ' run from y 0 to 250 in absolute pixels, while the horizontal lines above are placed from
        ' PictureBox1's current height.
        For b = 1 To 9 Step 1
            e.Graphics.DrawLine(System.Drawing.Pens.Silver, b * 70, 0, b * 70, 250)
        Next

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer
        Dim p As Integer

        ' There are three cases. Online with the chart started samples the labels and redraws.
        ' Online but not started, or offline, replays the stored segments. Sampling happens inside
        ' Paint, so any repaint while started (a resize, an overlapping window) rereads the
        ' labels.
        If ACx_INT.onlineflg = True Then
            If ACx_INT.ChartStartflg = True Then
                If CheckBox1.Checked = True Then
                    ' While the restart flag is clear the reading becomes a new end point for the
                    ' current index. The restart branch below only seeds a start point.
                    If ACx_INT.restartflg1 = False Then   '再起動ﾌﾗｸﾞ
                        ' Val returns 0 when the text has no leading number, so an empty or
                        ' non-numeric label plots as 0 and is then judged against MINscal and
                        ' MAXscal like any reading.
                        ACx_INT.Dt1 = Val(Label_PV.Text)             '測定温度値
                        ' Ydot counts dots down from the top of the plot, so 0 is the MAXscal edge
                        ' and 247 the bottom. A reading above MAXscal is pinned to the top.
                        If ACx_INT.MAXscal < ACx_INT.Dt1 Then        '温度上限ﾘﾐｯﾄ
                            ACx_INT.Ydot1 = 0                        '  縦ドット位置=MAX温度
                        ElseIf ACx_INT.MINscal >= ACx_INT.Dt1 Then   '温度下限ﾘﾐｯﾄ
                            ' Only the PV trace checks this bit. While bit 512 of MonSTATUS1 is
                            ' set, a reading at or below MINscal is drawn at the top instead of
                            ' the bottom.
                            If (ACx_INT.MonSTATUS1 And 512) = 512 Then  'LOWアラーム発生中
                                ACx_INT.Ydot1 = 0                    '  縦ドット位置=MAX温度
                            Else
                                ACx_INT.Ydot1 = 247                  '  縦ドット位置=MIN温度
                            End If
                        Else                                         '範囲内
                            '縦ドット数計算
                            ACx_INT.Ydot1 = (ACx_INT.MAXscal - ACx_INT.Dt1) / ACx_INT.Scaldot_Y
                            If ACx_INT.Ydot1 > 247 Then              'MIN温度以上の時
                                ACx_INT.Ydot1 = 247                  '  縦ドット位置=MIN温度
                            End If
                        End If
                        ' Example: Xcount 10 with Scaldot_X 7 puts the point at x 70. Every paint
                        ' at the same Xcount and Dotcount overwrites the same slot with the latest
                        ' reading rather than adding a point.
                        ACx_INT.Xcount_X = ACx_INT.Xcount * ACx_INT.Scaldot_X
                        ' Segment n runs from PVX1/PVY1(n - 1) to PVX2/PVY2(n). The X2/Y2 arrays
                        ' hold end points and the X1/Y1 arrays hold start points.
                        ACx_INT.PVX2(ACx_INT.Dotcount) = ACx_INT.Xcount_X
                        ACx_INT.PVY2(ACx_INT.Dotcount) = ACx_INT.Ydot1
                        '----------------------------------------------------'
                        'グラフの書きなおし描画 
                        '----------------------------------------------------'
                        For i = 0 To ACx_INT.Dotcount
                            ' Index 0 has no earlier point, so drawing starts at segment 1. The
                            ' whole trace is drawn again from the stored points on every paint.
                            If i <> 0 Then
                                ' A True Dotcount_flg1 entry leaves a gap before that point while
                                ' the points on either side stay stored.
                                If ACx_INT.Dotcount_flg1(i) = False Then
                                    e.Graphics.DrawLine(pen, ACx_INT.PVX1(i - 1), ACx_INT.PVY1(i - 1), ACx_INT.PVX2(i), ACx_INT.PVY2(i))
                                End If
                            End If
                        Next i
                        '次の点に移行（前のﾃﾞｰﾀ移行）
                        ACx_INT.PVX1(ACx_INT.Dotcount) = ACx_INT.Xcount_X
                        ' Storing the current point as a start point after drawing makes it the
                        ' origin of segment Dotcount + 1 once Dotcount advances. Segment Dotcount
                        ' itself started from PVX1(Dotcount - 1), written on an earlier paint.
                        ACx_INT.PVY1(ACx_INT.Dotcount) = ACx_INT.Ydot1
                    Else   '再起動後のPV1の描画
                        ' The restart branch draws nothing for this trace on this paint. It only
                        ' stores the reading as the start point at Dotcount and clears the flag,
                        ' so the next paint samples normally and the next segment begins from this
                        ' value.
                        ACx_INT.Chart_Old_PV = Val(Label_PV.Text)
                        ' Unlike the normal branch there is no MINscal, MAXscal or alarm test
                        ' here; the quotient is simply clamped to 0..247. Example: MAXscal 400,
                        ' reading 450 and Scaldot_Y 2 give -25, which is clamped to 0.
                        ACx_INT.Ydot_old_PV = (ACx_INT.MAXscal - ACx_INT.Chart_Old_PV) / ACx_INT.Scaldot_Y
                        If ACx_INT.Ydot_old_PV >= 247 Then              'MIN温度以上の時
                            ACx_INT.Ydot_old_PV = 247                  '  縦ドット位置=MIN温度
                        End If
                        If ACx_INT.Ydot_old_PV < 0 Then '上限温度範囲を超える時
                            ACx_INT.Ydot_old_PV = 0                    '  縦ドット位置をMAX温度にする
                        End If
                        ACx_INT.Xcount_old = ACx_INT.Xcount * ACx_INT.Scaldot_X
                        ACx_INT.PVX1(ACx_INT.Dotcount) = ACx_INT.Xcount_old
                        ACx_INT.PVY1(ACx_INT.Dotcount) = ACx_INT.Ydot_old_PV
                        ACx_INT.restartflg1 = False   '再起動解除
                    End If
                End If
                ' The SV trace follows the PV pattern with the SVX/SVY arrays, minus the low alarm
                ' test, so a reading at or below MINscal always sits at 247.
                If CheckBox2.Checked = True Then
                    If ACx_INT.restartflg2 = False Then   '再起動ﾌﾗｸﾞ
                        ACx_INT.Dt2 = Val(Label_SV.Text)             '測定温度値
                        If ACx_INT.MAXscal < ACx_INT.Dt2 Then        '温度上限ﾘﾐｯﾄ
                            ACx_INT.Ydot2 = 0                        '  縦ドット位置=MAX温度
                        ElseIf ACx_INT.MINscal >= ACx_INT.Dt2 Then   '温度下限ﾘﾐｯﾄ
                            ACx_INT.Ydot2 = 247                      '  縦ドット位置=MIN温度
                        Else                                         '範囲内
                            '縦ドット数計算
                            ACx_INT.Ydot2 = (ACx_INT.MAXscal - ACx_INT.Dt2) / ACx_INT.Scaldot_Y
                            If ACx_INT.Ydot2 > 247 Then              'MIN温度以上の時
                                ACx_INT.Ydot2 = 247                  '  縦ドット位置=MIN温度
                            End If
                        End If
                        ACx_INT.Xcount_X = ACx_INT.Xcount * ACx_INT.Scaldot_X
                        ' SVX2/SVY2 hold segment end points and SVX1/SVY1 their start points, as
                        ' for PV.
                        ACx_INT.SVX2(ACx_INT.Dotcount) = ACx_INT.Xcount_X
                        ACx_INT.SVY2(ACx_INT.Dotcount) = ACx_INT.Ydot2

                        'グラフの書きなおし描画 
                        For j = 0 To ACx_INT.Dotcount
                            If j <> 0 Then
                                If ACx_INT.Dotcount_flg2(j) = False Then
                                    e.Graphics.DrawLine(pen1, ACx_INT.SVX1(j - 1), ACx_INT.SVY1(j - 1), ACx_INT.SVX2(j), ACx_INT.SVY2(j))
                                End If
                            End If
                        Next j
                        '次の点に移行（前のﾃﾞｰﾀ移行）
                        ACx_INT.SVX1(ACx_INT.Dotcount) = ACx_INT.Xcount_X
                        ACx_INT.SVY1(ACx_INT.Dotcount) = ACx_INT.Ydot2
                    Else    '再起動後のSVの描画
                        ACx_INT.Chart_Old_SV = Val(Label_SV.Text)                           '再起動前の温度は、グラフ表示後に再起動する。
                        ACx_INT.Ydot_old_SV = (ACx_INT.MAXscal - ACx_INT.Chart_Old_SV) / ACx_INT.Scaldot_Y  '再起動前の描画点を描画する。
                        If ACx_INT.Ydot_old_SV >= 247 Then
                            ACx_INT.Ydot_old_SV = 247 'MIN温度以上の時
                        End If
                        If ACx_INT.Ydot_old_SV < 0 Then
                            ACx_INT.Ydot_old_SV = 0 '上限温度範囲を超える時
                        End If
                        ACx_INT.Xcount_old = ACx_INT.Xcount * ACx_INT.Scaldot_X
                        ACx_INT.SVX1(ACx_INT.Dotcount) = ACx_INT.Xcount_old
                        ACx_INT.SVY1(ACx_INT.Dotcount) = ACx_INT.Ydot_old_SV
                        ACx_INT.restartflg2 = False   '再起動解除
                    End If
                End If
                ' The MV1 trace keeps its start points in MVX1/MVY1 and its end points in
                ' MVX2/MVY2. The MV2 trace below uses MVX3/MVY3 and MVX4/MVY4.
                If CheckBox3.Checked = True Then
                    If ACx_INT.restartflg3 = False Then   '再起動ﾌﾗｸﾞ
                        ACx_INT.Dt3 = Val(Label_MV1.Text)             '測定温度値
                        If ACx_INT.MAXscal < ACx_INT.Dt3 Then        '温度上限ﾘﾐｯﾄ
                            ACx_INT.Ydot3 = 0                        '  縦ドット位置=MAX温度
                        ElseIf ACx_INT.MINscal >= ACx_INT.Dt3 Then   '温度下限ﾘﾐｯﾄ
                            ACx_INT.Ydot3 = 247                      '  縦ドット位置=MIN温度
                        Else                                         '範囲内
                            '縦ドット数計算
                            ACx_INT.Ydot3 = (ACx_INT.MAXscal - ACx_INT.Dt3) / ACx_INT.Scaldot_Y
                            If ACx_INT.Ydot3 > 247 Then              'MIN温度以上の時
                                ACx_INT.Ydot3 = 247                  '  縦ドット位置=MIN温度
                            End If
                        End If
                        ACx_INT.Xcount_X = ACx_INT.Xcount * ACx_INT.Scaldot_X
                        ACx_INT.MVX2(ACx_INT.Dotcount) = ACx_INT.Xcount_X
                        ACx_INT.MVY2(ACx_INT.Dotcount) = ACx_INT.Ydot3

                        'グラフの書きなおし描画 
                        For k = 0 To ACx_INT.Dotcount
                            If k <> 0 Then
                                If ACx_INT.Dotcount_flg3(k) = False Then
                                    e.Graphics.DrawLine(pen2, ACx_INT.MVX1(k - 1), ACx_INT.MVY1(k - 1), ACx_INT.MVX2(k), ACx_INT.MVY2(k))
                                End If
                            End If
                        Next
                        '次の点に移行（前のﾃﾞｰﾀ移行）
                        ACx_INT.MVX1(ACx_INT.Dotcount) = ACx_INT.Xcount_X
                        ACx_INT.MVY1(ACx_INT.Dotcount) = ACx_INT.Ydot3
                    Else
                        ' Same restart handling as PV: the clamped reading is stored only as the
                        ' start point at Dotcount, and no MV1 line is drawn on this paint.
                        ACx_INT.Chart_Old_MV1 = Val(Label_MV1.Text)                              '再起動前の温度は、グラフ表示後に再起動する。
                        ACx_INT.Ydot_old_MV1 = (ACx_INT.MAXscal - ACx_INT.Chart_Old_MV1) / ACx_INT.Scaldot_Y  '再起動前の描画点を描画する。
                        If ACx_INT.Ydot_old_MV1 >= 247 Then
                            ACx_INT.Ydot_old_MV1 = 247 'MIN温度以上の時
                        End If
                        If ACx_INT.Ydot_old_MV1 < 0 Then
                            ACx_INT.Ydot_old_MV1 = 0 '上限温度範囲を超える時
                        End If
                        ACx_INT.Xcount_old = ACx_INT.Xcount * ACx_INT.Scaldot_X
                        ACx_INT.MVX1(ACx_INT.Dotcount) = ACx_INT.Xcount_old
                        ACx_INT.MVY1(ACx_INT.Dotcount) = ACx_INT.Ydot_old_MV1
                        ACx_INT.restartflg3 = False   '再起動解除
                    End If
                End If
                ' The MV2 trace is sampled only when bit 256 of MonOPUSE is set; with it clear,
                ' its arrays and restartflg4 stay as they were. The replay loops below test only
                ' CheckBox4, not this bit.
                If (ACx_INT.MonOPUSE And 256) = 256 Then
                    If CheckBox4.Checked = True Then
                        If ACx_INT.restartflg4 = False Then   '再起動ﾌﾗｸﾞ
                            ACx_INT.Dt4 = Val(Label_MV2.Text)             '測定温度値
                            If ACx_INT.MAXscal < ACx_INT.Dt4 Then        '温度上限ﾘﾐｯﾄ
                                ACx_INT.Ydot4 = 0                        '  縦ドット位置=MAX温度
                            ElseIf ACx_INT.MINscal >= ACx_INT.Dt4 Then   '温度下限ﾘﾐｯﾄ
                                ACx_INT.Ydot4 = 247                      '  縦ドット位置=MIN温度
                            Else                                         '範囲内
                                '縦ドット数計算
                                ACx_INT.Ydot4 = (ACx_INT.MAXscal - ACx_INT.Dt4) / ACx_INT.Scaldot_Y
                                If ACx_INT.Ydot4 > 247 Then              'MIN温度以上の時
                                    ACx_INT.Ydot4 = 247                  '  縦ドット位置=MIN温度
                                End If
                            End If
                            ACx_INT.Xcount_X = ACx_INT.Xcount * ACx_INT.Scaldot_X
                            ' MVX4/MVY4 hold the end points of MV2 segments, and MVX3/MVY3 their
                            ' start points, written after drawing.
                            ACx_INT.MVX4(ACx_INT.Dotcount) = ACx_INT.Xcount_X
                            ACx_INT.MVY4(ACx_INT.Dotcount) = ACx_INT.Ydot4

                            'グラフの書きなおし描画 
                            For m = 0 To ACx_INT.Dotcount
                                If m <> 0 Then
                                    If ACx_INT.Dotcount_flg4(m) = False Then
                                        ' The start comes from MVX3/MVY3 at m - 1 and the end from
                                        ' MVX4/MVY4 at m.
                                        e.Graphics.DrawLine(pen3, ACx_INT.MVX3(m - 1), ACx_INT.MVY3(m - 1), ACx_INT.MVX4(m), ACx_INT.MVY4(m))
                                    End If
                                End If
                            Next
                            '次の点に移行（前のﾃﾞｰﾀ移行）
                            ACx_INT.MVX3(ACx_INT.Dotcount) = ACx_INT.Xcount_X
                            ACx_INT.MVY3(ACx_INT.Dotcount) = ACx_INT.Ydot4
                        Else
                            '再起動後のMV2の描画
                            ACx_INT.Chart_Old_MV2 = Val(Label_MV2.Text)                              '再起動前の温度は、グラフ表示後に再起動する。
                            ' Example: MAXscal 400, reading 100 and Scaldot_Y 1 give 300, which
                            ' the next test clamps to 247.
                            ACx_INT.Ydot_old_MV2 = (ACx_INT.MAXscal - ACx_INT.Chart_Old_MV2) / ACx_INT.Scaldot_Y  '再起動前の描画点を描画する。
                            If ACx_INT.Ydot_old_MV2 >= 247 Then
                                ACx_INT.Ydot_old_MV2 = 247 'MIN温度以上の時
                            End If
                            If ACx_INT.Ydot_old_MV2 < 0 Then
                                ACx_INT.Ydot_old_MV2 = 0 '上限温度範囲を超える時
                            End If
                            ACx_INT.Xcount_old = ACx_INT.Xcount * ACx_INT.Scaldot_X
                            ACx_INT.MVX3(ACx_INT.Dotcount) = ACx_INT.Xcount_old
                            ACx_INT.MVY3(ACx_INT.Dotcount) = ACx_INT.Ydot_old_MV2
                            ' Clearing the flag here means the restart branch runs for only one
                            ' paint per restart.
                            ACx_INT.restartflg4 = False   '再起動解除
                        End If
                    End If
                End If
            Else
                ' Online but not started: stored segments 1 through Dotcount - 1 are replayed for
                ' every checked trace whose restart flag is clear, and nothing is read from the
                ' labels. Segment Dotcount is not drawn in this branch.
                For p = 0 To ACx_INT.Dotcount - 1
                    If p <> 0 Then
                        ' Testing the restart flag skips a trace that has been flagged for restart
                        ' but not yet reseeded by a sampling paint.
                        If CheckBox1.Checked = True And ACx_INT.restartflg1 = False Then
                            If ACx_INT.Dotcount_flg1(p) = False Then
                                e.Graphics.DrawLine(pen, ACx_INT.PVX1(p - 1), ACx_INT.PVY1(p - 1), ACx_INT.PVX2(p), ACx_INT.PVY2(p))
                            End If
                        End If
                        If CheckBox2.Checked = True And ACx_INT.restartflg2 = False Then
                            If ACx_INT.Dotcount_flg2(p) = False Then
                                e.Graphics.DrawLine(pen1, ACx_INT.SVX1(p - 1), ACx_INT.SVY1(p - 1), ACx_INT.SVX2(p), ACx_INT.SVY2(p))
                            End If
                        End If
                        If CheckBox3.Checked = True And ACx_INT.restartflg3 = False Then
                            If ACx_INT.Dotcount_flg3(p) = False Then
                                e.Graphics.DrawLine(pen2, ACx_INT.MVX1(p - 1), ACx_INT.MVY1(p - 1), ACx_INT.MVX2(p), ACx_INT.MVY2(p))
                            End If
                        End If
                        ' CheckBox4 alone decides this trace, so MV2 segments stored earlier are
                        ' still replayed even when bit 256 of MonOPUSE is clear.
                        If CheckBox4.Checked = True And ACx_INT.restartflg4 = False Then
                            If ACx_INT.Dotcount_flg4(p) = False Then
                                e.Graphics.DrawLine(pen3, ACx_INT.MVX3(p - 1), ACx_INT.MVY3(p - 1), ACx_INT.MVX4(p), ACx_INT.MVY4(p))
                            End If
                        End If
                    End If
                Next
            End If
        Else
            ' Offline, the same replay runs over segments 1 through Dotcount - 1. With Dotcount 0
            ' or 1 the loop draws nothing, leaving only the grid.
            For j = 0 To ACx_INT.Dotcount - 1
                If j <> 0 Then
                    ' Each trace needs both its checkbox set and its restart flag clear.
                    ' Unchecking a box hides its trace without erasing the stored points.
                    If CheckBox1.Checked = True And ACx_INT.restartflg1 = False Then
                        If ACx_INT.Dotcount_flg1(j) = False Then
                            e.Graphics.DrawLine(pen, ACx_INT.PVX1(j - 1), ACx_INT.PVY1(j - 1), ACx_INT.PVX2(j), ACx_INT.PVY2(j))
                        End If
                    End If
                    If CheckBox2.Checked = True And ACx_INT.restartflg2 = False Then
                        If ACx_INT.Dotcount_flg2(j) = False Then
                            e.Graphics.DrawLine(pen1, ACx_INT.SVX1(j - 1), ACx_INT.SVY1(j - 1), ACx_INT.SVX2(j), ACx_INT.SVY2(j))
                        End If
                    End If
                    If CheckBox3.Checked = True And ACx_INT.restartflg3 = False Then
                        If ACx_INT.Dotcount_flg3(j) = False Then
                            e.Graphics.DrawLine(pen2, ACx_INT.MVX1(j - 1), ACx_INT.MVY1(j - 1), ACx_INT.MVX2(j), ACx_INT.MVY2(j))
                        End If
                    End If
                    If CheckBox4.Checked = True And ACx_INT.restartflg4 = False Then
                        If ACx_INT.Dotcount_flg4(j) = False Then
                            e.Graphics.DrawLine(pen3, ACx_INT.MVX3(j - 1), ACx_INT.MVY3(j - 1), ACx_INT.MVX4(j), ACx_INT.MVY4(j))
                        End If
                    End If
                End If
            Next
        End If

        ' The pens made above hold GDI handles; a paint runs often.
        pen.Dispose()
        pen1.Dispose()
        pen2.Dispose()
        pen3.Dispose()
    End Sub
#End Region
End Class
