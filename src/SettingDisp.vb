' Implements a numeric keypad dialog that edits one entry of the shared setdata array, chosen by
' SetNo. The digit, sign, point and clear buttons build the entry in ChangeData and copy it into
' the DispSetdata text box. DP and Mainasu record whether a point or a minus sign has already been
' entered. OK, or Enter in the text box, checks the point format against Setdecmflg and
' DecimalPoint, removes the point to get a scaled integer, checks it against Low_lim and High_lim
' and stores it. Online the change is flagged for sending; offline the OK path also refreshes
' dependent range and limit entries and asks MainDisp to redraw.
Imports BRAMELIA.ACx_INT

Public Class SettingDisp
    ''' <summary>
    ''' Runs when the form loads and again whenever the text box gains focus, so the text box keeps
    ''' the input focus and receives typed keys.
    ''' </summary>
    Private Sub SettingDisp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load, DispSetdata.Enter

        DispSetdata.Select()
    End Sub

    ''' <summary>
    ''' OK and Cancel share this handler. Cancel skips every check and only resets DP and Mainasu
    ''' before closing, so setdata is left unchanged. OK validates, converts and stores the text. A
    ''' rejection shows msg025 and leaves the dialog open; every rejection except the empty-text
    ''' case also clears the entry.
    ''' </summary>
    Private Sub MyBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click, Cancel.Click
        Dim TextLen As Short
        Dim StartPos As Short
        Dim CountDp As Short
        Dim StrVal As String
        Dim temp As String
        Dim ENDNO As Short

        ' temp is the raw text including any point, while StrVal later holds the digits that are
        ' actually parsed.
        temp = DispSetdata.Text
        ' ENDNO starts at -1 so that the first IndexOf search begins at position 0.
        ENDNO = -1
        If sender Is OK Then
            If Setdecmflg = True Then
                If DecimalPoint <> 0 Then
                    TextLen = CShort(temp.Length)

                    ' Walks through each point in the text. When IndexOf finds no more points,
                    ' StartPos is the index just after the last one. With DecimalPoint 2, "12.34"
                    ' has its point at index 2, so StartPos is 3 and CountDp is 5 - 3 = 2, which
                    ' matches. "12.3" gives 1 and is rejected.
                    Do While True  '小数点カウント
                        ENDNO = temp.IndexOf(".", ENDNO + 1)
                        If ENDNO = -1 Then
                            ' This branch is reached on the first search only when the text has no
                            ' point at all. That is rejected because a point is required when
                            ' DecimalPoint is not 0.
                            If DispSetdata.Text.Contains(".") = False Then
                                MsgBox(My.Resources.msg025)
                                Beep()
                                ChangeData.Text = ""
                                DispSetdata.Text = ""
                                DispSetdata.Focus()
                                DP = 0
                                Mainasu = False
                                Exit Sub
                            Else
                                StrVal = DispSetdata.Text
                                Exit Do
                            End If
                        Else
                            StartPos = CShort(ENDNO + 1)
                        End If
                    Loop
                    CountDp = TextLen - StartPos
                    If CountDp <> DecimalPoint Then

                        MsgBox(My.Resources.msg025)

                        ChangeData.Text = ""
                        DispSetdata.Text = ""
                        DispSetdata.Focus()
                        DP = 0
                        Mainasu = False
                        Exit Sub
                    Else
                        ' Removing the point turns the entry into a scaled integer, so "12.34"
                        ' becomes "1234". High_lim and Low_lim are then compared against this
                        ' scaled number.
                        StrVal = temp.Replace(".", "")
                    End If
                Else
                    ' With no decimal places configured, any point makes the entry invalid.
                    If DispSetdata.Text.Contains(".") = True Then
                        MsgBox(My.Resources.msg025)
                        Beep()
                        ChangeData.Text = ""
                        DispSetdata.Text = ""
                        DispSetdata.Focus()
                        DP = 0
                        Mainasu = False
                        Exit Sub
                    End If
                    StrVal = DispSetdata.Text
                End If
            Else
                ' When the item takes no decimal format, a point is likewise rejected and the text
                ' is used as typed.
                If DispSetdata.Text.Contains(".") = True Then
                    MsgBox(My.Resources.msg025)
                    Beep()
                    ChangeData.Text = ""
                    DispSetdata.Text = ""
                    DispSetdata.Focus()
                    DP = 0
                    Mainasu = False
                    Exit Sub
                End If
                StrVal = DispSetdata.Text
            End If

            ' An empty entry is refused. Unlike the other rejections, ChangeData and the text box
            ' are left as they are.
            If StrVal = "" Then
                MsgBox(My.Resources.msg025)
                Beep()
                DispSetdata.Focus()
                DP = 0
                Mainasu = False
                Exit Sub
            End If

            ' Val reads the leading number, so a minus from the sign button gives a negative
            ' value. Both limits are inclusive.
            If Val(StrVal) > High_lim Then
                MsgBox(My.Resources.msg025)
                ChangeData.Text = ""
                DispSetdata.Text = ""
                DispSetdata.Focus()
                DP = 0
                Mainasu = False
                Exit Sub
            End If
            If Val(StrVal) < Low_lim Then
                MsgBox(My.Resources.msg025)
                ChangeData.Text = ""
                DispSetdata.Text = ""
                DispSetdata.Focus()
                DP = 0
                Mainasu = False
                Exit Sub
            End If
            ' A successful entry beeps. The point-count and range rejections above show their
            ' message without a beep.
            Beep()
            ' datachengeflg marks a changed setting in both online and offline mode.
            datachengeflg = True
            ' StrVal has no point by this step, so Val yields a whole number and CShort narrows it
            ' to the Short that setdata holds.
            setdata(SetNo) = CShort(Val(StrVal))

            ' Online, only the stored value changes, and CommSubState.Sending marks it to be sent.
            ' The dependent limit updates below run only offline.
            If onlineflg = True Then
                CommState = CommSubState.Sending
            Else
                ' datachengeflg2 records an offline change. The dependent updates below apply only
                ' when the edited item is 22 or 23.
                datachengeflg2 = True
                ' Item 22 acts as a lower limit. Its value is copied to setdata(81) and then used
                ' to lower any dependent settings that now sit above it.
                If SetNo = 22 Then  'サクション制御下限
                    Limitchk_sensor()                   '制限チェック
                    setdata(81) = setdata(SetNo)

                    ' setdata(84) selects how the display range is derived. Cases 0 and 1 copy the
                    ' value into 85, and case 2 uses the fixed values 1050 and -50. Otherwise 85
                    ' is the distance above Low_lim and 86 is its negative; for example, value 300
                    ' with Low_lim 100 gives 85 = 200 and 86 = -200.
                    Select Case setdata(84)     '表示レンジ
                        Case 0, 1   '0-20mA,4-20mA
                            setdata(85) = setdata(SetNo)         '表示レンジ下限設定
                        Case 2      '-50-1000kPa
                            setdata(85) = 1050
                            setdata(86) = -50
                        Case Else
                            setdata(85) = setdata(SetNo) - Low_lim      '表示レンジ下限設定
                            setdata(86) = (setdata(SetNo) - Low_lim) * -1   'min用下限設定            
                    End Select


                    ' Recomputes the shared Setdecmflg and DecimalPoint from setdata(21) and
                    ' setdata(24), and these values drive the point checks for the next entry. For
                    ' codes 33 to 42, the position in setdata(24) is used, and any value above 3
                    ' is treated as 4. The other listed codes get one decimal place, and all
                    ' remaining codes take no point.
                    Select Case setdata(21) - 1      '変数属性に応じて小数点形式を変更する
                        Case 33, 34, 35, 36, 37, 38, 39, 40, 41, 42
                            Setdecmflg = True
                            Select Case setdata(24)           '小数点位置
                                Case 0
                                    DecimalPoint = 0
                                Case 1
                                    DecimalPoint = 1
                                Case 2
                                    DecimalPoint = 2
                                Case 3
                                    DecimalPoint = 3
                                Case Else
                                    DecimalPoint = 4
                            End Select
                        Case 0, 6, 10, 11, 14, 15, 17, 23, 27, 28, 31, 32
                            Setdecmflg = True
                            DecimalPoint = 1
                        Case Else
                            Setdecmflg = False
                            DecimalPoint = 0
                    End Select

                    ' Picks one step slot from MonSTEP, at index 123 + 13 * (MonSTEP - 1). Step 1
                    ' uses 123 and step 15 uses 305, and any other MonSTEP falls back to 123. That
                    ' slot is lowered to setdata(22) when it is above it.
                    Select Case MonSTEP
                        Case 1
                            If setdata(123) > setdata(22) Then     'Press_Lci
                                setdata(123) = setdata(22)
                            End If
                        Case 2
                            If setdata(136) > setdata(22) Then     'Press_Lci
                                setdata(136) = setdata(22)
                            End If
                        Case 3
                            If setdata(149) > setdata(22) Then     'Press_Lci
                                setdata(149) = setdata(22)
                            End If
                        Case 4
                            If setdata(162) > setdata(22) Then     'Press_Lci
                                setdata(162) = setdata(22)
                            End If
                        Case 5
                            If setdata(175) > setdata(22) Then     'Press_Lci
                                setdata(175) = setdata(22)
                            End If
                        Case 6
                            If setdata(188) > setdata(22) Then     'Press_Lci
                                setdata(188) = setdata(22)
                            End If
                        Case 7
                            If setdata(201) > setdata(22) Then     'Press_Lci
                                setdata(201) = setdata(22)
                            End If
                        Case 8
                            If setdata(214) > setdata(22) Then     'Press_Lci
                                setdata(214) = setdata(22)
                            End If
                        Case 9
                            If setdata(227) > setdata(22) Then     'Press_Lci
                                setdata(227) = setdata(22)
                            End If
                        Case 10
                            If setdata(240) > setdata(22) Then     'Press_Lci
                                setdata(240) = setdata(22)
                            End If
                        Case 11
                            If setdata(253) > setdata(22) Then     'Press_Lci
                                setdata(253) = setdata(22)
                            End If
                        Case 12
                            If setdata(266) > setdata(22) Then     'Press_Lci
                                setdata(266) = setdata(22)
                            End If
                        Case 13
                            If setdata(279) > setdata(22) Then     'Press_Lci
                                setdata(279) = setdata(22)
                            End If
                        Case 14
                            If setdata(292) > setdata(22) Then     'Press_Lci
                                setdata(292) = setdata(22)
                            End If
                        Case 15
                            If setdata(305) > setdata(22) Then     'Press_Lci
                                setdata(305) = setdata(22)
                            End If
                        Case Else
                            If setdata(123) > setdata(22) Then     'Press_Lci
                                setdata(123) = setdata(22)
                            End If
                    End Select

                    ' If setdata(79) is above the new lower value, 79 and the five entries 318 to
                    ' 350 (spaced 8 apart) are all set to it. The five entries are changed only
                    ' when 79 was higher; they are not checked one by one.
                    If setdata(22) < setdata(79) Then   '圧力設定
                        setdata(79) = setdata(22)

                        setdata(318) = setdata(22)
                        setdata(326) = setdata(22)
                        setdata(334) = setdata(22)
                        setdata(342) = setdata(22)
                        setdata(350) = setdata(22)
                    End If
                End If
                ' Item 23 mirrors item 22 on the upper side. Its value is copied to setdata(82)
                ' and used to raise dependent settings that fall below it.
                If SetNo = 23 Then  'サクション制御上限
                    Limitchk_sensor()                   '制限チェック
                    setdata(82) = setdata(SetNo)
                    ' Uses the same range codes as item 22, but cases 0 and 1 set 86, and the
                    ' default case measures the distance below High_lim. For example, High_lim
                    ' 1000 and value 800 give 85 = 200 and 86 = -200.
                    Select Case setdata(84)
                        Case 0, 1   '0-20mA,4-20mA
                            setdata(86) = setdata(SetNo)         '表示レンジ下限設定
                        Case 2      '-50-1000kPa
                            setdata(85) = 1050
                            setdata(86) = -50
                        Case Else
                            setdata(85) = High_lim - setdata(SetNo)         '表示レンジ下限設定
                            setdata(86) = (High_lim - setdata(SetNo)) * -1      'min用下限設定            
                    End Select

                    Select Case setdata(21) - 1      '変数属性に応じて小数点形式を変更する
                        Case 33, 34, 35, 36, 37, 38, 39, 40, 41, 42
                            Setdecmflg = True
                            Select Case setdata(24)           '小数点位置
                                Case 0
                                    DecimalPoint = 0
                                Case 1
                                    DecimalPoint = 1
                                Case 2
                                    DecimalPoint = 2
                                Case 3
                                    DecimalPoint = 3
                                Case Else
                                    DecimalPoint = 4
                            End Select
                        Case 0, 6, 10, 11, 14, 15, 17, 23, 27, 28, 31, 32
                            Setdecmflg = True
                            DecimalPoint = 1
                        Case Else
                            Setdecmflg = False
                            DecimalPoint = 0
                    End Select

                    ' Uses the same slot selection as item 22 (123 plus 13 per step), but here the
                    ' slot is raised to setdata(23) when it is below it.
                    Select Case MonSTEP
                        Case 1
                            If setdata(23) > setdata(123) Then     'Press_Lci
                                setdata(123) = setdata(23)
                            End If
                        Case 2
                            If setdata(23) > setdata(136) Then     'Press_Lci
                                setdata(136) = setdata(23)
                            End If
                        Case 3
                            If setdata(23) > setdata(149) Then     'Press_Lci
                                setdata(149) = setdata(23)
                            End If
                        Case 4
                            If setdata(23) > setdata(162) Then     'Press_Lci
                                setdata(162) = setdata(23)
                            End If
                        Case 5
                            If setdata(23) > setdata(175) Then     'Press_Lci
                                setdata(175) = setdata(23)
                            End If
                        Case 6
                            If setdata(23) > setdata(188) Then     'Press_Lci
                                setdata(188) = setdata(23)
                            End If
                        Case 7
                            If setdata(23) > setdata(201) Then     'Press_Lci
                                setdata(201) = setdata(23)
                            End If
                        Case 8
                            If setdata(23) > setdata(214) Then     'Press_Lci
                                setdata(214) = setdata(23)
                            End If
                        Case 9
                            If setdata(23) > setdata(227) Then     'Press_Lci
                                setdata(227) = setdata(23)
                            End If
                        Case 10
                            If setdata(23) > setdata(240) Then     'Press_Lci
                                setdata(240) = setdata(23)
                            End If
                        Case 11
                            If setdata(23) > setdata(253) Then     'Press_Lci
                                setdata(253) = setdata(23)
                            End If
                        Case 12
                            If setdata(23) > setdata(266) Then     'Press_Lci
                                setdata(266) = setdata(23)
                            End If
                        Case 13
                            If setdata(23) > setdata(279) Then     'Press_Lci
                                setdata(279) = setdata(23)
                            End If
                        Case 14
                            If setdata(23) > setdata(292) Then     'Press_Lci
                                setdata(292) = setdata(23)
                            End If
                        Case 15
                            If setdata(23) > setdata(305) Then     'Press_Lci
                                setdata(305) = setdata(23)
                            End If
                        Case Else
                            If setdata(23) > setdata(123) Then     'Press_Lci
                                setdata(123) = setdata(23)
                            End If
                    End Select

                    ' Unlike item 22, setdata(79) and each of 318 to 350 is compared and raised
                    ' separately.
                    If setdata(23) > setdata(79) Then   '圧力設定
                        setdata(79) = setdata(23)
                    End If
                    If setdata(23) > setdata(318) Then   '圧力設定
                        setdata(318) = setdata(23)
                    End If
                    If setdata(23) > setdata(326) Then   '圧力設定
                        setdata(326) = setdata(23)
                    End If
                    If setdata(23) > setdata(334) Then   '圧力設定
                        setdata(334) = setdata(23)
                    End If
                    If setdata(23) > setdata(342) Then   '圧力設定
                        setdata(342) = setdata(23)
                    End If
                    If setdata(23) > setdata(350) Then   '圧力設定
                        setdata(350) = setdata(23)
                    End If
                End If
                ' The redraw happens only offline and only after all dependent entries are
                ' updated, so the main screen shows the adjusted values.
                MainDisp.SelectDispItem()               '再表示
            End If
        End If

        ' Reached after a successful OK and after Cancel. The entry flags are reset before the
        ' dialog closes.
        DP = 0      '小数点入力フラグOFF
        Mainasu = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' A minus sign can only start an entry. It is added only when ChangeData is empty and no sign
    ''' has been entered; otherwise the press is ignored.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click      '入力データ符号反転
        If Mainasu = False Then
            If ChangeData.Text = "" Then '符号なし
                ChangeData.Text = "-"
                DispSetdata.Text = ChangeData.Text
                Mainasu = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears the entry and both flags, so a new number can be typed with a fresh point and sign.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click    'AC
        ChangeData.Text = ""
        DispSetdata.Text = ""
        DispSetdata.Focus()
        DP = 0
        Mainasu = False
    End Sub

    ''' <summary>
    ''' Appends a point at most once per entry. DP stays set until a clear, a rejection or a close,
    ''' and assigning 0 elsewhere clears it the same way as False.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click    '小数点
        If DP = False Then
            ChangeData.Text = ChangeData.Text + "."
            DispSetdata.Text = ChangeData.Text
            DP = True
        End If

    End Sub
    ''' <summary>
    ''' Buttons 1 to 10 share this handler. The digit is the last character of the button name, so
    ''' Button10 gives 0.
    ''' </summary>
    Private Sub Number_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click    '0,1,2,3,4,5,6,7,8,9
        Dim Btn As System.Windows.Forms.Button

        ' The length is checked before appending, so the text can grow to 7 characters, including
        ' a sign or point. The sign and point buttons do not check this length.
        If Len(DispSetdata.Text) <= 6 Then
            '数字ボタンを記録.
            Btn = CType(sender, System.Windows.Forms.Button)
            Dim val As String = Microsoft.VisualBasic.Right(Btn.Name, 1)
            ChangeData.Text = ChangeData.Text + val
        End If
        ' Copied even when the digit was refused, which keeps the text box in step with
        ' ChangeData.
        DispSetdata.Text = ChangeData.Text

    End Sub

    ''' <summary>
    ''' Keyboard path for the same entry. Keys that are not marked Handled still reach the text box,
    ''' so a typed digit lands in both ChangeData and DispSetdata.
    ''' </summary>
    Private Sub DispSetdata_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DispSetdata.KeyPress

        Dim TextLen As Short
        Dim StartPos As Short
        Dim CountDp As Short
        Dim StrVal As String
        Dim temp As String
        Dim key, data1 As String
        Dim ENDNO As Short

        ' Captured before this key is applied, so on Enter it holds the complete entry.
        temp = DispSetdata.Text
        ENDNO = -1

        key = e.KeyChar
        Select Case e.KeyChar
            ' Keys.D0 to Keys.D9 have the same codes as the characters "0" to "9".
            Case ChrW(Keys.D0) To ChrW(Keys.D9)

                data1 = ChangeData.Text & key
                ChangeData.Text = data1
            ' A minus typed on the keyboard is left to the text box, and ChangeData and Mainasu
            ' are not touched.
            Case "-"c

            ' Only sets DP. The point reaches the text box through its own default handling, not
            ' through ChangeData. A second point is swallowed, as the point button does.
            Case "."c
                If DP = False Then
                    DP = True
                Else
                    e.Handled = True
                End If
            ' Enter confirms. Unlike the OK button, this path stores the value without updating
            ' the dependent limits for SetNo 22 or 23.
            Case Chr(13)
                ' Applies the same point validation, scaling and range checks as the OK button,
                ' reading temp and DispSetdata.Text.
                If Setdecmflg = True Then
                    If DecimalPoint <> 0 Then
                        TextLen = CShort(temp.Length)

                        Do While True  '小数点カウント
                            ENDNO = temp.IndexOf(".", ENDNO + 1)
                            If ENDNO = -1 Then
                                If DispSetdata.Text.Contains(".") = False Then
                                    MsgBox(My.Resources.msg025)
                                    Beep()
                                    ChangeData.Text = ""
                                    DispSetdata.Text = ""
                                    DispSetdata.Focus()
                                    DP = 0
                                    Mainasu = False
                                    Exit Sub
                                Else
                                    StrVal = DispSetdata.Text
                                    Exit Do
                                End If
                            Else
                                StartPos = CShort(ENDNO + 1)
                            End If
                        Loop
                        CountDp = TextLen - StartPos
                        If CountDp <> DecimalPoint Then

                            MsgBox(My.Resources.msg025)

                            ChangeData.Text = ""
                            DispSetdata.Text = ""
                            DispSetdata.Focus()
                            DP = 0
                            Mainasu = False
                            Exit Sub
                        Else
                            StrVal = temp.Replace(".", "")
                        End If
                    Else
                        If DispSetdata.Text.Contains(".") = True Then
                            MsgBox(My.Resources.msg025)
                            Beep()
                            ChangeData.Text = ""
                            DispSetdata.Text = ""
                            DispSetdata.Focus()
                            DP = 0
                            Mainasu = False
                            Exit Sub
                        End If
                        StrVal = DispSetdata.Text
                    End If
                Else
                    If DispSetdata.Text.Contains(".") = True Then
                        MsgBox(My.Resources.msg025)
                        Beep()
                        ChangeData.Text = ""
                        DispSetdata.Text = ""
                        DispSetdata.Focus()
                        DP = 0
                        Mainasu = False
                        Exit Sub
                    End If
                    StrVal = DispSetdata.Text
                End If


                If StrVal = "" Then
                    MsgBox(My.Resources.msg025)
                    Beep()
                    DispSetdata.Focus()
                    DP = 0
                    Mainasu = False
                    Exit Sub
                End If

                If Val(StrVal) > High_lim Then
                    MsgBox(My.Resources.msg025)
                    ChangeData.Text = ""
                    DispSetdata.Text = ""
                    DispSetdata.Focus()
                    DP = 0
                    Mainasu = False
                    Exit Sub
                End If
                If Val(StrVal) < Low_lim Then
                    MsgBox(My.Resources.msg025)
                    ChangeData.Text = ""
                    DispSetdata.Text = ""
                    DispSetdata.Focus()
                    DP = 0
                    Mainasu = False
                    Exit Sub
                End If
                Beep()
                datachengeflg = True
                setdata(SetNo) = CShort(Val(StrVal))

                ' Online, the value is queued for sending. Offline, only the redraw below is done.
                If onlineflg = True Then
                    CommState = CommSubState.Sending
                Else
                    datachengeflg2 = True

                    MainDisp.SelectDispItem()               '再表示
                End If
                DP = 0      '小数点入力フラグOFF
                Mainasu = False
                Me.Close()

            ' Backspace clears the whole entry and both flags, not just a single character.
            Case ChrW(Keys.Back)
                ChangeData.Text = ""
                DispSetdata.Text = ""
                DP = 0      '小数点入力フラグOFF
                Mainasu = False
            ' Any other key passes to the text box unchanged.
            Case Else

        End Select
    End Sub

End Class
