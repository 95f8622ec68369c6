' Takes a numeric setting from an on-screen keypad or the keyboard, checks it against the shared
' High_lim and Low_lim bounds, and writes the accepted text into one MainDisp label chosen by
' setflgSH. ChangeData builds up the digits as they are entered, and DispSetdata holds the text
' that the checks read. The OK button and the Enter key run the same checks in the same order.
' After any rejection the form shows the msg025 resource message and stays open.
Imports System.Windows.Forms

Public Class SettingDisp1

    ''' <summary>
    ''' This runs on load and also each time DispSetdata gains focus, so the entry box stays
    ''' selected for typing.
    ''' </summary>
    Private Sub SettingDisp1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load, DispSetdata.Enter
        DispSetdata.Select()
    End Sub

    ''' <summary>
    ''' Cancel skips the checks and closes at once, leaving MainDisp unchanged.
    ''' </summary>
    Private Sub MyBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click, Cancel.Click
        Dim Inputdata As String

        If sender Is Me.OK Then
            ' Val reads "12.5" as 12.5, so without this check a fractional value could pass the
            ' range test.
            If DispSetdata.Text.Contains(".") Then

                MsgBox(My.Resources.msg025)
                Beep()
                ChangeData.Text = ""
                DispSetdata.Text = ""
                DispSetdata.Focus()

                Exit Sub
            End If

            Inputdata = DispSetdata.Text

            If Inputdata = "" Then

                MsgBox(My.Resources.msg025)
                Beep()
                DispSetdata.Focus()

                Exit Sub
            End If

            ' Val parses the leading number, so "-15" gives -15 and "-" alone gives 0. Unlike the
            ' empty case, an out-of-range value clears both boxes.
            If (Val(Inputdata) > High_lim) Then

                MsgBox(My.Resources.msg025)
                ChangeData.Text = ""
                DispSetdata.Text = ""
                DispSetdata.Focus()
                Exit Sub

            ElseIf (Val(Inputdata) < Low_lim) Then


                MsgBox(My.Resources.msg025)
                ChangeData.Text = ""
                DispSetdata.Text = ""
                DispSetdata.Focus()

                Exit Sub
            End If
            Beep()

            ' Values of setflgSH outside 0 to 3 fall back to Lbl_High1.
            Select Case setflgSH
                Case 0
                    MainDisp.Lbl_High1.Text = Inputdata
                Case 1
                    MainDisp.Lbl_Low1.Text = Inputdata
                Case 2
                    MainDisp.Lbl_T2.Text = Inputdata
                Case 3
                    MainDisp.Lbl_Division1.Text = Inputdata
                Case Else
                    MainDisp.Lbl_High1.Text = Inputdata
            End Select

        End If

        Close()
    End Sub

    ''' <summary>
    ''' This clears the whole entry, not just one character.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click
        ChangeData.Text = ""
        DispSetdata.Text = ""
        DispSetdata.Focus()
    End Sub

    Private Sub Number_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click

        Dim btn As Button
        Dim tn As String

        ' The length is checked before a digit is added, so the keypad stops adding once
        ' DispSetdata holds seven characters.
        If Not Len(DispSetdata.Text) > 6 Then
            btn = sender
            ' The digit is the last character of the button name: Button7 gives "7" and Button10
            ' gives "0".
            tn = Microsoft.VisualBasic.Right(btn.Name, 1)

            ChangeData.Text += tn
        End If

        DispSetdata.Text = ChangeData.Text

    End Sub

    Private Sub DispSetdata_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DispSetdata.KeyPress

        Dim Inputdata, key, data1 As String
        key = e.KeyChar
        ' e.Handled is never set, so each key still reaches DispSetdata itself. Digits are also
        ' copied into ChangeData, so the keypad continues the typed string.
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c
                data1 = ChangeData.Text + key
                ChangeData.Text = data1
            Case Chr(Keys.Enter)

                If DispSetdata.Text.Contains(".") Then

                    MsgBox(My.Resources.msg025)
                    Beep()
                    ChangeData.Text = ""
                    DispSetdata.Text = ""
                    DispSetdata.Focus()

                    Exit Sub
                End If

                Inputdata = DispSetdata.Text

                If Inputdata = "" Then

                    MsgBox(My.Resources.msg025)
                    Beep()
                    DispSetdata.Focus()

                    Exit Sub
                End If

                If (Val(Inputdata) > High_lim) Then
                    MsgBox(My.Resources.msg025)
                    ChangeData.Text = ""
                    DispSetdata.Text = ""
                    DispSetdata.Focus()

                    Exit Sub
                ElseIf (Val(Inputdata) < Low_lim) Then


                    MsgBox(My.Resources.msg025)
                    ChangeData.Text = ""
                    DispSetdata.Text = ""
                    DispSetdata.Focus()

                    Exit Sub
                End If
                Beep()

                Select Case setflgSH
                    Case 0
                        MainDisp.Lbl_High1.Text = Inputdata
                    Case 1
                        MainDisp.Lbl_Low1.Text = Inputdata
                    Case 2
                        MainDisp.Lbl_T2.Text = Inputdata
                    Case 3
                        MainDisp.Lbl_Division1.Text = Inputdata
                    Case Else
                        MainDisp.Lbl_High1.Text = Inputdata
                End Select
                Close()

            ' Backspace and Delete clear the entry completely.
            Case Chr(Keys.Back), Chr(Keys.Delete)
                ChangeData.Text = ""
                DispSetdata.Text = ""
            ' Other keys, including "." and "-", are left to the text box, which is why the Enter
            ' branch checks again for a decimal point.
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' A minus sign can only start an empty entry, and only while Mainasu is False.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If Mainasu = False Then
            If ChangeData.Text = "" Then
                ChangeData.Text = "-"
                DispSetdata.Text = ChangeData.Text
            End If
        End If
    End Sub
End Class
