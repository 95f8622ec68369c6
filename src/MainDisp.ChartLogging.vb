' Called on each chart tick, this routine plots the PV, SV, MV1 and MV2 values shown in their
' labels on PictureBox1 and writes the same values as a comma-separated row to a log file. The
' first call after a start (LogStartflg False) draws the grid and zeroes the counters. It then
' falls straight through to plot the first points and create the file. Later calls first compare
' the current second with the due second in addtim and leave without work until it is reached.
' Points live in paired previous/current arrays indexed by Dotcount, so each due tick joins the
' last point to the new one per enabled channel. Label7 holds the file path that every later row
' reopens. Once Xcount reaches the picture box's maximum width, one last row is written, the chart
' is stopped and the start controls are enabled again.
Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Relies on form-level state shared with the start and timer code. MAXscal, MINscal,
    ''' Scaldot_Y, Scaldot_X, Chart_Y, Chart_Xmode and Nextadd are only read here, never set, so
    ''' they must be ready before ChartStartflg is turned on.
    ''' </summary>
    Sub Chart_Logging()
        Dim PVpen As System.Drawing.Pen
        Dim SVpen As System.Drawing.Pen
        Dim MV1pen As System.Drawing.Pen
        Dim MV2pen As System.Drawing.Pen
        Dim ChartGRAF As System.Drawing.Graphics
        Dim i As Integer
        Dim FileNo As Integer

        ' A new Graphics is taken from the picture box on every call, so lines go straight onto
        ' the screen surface and are lost if the control repaints; the grid itself is drawn only
        ' on the init call.
        ChartGRAF = PictureBox1.CreateGraphics
        ' Pen colours come from the BackColor of the four colour buttons, so a colour change shows
        ' from the next segment drawn.
        PVpen = New System.Drawing.Pen(Cmd_Color1.BackColor)
        SVpen = New System.Drawing.Pen(Cmd_Color2.BackColor)
        MV1pen = New System.Drawing.Pen(Cmd_Color3.BackColor)
        MV2pen = New System.Drawing.Pen(Cmd_Color4.BackColor)

        ' From here any run-time error jumps to pass, which shows a message or stays silent and
        ' then resumes at release so the drawing objects are still disposed.
        On Error GoTo pass

        ' When the chart is not started, the call does nothing but dispose the graphics and pens.
        If ChartStartflg = True Then

            ' On the init call the chart is wiped and the counters are zeroed, then control falls
            ' through to the plotting and file code with Dotcount at 0, which creates the new log
            ' file and writes its first row.
            If LogStartflg = False Then
                'Logging INIT
                ChartGRAF.Clear(Color.White)

                '---------------- ChartY軸の点線表示（START）-----------------------------
                For i = 250 / Val(Chart_Y) To Int((250 / Val(Chart_Y)) * (Val(Chart_Y) - 1)) Step Int(250 / Val(Chart_Y))
                    ' With Chart_Y of 5 the loop runs i = 50, 100, 150, 200, giving four silver
                    ' lines measured up from the bottom edge that split the 250-pixel plot into
                    ' five bands. A Chart_Y of zero makes the bounds infinite, the conversion to
                    ' Integer fails, and the handler at pass shows msg055.
                    ChartGRAF.DrawLine(System.Drawing.Pens.Silver, 0, PictureBox1.Size.Height - i, 700, PictureBox1.Size.Height - i)
                Next
                '---------------- ChartY軸の点線表示（END）------------------------------

                For i = 1 To 9

                    ' Nine vertical lines every 70 pixels, from 70 to 630, split the 700-pixel
                    ' width into ten columns and run from the top down to 250.
                    ChartGRAF.DrawLine(System.Drawing.Pens.Silver, i * 70, 0, i * 70, 250)
                Next

                Xcount = 0
                Dotcount = 0 'Dot COUNT
                LogStartflg = True
                ' Only the init call reaches this; every later call goes through the due-time
                ' check in the Else branch instead.
                Call Next_time_make()
            Else
                '次の時刻の計算(START)----------------------------------------
                nowtim_H = Now.Hour * 3600
                nowtim_M = Now.Minute * 60
                nowtim_S = Now.Second
                ' nowtime is the second of the day, 0 to 86399, and addtim holds the next due
                ' second on the same scale.
                nowtime = nowtim_H + nowtim_M + nowtim_S
                ' When exactly due, the next due second is set Nextadd ahead and wraps at
                ' midnight. For example, nowtime 86390 with Nextadd 30 gives 86420, which becomes
                ' 20 with timeflg2 set to mark it as next-day.
                If addtim = nowtime Then
                    If timeflg1 = False Then
                        addtim = nowtime + Nextadd
                        If addtim > 86399 Then
                            addtim = addtim - 86400
                            timeflg2 = True
                        Else
                            timeflg2 = False
                        End If
                        ' timeflg1 marks this due second as logged. A second tick that still finds
                        ' addtim equal to nowtime, as when Nextadd is zero, takes the Else below
                        ' and leaves without logging.
                        timeflg1 = True
                    Else
                        GoTo release
                    End If
                ElseIf addtim < nowtime Then
                    ' With timeflg2 set, addtim has already wrapped into the next day, so a
                    ' smaller addtim is not overdue before midnight, while nowtime is still at or
                    ' past the time it was scheduled at (addtim + 86400 - Nextadd), and the tick
                    ' is skipped. Without this check, every tick before midnight would log. After
                    ' midnight a missed due second is overdue like any other.
                    If timeflg2 = False Or nowtime < addtim + 86400 - Nextadd Then
                        ' When overdue because a tick was missed, the schedule restarts from now
                        ' rather than catching up, so only one row is logged for the missed
                        ' interval.
                        addtim = nowtime + Nextadd
                        If addtim > 86399 Then
                            addtim = addtim - 86400
                            timeflg2 = True
                        End If
                        timeflg1 = True
                    Else
                        ' Clearing timeflg1 lets the exact-match branch log the due second once
                        ' nowtime reaches it after midnight.
                        timeflg1 = False
                        GoTo release
                    End If
                Else
                    ' When not yet due, clearing timeflg1 re-arms the exact-match branch for when
                    ' nowtime reaches addtim.
                    timeflg1 = False
                    GoTo release
                End If
                '次の時刻の計算(END)----------------------------------------

                If Chart_Xmode = 0 Then
                    ' Xcount advances by a step chosen by Chart_Xmode: 45 for mode 0, 3 for mode 1
                    ' and 1 for any other value, so mode 0 fills the same width with far fewer
                    ' rows.
                    Xcount = Xcount + 45
                ElseIf Chart_Xmode = 1 Then
                    Xcount = Xcount + 3
                Else
                    Xcount = Xcount + 1
                End If

                ' Dotcount is the shared index into every point array. It is 0 only on the init
                ' call, and that is what later picks the file-creation branch.
                Dotcount = Dotcount + 1

            End If ' LogStartflg = True
            'Chart １ドットの縦幅を計算する

            If Xcount < PictureBox1.MaximumSize.Width Then
                ' This runs while Xcount, counted in steps and not pixels, stays below
                ' PictureBox1.MaximumSize.Width. The first due tick at or past that width goes to
                ' the final-row-and-stop branch at the end.
                ChartGRAF.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias '滑らか表示

                ' Both flags must be True to plot, though ChartStartflg is already known True
                ' here. The file row below is written whether or not onlineflg is set.
                If onlineflg = True Then 'オンライン時
                    If ChartStartflg = True Then 'チャート始動中の時
                        'オンライン時チャート(PV)表示の判断
                        If CheckBox1.Checked = True Then
                            ' A True restartflg1 means the previous point is stale. The Else
                            ' branch only records the current value as a new start point and draws
                            ' nothing, so the line resumes from there on the next due tick.
                            If restartflg1 = False Then
                                Dt1 = Val(Label_PV.Text) '詳細画面の測定値（PV)の読み込み
                                ' Y is in pixels from the top, 0 to 247. Values above MAXscal pin
                                ' to the top and values at or below MINscal pin to the bottom,
                                ' except that with MonSTATUS1 bit &H200 set the PV pins to the top
                                ' instead.
                                If MAXscal < Dt1 Then
                                    Ydot1 = 0 '※注１）
                                ElseIf MINscal >= Dt1 Then 'チャートYｍｉｎより小さい時

                                    If (MonSTATUS1 And &H200&) = &H200& Then '測定値が断線の時(pvt=1)
                                        Ydot1 = 0 '上にクリップさせる。
                                    Else '他のエラー時
                                        Ydot1 = 247 '下にクリップさせる
                                    End If
                                Else
                                    ' With MAXscal 100, Scaldot_Y 0.5 and a PV of 60, Ydot1 = (100
                                    ' - 60) / 0.5 = 80 pixels down from the top. The cap keeps any
                                    ' result past the plot bottom at 247.
                                    Ydot1 = (MAXscal - Dt1) / Scaldot_Y '1dotに変換

                                    If Ydot1 > 247 Then
                                        Ydot1 = 247
                                    End If

                                End If

                                ' The pixel X is the step count scaled by Scaldot_X; Xcount 90
                                ' with Scaldot_X 2 gives 180.
                                Xcount_X = Xcount * Scaldot_X

                                ' PVX2/PVY2 hold the new point and PVX1/PVY1 the previous ones.
                                ' The segment joins PVX1/PVY1 at Dotcount - 1 to the new point,
                                ' and the new point is then copied into PVX1/PVY1 at Dotcount for
                                ' the next tick.
                                PVX2(Dotcount) = Xcount_X
                                PVY2(Dotcount) = Ydot1


                                ' PV draws nothing when Dotcount is 0, since no earlier point
                                ' exists at index -1.
                                If Dotcount <> 0 Then
                                    ' With Power_flg set, no segment is drawn and Dotcount_flg1
                                    ' marks this dot. The point is still stored below, so the next
                                    ' tick draws on from it.
                                    If Power_flg = False Then
                                        ChartGRAF.DrawLine(PVpen, PVX1(Dotcount - 1), PVY1(Dotcount - 1), PVX2(Dotcount), PVY2(Dotcount))
                                        Dotcount_flg1(Dotcount) = False
                                    Else
                                        Dotcount_flg1(Dotcount) = True
                                    End If
                                End If

                                PVX1(Dotcount) = Xcount_X
                                PVY1(Dotcount) = Ydot1

                            Else
                                Chart_Old_PV = Val(Label_PV.Text)

                                ' The restart value is clamped straight to 0..247, without the
                                ' MAXscal/MINscal cases or the status-bit case of the normal path.
                                Ydot_old_PV = (MAXscal - Chart_Old_PV) / Scaldot_Y

                                If Ydot_old_PV >= 247 Then
                                    Ydot_old_PV = 247
                                End If

                                If Ydot_old_PV < 0 Then
                                    Ydot_old_PV = 0
                                End If

                                Xcount_old = Xcount * Scaldot_X
                                ' Only the previous-point arrays are written, at the current
                                ' Dotcount. The next due tick increments Dotcount and draws from
                                ' here.
                                PVX1(Dotcount) = Xcount_old
                                PVY1(Dotcount) = Ydot_old_PV
                                restartflg1 = False
                            End If ' restart=false PV-pen
                        End If

                        If CheckBox2.Checked = True Then

                            ' SV follows the PV pattern, except that a value at or below MINscal
                            ' always pins to the bottom, with no status-bit case.
                            If restartflg2 = False Then
                                Dt2 = Val(Label_SV.Text) '詳細画面の測定値（SV)の読み込み
                                If MAXscal < Dt2 Then
                                    Ydot2 = 0
                                ElseIf MINscal >= Dt2 Then
                                    Ydot2 = 247
                                Else
                                    Ydot2 = (MAXscal - Dt2) / Scaldot_Y '1dotに変換
                                    If Ydot2 > 247 Then
                                        Ydot2 = 247
                                    End If
                                End If

                                Xcount_X = Xcount * Scaldot_X

                                SVX2(Dotcount) = Xcount_X
                                SVY2(Dotcount) = Ydot2
                                ' The segment starts from SVX1/SVY1 at Dotcount - 1, the point
                                ' stored by the previous due tick or by the restart branch.
                                If Power_flg = False Then
                                    ChartGRAF.DrawLine(SVpen, SVX1(Dotcount - 1), SVY1(Dotcount - 1), SVX2(Dotcount), SVY2(Dotcount))
                                    Dotcount_flg2(Dotcount) = False
                                Else
                                    Dotcount_flg2(Dotcount) = True
                                End If
                                SVX1(Dotcount) = Xcount_X
                                SVY1(Dotcount) = Ydot2

                            Else
                                Chart_Old_SV = Val(Label_SV.Text)

                                Ydot_old_SV = (MAXscal - Chart_Old_SV) / Scaldot_Y

                                If Ydot_old_SV >= 247 Then
                                    Ydot_old_SV = 247
                                End If

                                If Ydot_old_SV < 0 Then
                                    Ydot_old_SV = 0
                                End If

                                Xcount_old = Xcount * Scaldot_X
                                SVX1(Dotcount) = Xcount_old
                                SVY1(Dotcount) = Ydot_old_SV
                                restartflg2 = False
                            End If
                        End If

                        ' MV1 keeps its previous points in MVX1/MVY1 and its new point in
                        ' MVX2/MVY2, in the same steps as PV and SV.
                        If CheckBox3.Checked = True Then 'MV1
                            If restartflg3 = False Then
                                Dt3 = Val(Label_MV1.Text) '詳細画面の測定値（MV1)の読み込み

                                If MAXscal < Dt3 Then
                                    Ydot3 = 0 '※注１）
                                ElseIf MINscal >= Dt3 Then
                                    Ydot3 = 247
                                Else
                                    Ydot3 = (MAXscal - Dt3) / Scaldot_Y '1dotに変換
                                    If Ydot3 > 247 Then
                                        Ydot3 = 247
                                    End If
                                End If

                                Xcount_X = Xcount * Scaldot_X

                                MVX2(Dotcount) = Xcount_X
                                MVY2(Dotcount) = Ydot3

                                If Power_flg = False Then
                                    ChartGRAF.DrawLine(MV1pen, MVX1(Dotcount - 1), MVY1(Dotcount - 1), MVX2(Dotcount), MVY2(Dotcount))
                                    Dotcount_flg3(Dotcount) = False
                                Else
                                    Dotcount_flg3(Dotcount) = True
                                End If
                                MVX1(Dotcount) = Xcount_X
                                MVY1(Dotcount) = Ydot3

                            Else
                                Chart_Old_MV1 = Val(Label_MV1.Text)

                                Ydot_old_MV1 = (MAXscal - Chart_Old_MV1) / Scaldot_Y

                                If Ydot_old_MV1 >= 247 Then
                                    Ydot_old_MV1 = 247
                                End If

                                If Ydot_old_MV1 < 0 Then
                                    Ydot_old_MV1 = 0
                                End If

                                Xcount_old = Xcount * Scaldot_X
                                MVX1(Dotcount) = Xcount_old
                                MVY1(Dotcount) = Ydot_old_MV1
                                restartflg3 = False
                            End If
                        End If

                        ' MV2 is handled only when bit &H100 of MonOPUSE is set. Its previous
                        ' point lives in MVX3/MVY3 and its new point in MVX4/MVY4.
                        If MonOPUSE And &H100 Then 'MV2
                            If CheckBox4.Checked = True Then
                                If restartflg4 = False Then
                                    Dt4 = Val(Label_MV2.Text) '詳細画面の測定値（MV2)の読み込み

                                    If MAXscal < Dt4 Then
                                        Ydot4 = 0 '※注１）
                                    ElseIf MINscal >= Dt4 Then
                                        Ydot4 = 247
                                    Else
                                        Ydot4 = (MAXscal - Dt4) / Scaldot_Y ' 1dotに変換
                                        If Ydot4 > 247 Then
                                            Ydot4 = 247
                                        End If
                                    End If

                                    Xcount_X = Xcount * Scaldot_X

                                    MVX4(Dotcount) = Xcount_X
                                    MVY4(Dotcount) = Ydot4

                                    If Power_flg = False Then
                                        ' MVX3/MVY3 at Dotcount - 1 is the MV2 point stored on the
                                        ' previous tick or by its restart branch.
                                        ChartGRAF.DrawLine(MV2pen, MVX3(Dotcount - 1), MVY3(Dotcount - 1), MVX4(Dotcount), MVY4(Dotcount))
                                        Dotcount_flg4(Dotcount) = False
                                    Else
                                        Dotcount_flg4(Dotcount) = True
                                    End If
                                    MVX3(Dotcount) = Xcount_X
                                    MVY3(Dotcount) = Ydot4
                                Else
                                    Chart_Old_MV2 = Val(Label_MV2.Text)
                                    Ydot_old_MV2 = (MAXscal - Chart_Old_MV2) / Scaldot_Y

                                    If Ydot_old_MV2 >= 247 Then
                                        Ydot_old_MV2 = 247
                                    End If

                                    If Ydot_old_MV2 < 0 Then
                                        Ydot_old_MV2 = 0
                                    End If

                                    Xcount_old = Xcount * Scaldot_X
                                    MVX3(Dotcount) = Xcount_old
                                    MVY3(Dotcount) = Ydot_old_MV2
                                    restartflg4 = False
                                End If
                            End If
                        End If
                    End If
                End If

                ' File work runs on every due tick while the chart has room. Dotcount 0 starts a
                ' new file, and any other value appends a row to the file named in Label7.
                If Dotcount = 0 Then 'Dot COUNT=0 Create new logging file
                    SaveFileDialog2.FileName = Makelogname()
                    ' InitialDirectory is set on the dialog, but the dialog is not shown here and
                    ' the file is opened by SaveFileDialog2.FileName exactly as Makelogname
                    ' returned it.
                    SaveFileDialog2.InitialDirectory = My.Application.Info.DirectoryPath & "\" & "logging"
                    ' Label7 keeps this path, and every later append reopens the file by that
                    ' label text, including the final row when the chart fills.
                    Label7.Text = SaveFileDialog2.FileName
                    FileNo = FreeFile() 'get file no
                    ' OpenMode.Output creates the file, or empties an existing file of that name.
                    FileOpen(FileNo, SaveFileDialog2.FileName, OpenMode.Output)
                    ' Write puts out a comma-separated, quoted field and stays on the line.
                    ' WriteLine puts out its field and ends the line.
                    WriteLine(FileNo, My.Resources.msg032) 'write logging file
                    Write(FileNo, My.Resources.msg033)
                    Write(FileNo, My.Resources.msg034)


                    ' Each column name uses Write when a later channel is also enabled and
                    ' WriteLine when it is the last. For example, with bit &H100 of MonOPUSE set
                    ' and only PV and SV checked, PV goes out with Write and SV with WriteLine.
                    If CheckBox2.Checked = True Or CheckBox3.Checked = True Or CheckBox4.Checked = True Then
                        If CheckBox1.Checked = True Then
                            Write(FileNo, "PV")
                        End If
                    Else
                        If CheckBox1.Checked = True Then
                            WriteLine(FileNo, "PV")
                        End If
                    End If


                    If CheckBox3.Checked = True Or CheckBox4.Checked = True Then
                        If CheckBox2.Checked = True Then 'JIRA 1033 PV表示がオフの時、SV表示がオフの時、何も表示しない
                            Write(FileNo, "SV")
                        End If
                    Else
                        If CheckBox2.Checked = True Then
                            WriteLine(FileNo, "SV")
                        End If
                    End If
                    If CheckBox4.Checked = True Then
                        If CheckBox3.Checked = True Then
                            Write(FileNo, "MV1")
                        End If
                    Else
                        If CheckBox3.Checked = True Then
                            WriteLine(FileNo, "MV1")
                        End If
                    End If
                    ' Without bit &H100 there is no MV2 column, and a bare WriteLine ends the line
                    ' instead.
                    If MonOPUSE And &H100 Then
                        If CheckBox4.Checked = True Then
                            WriteLine(FileNo, "MV2")
                        End If
                    Else
                        WriteLine(FileNo)
                    End If
                    ' The first data row follows the header: date and time fields, then one field
                    ' per enabled channel in the same column order and with the same
                    ' Write/WriteLine choice.
                    Write(FileNo, Date.Now.ToShortDateString)
                    Write(FileNo, Date.Now.ToLongTimeString)
                    If CheckBox2.Checked = True Or CheckBox3.Checked = True Or CheckBox4.Checked = True Then
                        If CheckBox1.Checked = True Then
                            ' PV status bits take priority over the value. Bit &H200 writes the
                            ' marker ending in U and bit &H400 the one ending in D; otherwise
                            ' MakeTextdata(109) formats the value.
                            If (MonSTATUS1 And &H200&) = &H200& Then
                                Write(FileNo, "'-----U") 'if point1pv is over  "----- H"  0.2msecコントローラーの読み込み周期

                            ElseIf (MonSTATUS1 And &H400&) = &H400& Then
                                Write(FileNo, "'-----D") 'if point1pv is over  "----- H"  0.2msecコントローラーの読み込み周期

                            Else
                                Write(FileNo, MakeTextdata(109)) 'PV
                            End If
                        End If
                    Else
                        If CheckBox1.Checked = True Then
                            If (MonSTATUS1 And &H200&) = &H200& Then
                                WriteLine(FileNo, "'-----U") 'if point1pv is over  "----- H"

                            ElseIf (MonSTATUS1 And &H400&) = &H400& Then
                                WriteLine(FileNo, "'-----D") 'if point1pv is over  "----- H"

                            Else
                                WriteLine(FileNo, MakeTextdata(109)) 'PV
                            End If
                        End If
                    End If
                    If CheckBox3.Checked = True Or CheckBox4.Checked = True Then
                        If CheckBox2.Checked = True Then
                            Write(FileNo, MakeTextdata(112)) 'SV
                        End If
                    Else
                        If CheckBox2.Checked = True Then
                            WriteLine(FileNo, MakeTextdata(112)) 'SV
                        End If
                    End If
                    If CheckBox4.Checked = True Then
                        If CheckBox3.Checked = True Then
                            Write(FileNo, MakeTextdata(110)) 'MV1
                        End If
                    Else
                        If CheckBox3.Checked = True Then
                            WriteLine(FileNo, MakeTextdata(110)) 'MV1
                        End If
                    End If

                    If MonOPUSE And &H100 Then
                        If CheckBox4.Checked = True Then
                            WriteLine(FileNo, MakeTextdata(111)) 'MV2
                        End If
                    Else
                        WriteLine(FileNo)
                    End If
                    'JIRA 1033 PV表示がオフの時、SV表示がオフの時、何も表示しない
                    FileClose(FileNo)
                Else
                    ' Later rows append to the path kept in Label7. The file is opened and closed
                    ' on each tick, so it is not held open between ticks.
                    FileNo = FreeFile() 'get file no
                    FileOpen(FileNo, Label7.Text, OpenMode.Append)
                    Write(FileNo, Date.Now.ToShortDateString)
                    Write(FileNo, Date.Now.ToLongTimeString)

                    If CheckBox2.Checked = True Or CheckBox3.Checked = True Or CheckBox4.Checked = True Then
                        If CheckBox1.Checked = True Then
                            ' With Power_flg set, each enabled channel writes an empty field
                            ' instead of its value, so the row keeps the header's columns.
                            If Power_flg = True Then
                                Write(FileNo, "")
                            ElseIf (MonSTATUS1 And &H200&) = &H200& Then
                                Write(FileNo, "'-----U") 'if point1pv is over  "----- H"  0.2msecコントローラーの読み込み周期

                            ElseIf (MonSTATUS1 And &H400&) = &H400& Then
                                Write(FileNo, "'-----D") 'if point1pv is over  "----- H"  0.2msecコントローラーの読み込み周期

                            Else
                                Write(FileNo, MakeTextdata(109)) 'PV
                            End If
                        End If
                    Else
                        If CheckBox1.Checked = True Then
                            If Power_flg = True Then
                                WriteLine(FileNo, "")
                            ElseIf (MonSTATUS1 And &H200&) = &H200& Then
                                WriteLine(FileNo, "'-----U") 'if point1pv is over  "----- H"

                            ElseIf (MonSTATUS1 And &H400&) = &H400& Then
                                WriteLine(FileNo, "'-----D") 'if point1pv is over  "----- H"

                            Else
                                WriteLine(FileNo, MakeTextdata(109)) 'PV
                            End If
                        End If
                    End If

                    If CheckBox3.Checked = True Or CheckBox4.Checked = True Then
                        If CheckBox2.Checked = True Then
                            If Power_flg = True Then
                                Write(FileNo, "")
                            Else
                                Write(FileNo, MakeTextdata(112)) 'SV
                            End If
                        End If
                    Else
                        If CheckBox2.Checked = True Then
                            If Power_flg = True Then
                                WriteLine(FileNo, "")
                            Else
                                WriteLine(FileNo, MakeTextdata(112)) 'SV
                            End If
                        End If
                    End If
                    If CheckBox4.Checked = True Then
                        If CheckBox3.Checked = True Then
                            If Power_flg = True Then
                                Write(FileNo, "")
                            Else
                                Write(FileNo, MakeTextdata(110)) 'MV1
                            End If
                        End If
                    Else
                        If CheckBox3.Checked = True Then
                            If Power_flg = True Then
                                WriteLine(FileNo, "")
                            Else
                                WriteLine(FileNo, MakeTextdata(110)) 'MV1
                            End If
                        End If
                    End If

                    If MonOPUSE And &H100 Then
                        If CheckBox4.Checked = True Then
                            If Power_flg = True Then
                                WriteLine(FileNo, "")
                            Else
                                WriteLine(FileNo, MakeTextdata(111)) 'MV2
                            End If
                        End If
                    Else
                        WriteLine(FileNo)
                    End If
                    'JIRA 1033 PV表示がオフの時、SV表示がオフの時、何も表示しない
                    FileClose(FileNo)

                End If ' Dot=0

            Else
                ' The chart is full, so one last row is appended, without the Power_flg
                ' empty-field case, and logging is then stopped.
                FileNo = FreeFile() 'get file no
                FileOpen(FileNo, Label7.Text, OpenMode.Append)
                Write(FileNo, Date.Now.ToShortDateString)
                Write(FileNo, Date.Now.ToLongTimeString)
                If CheckBox2.Checked = True Or CheckBox3.Checked = True Or CheckBox4.Checked = True Then
                    If CheckBox1.Checked = True Then
                        If (MonSTATUS1 And &H200&) = &H200& Then
                            Write(FileNo, "'-----U") 'if point1pv is over  "----- H"  0.2msecコントローラーの読み込み周期

                        ElseIf (MonSTATUS1 And &H400&) = &H400& Then
                            Write(FileNo, "'-----D") 'if point1pv is over  "----- H"  0.2msecコントローラーの読み込み周期

                        Else
                            Write(FileNo, MakeTextdata(109)) 'PV
                        End If
                    End If
                Else
                    If CheckBox1.Checked = True Then
                        If (MonSTATUS1 And &H200&) = &H200& Then
                            WriteLine(FileNo, "'-----U") 'if point1pv is over  "----- H"

                        ElseIf (MonSTATUS1 And &H400&) = &H400& Then
                            WriteLine(FileNo, "'-----D") 'if point1pv is over  "----- H"

                        Else
                            WriteLine(FileNo, MakeTextdata(109)) 'PV
                        End If
                    End If
                End If

                If CheckBox3.Checked = True Or CheckBox4.Checked = True Then
                    If CheckBox2.Checked = True Then
                        Write(FileNo, MakeTextdata(112)) 'SV
                    End If
                Else
                    If CheckBox2.Checked = True Then
                        WriteLine(FileNo, MakeTextdata(112)) 'SV
                    End If
                End If

                If CheckBox4.Checked = True Then
                    If CheckBox3.Checked = True Then
                        Write(FileNo, MakeTextdata(110)) 'MV1
                    End If
                Else
                    If CheckBox3.Checked = True Then
                        WriteLine(FileNo, MakeTextdata(110)) 'MV1
                    End If
                End If

                If MonOPUSE And &H100 Then
                    If CheckBox4.Checked = True Then
                        WriteLine(FileNo, MakeTextdata(111)) 'MV2
                    End If
                Else
                    WriteLine(FileNo)
                End If 'JIRA 1033 PV表示がオフの時、SV表示がオフの時、何も表示しない
                FileClose(FileNo)
                ' Clearing both time flags leaves no wrap or already-logged state behind for the
                ' next chart run.
                timeflg1 = False
                timeflg2 = False 'JIRA 1361 ログ画面の最後のJOB目のPV値が消える不具合の対策
                ' Chart_Run, the status texts, the group boxes, the trace menu and the start
                ' buttons go back to their idle state so a new chart can be started.
                Chart_Run = 0
                Lbl_Msg.Text = My.Resources.msg107 ' "Chart Stopped.."
                StatusLabel3.Text = My.Resources.msg107
                StatusLabel4.Text = My.Resources.msg088 'Ready
                GroupBox3.Enabled = True
                GroupBox4.Enabled = True
                GroupBox5.Enabled = True
                Menu_Trace.Checked = False
                Cmd_Start1.Enabled = True
                Cmd_Start2.Enabled = True

                ' With ChartStartflg False, any further call returns at once; LogStartflg is left
                ' as it is here.
                ChartStartflg = False

                ' Timer_Chart is disabled before the modal message box, whose message loop would
                ' otherwise keep delivering its ticks.
                If Timer_Chart.Enabled = True Then
                    Timer_Chart.Enabled = False
                End If
                MsgBox(My.Resources.msg117)
                Beep()
            End If
        End If 'End If ChartStartflg = True
release:
        ' The graphics object and pens made at the top hold GDI handles, and the chart
        ' timer calls this routine on every tick, so every way out of it passes here.
        ChartGRAF.Dispose()
        PVpen.Dispose()
        SVpen.Dispose()
        MV1pen.Dispose()
        MV2pen.Dispose()
        ' Exit Sub keeps the normal path from running on into the error handler.
        Exit Sub
pass:
        ' Err.Number 75 is the Visual Basic path/file access error, raised for example when the
        ' log file cannot be opened or appended to. It shows msg054.
        If Err.Number = 75 Then
            MessageBox.Show(My.Resources.msg054)
            Resume release
        ElseIf Err.Number = 9 Then '” 0 row over   ⇒ 表示なし
            ' Err.Number 9 is a subscript out of range, such as an index outside the point arrays.
            ' It returns to release without any message.
            Resume release
        End If
        ' Any other error shows msg055. In every case Resume release clears the error and runs the
        ' disposal before the routine leaves.
        MessageBox.Show(My.Resources.msg055) 'any MONITOR error ｓhow massagebox
        Resume release
    End Sub

End Class
