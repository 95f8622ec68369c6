''' <summary>
''' Serial-port settings dialog. On load it reads the saved port, speed, parity, data bits, stop
''' bits, address, protocol, timeout and send interval with GetSetting into ACx_INT fields, and
''' turns each one into a combo box index. Button1 works the other way: it closes the open port if
''' ACx_INT.Comopenflg is set, maps every selection back into those fields, pushes them onto
''' ACx_INT.ACxCom and closes the form. Button2 only closes. Every close path sets
''' ACx_INT.Setcommflg.
''' </summary>
Public Class SubDisp_Com

    Private Sub SubDisp_Com_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.msg047
        GroupBox1.Text = My.Resources.msg040
        GroupBox2.Text = My.Resources.msg041
        GroupBox3.Text = My.Resources.msg042
        GroupBox4.Text = My.Resources.msg043
        GroupBox5.Text = My.Resources.msg044
        GroupBox6.Text = My.Resources.msg045
        GroupBox7.Text = My.Resources.msg046
        GroupBox8.Text = My.Resources.msg048
        Button2.Text = My.Resources.msg024

        ' Every value comes back as a string, with a default used when nothing is stored. With no
        ' saved settings the values are COM1, 9600, EVEN, 7 data bits, 1 stop bit, address "00",
        ' protocol "0", timeout "400" and send interval "0".
        ACx_INT.Port = GetSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Port", "COM1")
        ACx_INT.Speed = GetSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Speed", "9600")
        ACx_INT.Parity = GetSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Parity", "EVEN")
        ACx_INT.Databit = GetSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Databit", "7")
        ACx_INT.Stopbit = GetSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Stopbit", "1")
        ACx_INT.strAdr = GetSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "strAdr", "00")
        ACx_INT.Protocol = GetSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Protocol", "0")
        ACx_INT.T_out = GetSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "T_out", "400")
        ACx_INT.Sendtime = GetSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Sendtime", "0")

        ACx_INT.Parity_set(ACx_INT.Parity)
        'Port
        Dim Key As String
        ' This takes the fourth character of Port, the digit after "COM". For "COM3" that is "3",
        ' and subtracting 1 gives index 2. Only single-digit ports map correctly; "COM10" would
        ' yield "1" and select index 0.
        Key = Mid(ACx_INT.Port, 4, 1)
        ComboBox1.SelectedIndex = Val(Key - 1)
        'Adr
        ComboBox2.SelectedIndex = Val(ACx_INT.strAdr)
        'baud rate
        Select Case ACx_INT.Speed
            ' Any stored speed other than 9600 or 19200 selects index 2, which Button1 writes back
            ' as 38400.
            Case "9600"
                ComboBox3.SelectedIndex = 0
            Case "19200"
                ComboBox3.SelectedIndex = 1
            Case Else
                ComboBox3.SelectedIndex = 2
        End Select
        'Parity
        If ACx_INT.Databit = "7" Then
            Select Case ACx_INT.Parity
                Case "NONE"
                    ComboBox4.SelectedIndex = 1
                Case "EVEN"
                    ComboBox4.SelectedIndex = 3
                Case "ODD"
                    ComboBox4.SelectedIndex = 5
            End Select
        Else
            Select Case ACx_INT.Parity
                Case "NONE"
                    ComboBox4.SelectedIndex = 0
                Case "EVEN"
                    ComboBox4.SelectedIndex = 2
                Case "ODD"
                    ComboBox4.SelectedIndex = 4
            End Select
        End If
        'Stopbit
        ComboBox5.SelectedIndex = Val(ACx_INT.Stopbit - 1)
        'Protocol
        ComboBox6.SelectedIndex = Val(ACx_INT.Protocol)
        'timeout
        Select Case ACx_INT.T_out
            ' Timeouts from 100 to 1000 in steps of 100 map to indexes 0 to 9, and 1500 to 3500 in
            ' steps of 500 map to 10 to 14. Any other value, including 4000, selects 15.
            Case "100"
                ComboBox7.SelectedIndex = 0
            Case "200"
                ComboBox7.SelectedIndex = 1
            Case "300"
                ComboBox7.SelectedIndex = 2
            Case "400"
                ComboBox7.SelectedIndex = 3
            Case "500"
                ComboBox7.SelectedIndex = 4
            Case "600"
                ComboBox7.SelectedIndex = 5
            Case "700"
                ComboBox7.SelectedIndex = 6
            Case "800"
                ComboBox7.SelectedIndex = 7
            Case "900"
                ComboBox7.SelectedIndex = 8
            Case "1000"
                ComboBox7.SelectedIndex = 9
            Case "1500"
                ComboBox7.SelectedIndex = 10
            Case "2000"
                ComboBox7.SelectedIndex = 11
            Case "2500"
                ComboBox7.SelectedIndex = 12
            Case "3000"
                ComboBox7.SelectedIndex = 13
            Case "3500"
                ComboBox7.SelectedIndex = 14
            Case Else
                ComboBox7.SelectedIndex = 15
        End Select
        'Send intervals
        ComboBox8.SelectedIndex = Val(ACx_INT.Sendtime)


    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' The port is closed before its parameters change, and the flag is cleared so other code
        ' sees it as closed.
        If ACx_INT.Comopenflg = True Then
            ACx_INT.Comopenflg = False
            ACx_INT.ACxCom.PortClose()
        End If

        '-----------PORT---START----------
        'Port
        Select Case ComboBox1.SelectedIndex
            Case 0
                ACx_INT.Port = "COM1"
            Case 1
                ACx_INT.Port = "COM2"
            Case 2
                ACx_INT.Port = "COM3"
            Case 3
                ACx_INT.Port = "COM4"
            Case 4
                ACx_INT.Port = "COM5"
            Case 5
                ACx_INT.Port = "COM6"
            Case 6
                ACx_INT.Port = "COM7"
            Case Else
                ACx_INT.Port = "COM8"
        End Select
        ACx_INT.ACxCom.Port = ACx_INT.Port
        'Adr
        ACx_INT.strAdr = Format(ComboBox2.SelectedIndex)
        Select Case ACx_INT.strAdr
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                ACx_INT.strAdr = "0" + ACx_INT.strAdr
            Case Else
        End Select

        ACx_INT.Comno = Val(ACx_INT.strAdr)

        Select Case ComboBox3.SelectedIndex
            Case 0
                ACx_INT.Speed = "9600"
            Case 1
                ACx_INT.Speed = "19200"
            Case Else
                ACx_INT.Speed = "38400"
        End Select
        ACx_INT.ACxCom.BaudRate = ACx_INT.Speed

        'Parity
        Select Case ComboBox4.SelectedIndex
            ' Parity_I is the numeric code given to ACxCom.Parity: 0 for none, 2 for even, 1 for
            ' odd. Parity keeps the text form, which the load routine matches against.
            Case 0
                ACx_INT.Databit = "8"
                ACx_INT.Parity = "NONE"
                ACx_INT.Parity_I = 0
            Case 1
                ACx_INT.Databit = "7"
                ACx_INT.Parity = "NONE"
                ACx_INT.Parity_I = 0
            Case 2
                ACx_INT.Databit = "8"
                ACx_INT.Parity = "EVEN"
                ACx_INT.Parity_I = 2
            Case 3
                ACx_INT.Databit = "7"
                ACx_INT.Parity = "EVEN"
                ACx_INT.Parity_I = 2
            Case 4
                ACx_INT.Databit = "8"
                ACx_INT.Parity = "ODD"
                ACx_INT.Parity_I = 1
            Case Else
                ACx_INT.Databit = "7"
                ACx_INT.Parity = "ODD"
                ACx_INT.Parity_I = 1
        End Select
        ACx_INT.ACxCom.Parity = ACx_INT.Parity_I
        ACx_INT.ACxCom.DataBit = ACx_INT.Databit

        'Stopbit
        If ComboBox5.SelectedIndex = 0 Then
            ' Index 0 means one stop bit; any other index means two.
            ACx_INT.Stopbit = "1"
        Else
            ACx_INT.Stopbit = "2"
        End If

        ACx_INT.ACxCom.StopBit = ACx_INT.Stopbit

        'Protocol
        Select Case ComboBox6.SelectedIndex
            ' Indexes 0 and 1 are stored as their own digit, and anything else is stored as "2".
            ' On load, Val of this string restores the index.
            Case 0
                ACx_INT.Protocol = "0"
            Case 1
                ACx_INT.Protocol = "1"
            Case Else
                ACx_INT.Protocol = "2"
        End Select


        'timeout
        Select Case ComboBox7.SelectedIndex
            ' This is the inverse of the load table, and index 15 or any out-of-range index gives
            ' 4000. ACxCom.TimeOut receives the string form, while Timeout keeps the numeric one.
            Case 0
                ACx_INT.T_out = "100"
            Case 1
                ACx_INT.T_out = "200"
            Case 2
                ACx_INT.T_out = "300"
            Case 3
                ACx_INT.T_out = "400"
            Case 4
                ACx_INT.T_out = "500"
            Case 5
                ACx_INT.T_out = "600"
            Case 6
                ACx_INT.T_out = "700"
            Case 7
                ACx_INT.T_out = "800"
            Case 8
                ACx_INT.T_out = "900"
            Case 9
                ACx_INT.T_out = "1000"
            Case 10
                ACx_INT.T_out = "1500"
            Case 11
                ACx_INT.T_out = "2000"
            Case 12
                ACx_INT.T_out = "2500"
            Case 13
                ACx_INT.T_out = "3000"
            Case 14
                ACx_INT.T_out = "3500"
            Case Else
                ACx_INT.T_out = "4000"

        End Select

        ACx_INT.Timeout = Val(ACx_INT.T_out)

        'Send intervals
        ACx_INT.Sendtime = Format(ComboBox8.SelectedIndex)
        ' The send interval is the combo index itself as text, so index 3 gives Sendtime "3" and
        ' S_Time 3. The load routine reverses this with Val.
        ACx_INT.S_Time = Val(ACx_INT.Sendtime)

        ACx_INT.ACxCom.TimeOut = ACx_INT.T_out
        ACx_INT.ACxCom.Sendwait = ACx_INT.Sendtime

        ' This is set only after every port parameter has been assigned to ACxCom.
        ACx_INT.ACxCom.ComMsgCheck = True

        ' Close raises FormClosing, which sets Setcommflg on this path as well.
        Close()
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' The load routine has already overwritten the ACx_INT fields with the saved settings, so
        ' cancelling leaves those values in place. The port is left open or closed as it was.
        Close()
    End Sub

    Private Sub SubDisp_Com_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' This runs on every close: Button1, Button2 and the window's close box.
        ACx_INT.Setcommflg = True
    End Sub
End Class
