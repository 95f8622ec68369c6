Option Strict Off
Option Explicit On

Imports ShinkoComm_V100

''' <summary>
''' Values shared by every window: the communication settings, the controller's settings
''' (setdata, 0 to 359), the monitored words, the chart state and the flags between them.
''' </summary>
Partial Module ACx_INT

#Region "通信設定"
    ''' <summary>
    ''' Sendcomm drains anything left in ACxCom with Receive before each Send, then polls Receive
    ''' until a valid reply arrives or Timeout runs out, setting EventsCheck between polls.
    ''' </summary>
    Public ACxCom As shkComm                        'シリアル通信
    Public Port As String = "COM1"
    Public PortNo As Integer
    ''' <summary>
    ''' Sendcomm reads the station with Val and writes it as 2 decimal digits for protocol "0" but 2
    ''' hex digits for Modbus, so "10" is sent as "10" or "0A".
    ''' </summary>
    Public strAdr As String = "00"
    Public Comno As Integer
    Public Speed As String = "9600"
    Public Parity As String = "EVEN"
    Public Parity_I As Integer = 2
    Public Databit As String = "7"
    Public Stopbit As String = "1"
    ''' <summary>
    ''' Chooses the framing in Sendcomm, Decode, ReplyWord and ReplyOK: "0" framed ASCII, "1" Modbus
    ''' ASCII, "2" Modbus RTU.
    ''' </summary>
    Public Protocol As String = "0"
    Public T_out As String = "1000"
    ''' <summary>
    ''' Milliseconds per attempt. ReadWord makes 3 attempts, and PRSCheck stops at the first failed
    ''' word, so at 1000 a silent line costs about 3 s a round and 9 s over StandbyCheck's three
    ''' rounds.
    ''' </summary>
    Public Timeout As Integer = 1000
    Public Sendtime As String = "0"
    Public S_Time As Integer
    Public CommState As Integer
    Public Itemdata As String
#End Region

#Region "フラグ"
    Public onlineflg As Boolean
    Public stanbyflg As Boolean
    Public Comopenflg As Boolean
    Public Setcommflg As Boolean
    Public CommCancelflg As Boolean
    ''' <summary>
    ''' ReadWord sets it only when the reply is "" (no bytes at all); a garbled or refused reply
    ''' clears it.
    ''' </summary>
    Public Commstopflg As Boolean
    Public monitorEnd As Boolean
    Public StepEnd As Boolean
    Public Opencount As Integer
    Public Buttonflg As Boolean
    Public DownLoad_flg As Boolean
    Public SubDownLoad_flg As Boolean
    Public datachengeflg As Boolean
    Public datachengeflg2 As Boolean
    Public Chengdataflg As Boolean
    Public TypeChangeflg As Boolean
    ''' <summary>
    ''' StandbyCheck clears it first; only PRSCheck sets it, and only when all three words answered.
    ''' </summary>
    Public PRS_flg As Boolean
    Public Power_flg As Boolean
    Public Dummy_flg As Boolean
    Public ATflg As Boolean
    Public OnOffflg As Boolean
    Public OutOffflg As Boolean
    Public Programflg As Boolean
    Public ACx15Aflg As Boolean
    Public Mainasu As Boolean
    Public DP As Boolean
    Public Setdecmflg As Boolean
#End Region

#Region "設定データ"
    ''' <summary>
    ''' Items 0 to 359 as signed words; setdata(21) is the sensor type, setdata(24) the DC decimals
    ''' and setdata(120) the version.
    ''' </summary>
    Public setdata(359) As Short
    Public setdata2(359) As Short
    Public VisibleSet(342) As Boolean
    Public LoadResString(43) As String
    Public LoadResString1(342) As String
    Public LoadResString2(342) As String
    Public LoadResString3(342) As String
    Public SetNo As Short
    Public ItemNo As Integer
    Public Nowsetdata As Integer
    ''' <summary>
    ''' Limits in display counts, not units: sensor type 1 has one decimal, so -1999 to 4000 shows
    ''' as "-199.9 to 400.0"; time items use 0 to 5999 seconds.
    ''' </summary>
    Public High_lim As Integer
    Public Low_lim As Integer
    Public DecimalPoint As Integer
    Public EIMemory As Integer
    ''' <summary>
    ''' Band 0 to 3 from VersionBand: for example, version 268 gives 2.
    ''' </summary>
    Public ACx_Version As Integer
    Public ReadNo As Short
#End Region

#Region "モニタ"
    Public MonSTATUS1 As Short
    Public MonSTATUS2 As Short
    Public MonMV1 As Integer
    Public MonMV2 As Integer
    Public MonTIME As Integer
    Public MonSTEP As Integer
    Public Monbar_graph As Integer
    Public MonVERSION As Integer
    ''' <summary>
    ''' Bit &amp;H100 enables the MV2 trace and log column; bit &amp;H4000 sets ACx15Aflg.
    ''' </summary>
    Public MonOPUSE As Integer
    Public MonOPUSE_old As Integer
    Public MonOPUSE_old1 As Integer
    Public MonSETTYPE As Integer
    Public MonSETTYPE_Old As Integer
    Public MonSETTYPE_Old1 As Integer
#End Region

#Region "チャート"
    ' ACDR.txt, when it exists, replaces these first values at the start.
    Public Chart_color_PV As Integer = &HFF             'Win32 BGR: red
    Public Chart_color_SV As Integer = &HFF0000         'blue
    Public Chart_color_MV1 As Integer = &H8000          'green
    Public Chart_color_MV2 As Integer = &HFF00FF        'magenta
    ''' <summary>
    ''' Chart_Logging moves X by 45 in mode 0, 3 in mode 1 and 1 otherwise per logged tick, stopping
    ''' when Xcount reaches the chart's maximum width.
    ''' </summary>
    Public Chart_Xmode As Integer = 2                   'Opt_03: one point a span, 700 of them
    Public Chart_Xtime As Integer = 1
    Public Chart_YSH As Integer = 400
    Public Chart_YSL As Integer
    Public Chart_Y As Short = 5
    Public Chart_sw_PV As Integer = 1
    Public Chart_sw_SV As Integer = 1
    Public Chart_sw_MV1 As Integer
    Public Chart_sw_MV2 As Integer
    Public Chart_Run As Integer
    Public ChartStartflg As Boolean
    Public LogStartflg As Boolean
    Public timflg As Boolean
    Public timeflg1 As Boolean
    Public timeflg2 As Boolean
    ''' <summary>
    ''' When set, the next chart tick only stores a start point for that trace, then clears the
    ''' flag.
    ''' </summary>
    Public restartflg1 As Boolean
    Public restartflg2 As Boolean
    Public restartflg3 As Boolean
    Public restartflg4 As Boolean
    Public setflgSH As Integer
    Public OldChtSH As Integer
    Public OldChtSL As Integer
    Public MAXscal As Single
    Public MINscal As Single
    Public Fullscal As Single
    Public Scaldot_X As Single
    Public Scaldot_Y As Single
    Public Xcount As Integer
    Public Xcount_X As Single
    Public Xcount_old As Single
    Public Dotcount As Integer
    Public Dt1, Dt2, Dt3, Dt4 As Single
    Public Ydot1, Ydot2, Ydot3, Ydot4 As Single
    Public Ydot_old_PV, Ydot_old_SV, Ydot_old_MV1, Ydot_old_MV2 As Single
    Public Chart_Old_PV, Chart_Old_SV, Chart_Old_MV1, Chart_Old_MV2 As Single
    ''' <summary>
    ''' Indexed by Dotcount; an index past 700 raises error 9, which ends the tick silently.
    ''' </summary>
    Public PVX1(700), PVY1(700), PVX2(700), PVY2(700) As Single
    Public SVX1(700), SVY1(700), SVX2(700), SVY2(700) As Single
    Public MVX1(700), MVY1(700), MVX2(700), MVY2(700) As Single
    Public MVX3(700), MVY3(700), MVX4(700), MVY4(700) As Single
    Public Dotcount_flg1(700), Dotcount_flg2(700), Dotcount_flg3(700), Dotcount_flg4(700) As Boolean
    Public co1, co2, co3, co4 As Color
    Public nowtim_H, nowtim_M, nowtim_S, nowtime As Integer
    ''' <summary>
    ''' Next due second since midnight; timeflg2 marks that it wrapped past 86399 into the next day.
    ''' </summary>
    Public addtim As Integer
    Public Nextadd As Integer
    Public ReadTime1, ReadTime2 As Integer
#End Region

#Region "通信処理"
    ''' <summary>Sets Parity_I from the parity text as SubDisp_Com's OK does: NONE 0, ODD 1, EVEN 2.</summary>
    Public Sub Parity_set(ByVal strParity As String)
        ' Text other than these three leaves Parity_I unchanged.
        Select Case strParity
            Case "NONE"
                Parity_I = 0
            Case "ODD"
                Parity_I = 1
            Case "EVEN"
                Parity_I = 2
        End Select
    End Sub
#End Region

#Region "その他"
    Public HelpPath As String
    Public path As String
    Public iBeforeIndex As Integer
#End Region

End Module
