Option Strict Off

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The start: the port settings Sub Main reads and hands to ACxCom, and ACDR.txt.</summary>
Public Class StartTests

    <Fact>
    Public Sub StartHandsTheStoredPortSettingsToACxCom()
        ' The registry section and ACx_INT are shared between tests, so the assembly turns off
        ' parallel test runs.
        SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Speed", "19200")
        SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "Parity", "ODD")
        SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "strAdr", "07")
        SaveSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M", "T_out", "1500")
        Try
            Program.LoadCommSettings()
        Finally
            ' Finally removes the section even if loading throws, so the second load below finds
            ' nothing stored.
            DeleteSetting("TALVILIO LORBEVIO", "ALTALIX-AC001M")
        End Try
        Assert.Equal(19200, ACx_INT.ACxCom.BaudRate)
        ' The stored "ODD" is expected to come out as Parity 1 with 7 data bits.
        Assert.Equal(1, ACx_INT.ACxCom.Parity)
        Assert.Equal(7, ACx_INT.ACxCom.DataBit)
        Assert.Equal(1500, ACx_INT.ACxCom.TimeOut)
        Assert.Equal(7, ACx_INT.Comno)
        Assert.Equal(1500, ACx_INT.Timeout)
        ' No port value is saved here, so the port is expected to stay COM1.
        Assert.Equal("COM1", ACx_INT.ACxCom.Port)

        ' With nothing stored, the defaults of the communication dialog apply.
        Program.LoadCommSettings()
        Assert.Equal(9600, ACx_INT.ACxCom.BaudRate)
        Assert.Equal(2, ACx_INT.Parity_I)
        Assert.Equal(400, ACx_INT.Timeout)
    End Sub

    <Fact>
    Public Sub ChartSettingsAreReadInTheOrderTheChartWritesThem()
        Dim flno As Integer = FreeFile()
        FileOpen(flno, "ACDR.txt", OpenMode.Output)
        ' Write puts these 13 values into the file in order. The assertions tie positions to
        ' fields: 1st PV, 4th MV2, 5th to 9th the X and Y settings, 11th and 13th the SV and MV2
        ' switches. The 1 and 0 values alternate so a shifted read would be caught.
        For Each v As Integer In {11, 12, 13, 14, 2, 30, 500, -50, 10, 1, 0, 1, 0}
            Write(flno, v)
        Next
        FileClose(flno)
        Try
            Program.LoadChartSettings()
        Finally
            ' Deleting the file in Finally keeps it from staying in the working directory when
            ' loading throws.
            IO.File.Delete("ACDR.txt")
        End Try
        Assert.Equal(11, ACx_INT.Chart_color_PV)
        Assert.Equal(14, ACx_INT.Chart_color_MV2)
        Assert.Equal(2, ACx_INT.Chart_Xmode)
        Assert.Equal(30, ACx_INT.Chart_Xtime)
        Assert.Equal(500, ACx_INT.Chart_YSH)
        Assert.Equal(-50, ACx_INT.Chart_YSL)
        ' The S suffix makes the expected value a Short.
        Assert.Equal(10S, ACx_INT.Chart_Y)
        Assert.Equal(0, ACx_INT.Chart_sw_SV)
        Assert.Equal(0, ACx_INT.Chart_sw_MV2)
    End Sub

End Class
