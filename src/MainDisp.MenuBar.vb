' Handles the main window's menu and chart-setting buttons: it loads a parameter file into the
' shared ACx_INT state, requests upload or download, opens modal sub-dialogs, toggles chart
' tracing, prints, shows help and edits the chart scales. Nearly all state lives in ACx_INT, which
' these handlers read and write directly. Upload and download only stop Timer_Main and put a new
' value in ACx_INT.CommState; download first copies setdata into setdata2. Each modal dialog call
' sets ACx_INT.Buttonflg to True just while the dialog is open. The three chart-setting buttons
' share one sequence: set limits, show SettingDisp1, read the label back, redraw with ScaleSet,
' then rewrite ACDR.txt.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form
#Region "MENU BAR"


    ''' <summary>
    ''' Reads a .tdf text file, one value per Input call, into ACx_INT.setdata from index 12 upward,
    ''' then into MonOPUSE and MonSETTYPE. If anything throws, the Catch puts setdata,
    ''' ACx_INT_Version and MonOPUSE back as they were.
    ''' </summary>
    Private Sub Menu_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Load.Click
        Dim stLineFromFile As String       'LINE INPUT DATA BUFFER
        Dim flNo As Integer                'FILE No
        Dim i As Integer                   'LOOP COUNTER
        Dim res As System.Windows.Forms.DialogResult
        ' What a file that cannot be read to its end gives back.
        Dim savedSetdata() As Short = ACx_INT.setdata.Clone()
        Dim savedVersion As Integer = ACx_INT.ACx_Version
        Dim savedOPUSE As Integer = ACx_INT.MonOPUSE

        ' Loading is refused while online, so the parameter table is never replaced during a live
        ' session.
        If ACx_INT.onlineflg = True Then
            MsgBox(My.Resources.msg052)
        Else
            With OpenFileDialog1
                Try
                    .InitialDirectory = My.Application.Info.DirectoryPath & "\Setdata\"
                    .Filter = "*.tdf(TextDataFile)|*.tdf"
                    .DefaultExt = ".tdf"      'DEFAULT EXTENTION
                    .FileName = ""

                    'START PARAMETER LOAD
                    res = .ShowDialog()
                    ' Cancelling the dialog leaves all state unchanged and skips the change flags
                    ' and the display refresh.
                    If res = System.Windows.Forms.DialogResult.OK Then      'If (ファイル選択OK) Then
                        'READ DATA
                        stLineFromFile = ""
                        flNo = FreeFile()
                        FileOpen(flNo, .FileName, OpenMode.Input)
                        ' Get data from file and display.
                        If ACx_INT.ACx_Version >= 3 Then
                            ' The branch is chosen by the version in effect before the read
                            ' starts. A different version found at index 120 during the read does
                            ' not switch branches, so the number of values read always follows the
                            ' old version.
                            i = 12

                            Do
                                ' Index 358 is never read in this branch, so setdata(358) keeps
                                ' its earlier value. Indices 12 to 359 without 358 make 347
                                ' values, followed by the two control values.
                                If i = 358 Then
                                    i = i + 1
                                End If

                                Input(flNo, stLineFromFile)
                                ' Val returns 0 for text that does not start with a number. Under
                                ' Option Strict Off, a value outside the Short range throws on
                                ' assignment, and the Catch handles it.
                                ACx_INT.setdata(i) = VB.Val(stLineFromFile)     'UPLOAD NEW DATA SET

                                ' The value at index 120 sets the version from then on. For
                                ' example, 269 falls in 268 to 269 and gives version 2; 265 gives
                                ' version 0.
                                If i = 120 Then
                                    If ACx_INT.setdata(i) >= 270 Then
                                        ACx_INT.ACx_Version = 3
                                    ElseIf ACx_INT.setdata(i) >= 268 And ACx_INT.setdata(i) < 270 Then
                                        ACx_INT.ACx_Version = 2
                                    ElseIf ACx_INT.setdata(i) >= 266 And ACx_INT.setdata(i) < 268 Then
                                        ACx_INT.ACx_Version = 1
                                    Else
                                        ACx_INT.ACx_Version = 0
                                    End If
                                End If

                                i = i + 1
                            Loop Until i > 359  'MVバックアップ部分(中継先、中継元)、オート再送１〜２回待間、バージョン１の場合中速スイッチ分を考慮

                            ' These two reads come right after the table, so the file's line order
                            ' must match exactly.
                            Input(flNo, stLineFromFile)    'READ CONTROLE WORD
                            ACx_INT.MonOPUSE = VB.Val(stLineFromFile)

                            Input(flNo, stLineFromFile)    'READ SETTIGN MODE
                            ACx_INT.MonSETTYPE = VB.Val(stLineFromFile)

                        Else                            'If ACx_Version >= 3 Then 文のElse
                            ' Older layout: indices 12 to 357, 346 values with none skipped, then
                            ' the same two control values.
                            i = 12
                            Do
                                Input(flNo, stLineFromFile)
                                ACx_INT.setdata(i) = VB.Val(stLineFromFile)     'UPLOAD NEW DATA SET

                                If i = 120 Then
                                    If ACx_INT.setdata(i) >= 270 Then
                                        ACx_INT.ACx_Version = 3
                                    ElseIf ACx_INT.setdata(i) >= 268 And ACx_INT.setdata(i) < 270 Then
                                        ACx_INT.ACx_Version = 2
                                    ElseIf ACx_INT.setdata(i) >= 266 And ACx_INT.setdata(i) < 268 Then
                                        ACx_INT.ACx_Version = 1
                                    Else
                                        ACx_INT.ACx_Version = 0
                                    End If
                                End If

                                i = i + 1
                            Loop Until i > 357  'MVバックアップ部分(中継先、中継元)、オート再送１〜２回待間、バージョン１の場合中速スイッチ分を考慮

                            Input(flNo, stLineFromFile)    'READ CONTROLE WORD
                            ACx_INT.MonOPUSE = VB.Val(stLineFromFile)

                            Input(flNo, stLineFromFile)    'READ SETTIGN MODE
                            ACx_INT.MonSETTYPE = VB.Val(stLineFromFile)
                        End If                          'End If ACx_Version >= 3 Then

                        ' The file is closed only on the success path; if a read fails, the Catch
                        ' closes it instead.
                        FileClose(flNo)      'CLOSE FILE

                        'PARAMETER FILE LOAD END
                        ACx_INT.datachengeflg = True
                        ACx_INT.datachengeflg2 = True

                        ' The display is refreshed only after a complete, successful read.
                        SelectDispItem()
                    End If
                Catch ex As Exception
                    ' FileClose with no arguments closes every file opened with FileOpen. It
                    ' therefore also works when the failure comes from Input reading past the end
                    ' of a short file.
                    FileClose()
                    ' MonSETTYPE is not part of the saved set, so it keeps whatever the read
                    ' reached.
                    savedSetdata.CopyTo(ACx_INT.setdata, 0)
                    ACx_INT.ACx_Version = savedVersion
                    ACx_INT.MonOPUSE = savedOPUSE
                    .InitialDirectory = My.Application.Info.DirectoryPath & "\Setdata\"
                    MsgBox(My.Resources.msg019)
                End Try
            End With


        End If
    End Sub
    ''' <summary>
    ''' Needs an online session and a Yes answer. The handler only stops Timer_Main and sets
    ''' CommState to 7; it sends nothing itself.
    ''' </summary>
    Private Sub Menu_Upload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Upload.Click
        Dim ret As Integer                   'Data BUFFER
        If ACx_INT.onlineflg = False Then
            MsgBox(My.Resources.msg053)
            Beep()
            Exit Sub
        End If
        ' MsgBox returns a MsgBoxResult, which is stored in an Integer here under Option Strict
        ' Off.
        ret = MsgBox(My.Resources.msg060, MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If ret = MsgBoxResult.Yes Then           'IF YES EVENT PROC
            Beep()
            Timer_Main.Enabled = False            'STOP TIMER
            ACx_INT.CommState = 7                 'CHANGE COMMAND STATE
        Else
            Beep()
        End If
    End Sub
    ''' <summary>
    ''' Download is guarded by stanbyflg, then by a status bit, then by a confirmation. It ends with
    ''' CommState 9 and Timer_Main stopped on both the online and the offline path.
    ''' </summary>
    Private Sub Menu_Down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Down.Click
        Dim ret As Integer                   'DATA VALUE BUFFER
        Dim i As Integer                   'LOOP COUNTER
        'CHECKE ND COMMUNICATION
        If ACx_INT.stanbyflg = False Then
            MsgBox(My.Resources.msg070)          'ERROR MSG OUT
            Beep()
            Exit Sub
        End If
        'CHECKE IS THERE CONTROLLER
        If (ACx_INT.MonSTATUS1 And &H2000) = &H2000 Then    'IF NO CONTROLLER CHECK
            ' Reached when bit &H2000 of MonSTATUS1 is set. The download stops here, before any
            ' question is asked.
            MsgBox(My.Resources.msg071 & vbCrLf & My.Resources.msg072)
            Beep()
            Exit Sub
        End If
        ret = MsgBox(My.Resources.msg073, MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If ret = MsgBoxResult.Yes Then           'IF YES EVENT PROC
            ' Online: no port handling is needed, so only the flag, the snapshot and the state
            ' change are done.
            If ACx_INT.onlineflg = True Then
                Beep()
                If ACx_INT.DownLoad_flg = False Then
                    ACx_INT.DownLoad_flg = True
                End If
                ' Copies indices 12 to 359 of setdata into setdata2, so later edits to setdata do
                ' not change what the download step sees.
                For i = 12 To 359
                    ACx_INT.setdata2(i) = ACx_INT.setdata(i)
                Next i
                Timer_Main.Enabled = False                     'STOP TIMER
                ACx_INT.CommState = 9       'CHANGE COMMAND STATE
            Else
                ' Offline: a second confirmation, then the handler puts the program online itself
                ' before downloading.
                ret = MsgBox(My.Resources.msg074, MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                If ret = MsgBoxResult.Yes Then           'IF YES EVENT PROC
                    Beep()
                    Me.Cmd_ONLINE.Enabled = False
                    If ACx_INT.DownLoad_flg = False Then
                        ACx_INT.DownLoad_flg = True
                    End If
                    If ACx_INT.SubDownLoad_flg = False Then
                        ACx_INT.SubDownLoad_flg = True
                    End If
                    For i = 12 To 359
                        ACx_INT.setdata2(i) = ACx_INT.setdata(i)
                    Next i
                    ACx_INT.onlineflg = True
                    ' onlineflg is set just before the port is opened. If PortOpen throws, the
                    ' flag is already True.
                    ACx_INT.ACxCom.PortOpen()
                    Me.Cmd_ONLINE.Text = My.Resources.msg021      'CHANGE COMMAND BUTTON TEXT
                    Me.Lbl_ONLINE.Text = My.Resources.msg020      'CHENGE ONLINE LABEL TEXT
                    Me.Lbl_ONLINE.BackColor = Color.Aqua          'CHENGE ONLINE LABEL BACK COLOR
                    Me.Lbl_STANDBY.Text = My.Resources.msg022     'CHENGE ONLINE LABEL TEXT
                    Me.Lbl_STANDBY.BackColor = Color.Aqua         'CHENGE ONLINE LABEL BACK COLOR
                    ' Online and setting menus are disabled so they cannot be used while this
                    ' download is running.
                    Me.Menu_Online.Enabled = False
                    Me.Menu_Set.Enabled = False
                    Timer_Main.Enabled = False                     'STOP TIMER
                    ACx_INT.CommState = 9       'CHANGE COMMAND STATE
                Else
                    Beep()
                End If
            End If

        Else
            Beep()
        End If
    End Sub
    ''' <summary>
    ''' Buttonflg is True only while SubDisp_Com is shown. The Finally clears it and disposes the
    ''' form even if ShowDialog throws. Menu_Change and Menu_Version follow the same pattern.
    ''' </summary>
    Private Sub Menu_Comm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Comm.Click
        Try
            ACx_INT.Buttonflg = True
            SubDisp_Com.ShowDialog()
        Finally
            If Not SubDisp_Com Is Nothing Then
                ACx_INT.Buttonflg = False
                SubDisp_Com.Dispose()
            End If
        End Try
    End Sub
    Private Sub Menu_Change_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Change.Click
        Try
            ACx_INT.Buttonflg = True
            SubDisp_Opset.ShowDialog()
        Finally
            If Not SubDisp_Opset Is Nothing Then
                ACx_INT.Buttonflg = False
                SubDisp_Opset.Dispose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Toggles chart tracing, and works only online. An unchecked menu starts tracing and a checked
    ''' one stops it; the Checked state records which of the two is in effect.
    ''' </summary>
    Private Sub Menu_Trace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Trace.Click
        Dim Count As Short

        If ACx_INT.onlineflg = True Then        'ONLINE CHECK
            If Menu_Trace.Checked = False Then
                ' Counts the enabled chart traces. MV2 is counted only when bit &H100 of MonOPUSE
                ' is set. For example, PV 1, SV 0 and MV1 0 give Count 1, so tracing starts.
                Count = ACx_INT.Chart_sw_PV + ACx_INT.Chart_sw_SV + ACx_INT.Chart_sw_MV1
                If (ACx_INT.MonOPUSE And &H100) = &H100 Then
                    Count = Count + ACx_INT.Chart_sw_MV2
                End If
                ' With no trace enabled, tracing is not started and the menu stays unchecked.
                If Count <> 0 Then
                    If ACx_INT.ChartStartflg = False Then
                        ACx_INT.ChartStartflg = True
                        ACx_INT.LogStartflg = False
                    End If

                    ' The scale and counters are reset before Timer_Chart starts, so drawing
                    ' begins at the first X position.
                    ScaleSet()
                    ACx_INT.Xcount = 0
                    ACx_INT.Dotcount = 0
                    Cmd_Start1.Enabled = False
                    GroupBox3.Enabled = False
                    GroupBox4.Enabled = False
                    GroupBox5.Enabled = False
                    Lbl_Msg.Text = My.Resources.msg106
                    StatusLabel3.Text = My.Resources.msg106
                    StatusLabel4.Text = My.Resources.msg087
                    Menu_Trace.Checked = True

                    ' All four restart flags are raised together when tracing starts.
                    ACx_INT.restartflg1 = True
                    ACx_INT.restartflg2 = True
                    ACx_INT.restartflg3 = True
                    ACx_INT.restartflg4 = True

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
                ' Stopping reverses the start step by step: it re-enables the controls, restores
                ' the messages, unchecks the menu and stops Timer_Chart.
                If ACx_INT.ChartStartflg = True Then
                    ACx_INT.ChartStartflg = False
                    ACx_INT.LogStartflg = False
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
            MsgBox(My.Resources.msg035)
        End If
    End Sub

#End Region

#Region "PRINT OUT"
    ''' <summary>
    ''' Prints the form's client area in landscape on the printer chosen in the dialog.
    ''' </summary>
    Private Sub Menu_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Print.Click
        ' SHOW PRINT DIALOG. CHECK "USER CLIK OK " BUTTON
        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings
        ' display selection page

        PrintDialog1.AllowSelection = True
        Dim res As System.Windows.Forms.DialogResult
        Dim Printer_Name As String
        res = PrintDialog1.ShowDialog()
        If res = System.Windows.Forms.DialogResult.OK Then

            ' retrieve printer name from printer combo box
            Printer_Name = PrintDialog1.PrinterSettings.PrinterName
            ' A new PrinterSettings is created each time, so the dialog opens with defaults and
            ' only the printer name chosen here reaches PrintForm1.
            PrintForm1.PrinterSettings.PrinterName = Printer_Name

            ' WAIT MOMENT SUPPOSE PRINTER IS ACTIVE
            WaitTime_2s()

            ' Landscape is set after the wait and just before Print, so this print job uses it.
            PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True

            ' START PRINT PROCESS
            PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If
    End Sub
    ''' <summary>
    ''' The wait is counted in loop passes, not in measured time, so its length depends on how
    ''' quickly each DoEvents call returns.
    ''' </summary>
    Public Sub WaitTime_2s()               '2S 待ち
        Dim i As Short                     'LOOP COUNTER

        ACx_INT.timflg = False
        i = 0
        Do
            Application.DoEvents()         'VISUAL BASIC SISTEM LEVEL SET
            i = i + 1
            ' After 5000 passes timflg ends the loop. Any handler run by DoEvents that sets timflg
            ' to True ends the wait early.
            If i = 5000 Then
                ACx_INT.timflg = True
            End If
        Loop Until ACx_INT.timflg = True
    End Sub
#End Region

#Region "VERSION"
    Private Sub Menu_Version_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Version.Click
        Try
            ACx_INT.Buttonflg = True
            SubDisp_About.ShowDialog()
        Finally
            If Not SubDisp_About Is Nothing Then
                ACx_INT.Buttonflg = False
                SubDisp_About.Dispose()
            End If
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Picks the help file from the first two letters of the UI culture name. "ja", for example
    ''' from "ja-JP", selects the _J file; every other culture gets _E.
    ''' </summary>
    Private Sub Menu_Help2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Help2.Click

        Dim c As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentUICulture
        Dim LanguageFlg As String
        LanguageFlg = VB.Left(c.Name, 2)     ' 言語判定

        If LanguageFlg = "ja" Then
            ACx_INT.HelpPath = My.Application.Info.DirectoryPath & "\ALTALIX-AC001M_J.chm"
        Else
            ACx_INT.HelpPath = My.Application.Info.DirectoryPath & "\ALTALIX-AC001M_E.chm"
        End If

        HelpProvider1.HelpNamespace = ACx_INT.HelpPath      'ヘルプファイル名
        ' A new, parentless Control is passed as the help parent, so the help window does not
        ' depend on any control on this form.
        Help.ShowHelp(New Control, ACx_INT.HelpPath)        'ヘルプファイル表示
    End Sub
#Region "GROUP BOX 2 TIMER TIMER CONTROL"
    ''' <summary>
    ''' One-shot timer: it hides GroupBox2 and stops itself, so each enabling gives exactly one
    ''' hide.
    ''' </summary>
    Private Sub Timer1_Timer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        GroupBox2.Visible = False   'HIDE GROUPBOX2
        Timer1.Enabled = False      'STOP TIMER
    End Sub
#End Region


#Region "CAHNGE OF CHART DIGITAL SET"

    ''' <summary>
    ''' Computes addtim, the time of day in seconds when the next step is due, from the current time
    ''' plus the interval in Lbl_T2.
    ''' </summary>
    Public Sub Next_time_make()        'NOW TIME GET
        ACx_INT.Nextadd = VB.Val(Lbl_T2.Text)                'ADD TIME SET
        ACx_INT.nowtim_H = Date.Now.Hour                  'HOUR GET
        ACx_INT.nowtim_H = ACx_INT.nowtim_H * 3600                        'SEC CHANGE
        ACx_INT.nowtim_M = Date.Now.Minute               'MINITU GET
        ACx_INT.nowtim_M = ACx_INT.nowtim_M * 60                          'SEC CHANGE
        ACx_INT.nowtim_S = Date.Now.Second              'SEC GET
        ' Seconds since midnight. For example, 23:59:50 gives 82800 + 3540 + 50 = 86390.
        ACx_INT.nowtime = ACx_INT.nowtim_H + ACx_INT.nowtim_M + ACx_INT.nowtim_S         'SEC TOTAL SET
        ACx_INT.addtim = ACx_INT.nowtime + ACx_INT.Nextadd      'ADD TIME SET
        ' Wraps past midnight. For example, 86390 + 30 = 86420, which exceeds 86399 and becomes
        ' 20.
        If ACx_INT.addtim > 86399 Then
            ACx_INT.addtim = ACx_INT.addtim - 86400         'NEXT DAY TIME
        End If
    End Sub
    ''' <summary>
    ''' Edits the chart's high scale. The allowed range runs from one above the current low to
    ''' 10000, so high stays above low.
    ''' </summary>
    Private Sub Cmd_SH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SH.Click
        Dim num1 As Integer        'NUM1 DATA BUFFER
        Dim flno As Integer

        Beep()

        ACx_INT.OldChtSH = VB.Val(Lbl_High1.Text)
        ACx_INT.OldChtSL = VB.Val(Lbl_Low1.Text)
        ACx_INT.setflgSH = 0                        'SH=0,SL=1,T=2 SET FLG

        SettingDisp1.DispSetdata.Text = ""               ' TEXT1 DISP DATA SET
        SettingDisp1.ChangeData.Text = ""                ' TEXT2 DISP DATA SET
        SettingDisp1.Label2.Text = Lbl_High1.Text        'LABEL2 SET DATA DISP
        ' For example, a low of 0 gives a permitted range of 1 to 10000.
        num1 = VB.Val(Lbl_Low1.Text) + 1                ' NOW SET DATA SAVE
        SettingDisp1.Label4.Text = Format(num1, "") & " to 10000"
        ACx_INT.High_lim = 10000                                 'LIMIT SET
        ACx_INT.Low_lim = num1                                    'LIMIT SET
        Try
            ACx_INT.Buttonflg = True
            SettingDisp1.ShowDialog()
        Finally
            If Not SettingDisp1 Is Nothing Then
                ACx_INT.Buttonflg = False
                SettingDisp1.Dispose()
            End If
        End Try

        ' The new high is read from Lbl_High1 after the dialog closes. If the dialog leaves the
        ' label unchanged, the old value is kept.
        ACx_INT.Chart_YSH = VB.Val(Lbl_High1.Text)                'NEW SH SET
        ' Dotcount is reset before ScaleSet, so the chart redraws against the new scale from its
        ' start.
        ACx_INT.Dotcount = 0
        ScaleSet()                                              'SCALE SET

        'CHART RECORD DATA FILE WRITE
        flno = FreeFile()
        ' ACDR.txt is a relative path, so it resolves against the current working directory.
        ' Output mode replaces the whole file. The order of the thirteen Write calls is the file
        ' layout, and all three chart handlers write the same order.
        FileOpen(flno, "ACDR.txt", OpenMode.Output)
        Write(flno, ACx_INT.Chart_color_PV)
        Write(flno, ACx_INT.Chart_color_SV)
        Write(flno, ACx_INT.Chart_color_MV1)
        Write(flno, ACx_INT.Chart_color_MV2)
        Write(flno, ACx_INT.Chart_Xmode)
        Write(flno, ACx_INT.Chart_Xtime)
        Write(flno, ACx_INT.Chart_YSH)
        Write(flno, ACx_INT.Chart_YSL)
        Write(flno, ACx_INT.Chart_Y)
        Write(flno, ACx_INT.Chart_sw_PV)
        Write(flno, ACx_INT.Chart_sw_SV)
        Write(flno, ACx_INT.Chart_sw_MV1)
        Write(flno, ACx_INT.Chart_sw_MV2)
        FileClose(flno)
    End Sub
    ''' <summary>
    ''' Edits the chart's low scale. The allowed range runs from -2000 to one below the current
    ''' high, so low stays below high.
    ''' </summary>
    Private Sub Cmd_SL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SL.Click
        Dim num1 As Integer                                'NUM1 DATA BUFFER
        Dim flno As Integer

        Beep()

        ACx_INT.OldChtSH = VB.Val(Lbl_High1.Text)       'SET HI SCALE
        ACx_INT.OldChtSL = VB.Val(Lbl_Low1.Text)        'SET LOW SCALE
        ACx_INT.setflgSH = 1                        'SH=0,SL=1,T=2 SET FLG

        SettingDisp1.DispSetdata.Text = ""  ' TEXT1 DISP DATA SET
        SettingDisp1.ChangeData.Text = ""   ' TEXT2 DISP DATA SET
        SettingDisp1.Label2.Text = Lbl_Low1.Text        'LABEL2 SET DATA DISP
        ' For example, a high of 100 gives a permitted range of -2000 to 99.
        num1 = VB.Val(Lbl_High1.Text) - 1                ' NOW SET DATA SAVE
        SettingDisp1.Label4.Text = "-2000 to " & Format(num1, "")
        ACx_INT.High_lim = num1                                  'LIMIT SET
        ACx_INT.Low_lim = -2000                                  'LIMIT SET
        Try
            ACx_INT.Buttonflg = True
            SettingDisp1.ShowDialog()
        Finally
            If Not SettingDisp1 Is Nothing Then
                ACx_INT.Buttonflg = False
                SettingDisp1.Dispose()
            End If
        End Try

        ' As with the high scale, the new low comes from Lbl_Low1 after the dialog closes.
        ACx_INT.Chart_YSL = VB.Val(Lbl_Low1.Text)        'NEW SL SET
        ACx_INT.Dotcount = 0
        ScaleSet()                                     'SCALE SET

        'CHART RECORD DATA FILE WRITE
        flno = FreeFile()
        FileOpen(flno, "ACDR.txt", OpenMode.Output)
        Write(flno, ACx_INT.Chart_color_PV)
        Write(flno, ACx_INT.Chart_color_SV)
        Write(flno, ACx_INT.Chart_color_MV1)
        Write(flno, ACx_INT.Chart_color_MV2)
        Write(flno, ACx_INT.Chart_Xmode)
        Write(flno, ACx_INT.Chart_Xtime)
        Write(flno, ACx_INT.Chart_YSH)
        Write(flno, ACx_INT.Chart_YSL)
        Write(flno, ACx_INT.Chart_Y)
        Write(flno, ACx_INT.Chart_sw_PV)
        Write(flno, ACx_INT.Chart_sw_SV)
        Write(flno, ACx_INT.Chart_sw_MV1)
        Write(flno, ACx_INT.Chart_sw_MV2)
        FileClose(flno)
    End Sub
    ''' <summary>
    ''' Edits the chart time interval, from 1 to 60. The same value in Lbl_T2 is also the interval
    ''' that Next_time_make adds.
    ''' </summary>
    Private Sub Cmd_Time_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Time.Click
        Dim flno As Integer

        Beep()

        ACx_INT.setflgSH = 2                        'SH=0,SL=1,T=2 SET FLG

        SettingDisp1.DispSetdata.Text = ""  ' TEXT1 DISP DATA SET
        SettingDisp1.ChangeData.Text = ""   ' TEXT2 DISP DATA SET
        SettingDisp1.Label2.Text = Lbl_T2.Text '60S
        SettingDisp1.Label4.Text = "1 to 60"
        ACx_INT.High_lim = 60   '60S
        ACx_INT.Low_lim = 1
        Try
            ACx_INT.Buttonflg = True
            SettingDisp1.ShowDialog()
        Finally
            If Not SettingDisp1 Is Nothing Then
                ACx_INT.Buttonflg = False
                SettingDisp1.Dispose()
            End If
        End Try

        ' The new interval is read back from Lbl_T2, then the scale is redrawn and ACDR.txt is
        ' rewritten like the two scale handlers.
        ACx_INT.Chart_Xtime = VB.Val(Lbl_T2.Text)        'NEW TIME SET
        ACx_INT.Dotcount = 0
        ScaleSet()                                      'SCALE SET

        'CHART RECORD DATA FILE WRITE
        flno = FreeFile()
        ' The same thirteen values are written in the same order as in Cmd_SH_Click and
        ' Cmd_SL_Click; changing one handler's order would give that file a different layout.
        FileOpen(flno, "ACDR.txt", OpenMode.Output)
        Write(flno, ACx_INT.Chart_color_PV)
        Write(flno, ACx_INT.Chart_color_SV)
        Write(flno, ACx_INT.Chart_color_MV1)
        Write(flno, ACx_INT.Chart_color_MV2)
        Write(flno, ACx_INT.Chart_Xmode)
        Write(flno, ACx_INT.Chart_Xtime)
        Write(flno, ACx_INT.Chart_YSH)
        Write(flno, ACx_INT.Chart_YSL)
        Write(flno, ACx_INT.Chart_Y)
        Write(flno, ACx_INT.Chart_sw_PV)
        Write(flno, ACx_INT.Chart_sw_SV)
        Write(flno, ACx_INT.Chart_sw_MV1)
        Write(flno, ACx_INT.Chart_sw_MV2)
        FileClose(flno)
    End Sub
#End Region

End Class
