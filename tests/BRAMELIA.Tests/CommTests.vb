Option Strict Off

Imports ShinkoComm_V100

''' <summary>Sendcomm, ReadDataSet, CommandNo and CommandAdr against the controller stand-in.</summary>
Public Class CommTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures the Timeout that was in
    ''' force before the constructor sets 30, and Dispose puts it back.
    ''' </summary>
    Private ReadOnly m_Timeout As Integer = ACx_INT.Timeout

    Public Sub New()
        Controller.Instance = New Controller()
        ACx_INT.ACxCom = New shkComm()
        ACx_INT.ACxCom.PortOpen()
        ACx_INT.strAdr = "00"
        ACx_INT.Timeout = 30
    End Sub

    ''' <summary>
    ''' Protocol goes back to "0" because the theory changes it, so the next test starts in protocol
    ''' 0 whichever case ran last.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ACx_INT.ACxCom.PortClose()
        ACx_INT.Protocol = "0"
        ACx_INT.strAdr = "00"
        ACx_INT.Timeout = m_Timeout
        Controller.Instance = New Controller()
    End Sub

    ''' <summary>The answer code as ReadPara and ReadPID take it out of the reply.</summary>
    Private Shared Function Code(ByVal reply As String) As String
        ' In protocol "0" the code is the reply's first character, ACK ChrW(6) or NAK ChrW(21).
        ' Otherwise it is two characters: from position 4 in protocol "1" and from position 3 in
        ' any other. A refusal is the function code with &H80 added, so 03 becomes 83 and 06
        ' becomes 86.
        Return If(ACx_INT.Protocol = "0", Mid(reply, 1, 1), Mid(reply, If(ACx_INT.Protocol = "1", 4, 3), 2))
    End Function

    Private Shared Function Read(ByVal item As String) As String
        Return ACx_INT.Sendcomm(ACx_INT.strAdr, "", "03", item, "", 3)
    End Function

    <Theory>
    <InlineData("0", ChrW(6) & "", ChrW(6) & "", ChrW(21) & "", ChrW(21) & "")>
    <InlineData("1", "03", "06", "83", "86")>
    <InlineData("2", "03", "06", "83", "86")>
    Public Sub ReadsWritesAndRefusalsInEachProtocol(protocol As String, readOk As String, writeOk As String, readNo As String, writeNo As String)
        ACx_INT.Protocol = protocol
        ' &HFFCE is 65486, which is -50 as a signed 16-bit value, and that is what setdata(109)
        ' must hold. The first read takes its item from characters 5 to 8 of CommandNo(109).
        Controller.Instance.Registers("0A00") = &HFFCE                  ' PV -5.0

        Dim reply As String = Read(Mid(ACx_INT.CommandNo(109), 5, 4))
        Assert.Equal(readOk, Code(reply))
        ACx_INT.ReadDataSet(reply, 109)
        Assert.Equal(-50S, ACx_INT.setdata(109))
        ' The number given to ReadDataSet decides where the value goes: 115 lands in MonSTATUS1,
        ' not in setdata.
        ACx_INT.ReadDataSet(Read("0A06"), 115)
        Assert.Equal(1S, ACx_INT.MonSTATUS1)
        ACx_INT.ReadDataSet(Read(ACx_INT.CommandAdr(110).ToString("X4")), 110)
        Assert.Equal(456, ACx_INT.MonMV1)

        ' Hex gives no leading zeros, so prefixing "0000" and keeping the right four characters
        ' pads it the same way ToString("X4") does above.
        Dim item As String = Right("0000" & Hex(ACx_INT.CommandAdr(108)), 4)
        Assert.Equal(writeOk, Code(ACx_INT.Sendcomm(ACx_INT.strAdr, "", "06", item, "0001", 3)))
        Assert.Equal(1, Controller.Instance.Registers(item))

        ' Refused: an item the controller has no register for.
        Assert.Equal(readNo, Code(Read("FFFF")))
        ' "FFFF" has no register, so both the read and the write come back refused rather than
        ' with no reply.
        Assert.Equal(writeNo, Code(ACx_INT.Sendcomm(ACx_INT.strAdr, "", "06", "FFFF", "0001", 3)))

        ' No reply: another station, other port settings, the port closed.
        Assert.Equal("", ACx_INT.Sendcomm("05", "", "03", "0A00", "", 3))
        ' The baud rate is set back before the port is closed, so the last empty reply comes from
        ' the closed port alone.
        ACx_INT.ACxCom.BaudRate = 19200
        Assert.Equal("", Read("0A00"))
        ACx_INT.ACxCom.BaudRate = 9600
        ACx_INT.ACxCom.PortClose()
        Assert.Equal("", Read("0A00"))
    End Sub

    <Fact>
    Public Sub CommandTablesAgreeAndTheControllerHoldsEveryItem()
        Assert.Equal("0A06", Mid(ACx_INT.CommandNo(115), 5, 4))
        For n As Integer = 12 To 359
            Assert.Equal(12, Len(ACx_INT.CommandNo(n)))
            Assert.Equal(Right("0000" & Hex(ACx_INT.CommandAdr(n)), 4), Mid(ACx_INT.CommandNo(n), 5, 4))
            Assert.True(Controller.Instance.Registers.ContainsKey(Mid(ACx_INT.CommandNo(n), 5, 4)))
        Next
        Assert.True(Controller.Instance.Registers.ContainsKey(ACx_INT.ItemOPUSE))
        Assert.True(Controller.Instance.Registers.ContainsKey(ACx_INT.ItemSETTYPE))
        Assert.True(Controller.Instance.Registers(ACx_INT.CommandAdr(120).ToString("X4")) >= 270)
    End Sub

End Class
