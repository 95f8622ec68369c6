Option Strict Off
Option Explicit On

Imports ShinkoComm_V100

''' <summary>
''' The start: the port settings from the registry, the splash, the chart settings, then the main
''' window.
''' </summary>
Module Program

    Sub Main()
        Application.EnableVisualStyles()
        LoadCommSettings()
        ShowOpening()
        LoadChartSettings()
        ' Nothing else fills the pages while offline: they are filled once, as SelectDispItem does.
        MainDisp.Show()
        ACx_INT.datachengeflg = True
        MainDisp.SelectDispItem()
        Application.Run(MainDisp)
    End Sub

    ''' <summary>
    ''' Reads the port settings with the keys and defaults of SubDisp_Com's Load, computes Comno,
    ''' Timeout and S_Time as its OK does, and hands them to a new ACxCom.
    ''' </summary>
    Sub LoadCommSettings()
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
        ACx_INT.Comno = Val(ACx_INT.strAdr)
        ACx_INT.Timeout = Val(ACx_INT.T_out)
        ACx_INT.S_Time = Val(ACx_INT.Sendtime)

        ACx_INT.ACxCom = New shkComm
        SetComm()
    End Sub

    ''' <summary>Gives ACxCom the port settings held in ACx_INT, as SubDisp_Com's OK does.</summary>
    Sub SetComm()
        With ACx_INT.ACxCom
            .Port = ACx_INT.Port
            .BaudRate = ACx_INT.Speed
            .Parity = ACx_INT.Parity_I
            .DataBit = ACx_INT.Databit
            .StopBit = ACx_INT.Stopbit
            .TimeOut = ACx_INT.T_out
            .Sendwait = ACx_INT.Sendtime
            .ComMsgCheck = True
        End With
    End Sub

    ''' <summary>
    ''' Shows the splash, checks the controller (standby) meanwhile, and waits until the splash's
    ''' timer hides it. It is never closed: closing asks to exit.
    ''' </summary>
    Sub ShowOpening()
        ACx_INT.StepEnd = False
        ACx_INT.Opencount = 0
        Opening.Show()
        ACx_INT.StandbyCheck()
        Do Until ACx_INT.StepEnd
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Reads ACDR.txt, when it exists, in the order the chart buttons write it.</summary>
    Sub LoadChartSettings()
        If Not IO.File.Exists("ACDR.txt") Then Exit Sub
        Dim flno As Integer = FreeFile()
        FileOpen(flno, "ACDR.txt", OpenMode.Input)
        Input(flno, ACx_INT.Chart_color_PV)
        Input(flno, ACx_INT.Chart_color_SV)
        Input(flno, ACx_INT.Chart_color_MV1)
        Input(flno, ACx_INT.Chart_color_MV2)
        Input(flno, ACx_INT.Chart_Xmode)
        Input(flno, ACx_INT.Chart_Xtime)
        Input(flno, ACx_INT.Chart_YSH)
        Input(flno, ACx_INT.Chart_YSL)
        Input(flno, ACx_INT.Chart_Y)
        Input(flno, ACx_INT.Chart_sw_PV)
        Input(flno, ACx_INT.Chart_sw_SV)
        Input(flno, ACx_INT.Chart_sw_MV1)
        Input(flno, ACx_INT.Chart_sw_MV2)
        FileClose(flno)
    End Sub

End Module
