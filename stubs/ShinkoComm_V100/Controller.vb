' Stand-in for the temperature controller at the other end of the serial line, which is not to be
' had here: one station with a table of 16-bit registers keyed by the 4-hex-digit item. It answers
' the maker's protocol, Modbus ASCII and Modbus RTU, as the README says ("Stand-ins").
Option Strict Off
Option Explicit On

Imports System.Text

Namespace ShinkoComm_V100

    Public Class Controller

        ''' <summary>The controller on the line. Tests and the program set or read its registers here.</summary>
        Public Shared Property Instance As New Controller()

        ' Its own settings: the program's defaults unless the environment says otherwise when it is created.
        Public Property Station As Integer = Setting("CONTROLLER_STATION", 0)
        Public Property BaudRate As Integer = Setting("CONTROLLER_BAUD", 9600)
        Public Property DataBit As Integer = Setting("CONTROLLER_DATABIT", 7)
        ''' <summary>NONE 0, ODD 1, EVEN 2, as shkComm.Parity; CONTROLLER_PARITY gives the name (none or unknown: EVEN).</summary>
        Public Property Parity As Integer = (Array.IndexOf({"NONE", "ODD", "EVEN"}, UCase(Environ("CONTROLLER_PARITY"))) + 3) Mod 3
        Public Property StopBit As Integer = Setting("CONTROLLER_STOPBIT", 1)

        ''' <summary>The registers, keyed by item ("0A00"); values are words, 0 to &amp;HFFFF.</summary>
        Public ReadOnly Property Registers As New Dictionary(Of String, Integer)

        Public Sub New()
            For item As Integer = &H99F To &HAFA        ' the program's settings 12 to 359
                Registers(item.ToString("X4")) = 0
            Next
            Registers("0A00") = 253                     ' PV (setting 109): 253 with input type 0
            Registers("0A01") = 456                     ' MV1 (110): 45.6 %
            Registers("0A02") = 120                     ' MV2 (111): 12.0 %
            Registers("0A03") = 300                     ' SV (112): 300
            Registers("0A06") = &H1                     ' status 1 (115): OUT1 on
            Registers("0A07") = &H1                     ' status 2 (116): DI1 on
            Registers("0A0B") = 270                     ' version word (120)
            Registers("0B00") = &H100                   ' option word (MonOPUSE): MV2 in use
            Registers("0B01") = &H10                    ' setting-type word (MonSETTYPE)
        End Sub

        ''' <summary>The answer to a frame that came through port, or Nothing when the controller stays silent.</summary>
        Public Function Answer(ByVal frame As Byte(), ByVal port As shkComm) As Byte()
            If Not port.IsOpen OrElse port.BaudRate <> BaudRate OrElse port.DataBit <> DataBit OrElse
               port.Parity <> Parity OrElse port.StopBit <> StopBit OrElse frame.Length < 8 Then Return Nothing
            Dim s As String = Encoding.ASCII.GetString(frame)
            ' The maker's protocol: STX, station (2 decimal digits), R or W, item, data (W only), ETX, BCC.
            If s.Length >= 11 AndAlso s(0) = ChrW(2) AndAlso s(s.Length - 3) = ChrW(3) AndAlso Bcc(s.Substring(1, s.Length - 3)) = Right(s, 2) Then
                If Mid(s, 2, 2) <> Station.ToString("00") Then Return Nothing
                Dim item As String = Mid(s, 5, 4), data As String = Mid(s, 9, s.Length - 11)
                Dim ok As Boolean = Registers.ContainsKey(item) AndAlso
                    (Mid(s, 4, 1) = "R" AndAlso data = "" OrElse Mid(s, 4, 1) = "W" AndAlso data Like "[0-9A-F][0-9A-F][0-9A-F][0-9A-F]")
                If ok AndAlso data <> "" Then Registers(item) = Convert.ToInt32(data, 16)
                Dim body As String = Mid(s, 2, 7) & If(ok, ChrW(6) & (Registers(item) And &HFFFF).ToString("X4"), ChrW(21)) & ChrW(3)
                Return Encoding.ASCII.GetBytes(ChrW(2) & body & Bcc(body))
            End If
            ' Modbus ASCII: ':', the bytes in hex, LRC, CR LF.
            If s(0) = ":"c AndAlso s.EndsWith(vbCrLf) AndAlso s.Length Mod 2 = 1 Then
                Dim b As Byte() = Enumerable.Range(0, (s.Length - 3) \ 2).Select(Function(i) CByte(Val("&H" & s.Substring(1 + 2 * i, 2)) And &HFF)).ToArray()
                If b.Sum(Function(x) CInt(x)) Mod 256 = 0 Then
                    Dim r As Byte() = Modbus(b.Take(b.Length - 1).ToArray())
                    If r Is Nothing Then Return Nothing
                    Return Encoding.ASCII.GetBytes(":" & String.Concat(r.Select(Function(x) x.ToString("X2"))) & Lrc(r).ToString("X2") & vbCrLf)
                End If
            End If
            ' Modbus RTU: the bytes, CRC-16 low byte first.
            If Crc16(frame, frame.Length - 2) = frame(frame.Length - 2) + 256 * frame(frame.Length - 1) Then
                Dim r As Byte() = Modbus(frame.Take(frame.Length - 2).ToArray())
                If r Is Nothing Then Return Nothing
                Dim crc As Integer = Crc16(r, r.Length)
                Return r.Concat({CByte(crc And &HFF), CByte(crc >> 8)}).ToArray()
            End If
            Return Nothing
        End Function

        ''' <summary>Answers a Modbus request (station, function, item, word): 03 reads one word, 06 writes one.</summary>
        Private Function Modbus(ByVal q As Byte()) As Byte()
            If q.Length <> 6 OrElse q(0) <> Station Then Return Nothing
            Dim item As String = (q(2) * 256 + q(3)).ToString("X4"), word As Integer = q(4) * 256 + q(5)
            If Not Registers.ContainsKey(item) Then Return {q(0), CByte(q(1) Or &H80), 2}      ' illegal data address
            If q(1) = 6 Then Registers(item) = word : Return q
            If q(1) <> 3 Then Return {q(0), CByte(q(1) Or &H80), 1}                             ' illegal function
            If word <> 1 Then Return {q(0), &H83, 3}                                            ' one word only
            Dim v As Integer = Registers(item) And &HFFFF
            Return {q(0), 3, 2, CByte(v >> 8), CByte(v And &HFF)}
        End Function

        Private Shared Function Setting(ByVal name As String, ByVal byDefault As Integer) As Integer
            Return If(String.IsNullOrEmpty(Environ(name)), byDefault, CInt(Environ(name)))
        End Function

        Private Shared Function Bcc(ByVal text As String) As String
            Return (text.Sum(Function(c) AscW(c)) Mod 256).ToString("X2")
        End Function

        Private Shared Function Lrc(ByVal b As Byte()) As Byte
            Return CByte(-b.Sum(Function(x) CInt(x)) And &HFF)
        End Function

        Private Shared Function Crc16(ByVal b As Byte(), ByVal count As Integer) As Integer
            Dim crc As Integer = &HFFFF
            For i As Integer = 0 To count - 1
                crc = crc Xor b(i)
                For k As Integer = 1 To 8
                    crc = If((crc And 1) = 1, (crc >> 1) Xor &HA001, crc >> 1)
                Next
            Next
            Return crc
        End Function

    End Class

End Namespace
