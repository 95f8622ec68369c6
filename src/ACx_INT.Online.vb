Option Strict Off
Option Explicit On

''' <summary>
''' Standby and the check of the controller's operating mode and setting type.
''' </summary>
Partial Module ACx_INT

#Region "スタンバイ"
    ''' <summary>
    ''' Standby: gives ACxCom the port settings, opens the port and asks the controller for its
    ''' words while WaitDisp shows the settings. stanbyflg, and Comopenflg with the port, tell
    ''' whether it answered; Cancel in WaitDisp ends the wait.
    ''' </summary>
    Public Function StandbyCheck() As Boolean
        Dim wait As New WaitDisp
        Program.SetComm()
        ACxCom.PortOpen()
        wait.Lbl_Port.Text = Port
        wait.Lbl_Speed.Text = Speed
        wait.Lbl_No.Text = strAdr
        wait.Lbl_Parity.Text = Parity
        wait.Lbl_Databit.Text = Databit
        wait.Lbl_Stopbit.Text = Stopbit
        wait.Lbl_Protocol.Text = ProtocolName()
        wait.Show()
        PRS_flg = False
        ' A silent line is asked again, three rounds in all, unless Cancel was pressed.
        For attempt As Integer = 1 To 3
            PRSCheck()
            If PRS_flg Or CommCancelflg Then Exit For
        Next
        wait.Close()
        CommCancelflg = False
        stanbyflg = PRS_flg
        If Not stanbyflg Then ACxCom.PortClose()
        Comopenflg = stanbyflg
        Return stanbyflg
    End Function

    ''' <summary>The protocol's name as the main window shows it.</summary>
    Public Function ProtocolName() As String
        Select Case Protocol
            Case "0"
                Return "Talvilio"
            Case "1"
                Return "Modbus A"
            Case Else
                Return "Modbus R"
        End Select
    End Function
#End Region

#Region "動作モード・設定タイプ確認"
    ''' <summary>
    ''' Check Operating Mode, Set Type: keeps the present values in MonOPUSE_old1 and
    ''' MonSETTYPE_Old1, then reads the option word, the setting type and the version from the
    ''' controller. PRS_flg is set only when all three answered; otherwise nothing changes. The
    ''' version is item 120, so setdata(120) takes it too: Menu_Save sets ACx_Version again from
    ''' setdata(120), and with 0 there a file saved in standby (347 values) left ACx_Version 0, so
    ''' File > Load read it back as 346 values.
    ''' </summary>
    Public Sub PRSCheck()
        Dim opuse, settype, version As Short
        MonOPUSE_old1 = MonOPUSE
        MonSETTYPE_Old1 = MonSETTYPE
        If ReadWord(ItemOPUSE, opuse) AndAlso ReadWord(ItemSETTYPE, settype) AndAlso
           ReadWord(Right("0000" & Hex(CommandAdr(120)), 4), version) Then
            MonOPUSE = opuse
            MonSETTYPE = settype
            MonVERSION = version
            setdata(120) = version
            ACx_Version = VersionBand(version)
            ACx15Aflg = (MonOPUSE And &H4000) = &H4000
            PRS_flg = True
        End If
    End Sub

    ''' <summary>Reads one word; False, and value unchanged, on no reply or a refusal.</summary>
    Private Function ReadWord(ByVal item As String, ByRef value As Short) As Boolean
        Dim reply As String = Sendcomm(strAdr, "", "03", item, "", 3)
        Commstopflg = (reply = "")
        If Not ReplyOK(reply, "03") Then Return False
        value = ReplyWord(reply)
        Return True
    End Function

    ''' <summary>ACx_Version from the version word, in the bands Menu_Load uses.</summary>
    Public Function VersionBand(ByVal version As Integer) As Integer
        If version >= 270 Then Return 3
        If version >= 268 Then Return 2
        If version >= 266 Then Return 1
        Return 0
    End Function
#End Region

End Module
