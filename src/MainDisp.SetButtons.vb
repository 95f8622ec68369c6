' Polls a block of parameter addresses through ACx_INT and maps each reply onto the two status
' labels, then sends one closing write. It also sends clicks from the numbered setting buttons to
' a modal dialog, keeps TabControl4 on its first tab while setdata(88) is 0, and saves setdata to
' a .tdf text file. The shared state is SetNo, DP, Mainasu, setdata, setdata2 and Buttonflg.
' Before any dialog opens, the chosen item is loaded with init_setdata(MakeTextdata(SetNo)) and
' copied into setdata2. Buttonflg is True while a modal dialog or the save dialog is open, and it
' is cleared once that dialog is finished with.
Option Strict Off
Option Explicit On
Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    '======================================================================
    '　処理名　：定期読込(PID)
    '
    '　機能　　：全データ定期読込
    '
    '　入力　　：
    '
    '　出力　　：なし
    '           
    '　備考　　：
    '           
    Sub ReadPID()

        Dim firstNo, lastNo As Short
        Dim m_Index, CheckByte, i As Short
        Dim commCheck As String
        Dim wRData, wRData2 As String

        ' Five passes each read a block of five indices: firstNo is 319 + 8 × i and lastNo is
        ' firstNo + 4. Pass 2 therefore reads 335 to 339, and the three indices between blocks,
        ' such as 324 to 326, are not read by this routine.
        For i = 0 To 4

            Select Case i
                Case 0
                    firstNo = 319
                    lastNo = 323
                Case 1
                    firstNo = 327
                    lastNo = 331
                Case 2
                    firstNo = 335
                    lastNo = 339
                Case 3
                    firstNo = 343
                    lastNo = 347
                Case Else
                    firstNo = 351
                    lastNo = 355
            End Select

            ' Each index is sent and judged on its own, and a failed read does not stop the
            ' remaining ones. The labels are rewritten for every reply, so afterwards they show
            ' only the latest outcome.
            For m_Index = firstNo To lastNo
                ' The address is zero-padded to four hex digits. A CommandAdr value of 300 gives
                ' Hex "12C", then "000012C", then "012C". A value above FFFF keeps only its low
                ' four digits.
                ACx_INT.Itemdata = Strings.Right("0000" & Hex(ACx_INT.CommandAdr(m_Index)), 4)
                ' Request code "03" is sent for the address in Itemdata. How the reply string is
                ' judged depends on Protocol: either by its first character or by a two-character
                ' code.
                wRData = ACx_INT.Sendcomm(ACx_INT.strAdr, "", "03", ACx_INT.Itemdata, "", 3)
                ' Commstopflg is cleared after every send and set again only for an empty reply,
                ' so its value reflects only the most recent exchange.
                ACx_INT.Commstopflg = False

                ' A Protocol "0" reply is judged by its first character. Chr(6) (ACK) is success,
                ' Chr(21) (NAK) is a rejection, an empty string means no reply, and anything else
                ' is a failure.
                If ACx_INT.Protocol = "0" Then

                    wRData2 = Mid(wRData, 1, 1)
                    If wRData2 = Chr(6) Then
                        '正常レスポンスの場合

                        StatusLabel2.Text = ""
                        StatusLabel2.BackColor = System.Drawing.Color.White
                        ' Only success paints StatusLabel1 orange. The NG branches change its text
                        ' but leave its colour as it was.
                        StatusLabel1.BackColor = System.Drawing.Color.Orange
                        StatusLabel1.Text = "OK"
                        ' ReadDataSet is called only for a successful reply, with the raw reply
                        ' and the index being read. Rejected, empty or other replies are not
                        ' passed on.
                        ACx_INT.ReadDataSet(wRData, m_Index)

                    ElseIf wRData2 = Chr(21) Then
                        '異常応答の場合
                        StatusLabel2.Text = ""
                        StatusLabel2.BackColor = System.Drawing.Color.White
                        StatusLabel1.Text = "NG"

                    ElseIf wRData2 = "" Then
                        '通信無応答の場合
                        StatusLabel1.Text = "NG"
                        StatusLabel2.BackColor = Color.Red
                        StatusLabel2.Text = My.Resources.msg008
                        ' An empty reply is the only case that raises Commstopflg and shows msg008
                        ' on a red StatusLabel2.
                        ACx_INT.Commstopflg = True

                    Else
                        'その他の場合
                        StatusLabel2.Text = ""
                        StatusLabel2.BackColor = System.Drawing.Color.White
                        StatusLabel1.Text = "NG"

                    End If

                Else

                    ' Protocol "1" takes its two-character code from position 4, and any other
                    ' non-"0" protocol from position 3. Mid is 1-based, so for "1" characters 4
                    ' and 5 are compared.
                    If ACx_INT.Protocol = "1" Then
                        CheckByte = 4
                    Else
                        CheckByte = 3
                    End If

                    ' If the reply is shorter than CheckByte, Mid returns an empty string and the
                    ' no-reply branch runs. If the reply ends exactly at CheckByte, one character
                    ' comes back and the last branch runs.
                    wRData2 = Mid(wRData, CheckByte, 2)

                    ' "03" matches the request code and counts as success. "83" is 03 plus hex 80
                    ' and is treated as a rejection.
                    If wRData2 = "03" Then
                        '正常レスポンスの場合

                        StatusLabel2.Text = ""
                        StatusLabel2.BackColor = System.Drawing.Color.White
                        StatusLabel1.BackColor = System.Drawing.Color.Orange
                        StatusLabel1.Text = "OK"
                        ACx_INT.ReadDataSet(wRData, m_Index)

                    ElseIf wRData2 = "83" Then
                        '異常応答の場合
                        StatusLabel2.Text = ""
                        StatusLabel2.BackColor = System.Drawing.Color.White
                        StatusLabel1.Text = "NG"

                    ElseIf wRData2 = "" Then
                        '通信無応答の場合
                        StatusLabel1.Text = "NG"
                        StatusLabel2.BackColor = Color.Red
                        StatusLabel2.Text = My.Resources.msg008
                        ACx_INT.Commstopflg = True

                    Else
                        'その他の場合
                        StatusLabel2.Text = ""
                        StatusLabel2.BackColor = System.Drawing.Color.White
                        StatusLabel1.Text = "NG"

                    End If

                End If

            Next m_Index

        Next i

        ' After the five blocks, one write with request code "06" and data "0001" goes to the
        ' address at CommandAdr(108), padded the same way as the reads.
        ACx_INT.Itemdata = Strings.Right("0000" & Hex(ACx_INT.CommandAdr(108)), 4)
        wRData = ACx_INT.Sendcomm(ACx_INT.strAdr, "", "06", ACx_INT.Itemdata, "0001", 3)
        ACx_INT.Commstopflg = False

        ' The write reply is judged by the same rules as the reads, except that success is "06"
        ' and rejection "86", and nothing is passed to ReadDataSet.
        If ACx_INT.Protocol = "0" Then

            commCheck = Mid(wRData, 1, 1)
            If commCheck = Chr(6) Then
                StatusLabel2.Text = ""
                StatusLabel2.BackColor = System.Drawing.Color.White
                StatusLabel1.BackColor = System.Drawing.Color.Orange
                StatusLabel1.Text = "OK"
                Exit Sub
            ElseIf commCheck = Chr(21) Then
                StatusLabel2.Text = ""
                StatusLabel2.BackColor = System.Drawing.Color.White
                StatusLabel1.Text = "NG"
            ElseIf commCheck = "" Then
                '通信無応答の場合
                StatusLabel1.Text = "NG"
                StatusLabel2.BackColor = Color.Red
                StatusLabel2.Text = My.Resources.msg008
                ACx_INT.Commstopflg = True
            Else
                StatusLabel2.Text = ""
                StatusLabel2.BackColor = System.Drawing.Color.White
                StatusLabel1.Text = "NG"
            End If

        Else

            If ACx_INT.Protocol = "1" Then
                CheckByte = 4
            Else
                CheckByte = 3
            End If

            commCheck = Mid(wRData, CheckByte, 2)

            If commCheck = "06" Then
                '正常レスポンスの場合

                StatusLabel2.Text = ""
                StatusLabel2.BackColor = System.Drawing.Color.White
                StatusLabel1.BackColor = System.Drawing.Color.Orange
                StatusLabel1.Text = "OK"
                Exit Sub

            ElseIf commCheck = "86" Then
                '異常応答の場合
                StatusLabel2.Text = ""
                StatusLabel2.BackColor = System.Drawing.Color.White
                StatusLabel1.Text = "NG"

            ElseIf commCheck = "" Then
                '通信無応答の場合
                StatusLabel1.Text = "NG"
                StatusLabel2.BackColor = Color.Red
                StatusLabel2.Text = My.Resources.msg008
                ACx_INT.Commstopflg = True

            Else
                StatusLabel2.Text = ""
                StatusLabel2.BackColor = System.Drawing.Color.White
                StatusLabel1.Text = "NG"

            End If

        End If

    End Sub

    ''' <summary>
    ''' Shared handler for every Cmd_SetNNN button. It takes the number from the button name and
    ''' offsets it in some ranges to reach the setdata index. It loads that item, snapshots it into
    ''' setdata2 and opens the matching modal dialog.
    ''' </summary>
    Private Sub Cmd_Set001_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Set001.Click, Cmd_Set017.Click, Cmd_Set016.Click, Cmd_Set015.Click, Cmd_Set014.Click, Cmd_Set013.Click, Cmd_Set012.Click, Cmd_Set011.Click, Cmd_Set010.Click, Cmd_Set009.Click, Cmd_Set008.Click, Cmd_Set007.Click, Cmd_Set006.Click, Cmd_Set005.Click, Cmd_Set004.Click, Cmd_Set003.Click, Cmd_Set002.Click, Cmd_Set019.Click, Cmd_Set018.Click, Cmd_Set020.Click, Cmd_Set040.Click, Cmd_Set039.Click, Cmd_Set038.Click, Cmd_Set037.Click, Cmd_Set036.Click, Cmd_Set035.Click, Cmd_Set034.Click, Cmd_Set033.Click, Cmd_Set032.Click, Cmd_Set031.Click, Cmd_Set030.Click, Cmd_Set029.Click, Cmd_Set028.Click, Cmd_Set027.Click, Cmd_Set026.Click, Cmd_Set025.Click, Cmd_Set024.Click, Cmd_Set023.Click, Cmd_Set022.Click, Cmd_Set021.Click, Cmd_Set060.Click, Cmd_Set059.Click, Cmd_Set058.Click, Cmd_Set057.Click, Cmd_Set056.Click, Cmd_Set055.Click, Cmd_Set054.Click, Cmd_Set053.Click, Cmd_Set052.Click, Cmd_Set051.Click, Cmd_Set050.Click, Cmd_Set049.Click, Cmd_Set048.Click, Cmd_Set046.Click, Cmd_Set045.Click, Cmd_Set044.Click, Cmd_Set043.Click, Cmd_Set042.Click, Cmd_Set041.Click, Cmd_Set080.Click, Cmd_Set079.Click, Cmd_Set078.Click, Cmd_Set077.Click, Cmd_Set076.Click, Cmd_Set075.Click, Cmd_Set074.Click, Cmd_Set073.Click, Cmd_Set072.Click, Cmd_Set071.Click, Cmd_Set070.Click, Cmd_Set069.Click, Cmd_Set068.Click, Cmd_Set066.Click, Cmd_Set065.Click, Cmd_Set064.Click, Cmd_Set063.Click, Cmd_Set062.Click, Cmd_Set061.Click, Cmd_Set100.Click, Cmd_Set099.Click, Cmd_Set097.Click, Cmd_Set096.Click, Cmd_Set095.Click, Cmd_Set094.Click, Cmd_Set093.Click, Cmd_Set092.Click, Cmd_Set091.Click, Cmd_Set090.Click, Cmd_Set089.Click, Cmd_Set088.Click, Cmd_Set086.Click, Cmd_Set085.Click, Cmd_Set084.Click, Cmd_Set083.Click, Cmd_Set082.Click, Cmd_Set081.Click, Cmd_Set106.Click, Cmd_Set105.Click, Cmd_Set104.Click, Cmd_Set103.Click, Cmd_Set102.Click, Cmd_Set047.Click, Cmd_Set067.Click, Cmd_Set087.Click, Cmd_Set107.Click, Cmd_Set319.Click, Cmd_Set318.Click, Cmd_Set321.Click, Cmd_Set320.Click, Cmd_Set322.Click, Cmd_Set325.Click, Cmd_Set324.Click, Cmd_Set323.Click, Cmd_Set333.Click, Cmd_Set332.Click, Cmd_Set331.Click, Cmd_Set330.Click, Cmd_Set329.Click, Cmd_Set328.Click, Cmd_Set327.Click, Cmd_Set326.Click, Cmd_Set341.Click, Cmd_Set340.Click, Cmd_Set339.Click, Cmd_Set338.Click, Cmd_Set337.Click, Cmd_Set336.Click, Cmd_Set335.Click, Cmd_Set334.Click, Cmd_Set349.Click, Cmd_Set348.Click, Cmd_Set347.Click, Cmd_Set346.Click, Cmd_Set345.Click, Cmd_Set344.Click, Cmd_Set343.Click, Cmd_Set342.Click, Cmd_Set357.Click, Cmd_Set356.Click, Cmd_Set355.Click, Cmd_Set354.Click, Cmd_Set353.Click, Cmd_Set352.Click, Cmd_Set351.Click, Cmd_Set350.Click, Cmd_Set101.Click, Cmd_Set359.Click
        ' EventsCheck on ACx_INT.ACxCom is set on every press before anything else, and this
        ' handler does not clear it.
        ACx_INT.ACxCom.EventsCheck = True
        Dim Name As String = CType(eventSender, System.Windows.Forms.Button).Name
        ' "Cmd_Set" is seven characters, so characters 8 to 10 hold the number. For Cmd_Set017,
        ' Mid gives "017" and Val gives 17.
        SetNo = CShort(Val(Mid(Name, 8, 3)))
        ' A new entry starts with no point and no sign, however the last dialog was closed.
        DP = False
        Mainasu = False

        ' The button number picks the dialog. Some ranges also shift SetNo, and the shifted value
        ' is what the loading, the copy and every later user of SetNo see.
        Select Case SetNo
            ' These numbers open SelectDisp, and SetNo stays as parsed.
            Case 12, 21, 24, 32, 37, 40, 41, 42, 43, 44, 45, 46, 47, 48, 51, 54, 57, 60, 63, 64, 65, 68, 76, 77, 78, 80, 84, 87, 88, 91, 92, 93, 96, 99, 100, 102, 103, 359
                '押されたボタンに対応するPコントロールNoをテキストデータに変換してセットデータに格納
                init_setdata(MakeTextdata(SetNo))
                ' The copy must follow init_setdata so that setdata2 holds the value just loaded,
                ' taken before the dialog can change setdata.
                setdata2(SetNo) = setdata(SetNo)
                'モード選択ダイアログ表示
                'フォームを開いて表示
                Try
                    Buttonflg = True
                    ' ShowDialog blocks until the dialog closes, so Buttonflg stays True for its
                    ' whole lifetime.
                    SelectDisp.ShowDialog()
                Finally
                    ' The Finally runs even if the dialog throws. Buttonflg is cleared and the
                    ' form disposed only when the reference is not Nothing.
                    If Not (SelectDisp Is Nothing) Then
                        Buttonflg = False
                        SelectDisp.Dispose()
                    End If
                End Try

            ' 74 and 75, plus 124 to 306 in steps of 13, go to the time dialog. These are the same
            ' numbers the PSet handler treats as time settings.
            Case 74, 75, 124, 137, 150, 163, 176, 189, 202, 215, 228, 241, 254, 267, 280, 293, 306
                '押されたボタンに対応するPコントロールNoをテキストデータに変換してセットデータに格納
                init_setdata(MakeTextdata(SetNo))
                setdata2(SetNo) = setdata(SetNo)
                ' Both time boxes are blanked before showing, so each entry starts empty.
                SettingTime.Text_Time1.Text = ""
                SettingTime.Text_Time2.Text = ""
                'パラメータ設定ダイアログ表示
                Try
                    Buttonflg = True
                    SettingTime.ShowDialog()
                Finally
                    If Not (SettingTime Is Nothing) Then
                        Buttonflg = False
                        SettingTime.Dispose()
                    End If
                End Try

            ' Button 1 maps to index 123 (1 + 122).
            Case 1
                '押されたボタンに対応するPコントロールNoをテキストデータに変換してセットデータに格納
                SetNo = CShort(SetNo + 122)
                init_setdata(MakeTextdata(SetNo))
                setdata2(SetNo) = setdata(SetNo)
                SettingDisp.ChangeData.Text = ""
                'パラメータ設定ダイアログ表示
                Try
                    Buttonflg = True
                    SettingDisp.ShowDialog()
                Finally
                    If Not (SettingDisp Is Nothing) Then
                        Buttonflg = False
                        SettingDisp.Dispose()
                    End If
                End Try

            ' Buttons 2 to 11 map to 126 to 135. For example, Cmd_Set005 gives 5 + 124 = 129, so
            ' indices 124 and 125 are not reached from here.
            Case 2 To 11
                SetNo = CShort(SetNo + 124)
                init_setdata(MakeTextdata(SetNo))
                setdata2(SetNo) = setdata(SetNo)
                SettingDisp.ChangeData.Text = ""
                'パラメータ設定ダイアログ表示
                Try
                    Buttonflg = True
                    SettingDisp.ShowDialog()
                Finally
                    If Not (SettingDisp Is Nothing) Then
                        Buttonflg = False
                        SettingDisp.Dispose()
                    End If
                End Try

            ' Buttons 14 to 20 map to 319 to 325. For example, Cmd_Set014 gives 14 + 305 = 319.
            Case 14 To 20 'PID定数(Pb1～Dc2)は直接入力を許可
                SetNo = CShort(SetNo + 305)
                init_setdata(MakeTextdata(SetNo))
                setdata2(SetNo) = setdata(SetNo)
                SettingDisp.ChangeData.Text = ""
                ' DispSetdata gets the selection before the dialog opens, so it holds focus when
                ' the dialog appears.
                SettingDisp.DispSetdata.Select()
                'パラメータ設定ダイアログ表示
                Try
                    Buttonflg = True
                    SettingDisp.ShowDialog()
                Finally
                    If Not (SettingDisp Is Nothing) Then
                        Buttonflg = False
                        SettingDisp.Dispose()
                    End If
                End Try

            ' Button 101 opens ManualSetting without any offset.
            Case 101
                '押されたボタンに対応するPコントロールNoをテキストデータに変換してセットデータに格納
                init_setdata(MakeTextdata(SetNo))
                setdata2(SetNo) = setdata(SetNo)
                ManualSetting.ChangeData.Text = ""
                ManualSetting.DispSetdata.Select()
                'フォームを開いて表示
                Try
                    Buttonflg = True
                    ManualSetting.ShowDialog()
                Finally
                    If Not (ManualSetting Is Nothing) Then
                        Buttonflg = False
                        ManualSetting.Dispose()
                    End If
                End Try
            ' Every number not listed above, such as 13, 22 or the 318 to 357 buttons, opens
            ' SettingDisp with SetNo unchanged.
            Case Else
                '押されたボタンに対応するPコントロールNoをテキストデータに変換してセットデータに格納
                init_setdata(MakeTextdata(SetNo))

                setdata2(SetNo) = setdata(SetNo)

                SettingDisp.ChangeData.Text = ""
                'パラメータ設定ダイアログ表示
                Try
                    Buttonflg = True
                    SettingDisp.ShowDialog()
                Finally
                    If Not (SettingDisp Is Nothing) Then
                        Buttonflg = False
                        SettingDisp.Dispose()
                    End If
                End Try

        End Select


    End Sub
    ''' <summary>
    ''' Shared handler for every Cmd_PSetNNN button. The name carries the setdata index directly, so
    ''' no offset is applied.
    ''' </summary>
    Private Sub Cmd_PSet123_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_PSet124.Click, Cmd_PSet123.Click, Cmd_PSet135.Click, Cmd_PSet134.Click, Cmd_PSet133.Click, Cmd_PSet132.Click, Cmd_PSet131.Click, Cmd_PSet130.Click, Cmd_PSet129.Click, Cmd_PSet128.Click, Cmd_PSet127.Click, Cmd_PSet125.Click, Cmd_PSet148.Click, Cmd_PSet147.Click, Cmd_PSet146.Click, Cmd_PSet145.Click, Cmd_PSet144.Click, Cmd_PSet143.Click, Cmd_PSet142.Click, Cmd_PSet141.Click, Cmd_PSet140.Click, Cmd_PSet139.Click, Cmd_PSet138.Click, Cmd_PSet137.Click, Cmd_PSet136.Click, Cmd_PSet174.Click, Cmd_PSet173.Click, Cmd_PSet172.Click, Cmd_PSet171.Click, Cmd_PSet170.Click, Cmd_PSet169.Click, Cmd_PSet168.Click, Cmd_PSet167.Click, Cmd_PSet166.Click, Cmd_PSet165.Click, Cmd_PSet164.Click, Cmd_PSet163.Click, Cmd_PSet162.Click, Cmd_PSet161.Click, Cmd_PSet160.Click, Cmd_PSet159.Click, Cmd_PSet158.Click, Cmd_PSet157.Click, Cmd_PSet156.Click, Cmd_PSet155.Click, Cmd_PSet154.Click, Cmd_PSet153.Click, Cmd_PSet152.Click, Cmd_PSet151.Click, Cmd_PSet150.Click, Cmd_PSet149.Click, Cmd_PSet200.Click, Cmd_PSet199.Click, Cmd_PSet198.Click, Cmd_PSet197.Click, Cmd_PSet196.Click, Cmd_PSet195.Click, Cmd_PSet194.Click, Cmd_PSet193.Click, Cmd_PSet192.Click, Cmd_PSet191.Click, Cmd_PSet190.Click, Cmd_PSet189.Click, Cmd_PSet188.Click, Cmd_PSet187.Click, Cmd_PSet186.Click, Cmd_PSet185.Click, Cmd_PSet184.Click, Cmd_PSet183.Click, Cmd_PSet182.Click, Cmd_PSet181.Click, Cmd_PSet180.Click, Cmd_PSet179.Click, Cmd_PSet178.Click, Cmd_PSet177.Click, Cmd_PSet176.Click, Cmd_PSet175.Click, Cmd_PSet226.Click, Cmd_PSet225.Click, Cmd_PSet224.Click, Cmd_PSet223.Click, Cmd_PSet222.Click, Cmd_PSet221.Click, Cmd_PSet220.Click, Cmd_PSet219.Click, Cmd_PSet218.Click, Cmd_PSet217.Click, Cmd_PSet216.Click, Cmd_PSet215.Click, Cmd_PSet214.Click, Cmd_PSet213.Click, Cmd_PSet212.Click, Cmd_PSet211.Click, Cmd_PSet210.Click, Cmd_PSet209.Click, Cmd_PSet208.Click, Cmd_PSet207.Click, Cmd_PSet206.Click, Cmd_PSet205.Click, Cmd_PSet204.Click, Cmd_PSet203.Click, Cmd_PSet202.Click, Cmd_PSet252.Click, Cmd_PSet251.Click, Cmd_PSet250.Click, Cmd_PSet249.Click, Cmd_PSet248.Click, Cmd_PSet247.Click, Cmd_PSet246.Click, Cmd_PSet245.Click, Cmd_PSet244.Click, Cmd_PSet243.Click, Cmd_PSet242.Click, Cmd_PSet241.Click, Cmd_PSet240.Click, Cmd_PSet239.Click, Cmd_PSet238.Click, Cmd_PSet237.Click, Cmd_PSet236.Click, Cmd_PSet235.Click, Cmd_PSet234.Click, Cmd_PSet233.Click, Cmd_PSet232.Click, Cmd_PSet231.Click, Cmd_PSet230.Click, Cmd_PSet229.Click, Cmd_PSet228.Click, Cmd_PSet227.Click, Cmd_PSet278.Click, Cmd_PSet277.Click, Cmd_PSet276.Click, Cmd_PSet275.Click, Cmd_PSet274.Click, Cmd_PSet273.Click, Cmd_PSet272.Click, Cmd_PSet271.Click, Cmd_PSet270.Click, Cmd_PSet269.Click, Cmd_PSet268.Click, Cmd_PSet267.Click, Cmd_PSet266.Click, Cmd_PSet265.Click, Cmd_PSet264.Click, Cmd_PSet263.Click, Cmd_PSet262.Click, Cmd_PSet261.Click, Cmd_PSet260.Click, Cmd_PSet259.Click, Cmd_PSet258.Click, Cmd_PSet257.Click, Cmd_PSet256.Click, Cmd_PSet255.Click, Cmd_PSet254.Click, Cmd_PSet253.Click, Cmd_PSet304.Click, Cmd_PSet303.Click, Cmd_PSet302.Click, Cmd_PSet301.Click, Cmd_PSet300.Click, Cmd_PSet299.Click, Cmd_PSet298.Click, Cmd_PSet297.Click, Cmd_PSet296.Click, Cmd_PSet295.Click, Cmd_PSet294.Click, Cmd_PSet293.Click, Cmd_PSet292.Click, Cmd_PSet291.Click, Cmd_PSet290.Click, Cmd_PSet289.Click, Cmd_PSet288.Click, Cmd_PSet287.Click, Cmd_PSet286.Click, Cmd_PSet285.Click, Cmd_PSet284.Click, Cmd_PSet283.Click, Cmd_PSet282.Click, Cmd_PSet281.Click, Cmd_PSet280.Click, Cmd_PSet279.Click, Cmd_PSet317.Click, Cmd_PSet316.Click, Cmd_PSet315.Click, Cmd_PSet314.Click, Cmd_PSet313.Click, Cmd_PSet312.Click, Cmd_PSet311.Click, Cmd_PSet310.Click, Cmd_PSet309.Click, Cmd_PSet308.Click, Cmd_PSet307.Click, Cmd_PSet306.Click, Cmd_PSet305.Click, Cmd_PSet201.Click, Cmd_PSet126.Click

        Dim Name As String = CType(eventSender, System.Windows.Forms.Button).Name
        ' "Cmd_PSet" is eight characters, so the number starts at character 9. For Cmd_PSet126,
        ' Mid gives "126" and Val gives 126.
        SetNo = CShort(Val(Mid(Name, 9, 3)))
        ' Loading and the setdata2 copy happen before the Select, so both branches start from the
        ' freshly loaded value. Unlike the Cmd_Set handler, DP and Mainasu are reset after loading
        ' rather than before.
        init_setdata(MakeTextdata(SetNo))
        setdata2(SetNo) = setdata(SetNo)
        DP = False
        Mainasu = False
        Select Case SetNo
            '時間設定
            Case 124, 137, 150, 163, 176, 189, 202, 215, 228, 241, 254, 267, 280, 293, 306, 74, 75
                ' The time branch loads and copies the item a second time before clearing the time
                ' boxes and opening SettingTime.
                init_setdata(MakeTextdata(SetNo))
                setdata2(SetNo) = setdata(SetNo)
                SettingTime.Text_Time1.Text = ""
                SettingTime.Text_Time2.Text = ""

                'フォームを開いて表示
                Try
                    Buttonflg = True
                    SettingTime.ShowDialog()
                Finally
                    If Not (SettingTime Is Nothing) Then
                        Buttonflg = False
                        SettingTime.Dispose()
                    End If
                End Try
            ' All other numbers open SettingDisp with a blank ChangeData. setdata2 is copied again
            ' from setdata, which still holds the value loaded above.
            Case Else
                SettingDisp.ChangeData.Text = ""
                setdata2(SetNo) = setdata(SetNo)

                'フォームを開いて表示
                Try
                    Buttonflg = True
                    SettingDisp.ShowDialog()
                Finally
                    If Not (SettingDisp Is Nothing) Then
                        Buttonflg = False
                        SettingDisp.Dispose()
                    End If
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Handles both tab controls, but only TabControl4 is acted on.
    ''' </summary>
    Private Sub SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabControl1.SelectedIndexChanged, TabControl4.SelectedIndexChanged
        Dim Name As String = CType(eventSender, System.Windows.Forms.TabControl).Name


        Select Case Name
            Case "TabControl4"
                ' iBeforeIndex is set to 0 just before use, so any blocked change always goes back
                ' to the first tab.
                iBeforeIndex = 0
                ' While setdata(88) is 0, any tab switch on TabControl4 is undone. Setting the
                ' index back to 0 raises this event once more, and that second call changes
                ' nothing.
                If setdata(88) = 0 Then
                    TabControl4.SelectedIndex = iBeforeIndex
                End If
        End Select
    End Sub

    Private Sub Menu_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Save.Click
        '設定データのファイル書出
        '保存先の指定とフィルタの書き換えは、Showメソッドを呼び出す前に行う
        Dim Retvalue As Short
        Dim flNo As Integer
        Dim i As Short
        ' The folder, filter and extension are set on every call before ShowDialog, so the dialog
        ' always starts in the Setdata folder under the application directory and offers only .tdf
        ' files.
        With SaveFileDialog1
            Try
                ' Buttonflg is raised before the dialog opens and is cleared on each path that
                ' follows.
                Buttonflg = True
                .InitialDirectory = My.Application.Info.DirectoryPath & "\Setdata\"
                .Filter = "*.tdf(TextDataFile)|*.tdf"
                .DefaultExt = "tdf"
                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    '同名のファイルの存在するとき上書き確認
                    If Dir(.FileName) <> "" Then
                        Retvalue = CShort(MsgBox(My.Resources.msg050, MsgBoxStyle.Question + MsgBoxStyle.YesNo))
                        Select Case Retvalue
                            Case MsgBoxResult.Yes
                                ' Chengdataflg is cleared only when the user confirms an
                                ' overwrite. Saving under a new name leaves it as it was.
                                If Chengdataflg = True Then
                                    Chengdataflg = False
                                End If
                                Buttonflg = False
                            Case MsgBoxResult.No
                                Buttonflg = False
                                ' Declining shows msg051 and leaves without opening or writing the
                                ' file.
                                MsgBox(My.Resources.msg051)
                                Exit Sub
                        End Select
                    End If

                    Buttonflg = False
                    ' FreeFile gives the next free file number.
                    flNo = FreeFile()
                    ' Output mode creates the file or empties an existing one before writing.
                    FileOpen(flNo, .FileName, OpenMode.Output)
                    ' The file layout is chosen once from ACx_Version, before the loop. A new
                    ' ACx_Version assigned at index 120 does not change the range being written.
                    If ACx_Version >= 3 Then
                        For i = 12 To 359
                            ' When the counter reaches 358 it is bumped to 359, so 359 is written
                            ' and the following Next ends the loop at 360. Index 358 is never
                            ' written.
                            If i = 358 Then
                                i = i + 1
                            End If
                            ' Before index 120 is written it is normalised, and this also updates
                            ' setdata in memory and ACx_Version. For example, 269 gives version 2
                            ' and is stored as 269, and 266 gives version 1 and is stored as 267.
                            If i = 120 Then 'Version The Last
                                If setdata(i) >= 270 Then  '270 Version3
                                    ACx_Version = 3
                                    ' When stanbyflg is True, MonVERSION is stored instead of the
                                    ' normalised number, but ACx_Version still comes from the
                                    ' original value.
                                    If stanbyflg = False Then
                                        setdata(i) = 270
                                    Else
                                        setdata(i) = MonVERSION
                                    End If
                                ElseIf setdata(i) >= 268 And setdata(i) < 270 Then '268,269 Version2
                                    ACx_Version = 2
                                    If stanbyflg = False Then
                                        setdata(i) = 269
                                    Else
                                        setdata(i) = MonVERSION
                                    End If
                                ElseIf setdata(i) >= 266 And setdata(i) < 268 Then '266,267 Version1
                                    ACx_Version = 1
                                    If stanbyflg = False Then
                                        setdata(i) = 267
                                    Else
                                        setdata(i) = MonVERSION
                                    End If
                                Else
                                    ACx_Version = 0
                                    If stanbyflg = False Then
                                        setdata(i) = 0
                                    Else
                                        setdata(i) = MonVERSION
                                    End If
                                End If
                            End If
                            ' WriteLine writes each value followed by a line end, so the file
                            ' holds one value per line. In this branch that is 347 setdata lines
                            ' (12 to 357, plus 359) and two trailer lines, 349 in all.
                            WriteLine(flNo, setdata(i))
                        Next


                        ' MonOPUSE and MonSETTYPE always follow the setdata values, in this order,
                        ' in both layouts.
                        WriteLine(flNo, MonOPUSE)
                        WriteLine(flNo, MonSETTYPE)

                        FileClose(flNo)
                        Exit Sub
                    Else
                        ' For ACx_Version below 3 the file holds indices 12 to 357, which is 346
                        ' lines, plus the two trailers, 348 in all.
                        For i = 12 To 357
                            ' Index 120 is normalised by the same ranges as in the branch above.
                            If i = 120 Then 'Version The Last
                                If setdata(i) >= 270 Then  '270 Version3
                                    ACx_Version = 3
                                    If stanbyflg = False Then
                                        setdata(i) = 270
                                    Else
                                        setdata(i) = MonVERSION
                                    End If
                                ElseIf setdata(i) >= 268 And setdata(i) < 270 Then '268,269 Version2
                                    ACx_Version = 2
                                    If stanbyflg = False Then
                                        setdata(i) = 269
                                    Else
                                        setdata(i) = MonVERSION
                                    End If
                                ElseIf setdata(i) >= 266 And setdata(i) < 268 Then '266,267 Version1
                                    ACx_Version = 1
                                    If stanbyflg = False Then
                                        setdata(i) = 267
                                    Else
                                        setdata(i) = MonVERSION
                                    End If
                                Else
                                    ACx_Version = 0
                                    If stanbyflg = False Then
                                        setdata(i) = 0
                                    Else
                                        setdata(i) = MonVERSION
                                    End If
                                End If
                            End If
                            WriteLine(flNo, setdata(i))
                        Next
                        WriteLine(flNo, MonOPUSE)
                        WriteLine(flNo, MonSETTYPE)

                        FileClose(flNo)
                        ' Both write paths leave here, with Buttonflg already cleared before the
                        ' file was opened.
                        Exit Sub
                    End If
                End If
            Catch ex As System.Exception
                ' On an exception the file is closed, the start folder reset and msg051 shown.
                FileClose()
                .InitialDirectory = My.Application.Info.DirectoryPath & "\Setdata\"
                MsgBox(My.Resources.msg051)
            End Try
            ' Reached when the save dialog is cancelled or after a caught exception, so Buttonflg
            ' is cleared on those paths as well.
            Buttonflg = False
        End With
    End Sub

End Class
