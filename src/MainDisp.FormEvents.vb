' Drives the main form's startup, shutdown and online/offline switching. Load builds the message
' table LoadResString1 from resource keys, shows the stored serial settings when stanbyflg is set,
' and localizes the controls. It then applies the saved chart colours, modes and switches, shows
' or hides monitor labels by bits of MonOPUSE and MonSTATUS2, and enables Timer_Main last. Closing
' asks for confirmation, saves the communication settings with SaveSetting when stanbyflg is set,
' stops both timers, closes ACxCom and ends the process. Cmd_ONLINE toggles the link: going online
' opens the port, calls PRSCheck and compares MonOPUSE/MonSETTYPE with their _old1 copies, and
' each path sets CommState to 5, 7, 9 or 13 according to the user's answers.
Option Strict Off
Option Explicit On 


Imports TalvilioCommLibrary
Imports System.Resources
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

#Region " Form Load Event Prosedure "
    ''----------------------------------------------------------------------
    ''    Handles MyBase.Load
    ''----------------------------------------------------------------------
    Private Sub MainDisp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '----  Language  ----

        '  Load Resource String 1 to 342
        For i As Integer = 0 To 342
            ' Index 0 is left blank and hidden; every index from 1 to 342 gets a resource string
            ' and is marked visible.
            If i = 0 Then
                LoadResString1(i) = ""
                VisibleSet(i) = False
            Else
                ' Each range adds its own offset to the index and pads to three digits to build
                ' the key, so table slots and resource numbers need not line up.
                With My.Resources.ResourceManager
                    Select Case i
                        Case 1 To 39
                            ' Example: i = 1 gives "msg401" and i = 39 gives "msg439".
                            LoadResString1(i) = .GetString("msg" & Format$(i + 400, "000"))
                        Case 40 To 48
                            ' Example: i = 40 gives "msg355" and i = 48 gives "msg363".
                            LoadResString1(i) = .GetString("msg" & Format$(i + 315, "000"))
                        Case 49 To 97
                            ' Example: i = 49 gives "msg440" and i = 97 gives "msg488"; i = 98
                            ' below uses the same offset and gets "msg489".
                            LoadResString1(i) = .GetString("msg" & Format$(i + 391, "000"))
                        Case 98
                            LoadResString1(i) = .GetString("msg" & Format$(i + 391, "000"))
                        Case 99 To 106
                            ' Example: i = 99 gives "msg492" and i = 106 gives "msg499".
                            LoadResString1(i) = .GetString("msg" & Format$(i + 393, "000"))
                        Case 107 To 301
                            ' Example: i = 107 gives "msg500" and i = 301 gives "msg694".
                            LoadResString1(i) = .GetString("msg" & Format$(i + 393, "000"))
                        Case 302 To 309
                            ' 302 to 309 read "msg695" to "msg702".
                            LoadResString1(i) = .GetString("msg" & Format$(i + 393, "000"))
                        Case 310 To 317
                            ' The offsets for the 310, 318, 326 and 334 blocks shrink by 8 each
                            ' time, so every block of eight reads the same keys "msg695" to
                            ' "msg702". For example, 310, 318, 326 and 334 all get "msg695". The
                            ' first entry of each block is replaced after the loop.
                            LoadResString1(i) = .GetString("msg" & Format$(i + 385, "000"))
                        Case 318 To 325
                            LoadResString1(i) = .GetString("msg" & Format$(i + 377, "000"))
                        Case 326 To 333
                            LoadResString1(i) = .GetString("msg" & Format$(i + 369, "000"))
                        Case 334 To 341
                            LoadResString1(i) = .GetString("msg" & Format$(i + 361, "000"))
                        Case 342
                            ' The last slot takes a fixed key instead of an offset.
                            LoadResString1(i) = .GetString("msg191")
                        Case Else

                    End Select
                End With
                VisibleSet(i) = True
            End If
        Next

        '  Start Stanby
        If stanbyflg = True Then
            ' Shows the stored port, address and speed, and the frame format as "Databit, Parity,
            ' Stopbit".
            Lbl_Com1.Text = Port
            Lbl_Com2.Text = strAdr
            Lbl_Com3.Text = Speed
            Lbl_Com4.Text = Databit & ", " & Parity & ", " & Stopbit
            ' Protocol is compared as a string: "0" and "1" pick the first two captions, and any
            ' other value, including an empty one, shows "Modbus R".
            Select Case Protocol
                Case "0"
                    Lbl_Com5.Text = "Talvilio"
                Case "1"
                    Lbl_Com5.Text = "Modbus A"
                Case Else
                    Lbl_Com5.Text = "Modbus R"
            End Select
        Else
            ' Without standby there are no settings to show, so the labels are cleared.
            Lbl_Com1.Text = ""
            Lbl_Com2.Text = ""
            Lbl_Com3.Text = ""
            Lbl_Com4.Text = ""
            Lbl_Com5.Text = ""
        End If

        '*** VB2010移行　add 2011/01/07
        '  Language
        Text = My.Resources.msg003
        Label1.Text = My.Resources.msg091
        ' setdata(77) = 0 selects msg279; any other value selects msg280.
        If setdata(77) = 0 Then
            Label3.Text = My.Resources.msg279
        Else
            Label3.Text = My.Resources.msg280
        End If
        Lbl_TIME2.Text = My.Resources.msg089
        StatusLabel3.Text = My.Resources.msg107
        StatusLabel4.Text = My.Resources.msg088
        '  Cmd_Set012
        If setdata(319) <> 0 And setdata(321) <> 0 And setdata(322) <> 0 Then
            ' The msg193 caption is used only when setdata(319), (321) and (322) are all nonzero.
            ' The chosen caption is also written to LoadResString1(12), replacing the "msg412"
            ' string the loop loaded, so both stay in step.
            Cmd_Set012.Text = My.Resources.msg193
            LoadResString1(12) = Cmd_Set012.Text
        Else
            Cmd_Set012.Text = My.Resources.msg194
            LoadResString1(12) = Cmd_Set012.Text
        End If
        '  Cmd_Set099
        If setdata(76) = 1 Then
            ' Only a value of exactly 1 in setdata(76) selects msg491.
            Cmd_Set099.Text = My.Resources.msg491
        Else
            Cmd_Set099.Text = My.Resources.msg490
        End If
        Label5.Text = My.Resources.msg076
        Label6.Text = My.Resources.msg110
        Label22.Text = My.Resources.msg273

        '  GroupBox
        GroupBox3.Text = My.Resources.msg100
        Cmd_Time.Text = My.Resources.msg101
        Lbl_T3.Text = My.Resources.msg274
        GroupBox4.Text = My.Resources.msg102
        Cmd_SH.Text = My.Resources.msg103
        Cmd_SL.Text = My.Resources.msg104
        Cmd_Division.Text = My.Resources.msg105
        GroupBox5.Text = My.Resources.msg115
        Cmd_Color1.Text = My.Resources.msg111
        Cmd_Color2.Text = My.Resources.msg112
        Cmd_Color3.Text = My.Resources.msg113
        Cmd_Color4.Text = My.Resources.msg114
        Lbl_Msg.Text = My.Resources.msg107
        Cmd_Start1.Text = My.Resources.msg108
        Cmd_Start2.Text = My.Resources.msg109

        '  Set Graph Data
        co1 = ColorTranslator.FromWin32(Chart_color_PV)
        ' The chart colours are stored as Win32 colour integers. Each converted colour goes on
        ' both the colour button and its series label, so the swatch and the legend match.
        co2 = ColorTranslator.FromWin32(Chart_color_SV)
        co3 = ColorTranslator.FromWin32(Chart_color_MV1)
        co4 = ColorTranslator.FromWin32(Chart_color_MV2)
        Cmd_Color1.BackColor = co1
        Cmd_Color2.BackColor = co2
        Cmd_Color3.BackColor = co3
        Cmd_Color4.BackColor = co4
        Label_PV.ForeColor = co1
        Label_SV.ForeColor = co2
        Label_MV1.ForeColor = co3
        Label_MV2.ForeColor = co4
        ' Chart_Xmode 0, 1 and 2 select Opt_01, Opt_02 and Opt_03. Any other value falls back to
        ' Opt_01, as 0 does.
        Select Case Chart_Xmode
            Case 0
                Opt_01.Checked = True
                Opt_02.Checked = False
                Opt_03.Checked = False
            Case 1
                Opt_02.Checked = True
                Opt_01.Checked = False
                Opt_03.Checked = False
            Case 2
                Opt_03.Checked = True
                Opt_01.Checked = False
                Opt_02.Checked = False
            Case Else
                Opt_01.Checked = True
                Opt_02.Checked = False
                Opt_03.Checked = False
        End Select
        ' With Option Strict Off these chart values are converted to text implicitly.
        Lbl_T2.Text = Chart_Xtime
        Lbl_High1.Text = Chart_YSH
        Lbl_Low1.Text = Chart_YSL
        Lbl_Division1.Text = Chart_Y
        ' Each series switch checks its box only when it equals exactly 1; any other value leaves
        ' the box unchecked.
        If Chart_sw_PV = 1 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        If Chart_sw_SV = 1 Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If
        If Chart_sw_MV1 = 1 Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If
        If Chart_sw_MV2 = 1 Then
            CheckBox4.Checked = True
        Else
            CheckBox4.Checked = False
        End If
        ' Bit &H100 of MonOPUSE shows the MV2 controls. For example, &H104 shows them and &H004
        ' hides them.
        If (MonOPUSE And &H100) = &H100 Then
            CheckBox4.Visible = True
            Cmd_Color4.Visible = True
            Label_MV2.Visible = True
        Else
            CheckBox4.Visible = False
            Cmd_Color4.Visible = False
            Label_MV2.Visible = False
        End If

        '  Set OP Mon Display
        ' MEMO
        If (MonOPUSE And &H1) = &H1 Then
            ' When bit &H1 of MonOPUSE is set, the memo labels appear if any of setdata(40) to
            ' setdata(43) equals 1. Otherwise bit &H1000 of MonSTATUS2 decides.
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
        ' OUT1,OPEN
        If (MonOPUSE And &H4000) = &H4000 Then
            ' Bit &H4000 of MonOPUSE switches the output caption between "OPEN" and "OUT1".
            Lbl_OUT1.Text = "OPEN"
        Else
            Lbl_OUT1.Text = "OUT1"
        End If


        ' Besides the low entries, 307, 315, 323, 331 and 339 are each the sixth slot of the
        ' eight-entry blocks starting at 302, 310, 318, 326 and 334, so that slot gets a "%" unit
        ' in every block.
        LoadResString3(18) = "%"
        LoadResString3(29) = "%"
        LoadResString3(30) = "%"
        LoadResString3(33) = "%"
        LoadResString3(34) = "%"
        LoadResString3(38) = "%"
        LoadResString3(100) = "%"
        LoadResString3(103) = "%"
        LoadResString3(104) = "%"
        LoadResString3(307) = "%"
        LoadResString3(315) = "%"
        LoadResString3(323) = "%"
        LoadResString3(331) = "%"
        LoadResString3(339) = "%"
        ' These lines must follow the loop to take effect. 302 gets the same key the loop loaded,
        ' while 310, 318, 326 and 334 get msg703 to msg706 instead of the shared "msg695".
        LoadResString1(302) = My.Resources.msg695        '" Delay Time 1"
        LoadResString1(310) = My.Resources.msg703        '"1 to 99.99%To PV Span"
        LoadResString1(318) = My.Resources.msg704        '" 1 to 99.99%To PV Span "
        LoadResString1(326) = My.Resources.msg705        '" 1 to 99.99%PID"
        LoadResString1(334) = My.Resources.msg706        '" 1 to 99.99%To PV Span"


        '  Set ScaleSize of RichTextBox
        ScaleSet()

        ' The tab page manager is built over TabControl3 after the controls are localized and
        ' before Timer_Main is enabled.
        _tabPageManager = New TabPageManager(TabControl3)

        '  Start Timer
        Timer_Main.Enabled = True

    End Sub


#End Region

#Region " Form Closing Event Prosedure "
    ''----------------------------------------------------------------------
    ''    Handles Me.FormClosing
    ''----------------------------------------------------------------------
    Private Sub MainDisp_FormClosing(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Holds the numeric form of strAdr while it is rewritten as two digits.
        Dim adr As Short
        Dim rsMsg001 As String
        ' A resource manager bound to MainDisp, used below to localize the confirmation text.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainDisp))

        ' Beeps, then asks whether to quit.
        Beep()
        ' メッセージを変数にいったん結び付けてからProjectファイルでResourceファイルと連結
        rsMsg001 = My.Resources.msg001
        'メッセージのローカライズ設定をする
        resources.ApplyResources(rsMsg001, "msg")
        ' A Yes answer shuts down; any other answer cancels the close.
        Dim result As String = MsgBox(rsMsg001, vbQuestion + vbYesNo, My.Resources.msg002)

        If result = vbYes Then
            ' Settings are saved only when standby is set, so a session that never reached standby
            ' keeps the previously stored values.
            If stanbyflg = True Then

                ' SaveSetting writes each value under the application's fixed section in the
                ' per-user VB settings store.
                SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Port", Port)
                SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Speed", Speed)
                SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Parity", Parity)
                SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Databit", Databit)
                SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Stopbit", Stopbit)
                ' The address is stored with two digits. For example, "5" becomes "05" and "12"
                ' stays "12"; a non-numeric value reads as 0 and is saved as "00".
                adr = Val(strAdr)
                If adr < 10 Then
                    strAdr = "0" & Format$(adr)
                Else
                    strAdr = Format$(adr)
                End If
                SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "strAdr", strAdr)
                SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Protocol", Protocol)
                SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "T_out", T_out)
                SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Sendtime", Sendtime)
            End If
            ' Both timers are stopped and monitorEnd raised before the port is closed, so no new
            ' tick starts while the connection is torn down.
            If Timer_Main.Enabled Then Timer_Main.Enabled = False
            If Timer_Chart.Enabled Then Timer_Chart.Enabled = False
            monitorEnd = True
            ACxCom.PortClose()
            Comopenflg = False
            ' End terminates the whole process at once, so nothing after this point in the close
            ' sequence runs.
            ACxCom = Nothing
            End
        Else
            ' Cancelling keeps the form open with its state unchanged.
            e.Cancel = True
        End If
    End Sub


#End Region

#Region " Resize Event Prosedure "
    ''----------------------------------------------------------------------
    ''    Resize events prosedure
    ''    Handles Me.MouseMove
    ''----------------------------------------------------------------------
    Private Sub MainDisp_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

    End Sub

#End Region



#Region " MainMenu　Event Porosedures "
    ''----------------------------------------------------------------------
    '' MainMenu File Select Event Prosedure
    ''----------------------------------------------------------------------
    Private Sub Menu_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Exit.Click
        ' Close raises FormClosing, so the menu exit goes through the same confirmation and save.
        Me.Close()
    End Sub

#End Region
#Region " ManualMenu　Event Porosedures "
    ''----------------------------------------------------------------------
    '' Cmd_ONLINEボタンクリック
    ''----------------------------------------------------------------------
    Private Sub Cmd_ONLINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_ONLINE.Click
        ' Holds MsgBox answers, which are compared with DialogResult.Yes; both results share the
        ' value 6.
        Dim ret As Short
        '  Check stanbyflg
        If stanbyflg = False Then
            ' Without standby no connection is attempted, and an error box is shown.
            MsgBox(My.Resources.msg007, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, My.Resources.msg003)
        Else
            '  Online
            If onlineflg = False Then
                ' Goes online. PRS_flg is cleared here and tested after PRSCheck, so on the
                ' unchanged-mode path only a True left by that call keeps the link open.
                onlineflg = True
                ACxCom.PortOpen()
                PRS_flg = False
                '  Check Oprating Mode, Set Type Cahnge ---- 2010/02/17
                Call PRSCheck()
                ' A difference from the _old1 snapshot means the monitored operating mode or set
                ' type changed, so the user must accept the change before going online.
                If MonOPUSE <> MonOPUSE_old1 Or MonSETTYPE <> MonSETTYPE_Old1 Then
                    StatusLabel1.Text = ""
                    ret = MsgBox(My.Resources.msg017 & vbCrLf & My.Resources.msg018, vbQuestion + vbYesNo + vbDefaultButton1, My.Resources.msg003)
                    ' Accepting leads to three outcomes. With a setting change pending, a second
                    ' Yes sets CommState 9 and DownLoad_flg, and No sets CommState 5 and clears
                    ' the pending flag. With nothing pending, CommState is 7. Every outcome shows
                    ' the online captions and disables Menu_Set.
                    If ret = System.Windows.Forms.DialogResult.Yes Then
                        '  Data Change

                        ' ******************************** 2010/03/02 データチェンジ中のエラーチェック追加
                        ' Setting Value Change in Progress
                        If datachengeflg2 Then
                            '  Was online ? Yes ---- Chk Set Data ======================= ###121120
                            ret = MsgBox(My.Resources.msg082, MsgBoxStyle.Question + MsgBoxStyle.YesNo, My.Resources.msg003)
                            If ret = System.Windows.Forms.DialogResult.Yes Then
                                Cmd_ONLINE.Text = My.Resources.msg021
                                Lbl_ONLINE.Text = My.Resources.msg020
                                Lbl_ONLINE.BackColor = System.Drawing.Color.Aqua
                                Lbl_STANDBY.Text = My.Resources.msg022
                                Lbl_STANDBY.BackColor = System.Drawing.Color.Aqua
                                Menu_Set.Enabled = False
                                CommState = 9
                                DownLoad_flg = True
                            Else
                                Cmd_ONLINE.Text = My.Resources.msg021
                                Lbl_ONLINE.Text = My.Resources.msg020
                                Lbl_ONLINE.BackColor = System.Drawing.Color.Aqua
                                Lbl_STANDBY.Text = My.Resources.msg022
                                Lbl_STANDBY.BackColor = System.Drawing.Color.Aqua
                                Menu_Set.Enabled = False
                                CommState = 5
                                datachengeflg2 = False
                            End If
                        Else
                            Cmd_ONLINE.Text = My.Resources.msg021
                            Lbl_ONLINE.Text = My.Resources.msg020
                            Lbl_ONLINE.BackColor = System.Drawing.Color.Aqua
                            Lbl_STANDBY.Text = My.Resources.msg022
                            Lbl_STANDBY.BackColor = System.Drawing.Color.Aqua
                            Menu_Set.Enabled = False
                            CommState = 7
                        End If

                        ' 新しいMonitor動作設定をOLD変数にSet
                        MonOPUSE_old = MonOPUSE
                        ' The accepted values become the new _old copies; the _old1 snapshot is
                        ' left as it was.
                        MonSETTYPE_Old = MonSETTYPE

                    Else
                        ' Don't DataChange
                        MsgBox(My.Resources.msg019)
                        ' Set Old Data
                        PRS_flg = False
                        ' Declining undoes going online: the port is closed, the captions return
                        ' to offline, Menu_Set is re-enabled and CommState becomes 13.
                        onlineflg = False
                        ACxCom.PortClose()
                        Cmd_ONLINE.Text = My.Resources.msg020
                        Lbl_ONLINE.Text = My.Resources.msg021
                        Lbl_ONLINE.BackColor = System.Drawing.Color.White

                        Lbl_STANDBY.Text = My.Resources.msg023
                        Lbl_STANDBY.BackColor = System.Drawing.Color.White
                        Menu_Set.Enabled = True
                        CommState = 13

                        ' The previous mode and set type are restored from _old1.
                        MonOPUSE = MonOPUSE_old1
                        MonSETTYPE = MonSETTYPE_Old1
                    End If

                Else


                    ' The mode is unchanged, so the link stays online only if PRSCheck set
                    ' PRS_flg. The pending-change branches match those above, except that with
                    ' nothing pending CommState becomes 5 rather than 7.
                    If PRS_flg Then

                        ' ******************************** 2010/03/02 データチェンジ中のエラーチェック追加
                        'Setting Value Change in Progress
                        If datachengeflg2 Then
                            '  Was online ? Yes ---- Chk Set Data ======================= ###121120
                            ret = MsgBox(My.Resources.msg082, MsgBoxStyle.Question + MsgBoxStyle.YesNo, My.Resources.msg003)
                            If ret = System.Windows.Forms.DialogResult.Yes Then
                                Cmd_ONLINE.Text = My.Resources.msg021
                                Lbl_ONLINE.Text = My.Resources.msg020
                                Lbl_ONLINE.BackColor = System.Drawing.Color.Aqua
                                Lbl_STANDBY.Text = My.Resources.msg022
                                Lbl_STANDBY.BackColor = System.Drawing.Color.Aqua
                                Menu_Set.Enabled = False
                                CommState = 9
                                DownLoad_flg = True
                            Else
                                Cmd_ONLINE.Text = My.Resources.msg021
                                Lbl_ONLINE.Text = My.Resources.msg020
                                Lbl_ONLINE.BackColor = System.Drawing.Color.Aqua
                                Lbl_STANDBY.Text = My.Resources.msg022
                                Lbl_STANDBY.BackColor = System.Drawing.Color.Aqua
                                Menu_Set.Enabled = False
                                CommState = 5
                                datachengeflg2 = False
                            End If
                        Else
                            Cmd_ONLINE.Text = My.Resources.msg021
                            Lbl_ONLINE.Text = My.Resources.msg020
                            Lbl_ONLINE.BackColor = System.Drawing.Color.Aqua
                            Lbl_STANDBY.Text = My.Resources.msg022
                            Lbl_STANDBY.BackColor = System.Drawing.Color.Aqua
                            Menu_Set.Enabled = False
                            CommState = 5
                        End If
                    Else
                        ' Set Old Data
                        onlineflg = False
                        ' PRSCheck did not confirm, so the same offline teardown runs, without
                        ' restoring the mode values.
                        PRS_flg = False
                        ACxCom.PortClose()
                        Cmd_ONLINE.Text = My.Resources.msg020
                        Lbl_ONLINE.Text = My.Resources.msg021
                        Lbl_ONLINE.BackColor = System.Drawing.Color.White
                        Lbl_STANDBY.Text = My.Resources.msg023
                        Lbl_STANDBY.BackColor = System.Drawing.Color.White
                        Menu_Set.Enabled = True
                        CommState = 13
                    End If
                End If

            Else
                ' Check ChartStart
                If ChartStartflg Then
                    ' Going offline while a chart run is active needs confirmation. No exits with
                    ' the link and chart untouched.
                    ret = MsgBox(My.Resources.msg037, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, My.Resources.msg003)
                    If ret = System.Windows.Forms.DialogResult.Yes Then
                        ' Stops the chart run: clears both time flags, restores the idle status
                        ' texts, and re-enables the chart groups, trace menu state and start
                        ' buttons.
                        timeflg1 = False
                        timeflg2 = False
                        Lbl_Msg.Text = My.Resources.msg107
                        StatusLabel3.Text = My.Resources.msg107
                        StatusLabel4.Text = My.Resources.msg088
                        GroupBox3.Enabled = True
                        GroupBox4.Enabled = True
                        GroupBox5.Enabled = True
                        Menu_Trace.Checked = False
                        Cmd_Start1.Enabled = True
                        Cmd_Start2.Enabled = True
                        ChartStartflg = False
                    Else
                        Exit Sub
                    End If
                End If
                ' Offline
                ' online = false に変更 online.flg は Mainｄispで削除  2007/04/30
                onlineflg = False
                ' Offline teardown: the port is closed, the captions return to offline, Menu_Set
                ' is re-enabled and CommState becomes 13.
                PRS_flg = False
                ACxCom.PortClose()
                Cmd_ONLINE.Text = My.Resources.msg020
                Lbl_ONLINE.Text = My.Resources.msg021
                Lbl_ONLINE.BackColor = System.Drawing.Color.White
                Lbl_STANDBY.Text = My.Resources.msg023
                Lbl_STANDBY.BackColor = System.Drawing.Color.White
                Menu_Set.Enabled = True
                CommState = 13
                ' The current mode and set type are saved as the _old copies on a normal
                ' disconnect.
                MonOPUSE_old = MonOPUSE
                MonSETTYPE_Old = MonSETTYPE

            End If
        End If

    End Sub


#End Region

 End Class
