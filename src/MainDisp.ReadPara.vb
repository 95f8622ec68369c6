' Polls the controller one parameter block per call and turns its status bits into screen flags.
' ReadPara picks the next read command from a rotating index and a few option and status bits,
' sends it through Sendcomm, judges the reply according to the protocol, and passes a good reply
' to ReadDataSet. After the read whose command code is "0A06" it calls statecomchk. That method
' compares the status words with flags it keeps and acts only on changes, raising datachengeflg
' and setting CommState, then refreshes the auto/manual display. ReadNo keeps its value between
' calls, so successive calls walk through all thirteen slots.
Imports System.Math

Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

#Region "01.通信読込処理"
    ''' <summary>
    ''' Runs one poll step and is meant to be called repeatedly, since each call sends a single read
    ''' and then advances ReadNo.
    ''' </summary>
    Sub ReadPara()
        ACxCom.EventsCheck = True                                     '通信中は一時他の処理を止める

        Dim ReadCommand As String
        Dim nom As Short
        Dim CheckByte As Short
        Dim reply As String = Nothing
        Dim Ans_Byte As String
        Select Case ReadNo
            Case 0
                nom = 109
                ' The command code is characters 5 to 8 of the CommandNo entry; nom is kept so
                ' that ReadDataSet knows which entry the reply answers.
                ReadCommand = Mid(CommandNo(nom), 5, 4)
            Case 1                                  '設定値
                nom = 115
                ReadCommand = Mid(CommandNo(nom), 5, 4)
            Case 2                                  '操作１(警報のﾘｾｯﾄ,AT/ﾏﾆｭｱﾙ,Auto Tune,制御のﾘｾｯﾄ)
                nom = 116
                ReadCommand = Mid(CommandNo(nom), 5, 4)
            Case 3                                  '運転モード
                nom = 112
                ReadCommand = Mid(CommandNo(nom), 5, 4)
            Case 4                                  'ステータス　1
                nom = 110
                ReadCommand = Mid(CommandNo(nom), 5, 4)
            Case 5                                  'アプリケーション件数
                ' Slots whose option or status bit is clear fall back to another entry, so the
                ' cycle stays thirteen steps long while some entries are read twice; e.g. with bit
                ' 256 clear, slot 5 reads entry 109 again, as slot 0 did.
                If (MonOPUSE And 256) = 256 Then        'PID制御ﾎｰﾙﾄﾞ中?
                    nom = 111                               'YES
                    ReadCommand = Mid(CommandNo(nom), 5, 4)
                Else
                    nom = 109
                    ReadCommand = Mid(CommandNo(nom), 5, 4)
                End If
            Case 6                                  'アプリケーション件数(温調)
                If (MonOPUSE And 32) = 32 Then
                    nom = 117
                    ReadCommand = Mid(CommandNo(nom), 5, 4)
                Else
                    nom = 115
                    ReadCommand = Mid(CommandNo(nom), 5, 4)
                End If
            Case 7
                ' Bit 32 alone gives entry 116, bits 32 and 64 together give 118, and without bit
                ' 32 entry 112 is read.
                If (MonOPUSE And 32) = 32 Then
                    If (MonOPUSE And 64) = 64 Then
                        nom = 118
                        ReadCommand = Mid(CommandNo(nom), 5, 4)
                    Else
                        nom = 116
                        ReadCommand = Mid(CommandNo(nom), 5, 4)
                    End If
                Else
                    nom = 112
                    ReadCommand = Mid(CommandNo(nom), 5, 4)
                End If
            Case 8                                  '温調のOUT
                If (MonSTATUS2 And 4096) = 4096 Then    'PID制御「Program」中?
                    nom = 113                               'YES
                    ReadCommand = Mid(CommandNo(nom), 5, 4)
                Else
                    nom = 109                               'NO(通常運転中)
                    ReadCommand = Mid(CommandNo(nom), 5, 4)
                End If
            Case 9                                  '24未満温度・79以上温度
                nom = 114
                ReadCommand = Mid(CommandNo(nom), 5, 4)
            Case 10
                nom = 119
                ReadCommand = Mid(CommandNo(nom), 5, 4)
            Case 11
                If (MonSTATUS2 And 2048) = 2048 Then    'Remote動作選択が有り?
                    nom = 101                               'YES
                    ReadCommand = Mid(CommandNo(nom), 5, 4)
                Else
                    nom = 109
                    ReadCommand = Mid(CommandNo(nom), 5, 4)
                End If
            Case 12
                ' Entry 358 is read only when all three conditions hold: ACx15Aflg is True,
                ' ACx_Version is 2 or more, and setdata(96) equals 3; otherwise entry 109 is read.
                If (ACx15Aflg = True) And (ACx_Version >= 2) And (setdata(96) = 3) Then
                    nom = 358
                    ReadCommand = Mid(CommandNo(nom), 5, 4)
                Else
                    nom = 109
                    ReadCommand = Mid(CommandNo(nom), 5, 4)
                End If
            Case Else
                nom = 109
                ReadCommand = Mid(CommandNo(nom), 5, 4)
        End Select
        ACxCom.EventsCheck = True                                     '通信中は一時他の処理を止める
        ' Function code "03" is a read. Commstopflg is cleared right after the send so that the
        ' pause state is decided again from this reply.
        reply = Sendcomm(strAdr, "", "03", ReadCommand, "", 3)
        Commstopflg = False                   ':通信の中断解除
        '------------------------------------------------
        If Protocol = "0" Then
            ' Protocol "0" answers with a control character: ACK (6) means data follows, and NAK
            ' (21) is treated as a refused command.
            Ans_Byte = Mid(reply, 1, 1)
            If Ans_Byte = Chr(6) Then
                StatusLabel2.Text = ""
                StatusLabel2.BackColor = Color.White
                StatusLabel1.BackColor = Color.Orange  '通信中=Orange
                StatusLabel1.Text = "OK"
                ReadDataSet(reply, nom)
                Dummy_flg = False
            ElseIf Ans_Byte = Chr(21) Then
                StatusLabel2.Text = ""
                StatusLabel2.BackColor = Color.White
                StatusLabel1.BackColor = Color.Red     '確立なし=Red
                StatusLabel1.Text = "NG"
                Dummy_flg = False
            ElseIf Ans_Byte = "" Then
                StatusLabel1.BackColor = Color.Red     '確立なし=Red
                StatusLabel1.Text = "NG"
                StatusLabel2.BackColor = Color.Red     '確立なし=Red
                StatusLabel2.Text = My.Resources.msg008
                Commstopflg = True           ':通信の中断中
                Power_flg = True
                Dummy_flg = True
            Else
                StatusLabel2.Text = ""
                StatusLabel2.BackColor = Color.White
                StatusLabel1.BackColor = Color.Red     '確立なし=Red
                StatusLabel1.Text = "NG"
                Dummy_flg = False
            End If
        Else
            If Protocol = "1" Then
                ' Other protocols echo a two-character reply code whose position depends on the
                ' framing: it starts at character 4 for protocol "1" and at character 3 otherwise.
                CheckByte = 4
            Else
                CheckByte = 3
            End If
            Ans_Byte = Mid(reply, CheckByte, 2)          'ｺﾏﾝﾄﾞ-Reply番号

            ' Reply "03" echoes the read command, and "83" is the same code with the high bit set,
            ' which is handled as an error reply.
            If Ans_Byte = "03" Then
                StatusLabel2.Text = ""
                StatusLabel2.BackColor = Color.White
                StatusLabel1.BackColor = Color.Orange  '通信中=Orange
                StatusLabel1.Text = "OK"
                ReadDataSet(reply, nom)
                Dummy_flg = False
            ElseIf Ans_Byte = "83" Then
                StatusLabel2.Text = ""
                StatusLabel2.BackColor = Color.White
                StatusLabel1.BackColor = Color.Red     '確立なし=Red
                StatusLabel1.Text = "NG"
                Dummy_flg = False
            ElseIf Ans_Byte = "" Then
                StatusLabel1.BackColor = Color.Red     '確立なし=Red
                StatusLabel1.Text = "NG"
                StatusLabel2.BackColor = Color.Red     '確立なし=Red
                StatusLabel2.Text = My.Resources.msg008
                Commstopflg = True           ':通信の中断中
                Power_flg = True
                Dummy_flg = True
            Else
                StatusLabel2.Text = ""
                StatusLabel2.BackColor = Color.White
                StatusLabel1.BackColor = Color.Red     '確立なし=Red
                StatusLabel1.Text = "NG"
                Dummy_flg = False
            End If
        End If
        'ステータス１を読み込んだ場合
        If ReadCommand = "0A06" Then
            ' This runs after the "0A06" read whatever that reply's outcome, so after a failed
            ' read it works from the status values already held.
            statecomchk()
        End If
        ReadNo = ReadNo + 1
        ' ReadNo wraps from 12 back to 0, giving thirteen reads per cycle.
        If ReadNo > 12 Then ReadNo = 0
        ACxCom.EventsCheck = True                                     '通信中は一時他の処理を止める
    End Sub
    ''' <summary>
    ''' Each block keeps a flag that mirrors a status bit and acts only when that bit changes, so
    ''' setdata and the labels are written once per transition rather than on every poll.
    ''' </summary>
    Sub statecomchk()
        ACxCom.EventsCheck = True                                     '通信中は一時他の処理を止める
        '戻りチェック１
        If (MonSTATUS1 And &H8000S) = &H8000S Then 'ﾄﾛｯｶｰﾃﾞｰﾀ転送
            ' Unlike the edge-checked bits below, this bit forces CommState 7 and marks changed
            ' data on every check for as long as it stays set.
            CommState = 7
            datachengeflg = True
        End If

        If (MonSTATUS1 And &H2000) = &H2000 Then 'AT制御又はRM制御
            If ATflg = False Then ATflg = True
        Else                                    '上記以外
            If ATflg = True Then
                ' On the falling edge of the AT/RM bit, CommState becomes 6 and setdata(12) is
                ' reset from 1 to 0.
                ATflg = False : CommState = 6
                If setdata(12) = 1 Then setdata(12) = 0
                datachengeflg = True
            End If
        End If
        '戻りチェック２
        If (MonSTATUS2 And 4096) = 4096 Then    'PID制御「Program」中?
            ' While program mode is active, setdata(99) follows the program-stopped bit; otherwise
            ' it follows the Out OFF bit of status 1. Both paths write Lbl_099 and
            ' LoadResString2(98) together, so the two keep the same text.
            If (MonSTATUS2 And &H2000) = &H2000 Then 'PID制御「Program」停止中
                If Programflg = False Then
                    Programflg = True
                    setdata(99) = 1
                    Lbl_099.Text = MakeTextdata(99)
                    LoadResString2(98) = Lbl_099.Text
                End If
            Else
                If Programflg = True Then
                    Programflg = False
                    setdata(99) = 0
                    Lbl_099.Text = MakeTextdata(99)
                    LoadResString2(98) = Lbl_099.Text
                End If
            End If
        Else                                    'NO.
            If (MonSTATUS1 And &H800) = &H800 Then 'Out OFF
                If OutOffflg = False Then
                    OutOffflg = True
                    setdata(99) = 1
                    Lbl_099.Text = MakeTextdata(99)
                    LoadResString2(98) = Lbl_099.Text
                End If
            Else
                If OutOffflg = True Then
                    OutOffflg = False
                    setdata(99) = 0
                    Lbl_099.Text = MakeTextdata(99)
                    LoadResString2(98) = Lbl_099.Text
                End If
            End If
        End If
        '戻りチェック３
        If (MonSTATUS1 And &H4000) = &H4000 Then  '接点ON
            If OnOffflg = False Then
                OnOffflg = True
            End If
        Else
            If OnOffflg = True Then
                ' On the falling edge of the contact bit, Power_flg is cleared, CommState is set
                ' to 7 and a data change is flagged.
                OnOffflg = False : Power_flg = False : CommState = 7
                datachengeflg = True
            ElseIf (Power_flg = True) And (Dummy_flg = False) Then
                Power_flg = False
            End If
        End If
        '================================================================================
        ACxCom.EventsCheck = True                                     '通信中は一時他の処理を止める
        ' The auto/manual display is refreshed on every status check, whether or not any flag
        ' changed.
        AUTO_MANUALDisplay()
        '================================================================================
    End Sub
#End Region
End Class
