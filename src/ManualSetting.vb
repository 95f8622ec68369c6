''' <summary>
''' A numeric entry dialog that builds a value from on-screen digit, minus, point and clear buttons
''' or from keystrokes in DispSetdata, then checks it and stores it. ChangeData holds the text being
''' built and DispSetdata shows it. The shared ACx_INT.DP and ACx_INT.Mainasu flags allow only one
''' point and one leading minus, and every reset path clears both flags. On OK, Enter or "l", the
''' text is checked against ACx_INT's decimal-place setting and its High_lim/Low_lim range. The
''' point is then removed and the number is written to ACx_INT.setdata at SetNo, before either the
''' comm state or MainDisp is updated and the form closes.
''' </summary>
Public Class ManualSetting

    Private Sub ManualSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Focus goes to the display box at load so typed keys reach DispSetdata_KeyPress.
        DispSetdata.Select()
    End Sub


    ''' <summary>
    ''' One handler serves both OK and Cancel, and the sender picks the path. Cancel only clears the
    ''' two flags and closes, so setdata is left unchanged.
    ''' </summary>
    Private Sub MyBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click, Cancel.Click
        'OKボタン
        Dim Int_Data As String
        Dim Dec_Data As String = DispSetdata.Text
        Dim TextLen, StartPos As Short
        Dim Index As Short
        ' Starting at -1 makes the first IndexOf search begin at position 0.
        Index = -1
        If (sender Is OK) Then
            If ACx_INT.Setdecmflg = True Then
                ' TextLen is the full text length and the loop leaves StartPos as one past the last
                ' "." (0 if none), so TextLen - StartPos counts the characters after the last point.
                ' For example, "12.34" gives 5 - 3 = 2.
                TextLen = Dec_Data.Length
                Do While True
                    Index = Dec_Data.IndexOf(".", Index + 1)
                    If Index = -1 Then
                        Exit Do
                    End If
                    StartPos = Index + 1
                Loop
                ' The digit count after the last point must equal DecimalPoint exactly. With
                ' DecimalPoint 2, "12.3" gives 4 - 3 = 1 and is rejected. "123" has no point, so
                ' StartPos stays 0 and it gives 3 - 0 = 3, which is also rejected.
                If (TextLen - StartPos <> ACx_INT.DecimalPoint) Then
                    MsgBox(My.Resources.msg025)
                    ChangeData.Text = ""
                    DispSetdata.Text = ""
                    DispSetdata.Focus()
                    ACx_INT.DP = False
                    ACx_INT.Mainasu = False
                    Exit Sub
                Else
                    ' Removing the point scales the value by DecimalPoint, so "12.34" becomes
                    ' "1234". The limits below and the stored setdata are therefore in those
                    ' scaled units.
                    Int_Data = Dec_Data.Replace(".", "")
                End If
            Else
                ' In integer mode any point at all rejects the entry.
                If DispSetdata.Text.Contains(".") = True Then
                    MsgBox(My.Resources.msg025)
                    Beep()
                    ChangeData.Text = ""
                    DispSetdata.Text = ""
                    DispSetdata.Focus()
                    ACx_INT.DP = False
                    ACx_INT.Mainasu = False
                    Exit Sub
                Else
                    Int_Data = DispSetdata.Text
                End If
            End If
            ' An empty entry keeps the boxes as they are and only resets the flags.
            If Int_Data = "" Then
                MsgBox(My.Resources.msg025)
                Beep()
                DispSetdata.Focus()
                ACx_INT.DP = False
                ACx_INT.Mainasu = False
                Exit Sub
            End If

            '上下限チェック
            If Val(Int_Data) > ACx_INT.High_lim Then
                ' Val reads the scaled text, so "-12" gives -12 and a lone "-" gives 0, which then
                ' passes if 0 is within the limits.
                MsgBox(My.Resources.msg025)
                ChangeData.Text = ""
                DispSetdata.Text = ""
                DispSetdata.Focus()
                ACx_INT.DP = False
                ACx_INT.Mainasu = False
                Exit Sub
            ElseIf Val(Int_Data) < ACx_INT.Low_lim Then
                MsgBox(My.Resources.msg025)
                ChangeData.Text = ""
                DispSetdata.Text = ""
                DispSetdata.Focus()
                ACx_INT.DP = False
                ACx_INT.Mainasu = False
                Exit Sub

            End If

            Beep()
            ' The change flag is raised only after every check has passed.
            ACx_INT.datachengeflg = True
            'データセット
            ACx_INT.setdata(ACx_INT.SetNo) = Val(Int_Data)

            ' When online, the new value is followed only by setting CommState to Sending. When
            ' offline, MainDisp.SelectDispItem is called instead.
            If ACx_INT.onlineflg = True Then
                ACx_INT.CommState = CommSubState.Sending

            Else
                MainDisp.SelectDispItem()

            End If
            ACx_INT.DP = False
            ACx_INT.Mainasu = False

            ' Label2 takes the accepted text before both boxes are cleared for the next use.
            Label2.Text = DispSetdata.Text
            ChangeData.Text = ""
            DispSetdata.Text = ""
            DispSetdata.Focus()

            Close()
        Else
            ACx_INT.DP = False
            ACx_INT.Mainasu = False
            Close()
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        'マイナスボタン
        If ACx_INT.Mainasu = True Then
            Exit Sub
        End If
        ' A minus is accepted only into an empty entry, so it can only lead the number. Mainasu
        ' then blocks any repeat until a reset.
        If (ChangeData.Text = "") Then
            ChangeData.Text = "-"
            DispSetdata.Text = ChangeData.Text
            ACx_INT.Mainasu = True
        End If
    End Sub

    ''' <summary>
    ''' This runs the same reset as the error paths: both boxes are emptied and both flags are
    ''' cleared.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        'EEクリアボタン
        ChangeData.Text = ""
        DispSetdata.Text = ""
        DispSetdata.Focus()
        ACx_INT.DP = False
        ACx_INT.Mainasu = False
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        'ピリオドボタン
        If ACx_INT.DP = True Then
            Exit Sub
        Else
            ' The point is appended wherever the entry stands, so ".5" can be built. DP then
            ' blocks a second point.
            ChangeData.Text = ChangeData.Text + "."
            DispSetdata.Text = ChangeData.Text
            ACx_INT.DP = True
        End If

    End Sub

    Private Sub Number_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click, Button7.Click, Button9.Click, Button5.Click _
           , Button6.Click, Button4.Click, Button2.Click, Button1.Click, Button3.Click, Button10.Click
        'ナンバーボタン

        Dim N As String
        ' The length is checked before the digit is appended, so a 6-character entry still accepts
        ' one more. For example, "123456" becomes "1234567", and further digits are ignored. A
        ' minus or point counts toward this length.
        Const Const_seir As Short = 6 '許可する桁数設定
        If Len(DispSetdata.Text) <= Const_seir Then
            Dim btndata As Button = CType(sender, Button)

            ' The digit is the last character of the button's name, so Button10 supplies "0".
            N = Microsoft.VisualBasic.Right(btndata.Name, 1)
            ChangeData.Text = ChangeData.Text + N
        End If
        ' DispSetdata is rewritten from ChangeData even when the digit was refused, which undoes
        ' anything else in the box.
        DispSetdata.Text = ChangeData.Text

    End Sub
    Private Sub DispSetdata_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DispSetdata.KeyPress
        'キーボードからでも値が表示されるようにした。
        Dim Int_Data As String
        Dim Dec_Data As String = DispSetdata.Text
        Dim TextLen, StartPos As Short
        Dim Index As Short
        Index = -1
        Dim key, data1 As String


        ' e.Handled is not set for digits, minus or the first point, so the text box also inserts
        ' them into DispSetdata itself. Only digits are appended to ChangeData here.
        key = e.KeyChar
        Select Case e.KeyChar
            Case "0"c To "9"c
                data1 = ChangeData.Text & key
                ChangeData.Text = data1
            Case "-"c
            ' A second point is swallowed, as the point button does.
            Case "."c
                If ACx_INT.DP = True Then
                    e.Handled = True
                    Exit Sub
                Else
                    ' Only DP is set here. The point character itself reaches DispSetdata through
                    ' the text box, not through ChangeData.
                    ACx_INT.DP = True
                End If
            ' Enter or "l" runs the same checks and storage as the OK button. Dec_Data was read at
            ' the start of the event, before this key could change the text.
            Case ChrW(13), "l"c
                If ACx_INT.Setdecmflg = True Then
                    TextLen = Dec_Data.Length
                    Do While True
                        Index = Dec_Data.IndexOf(".", Index + 1)
                        If Index = -1 Then
                            Exit Do
                        End If
                        StartPos = Index + 1
                    Loop
                    If (TextLen - StartPos <> ACx_INT.DecimalPoint) Then
                        MsgBox(My.Resources.msg025)
                        ChangeData.Text = ""
                        DispSetdata.Text = ""
                        DispSetdata.Focus()
                        ACx_INT.DP = False
                        ACx_INT.Mainasu = False
                        Exit Sub
                    Else
                        Int_Data = Dec_Data.Replace(".", "")
                    End If
                Else
                    If DispSetdata.Text.Contains(".") = True Then
                        MsgBox(My.Resources.msg025)
                        Beep()
                        ChangeData.Text = ""
                        DispSetdata.Text = ""
                        DispSetdata.Focus()
                        ACx_INT.DP = False
                        ACx_INT.Mainasu = False
                        Exit Sub
                    Else
                        Int_Data = DispSetdata.Text
                    End If
                End If
                If Int_Data = "" Then
                    MsgBox(My.Resources.msg025)
                    Beep()
                    DispSetdata.Focus()
                    ACx_INT.DP = False
                    ACx_INT.Mainasu = False
                    Exit Sub
                End If

                '上下限チェック
                If Val(Int_Data) > ACx_INT.High_lim Then
                    MsgBox(My.Resources.msg025)
                    ChangeData.Text = ""
                    DispSetdata.Text = ""
                    DispSetdata.Focus()
                    ACx_INT.DP = False
                    ACx_INT.Mainasu = False
                    Exit Sub
                ElseIf Val(Int_Data) < ACx_INT.Low_lim Then
                    MsgBox(My.Resources.msg025)
                    ChangeData.Text = ""
                    DispSetdata.Text = ""
                    DispSetdata.Focus()
                    ACx_INT.DP = False
                    ACx_INT.Mainasu = False
                    Exit Sub

                End If

                Beep()
                ACx_INT.datachengeflg = True
                'データセット
                ACx_INT.setdata(ACx_INT.SetNo) = Val(Int_Data)

                If ACx_INT.onlineflg = True Then
                    ACx_INT.CommState = CommSubState.Sending

                Else
                    MainDisp.SelectDispItem()

                End If
                ACx_INT.DP = False
                ACx_INT.Mainasu = False

                Label2.Text = DispSetdata.Text
                ChangeData.Text = ""
                DispSetdata.Text = ""
                DispSetdata.Focus()

                Close()
            ' Backspace clears the whole entry and both flags rather than removing one character.
            Case ChrW(8)
                ChangeData.Text = ""
                DispSetdata.Text = ""

                ACx_INT.DP = False
                ACx_INT.Mainasu = False
        End Select
    End Sub

  
End Class
