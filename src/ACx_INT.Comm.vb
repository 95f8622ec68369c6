Option Strict Off
Option Explicit On

Imports System.Text

''' <summary>
''' The exchange with the controller: one word read (function "03") or written ("06") per request,
''' in the protocol ACx_INT.Protocol names.
''' "0", the maker's protocol (framed ASCII, station in 2 decimal digits, BCC = the sum of the
'''      characters after STX up to and including ETX, modulo 256, as 2 hex digits):
'''      request STX, station, "R" or "W", item (4 hex), data (4 hex, "W" only), ETX, BCC;
'''      reply   STX, station, "R" or "W", item, ACK and data (4 hex) or NAK, ETX, BCC.
''' "1", Modbus ASCII: ':', station, function, item, count or data, LRC in hex, CR LF.
''' "2", Modbus RTU: the same bytes with CRC-16 (low byte first) in place of the LRC.
''' </summary>
Partial Module ACx_INT

    ''' <summary>Item of the option word that PRSCheck reads into MonOPUSE.</summary>
    Public Const ItemOPUSE As String = "0B00"
    ''' <summary>Item of the setting-type word that PRSCheck reads into MonSETTYPE.</summary>
    Public Const ItemSETTYPE As String = "0B01"
    ''' <summary>
    ''' Sendcomm's answer when bytes came back but made no valid reply: not "", so that the callers
    ''' take it as NG rather than as a dead line.
    ''' </summary>
    Public Const Garbled As String = "?garbled"

    ''' <summary>The item of setting n (12 to 359): PV, setting 109, is &amp;HA00, status 1 (115) &amp;HA06.</summary>
    Public Function CommandAdr(ByVal n As Integer) As Integer
        Return &HA00 + n - 109
    End Function

    ''' <summary>The read command of setting n: "0003", the item (characters 5 to 8), "0001" (one word).</summary>
    Public Function CommandNo(ByVal n As Integer) As String
        Return "0003" & CommandAdr(n).ToString("X4") & "0001"
    End Function

    ''' <summary>
    ''' Sends one request to station adr (sub is not used) and returns the reply as the callers parse
    ''' it: for "0" from ACK or NAK on, without ETX and BCC; for "1" the whole ':' frame; for "2" the
    ''' bytes as hex text; "" when nothing came within Timeout ms. Tries at most n times while the line
    ''' is silent or the reply is garbled.
    ''' </summary>
    Public Function Sendcomm(ByVal adr As String, ByVal [sub] As String, ByVal func As String,
                             ByVal item As String, ByVal data As String, ByVal n As Integer) As String
        Dim station As Integer = Val(adr)
        Dim frame As Byte()
        If Protocol = "0" Then
            Dim body As String = station.ToString("00") & If(func = "06", "W", "R") & item & data & ChrW(3)
            frame = Encoding.ASCII.GetBytes(ChrW(2) & body & Bcc(body))
        Else
            Dim pdu As Byte() = FromHex(station.ToString("X2") & func & item & If(data = "", "0001", data))
            frame = If(Protocol = "1", Encoding.ASCII.GetBytes(":" & ToHex(pdu) & Lrc(pdu).ToString("X2") & vbCrLf), WithCrc(pdu))
        End If
        Dim reply As String = ""
        For attempt As Integer = 1 To Math.Max(n, 1)
            ACxCom.Receive()
            ACxCom.Send(frame)
            Dim got As New System.Collections.Generic.List(Of Byte)
            Dim clock As Stopwatch = Stopwatch.StartNew()
            Do
                ' What has arrived is taken before other events are let through, so that a timer
                ' tick that sends meanwhile cannot take this reply.
                got.AddRange(ACxCom.Receive())
                reply = Decode(got.ToArray(), frame)
                If reply <> "" Then Return reply
                If clock.ElapsedMilliseconds >= Timeout Then Exit Do
                ACxCom.EventsCheck = True
                Threading.Thread.Sleep(1)
            Loop
            reply = If(got.Count > 0, Garbled, "")
        Next
        Return reply
    End Function

    ''' <summary>The reply in the callers' form, or "" while got is no complete, valid reply to sent.</summary>
    Private Function Decode(ByVal got As Byte(), ByVal sent As Byte()) As String
        If Protocol = "2" Then
            If got.Length < 5 OrElse got(0) <> sent(0) OrElse Not WithCrc(got.Take(got.Length - 2).ToArray()).SequenceEqual(got) Then Return ""
            Return ToHex(got)
        End If
        Dim s As String = Encoding.ASCII.GetString(got), q As String = Encoding.ASCII.GetString(sent)
        If Protocol = "1" Then
            If s.Length < 11 OrElse Not s.StartsWith(Left(q, 3)) OrElse Not s.EndsWith(vbCrLf) Then Return ""
            Dim b As Byte() = FromHex(Mid(s, 2, s.Length - 3))
            Return If(b IsNot Nothing AndAlso Lrc(b) = 0, s, "")
        End If
        If s.Length < 12 OrElse Not s.StartsWith(Left(q, 8)) OrElse s(s.Length - 3) <> ChrW(3) OrElse
           Bcc(s.Substring(1, s.Length - 3)) <> Right(s, 2) Then Return ""
        Return s.Substring(8, s.Length - 11)
    End Function

    ''' <summary>
    ''' Stores the data word of an accepted reply, signed, in setdata(index), and the monitor items
    ''' also in MonMV1 (110), MonMV2 (111), MonTIME (113), MonSTEP (114), MonSTATUS1 (115),
    ''' MonSTATUS2 (116) and Monbar_graph (358).
    ''' </summary>
    Public Sub ReadDataSet(ByVal reply As String, ByVal index As Integer)
        Dim v As Short = ReplyWord(reply)
        If index >= 0 AndAlso index <= UBound(setdata) Then setdata(index) = v
        Select Case index
            Case 110 : MonMV1 = v
            Case 111 : MonMV2 = v
            Case 113 : MonTIME = v
            Case 114 : MonSTEP = v
            Case 115 : MonSTATUS1 = v
            Case 116 : MonSTATUS2 = v
            Case 358 : Monbar_graph = v
        End Select
    End Sub

    ''' <summary>The data word of an accepted reply, signed: "FFCE" gives -50.</summary>
    Public Function ReplyWord(ByVal reply As String) As Short
        Return CShort(Val("&H" & Mid(reply, If(Protocol = "0", 2, If(Protocol = "1", 8, 7)), 4)))
    End Function

    ''' <summary>
    ''' True when the controller accepted the request, as ReadPara and ReadPID check it: ACK first for
    ''' "0", else the function func ("03" or "06") at characters 4-5 for "1" and 3-4 for "2".
    ''' </summary>
    Public Function ReplyOK(ByVal reply As String, ByVal func As String) As Boolean
        If Protocol = "0" Then Return Mid(reply, 1, 1) = Chr(6)
        Return Mid(reply, If(Protocol = "1", 4, 3), 2) = func
    End Function

    Private Function Bcc(ByVal text As String) As String
        Return (text.Sum(Function(c) AscW(c)) Mod 256).ToString("X2")
    End Function

    Private Function Lrc(ByVal b As Byte()) As Byte
        Return CByte(-b.Sum(Function(x) CInt(x)) And &HFF)
    End Function

    ''' <summary>The bytes followed by their Modbus CRC-16, low byte first.</summary>
    Private Function WithCrc(ByVal b As Byte()) As Byte()
        Dim crc As Integer = &HFFFF
        For Each x As Byte In b
            crc = crc Xor x
            For k As Integer = 1 To 8
                crc = If((crc And 1) = 1, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        Return b.Concat({CByte(crc And &HFF), CByte(crc >> 8)}).ToArray()
    End Function

    Private Function ToHex(ByVal b As Byte()) As String
        Return String.Concat(b.Select(Function(x) x.ToString("X2")))
    End Function

    ''' <summary>The bytes written as hex text, or Nothing when it is not hex.</summary>
    Private Function FromHex(ByVal s As String) As Byte()
        If s.Length Mod 2 = 1 OrElse Not s.All(Function(c) Uri.IsHexDigit(c)) Then Return Nothing
        Return Enumerable.Range(0, s.Length \ 2).Select(Function(i) Convert.ToByte(s.Substring(2 * i, 2), 16)).ToArray()
    End Function

End Module
