Option Strict Off

''' <summary>
''' The text the main window shows for a setting, the limits the entry dialogs get, and the input
''' range of the sensor type.
''' </summary>
Public Class TextTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Array.Clear(ACx_INT.setdata, 0, ACx_INT.setdata.Length)
        ACx_INT.SetNo = 0
        ACx_INT.ACx_Version = 0
        ACx_INT.High_lim = 0
        ACx_INT.Low_lim = 0
        ACx_INT.DecimalPoint = 0
        ACx_INT.Setdecmflg = False
        ACx_INT.Nowsetdata = 0
    End Sub

    Private Shared Function Caption(ByVal no As Integer) As String
        Return Global.BRAMELIA.My.Resources.Resources.ResourceManager.GetString("msg" & CStr(no))
    End Function

    <Fact>
    Public Sub NumberShowsTheDecimalPointOfTheInputType()
        ACx_INT.setdata(22) = 1234
        ' DC input: as many decimals as setdata(24) says, 4 for any value above 3.
        ACx_INT.setdata(21) = 34
        ACx_INT.setdata(24) = 2
        Assert.Equal("12.34", ACx_INT.MakeTextdata(22))
        ACx_INT.setdata(24) = 7
        Assert.Equal("0.1234", ACx_INT.MakeTextdata(22))
        ' A type shown in tenths, and a whole-degree type.
        ACx_INT.setdata(21) = 18
        ACx_INT.setdata(23) = -55
        Assert.Equal("-5.5", ACx_INT.MakeTextdata(23))
        ACx_INT.setdata(21) = 0
        Assert.Equal("1234", ACx_INT.MakeTextdata(22))
        ' An item in % keeps its tenths whatever the input.
        ACx_INT.setdata(101) = 505
        Assert.Equal("50.5", ACx_INT.MakeTextdata(101))
    End Sub

    <Fact>
    Public Sub TimeShowsAsMinutesAndSeconds()
        ACx_INT.setdata(74) = 125
        ACx_INT.setdata(306) = 5999
        Assert.Equal("02:05", ACx_INT.MakeTextdata(74))
        Assert.Equal("99:59", ACx_INT.MakeTextdata(306))
    End Sub

    <Fact>
    Public Sub ChoiceShowsTheCaptionSelectDispNumbers()
        ACx_INT.setdata(24) = 2
        Assert.Equal(Caption(197), ACx_INT.MakeTextdata(24))
        ACx_INT.setdata(21) = 43
        Assert.Equal(Caption(343), ACx_INT.MakeTextdata(21))
        ' Option 14 of items 40-43 (version 3) reads msg190; item 359 counts downward.
        ACx_INT.ACx_Version = 3
        ACx_INT.setdata(40) = 14
        Assert.Equal(Caption(190), ACx_INT.MakeTextdata(40))
        ACx_INT.setdata(359) = 1
        Assert.Equal(Caption(290), ACx_INT.MakeTextdata(359))
        ' A value SelectDisp has no option for shows as the number.
        ACx_INT.setdata(24) = 9
        Assert.Equal("9", ACx_INT.MakeTextdata(24))
    End Sub

    <Fact>
    Public Sub InitSetdataGivesTheDialogItsValueAndLimits()
        ' In the PV unit: the input range and decimals.
        ACx_INT.setdata(21) = 34
        ACx_INT.setdata(24) = 1
        ACx_INT.setdata(22) = 500
        ACx_INT.SetNo = 22
        ACx_INT.init_setdata(ACx_INT.MakeTextdata(22))
        Assert.Equal(500, ACx_INT.Nowsetdata)
        Assert.Equal(-1999, ACx_INT.Low_lim)
        Assert.Equal(9999, ACx_INT.High_lim)
        Assert.True(ACx_INT.Setdecmflg)
        Assert.Equal(1, ACx_INT.DecimalPoint)
        ' A proportional band runs from 0 to the span of the input.
        ACx_INT.setdata(21) = 0
        ACx_INT.SetNo = 327
        ACx_INT.init_setdata("")
        Assert.Equal(0, ACx_INT.Low_lim)
        Assert.Equal(1570, ACx_INT.High_lim)
        Assert.False(ACx_INT.Setdecmflg)
        ' A choice: 0 to the last option; a time: 00:00 to 99:59 in seconds.
        ACx_INT.SetNo = 24
        ACx_INT.init_setdata("")
        Assert.Equal(0, ACx_INT.Low_lim)
        Assert.Equal(4, ACx_INT.High_lim)
        ACx_INT.SetNo = 75
        ACx_INT.init_setdata("")
        Assert.Equal(0, ACx_INT.Low_lim)
        Assert.Equal(5999, ACx_INT.High_lim)
    End Sub

    <Fact>
    Public Sub SensorRangeFollowsTheInputTypeAndFitsAShort()
        ACx_INT.setdata(21) = 0
        ACx_INT.Limitchk_sensor()
        Assert.Equal(-200, ACx_INT.Low_lim)
        Assert.Equal(1370, ACx_INT.High_lim)
        ' The same inputs in °F, whole and in tenths.
        ACx_INT.setdata(21) = 17
        ACx_INT.Limitchk_sensor()
        Assert.Equal(-328, ACx_INT.Low_lim)
        Assert.Equal(2498, ACx_INT.High_lim)
        ACx_INT.setdata(21) = 18
        ACx_INT.Limitchk_sensor()
        Assert.Equal(-3278, ACx_INT.Low_lim)
        Assert.Equal(7520, ACx_INT.High_lim)
        ' SelectDisp stores the limits and their span as Short (SelectDisp's Button1_Click).
        For t As Short = 0 To 43
            ACx_INT.setdata(21) = t
            ACx_INT.Limitchk_sensor()
            Assert.True(ACx_INT.Low_lim < ACx_INT.High_lim, "type " & t)
            Assert.True(ACx_INT.High_lim - ACx_INT.Low_lim <= Short.MaxValue, "type " & t)
        Next t
    End Sub

End Class
