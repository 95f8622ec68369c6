Option Strict Off
Option Explicit On

Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

#Region "通信状態処理"
    ''' <summary>Runs what CommState asks, on the window's thread, until monitorEnd.</summary>
    Private WithEvents Timer_Comm As New Timer With {.Interval = 100, .Enabled = True}
    Private commBusy As Boolean

    Private Sub Timer_Comm_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_Comm.Tick
        If ACx_INT.monitorEnd Or IsDisposed Then
            Timer_Comm.Enabled = False
        ElseIf Not commBusy Then
            ' Sendcomm lets events through while it waits; a tick then must not start again.
            commBusy = True
            Try
                CommProc()
            Finally
                commBusy = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' One step: standby again after SubDisp_Com has closed, then the CommState: 5 and 7 read every
    ''' setting, 9 writes every setting, 8 writes setdata(SetNo), 6 reads the PID constants after
    ''' auto-tuning; 13 (offline) and 0 (idle) send nothing.
    ''' </summary>
    Public Sub CommProc()
        If ACx_INT.Setcommflg Then
            ACx_INT.Setcommflg = False
            StandbyCheck()
            ShowComSettings()
        End If
        Select Case ACx_INT.CommState
            Case 5, 7
                ReadAll()
            Case 9
                WriteAll()
            Case CommSubState.Sending
                WriteOne()
            Case 6
                ACx_INT.CommState = 0
                ReadPID()
        End Select
        ' Timer_Main refreshes the window only while a dialog is open; otherwise it is done here.
        If ACx_INT.onlineflg And Not ACx_INT.Buttonflg Then SelectDispItem()
    End Sub

    ''' <summary>Reads every setting from the controller, with ReadDisp's bar.</summary>
    Private Sub ReadAll()
        Dim bar As New ReadDisp
        Dim reply As String
        Timer_Main.Enabled = False
        ACx_INT.CommState = 0
        bar.Show()
        For i As Integer = 12 To 359
            reply = Sendcomm(strAdr, "", "03", Mid(CommandNo(i), 5, 4), "", 3)
            ACx_INT.Commstopflg = (reply = "")
            If ReplyOK(reply, "03") Then ReadDataSet(reply, i)
            bar.WaitBar.Value = Math.Min(i, bar.WaitBar.Maximum)
            If BulkStopped() Then Exit For
        Next
        bar.Close()
        ACx_INT.ACx_Version = VersionBand(setdata(120))
        ACx_INT.datachengeflg = True
        Timer_Main.Enabled = ACx_INT.onlineflg
    End Sub

    ''' <summary>
    ''' Writes every setting (12 to 357, and 359 from version 3; not the monitor items) with
    ''' ReadDisp's bar, then undoes what Menu_Down set, offline again where it opened the port.
    ''' </summary>
    Private Sub WriteAll()
        Dim bar As New ReadDisp
        Dim count As Integer
        Timer_Main.Enabled = False
        ACx_INT.CommState = 0
        bar.Show()
        For i As Integer = 12 To If(ACx_INT.ACx_Version >= 3, 359, 357)
            If (i < 109 Or i > 120) And i <> 358 Then
                WriteSetting(i)
                count = count + 1
                bar.WaitBar.Value = Math.Min(count, bar.WaitBar.Maximum)
                If BulkStopped() Then Exit For
            End If
        Next
        bar.Close()
        ACx_INT.DownLoad_flg = False
        ACx_INT.datachengeflg2 = False
        ACx_INT.datachengeflg = True
        Cmd_ONLINE.Enabled = True
        Menu_Online.Enabled = True
        If ACx_INT.SubDownLoad_flg Then
            ACx_INT.SubDownLoad_flg = False
            Cmd_ONLINE_Click(Cmd_ONLINE, EventArgs.Empty)
        Else
            Timer_Main.Enabled = ACx_INT.onlineflg
        End If
    End Sub

    ''' <summary>Writes setdata(SetNo); when it is refused, the value from before the dialog comes back.</summary>
    Private Sub WriteOne()
        Dim n As Integer = ACx_INT.SetNo
        ACx_INT.CommState = 0
        If Not WriteSetting(n) Then setdata(n) = setdata2(n)
        ACx_INT.datachengeflg = True
    End Sub

    ''' <summary>Writes setdata(n) to the controller; True when it accepted. Commstopflg tells a silent line.</summary>
    Private Function WriteSetting(ByVal n As Integer) As Boolean
        Dim reply As String = Sendcomm(strAdr, "", "06", Strings.Right("0000" & Hex(CommandAdr(n)), 4), Strings.Right("0000" & Hex(setdata(n)), 4), 3)
        ACx_INT.Commstopflg = (reply = "")
        Return ReplyOK(reply, "06")
    End Function

    ''' <summary>A bulk exchange ends on no reply, Cancel, going offline or the end of the program.</summary>
    Private Function BulkStopped() As Boolean
        Return ACx_INT.Commstopflg Or ACx_INT.CommCancelflg Or Not ACx_INT.onlineflg Or ACx_INT.CommState = 13 Or ACx_INT.monitorEnd
    End Function

    ''' <summary>The port settings in GroupBox2, as MainDisp_Load fills them.</summary>
    Private Sub ShowComSettings()
        Dim texts() As String = {"", "", "", "", ""}
        If ACx_INT.stanbyflg Then texts = {Port, strAdr, Speed, Databit & ", " & Parity & ", " & Stopbit, ProtocolName()}
        Lbl_Com1.Text = texts(0)
        Lbl_Com2.Text = texts(1)
        Lbl_Com3.Text = texts(2)
        Lbl_Com4.Text = texts(3)
        Lbl_Com5.Text = texts(4)
    End Sub
#End Region

End Class
