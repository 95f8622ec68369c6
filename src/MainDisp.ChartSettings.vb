' Chart settings on the main form: Y grid divisions, trace colours, X time mode, per-trace
' switches, and starting or stopping the chart. Each settings handler updates the shared Chart_*
' fields and then rewrites ACDR.txt with the same thirteen values in the same order, so the file
' holds the full current set after every change. ScaleSet clears PictureBox1 and redraws the grid
' and axis labels from the labels and Chart_Y; it runs after division and X mode changes. Start
' and stop toggle ChartStartflg and Timer_Chart, and the settings groups stay disabled while
' charting runs.
Option Strict Off
Option Explicit On

Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens SettingDisp1 as a modal dialog for the division count, then applies the value, redraws
    ''' the scale and saves all settings.
    ''' </summary>
    Private Sub Cmd_Division_Click(sender As Object, e As EventArgs) Handles Cmd_Division.Click
        Dim fNo1 As Integer


        Beep()
        setflgSH = 3

        SettingDisp1.DispSetdata.Text = ""
        SettingDisp1.ChangeData.Text = ""
        SettingDisp1.Label2.Text = Lbl_Division1.Text
        SettingDisp1.Label4.Text = "2 to 10"

        ' The range fields and setflgSH are assigned before ShowDialog, so they are in place while
        ' the dialog is open; 2 and 10 match the "2 to 10" hint shown in Label4.
        High_lim = 10
        Low_lim = 2
        ' The Finally block clears Buttonflg and disposes the dialog even if ShowDialog throws, so
        ' Buttonflg is True only while the dialog is open.
        Try
            Buttonflg = True
            SettingDisp1.ShowDialog()
        Finally
            If Not SettingDisp1 Is Nothing Then
                Buttonflg = False : SettingDisp1.Dispose()
            End If
        End Try

        ' The division count is read back from Lbl_Division1.Text after the dialog closes; Val
        ' takes the leading number, so "5" gives 5.
        Chart_Y = CShort(Val(Lbl_Division1.Text))
        Dotcount = 0

        ScaleSet()

        ' FreeFile returns an unused file number. OpenMode.Output truncates ACDR.txt, which is
        ' resolved against the current directory. Write emits comma-separated fields, so any
        ' reader of this file depends on the order of the thirteen values.
        fNo1 = FreeFile()

        FileOpen(fNo1, "ACDR.txt", OpenMode.Output)

        Write(fNo1, Chart_color_PV)
        Write(fNo1, Chart_color_SV)
        Write(fNo1, Chart_color_MV1)
        Write(fNo1, Chart_color_MV2)
        Write(fNo1, Chart_Xmode)
        Write(fNo1, Chart_Xtime)
        Write(fNo1, Chart_YSH)
        Write(fNo1, Chart_YSL)
        Write(fNo1, Chart_Y)

        Write(fNo1, Chart_sw_PV)
        Write(fNo1, Chart_sw_SV)
        Write(fNo1, Chart_sw_MV1)
        Write(fNo1, Chart_sw_MV2)

        FileClose(fNo1)
    End Sub

    ''' <summary>
    ''' One handler serves the four colour buttons. The digit at character 10 of the name picks the
    ''' trace, e.g. "Cmd_Color3" gives 3.
    ''' </summary>
    Private Sub Cmd_Color1_Click(sender As Object, e As EventArgs) Handles Cmd_Color1.Click, _
                                    Cmd_Color2.Click, Cmd_Color3.Click, Cmd_Color4.Click
        Dim cD As New ColorDialog()
        Dim fNo1 As Integer
        Dim ObjNo As Short
        Dim ObjName As String


        Dotcount = 0
        ObjName = CType(sender, Button).Name
        ' For these four names the digit is always 1 to 4; Case Else behaves like case 1.
        ObjNo = CShort(Val(Mid(ObjName, 10, 1)))

        Select Case ObjNo
            Case 1
                With cD
                    .AllowFullOpen = True
                    If .ShowDialog() = DialogResult.OK Then
                        Cmd_Color1.BackColor = .Color
                        ' Colours are stored as Win32 COLORREF integers, so they can be written to
                        ' the file as plain numbers and restored with ColorTranslator.FromWin32.
                        Chart_color_PV = ColorTranslator.ToWin32(.Color)
                        Label_PV.ForeColor = .Color
                    End If
                End With
            Case 2
                With cD
                    .AllowFullOpen = True
                    If .ShowDialog() = DialogResult.OK Then
                        Cmd_Color2.BackColor = .Color
                        Chart_color_SV = ColorTranslator.ToWin32(.Color)
                        Label_SV.ForeColor = .Color
                    End If
                End With
            Case 3
                With cD
                    .AllowFullOpen = True
                    If .ShowDialog() = DialogResult.OK Then
                        Cmd_Color3.BackColor = .Color
                        Chart_color_MV1 = ColorTranslator.ToWin32(.Color)
                        Label_MV1.ForeColor = .Color
                    End If
                End With
            Case 4
                With cD
                    .AllowFullOpen = True
                    If .ShowDialog() = DialogResult.OK Then
                        Cmd_Color4.BackColor = .Color
                        Chart_color_MV2 = ColorTranslator.ToWin32(.Color)
                        Label_MV2.ForeColor = .Color
                    End If
                End With
            Case Else
                With cD
                    .AllowFullOpen = True
                    If .ShowDialog() = DialogResult.OK Then
                        Cmd_Color1.BackColor = .Color
                        Chart_color_PV = ColorTranslator.ToWin32(.Color)
                        Label_PV.ForeColor = .Color
                    End If
                End With
        End Select

        ' The file is rewritten even when the colour dialog was cancelled; it then holds the
        ' unchanged values.
        fNo1 = FreeFile()
        FileOpen(fNo1, "ACDR.txt", OpenMode.Output)

        Write(fNo1, Chart_color_PV)
        Write(fNo1, Chart_color_SV)
        Write(fNo1, Chart_color_MV1)
        Write(fNo1, Chart_color_MV2)
        Write(fNo1, Chart_Xmode)
        Write(fNo1, Chart_Xtime)
        Write(fNo1, Chart_YSH)
        Write(fNo1, Chart_YSL)
        Write(fNo1, Chart_Y)

        Write(fNo1, Chart_sw_PV)
        Write(fNo1, Chart_sw_SV)
        Write(fNo1, Chart_sw_MV1)
        Write(fNo1, Chart_sw_MV2)

        FileClose(fNo1)
    End Sub

    ''' <summary>
    ''' Start1 starts the chart and Start2 stops it. The button is chosen by the digit at character
    ''' 10 of its name, e.g. "Cmd_Start2" gives 2.
    ''' </summary>
    Private Sub Cmd_Start1_Click(sender As Object, e As EventArgs) Handles Cmd_Start1.Click, Cmd_Start2.Click
        Dim ObjName As String
        Dim ObjNo As Short
        Dim Count As Short
        ObjName = CType(sender, Button).Name
        ObjNo = CShort(Val(Mid(ObjName, 10, 1)))

        ' Both actions need onlineflg; when offline, only the start button shows msg035, and the
        ' stop button does nothing.
        If onlineflg = True Then
            If ObjNo = 1 Then
                ' Each Chart_sw_* value is 0 or 1, as set by the checkbox handler, so Count is the
                ' number of enabled traces. MV2 counts only when bit value 256 of MonOPUSE is set.
                ' For example, with only MV2 checked and that bit clear, Count is 0 and msg116 is
                ' shown instead of starting.
                Count = Chart_sw_PV + Chart_sw_SV + Chart_sw_MV1
                If (MonOPUSE And 256) = 256 Then
                    Count = Count + Chart_sw_MV2
                End If
                If Count <> 0 Then
                    ' Starting turns LogStartflg off whenever ChartStartflg was off before.
                    If ChartStartflg = False Then
                        ChartStartflg = True
                        LogStartflg = False
                    End If
                    ' Counters restart from zero. Groups 3 to 5 are disabled so the settings
                    ' cannot change while the timer is drawing.
                    Xcount = 0
                    Dotcount = 0
                    Cmd_Start1.Enabled = False
                    GroupBox3.Enabled = False
                    GroupBox4.Enabled = False
                    GroupBox5.Enabled = False

                    Lbl_Msg.Text = My.Resources.msg106
                    StatusLabel3.Text = My.Resources.msg106
                    StatusLabel4.Text = My.Resources.msg087

                    Menu_Trace.Checked = True

                    ' All four restart flags are raised, so every trace starts fresh on the next
                    ' timer tick.
                    restartflg1 = True
                    restartflg2 = True
                    restartflg3 = True
                    restartflg4 = True

                    ' Timer_Chart is enabled only if it is off, so a second start does not reset
                    ' it.
                    If Timer_Chart.Enabled = False Then
                        Timer_Chart.Enabled = True
                    End If
                Else
                    MsgBox(My.Resources.msg116)
                    If Menu_Trace.Checked = True Then
                        Menu_Trace.Checked = False
                    End If
                End If
            Else
                ' The stop path does not check Count. It clears both flags, re-enables the
                ' controls and turns the timer off.
                If ChartStartflg = True Then
                    ChartStartflg = False
                    LogStartflg = False
                End If

                Cmd_Start1.Enabled = True
                GroupBox3.Enabled = True
                GroupBox4.Enabled = True
                GroupBox5.Enabled = True

                Lbl_Msg.Text = My.Resources.msg107
                StatusLabel3.Text = My.Resources.msg107
                StatusLabel4.Text = My.Resources.msg088

                Menu_Trace.Checked = False

                If Timer_Chart.Enabled = True Then
                    Timer_Chart.Enabled = False
                End If
            End If
        Else
            If ObjNo = 1 Then
                MsgBox(My.Resources.msg035)
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves the three X mode radio buttons. The digit at character 6 of the name is
    ''' the button number, e.g. "Opt_03" gives 3, which maps to Chart_Xmode 2.
    ''' </summary>
    Private Sub Opt_01_Click(sender As Object, e As EventArgs) Handles Opt_01.Click, _
                                Opt_02.Click, Opt_03.Click
        Dim ObjName As String
        Dim ObjNo As Short
        Dim fNo1 As Integer

        Dotcount = 0
        ObjName = CType(sender, RadioButton).Name
        ObjNo = CShort(Val(Mid(ObjName, 6, 1)))

        ' Click can fire without a state change, so each case checks Checked before setting the
        ' mode.
        Select Case ObjNo
            Case 1
                If Opt_01.Checked = True Then
                    Chart_Xmode = 0
                End If
            Case 2
                If Opt_02.Checked = True Then
                    Chart_Xmode = 1
                End If
            Case 3
                If Opt_03.Checked = True Then
                    Chart_Xmode = 2
                End If

            ' Case Else cannot be reached with these three names.
            Case Else
                If Opt_01.Checked = True Then
                    Chart_Xmode = 1
                End If
        End Select

        fNo1 = FreeFile()
        FileOpen(fNo1, "ACDR.txt", OpenMode.Output)

        Write(fNo1, Chart_color_PV)
        Write(fNo1, Chart_color_SV)
        Write(fNo1, Chart_color_MV1)
        Write(fNo1, Chart_color_MV2)
        Write(fNo1, Chart_Xmode)
        Write(fNo1, Chart_Xtime)
        Write(fNo1, Chart_YSH)
        Write(fNo1, Chart_YSL)
        Write(fNo1, Chart_Y)

        Write(fNo1, Chart_sw_PV)
        Write(fNo1, Chart_sw_SV)
        Write(fNo1, Chart_sw_MV1)
        Write(fNo1, Chart_sw_MV2)

        FileClose(fNo1)
        ' The file is saved before ScaleSet. ScaleSet reads the Opt_0x Checked states directly,
        ' not Chart_Xmode, to choose the time labels.
        ScaleSet()
    End Sub

    ''' <summary>
    ''' One handler serves the four trace checkboxes. The digit at character 9 of the name picks the
    ''' trace, e.g. "CheckBox4" gives 4. CheckedChanged also fires when Checked is set from code, so
    ''' the file is rewritten then too.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, _
                                            CheckBox3.CheckedChanged, CheckBox4.CheckedChanged
        Dim ObjName As String
        Dim ObjNo As Short
        Dim fNo1 As Integer

        Dotcount = 0
        ObjName = CType(sender, CheckBox).Name
        ObjNo = CShort(Val(Mid(ObjName, 9, 1)))

        Select Case ObjNo
            Case 1
                If CheckBox1.Checked = True Then
                    Chart_sw_PV = 1
                Else
                    Chart_sw_PV = 0
                End If
                ' Only the restart flag of the changed trace is raised, so the other traces are
                ' not restarted.
                restartflg1 = True
            Case 2
                If CheckBox2.Checked = True Then
                    Chart_sw_SV = 1
                Else
                    Chart_sw_SV = 0
                End If
                restartflg2 = True
            Case 3
                If CheckBox3.Checked = True Then
                    Chart_sw_MV1 = 1
                Else
                    Chart_sw_MV1 = 0
                End If
                restartflg3 = True
            Case 4
                If CheckBox4.Checked = True Then
                    Chart_sw_MV2 = 1
                Else
                    Chart_sw_MV2 = 0
                End If
                restartflg4 = True

            ' Case Else cannot be reached with these four names and behaves like case 1.
            Case Else
                If CheckBox1.Checked = True Then
                    Chart_sw_PV = 1
                Else
                    Chart_sw_PV = 0
                End If
                restartflg1 = True

        End Select
        ' The settings are rewritten in the same thirteen-value order as in the other handlers.
        fNo1 = FreeFile()
        FileOpen(fNo1, "ACDR.txt", OpenMode.Output)

        Write(fNo1, Chart_color_PV)
        Write(fNo1, Chart_color_SV)
        Write(fNo1, Chart_color_MV1)
        Write(fNo1, Chart_color_MV2)
        Write(fNo1, Chart_Xmode)
        Write(fNo1, Chart_Xtime)
        Write(fNo1, Chart_YSH)
        Write(fNo1, Chart_YSL)
        Write(fNo1, Chart_Y)

        Write(fNo1, Chart_sw_PV)
        Write(fNo1, Chart_sw_SV)
        Write(fNo1, Chart_sw_MV1)
        Write(fNo1, Chart_sw_MV2)

        FileClose(fNo1)
    End Sub

    ''' <summary>
    ''' Clears the plot, recomputes the Y and X scale factors shared with the drawing code, draws
    ''' the grid, and fills the axis labels.
    ''' </summary>
    Public Sub ScaleSet()
        Dim i As Short
        Dim ay As Short
        Dim DIV_Y As Short
        Dim dotY As Short
        Dim plength As Integer
        Dim g As Graphics
        ' Lines drawn through CreateGraphics are not kept by the control, so a repaint of
        ' PictureBox1 erases them until ScaleSet runs again.
        g = PictureBox1.CreateGraphics()
        Dotcount = 0
        g.Clear(Drawing.Color.White)
        ' Lbl_T2 holds the time value in units that are converted to thousandths here, e.g. "0.5"
        ' gives 500. Later code divides by 1000 again, so only rounding to whole thousandths
        ' remains.
        plength = CInt(Val(Lbl_T2.Text) * 1000.0#)

        MAXscal = CSng(Val(Lbl_High1.Text))
        MINscal = CSng(Val(Lbl_Low1.Text))
        Fullscal = MAXscal - MINscal
        ' Scaldot_Y is engineering units per pixel, e.g. high 100, low 0 and a 250 pixel box give
        ' 0.4. Label9 then shows the midpoint, 50.
        Scaldot_Y = (MAXscal - MINscal) / PictureBox1.Height
        Label8.Text = CStr(MAXscal)
        Label9.Text = CStr(Fullscal / 2 + MINscal)
        Label10.Text = CStr(MINscal)

        ' Scaldot_X scales the 700 pixel drawing width to MaximumSize.Width; a maximum width of
        ' 700 gives 1.
        Scaldot_X = CSng(700 / PictureBox1.MaximumSize.Width)

        ' The grid assumes a 250 pixel plot height, measured up from the bottom of the box. With
        ' Chart_Y 5, ay is 50, dotY is 200 and the step is 50, giving lines at 50, 100, 150 and
        ' 200: four inner lines for five divisions. With Chart_Y 3, the values 83, 166 and 83 give
        ' two lines.
        ay = CShort(CInt(250 / Val(Chart_Y)))
        dotY = CShort(Int(250 / Val(Chart_Y) * (Val(Chart_Y) - 1)))

        DIV_Y = CShort(Int(250 / Val(Chart_Y)))

        For i = ay To dotY Step DIV_Y
            g.DrawLine(Drawing.Pens.Silver, _
                        0, PictureBox1.Size.Height - i, 700, PictureBox1.Size.Height - i)
        Next i

        ' Nine vertical lines at x = 70, 140, ... 630 split the 700 pixel width into ten columns.
        For i = 1 To 9
            g.DrawLine(Drawing.Pens.Silver, _
                        i * 70, 0, i * 70, 250)
        Next i
        g.Dispose()

        ' Labels 11 to 21 are the eleven X ticks. Tick k shows plength / 1000 * k *
        ' MaximumSize.Width / divisor, rounded with Math.Round, which rounds halves to even.
        If Opt_01.Checked = True Then
            Label11.Text = CStr(Math.Round(plength / 1000.0# * (((0 * PictureBox1.MaximumSize.Width) / 27000))))
            Label12.Text = CStr(Math.Round(plength / 1000.0# * (((1 * PictureBox1.MaximumSize.Width) / 27000))))
            Label13.Text = CStr(Math.Round(plength / 1000.0# * (((2 * PictureBox1.MaximumSize.Width) / 27000))))
            Label14.Text = CStr(Math.Round(plength / 1000.0# * (((3 * PictureBox1.MaximumSize.Width) / 27000))))
            Label15.Text = CStr(Math.Round(plength / 1000.0# * (((4 * PictureBox1.MaximumSize.Width) / 27000))))
            Label16.Text = CStr(Math.Round(plength / 1000.0# * (((5 * PictureBox1.MaximumSize.Width) / 27000))))
            Label17.Text = CStr(Math.Round(plength / 1000.0# * (((6 * PictureBox1.MaximumSize.Width) / 27000))))
            Label18.Text = CStr(Math.Round(plength / 1000.0# * (((7 * PictureBox1.MaximumSize.Width) / 27000))))
            Label19.Text = CStr(Math.Round(plength / 1000.0# * (((8 * PictureBox1.MaximumSize.Width) / 27000))))
            Label20.Text = CStr(Math.Round(plength / 1000.0# * (((9 * PictureBox1.MaximumSize.Width) / 27000))))
            Label21.Text = CStr(Math.Round(plength / 1000.0# * (((10 * PictureBox1.MaximumSize.Width) / 27000))))
        ElseIf Opt_02.Checked = True Then
            ' In this mode the divisor is 1800. With Lbl_T2 "1" and a width of 700, tick 1 is
            ' 0.389, shown as 0, and tick 10 is 3.889, shown as 4.
            Label11.Text = CStr(Math.Round(plength / 1000.0# * (((0 * PictureBox1.MaximumSize.Width) / 1800))))
            Label12.Text = CStr(Math.Round(plength / 1000.0# * (((1 * PictureBox1.MaximumSize.Width) / 1800))))
            Label13.Text = CStr(Math.Round(plength / 1000.0# * (((2 * PictureBox1.MaximumSize.Width) / 1800))))
            Label14.Text = CStr(Math.Round(plength / 1000.0# * (((3 * PictureBox1.MaximumSize.Width) / 1800))))
            Label15.Text = CStr(Math.Round(plength / 1000.0# * (((4 * PictureBox1.MaximumSize.Width) / 1800))))
            Label16.Text = CStr(Math.Round(plength / 1000.0# * (((5 * PictureBox1.MaximumSize.Width) / 1800))))
            Label17.Text = CStr(Math.Round(plength / 1000.0# * (((6 * PictureBox1.MaximumSize.Width) / 1800))))
            Label18.Text = CStr(Math.Round(plength / 1000.0# * (((7 * PictureBox1.MaximumSize.Width) / 1800))))
            Label19.Text = CStr(Math.Round(plength / 1000.0# * (((8 * PictureBox1.MaximumSize.Width) / 1800))))
            Label20.Text = CStr(Math.Round(plength / 1000.0# * (((9 * PictureBox1.MaximumSize.Width) / 1800))))
            Label21.Text = CStr(Math.Round(plength / 1000.0# * (((10 * PictureBox1.MaximumSize.Width) / 1800))))
        ElseIf Opt_03.Checked = True Then
            ' In this mode the divisor is 600, so ticks are three times those of mode 1. With the
            ' same inputs, tick 10 is 11.67, shown as 12.
            Label11.Text = CStr(Math.Round(plength / 1000.0# * (((0 * PictureBox1.MaximumSize.Width) / 600))))
            Label12.Text = CStr(Math.Round(plength / 1000.0# * (((1 * PictureBox1.MaximumSize.Width) / 600))))
            Label13.Text = CStr(Math.Round(plength / 1000.0# * (((2 * PictureBox1.MaximumSize.Width) / 600))))
            Label14.Text = CStr(Math.Round(plength / 1000.0# * (((3 * PictureBox1.MaximumSize.Width) / 600))))
            Label15.Text = CStr(Math.Round(plength / 1000.0# * (((4 * PictureBox1.MaximumSize.Width) / 600))))
            Label16.Text = CStr(Math.Round(plength / 1000.0# * (((5 * PictureBox1.MaximumSize.Width) / 600))))
            Label17.Text = CStr(Math.Round(plength / 1000.0# * (((6 * PictureBox1.MaximumSize.Width) / 600))))
            Label18.Text = CStr(Math.Round(plength / 1000.0# * (((7 * PictureBox1.MaximumSize.Width) / 600))))
            Label19.Text = CStr(Math.Round(plength / 1000.0# * (((8 * PictureBox1.MaximumSize.Width) / 600))))
            Label20.Text = CStr(Math.Round(plength / 1000.0# * (((9 * PictureBox1.MaximumSize.Width) / 600))))
            Label21.Text = CStr(Math.Round(plength / 1000.0# * (((10 * PictureBox1.MaximumSize.Width) / 600))))
        End If

    End Sub

End Class
