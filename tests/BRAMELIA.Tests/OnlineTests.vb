Option Strict Off

Imports ShinkoComm_V100

''' <summary>Standby, going online, Upload, Download and an edit sent online, against the controller stand-in.</summary>
Public Class OnlineTests
    Implements IDisposable

    Private ReadOnly form As MainDisp

    Public Sub New()
        Controller.Instance = New Controller()
        Program.LoadCommSettings()
        ACx_INT.Timeout = 30
        Array.Clear(ACx_INT.setdata, 0, ACx_INT.setdata.Length)
        form = Global.BRAMELIA.My.MyProject.Forms.MainDisp
        form.Show()
    End Sub

    ''' <summary>
    ''' The form is disposed first, then the port is closed and the flags reset, so the next test
    ''' starts offline with a fresh controller.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ACx_INT.ACxCom.PortClose()
        ACx_INT.onlineflg = False
        ACx_INT.stanbyflg = False
        ACx_INT.CommState = 0
        ACx_INT.datachengeflg2 = False
        ACx_INT.MonOPUSE = 0
        ACx_INT.MonSETTYPE = 0
        Array.Clear(ACx_INT.setdata, 0, ACx_INT.setdata.Length)
        Controller.Instance = New Controller()
    End Sub

    Private Shared Function Item(ByVal n As Integer) As String
        ' This is the item's address as four upper-case hex digits, which is the key used in
        ' Registers.
        Return ACx_INT.CommandAdr(n).ToString("X4")
    End Function

    ''' <summary>Standby, then Online as the button does it, then the full read it asks for.</summary>
    Friend Shared Sub GoOnline(ByVal form As MainDisp)
        ' StandbyCheck must succeed before the Online click sets onlineflg. CommProc then carries
        ' out the read that going online asks for.
        Assert.True(ACx_INT.StandbyCheck())
        form.Cmd_ONLINE.PerformClick()
        Assert.True(ACx_INT.onlineflg)
        form.CommProc()
    End Sub

    <Fact>
    Public Sub GoingOnlineShowsTheControllersPVAndSV()
        Controller.Instance.Registers(Item(109)) = 251
        Controller.Instance.Registers(Item(112)) = 300
        GoOnline(form)
        For i As Integer = 0 To 12
            form.ReadPara()
        Next
        form.CommProc()
        Assert.Equal("251", form.Lbl_PV.Text)
        Assert.Equal("300", form.Lbl_SV.Text)
        Assert.Equal("OK", form.StatusLabel1.Text)

        ' Offline closes the port: the controller answers no more.
        form.Cmd_ONLINE.PerformClick()
        Assert.False(ACx_INT.onlineflg)
        ' Once offline, a read gets an empty string back because the port is closed.
        Assert.Equal("", ACx_INT.Sendcomm(ACx_INT.strAdr, "", "03", Item(109), "", 1))
    End Sub

    <Fact>
    Public Sub UploadBringsAControllerValueOntoTheWindow()
        GoOnline(form)
        Controller.Instance.Registers(Item(22)) = 150
        Using New Answer(DialogResult.Yes)
            form.Menu_Upload.PerformClick()
        End Using
        ' Answering Yes leaves CommState at 7. The value itself only arrives when CommProc runs,
        ' and the label is checked against MakeTextdata's text for it.
        Assert.Equal(7, ACx_INT.CommState)
        form.CommProc()
        Assert.Equal(150S, ACx_INT.setdata(22))
        Assert.Equal(ACx_INT.MakeTextdata(22), form.Lbl_022.Text)
        Assert.True(form.Timer_Main.Enabled)
    End Sub

    <Fact>
    Public Sub DownloadPutsAnEditedValueIntoTheController()
        ' -40 as an unsigned 16-bit register is 65496, which is &HFFD8, the value checked after
        ' the download.
        ACx_INT.setdata(22) = -40
        ACx_INT.setdata(109) = 999
        Assert.True(ACx_INT.StandbyCheck())
        ' Offline, Download opens the port itself (msg073, then msg074) and goes back offline.
        Using New Answer(DialogResult.Yes)
            form.Menu_Down.PerformClick()
        End Using
        Assert.Equal(9, ACx_INT.CommState)
        form.CommProc()
        Assert.Equal(&HFFD8, Controller.Instance.Registers(Item(22)))
        ' The PV register keeps 253 rather than taking the 999 in setdata(109).
        Assert.Equal(253, Controller.Instance.Registers(Item(109)))
        Assert.False(ACx_INT.onlineflg)
        ' After the download the window is offline again and its Online button and menu are
        ' enabled.
        Assert.False(ACx_INT.DownLoad_flg)
        Assert.True(form.Cmd_ONLINE.Enabled)
        Assert.True(form.Menu_Online.Enabled)
    End Sub

    <Fact>
    Public Sub AnEditMadeOnlineReachesTheController()
        GoOnline(form)
        Using New Answer(DialogResult.OK, Sub(f)
                                               Dim dialog As SettingDisp = f
                                               dialog.DispSetdata.Text = "275"
                                               dialog.OK.PerformClick()
                                           End Sub)
            ' The button's tab page is selected because PerformClick acts only on a shown button.
            form.TabControl2.SelectedTab = form.TabPage5
            form.Cmd_Set022.PerformClick()
        End Using
        form.CommProc()
        Assert.Equal(275S, ACx_INT.setdata(22))
        Assert.Equal(275, Controller.Instance.Registers(Item(22)))

        ' A write the controller refuses gives back the value from before the dialog.
        Controller.Instance.Registers.Remove(Item(22))
        ' This sets up by hand what the dialog leaves behind: setdata2 holds the value from before
        ' the edit, SetNo holds the item and CommState is Sending. With the register removed the
        ' write is refused, and CommProc puts 275 back.
        ACx_INT.setdata2(22) = 275
        ACx_INT.setdata(22) = 300
        ACx_INT.SetNo = 22
        ACx_INT.CommState = CommSubState.Sending
        form.CommProc()
        Assert.Equal(275S, ACx_INT.setdata(22))
    End Sub

    <Fact>
    Public Sub StandbyFailsForAStationTheControllerDoesNotHaveAndOnlineIsRefused()
        ACx_INT.strAdr = "05"
        Assert.False(ACx_INT.StandbyCheck())
        Assert.False(ACx_INT.Comopenflg)
        Using a As New Answer(DialogResult.OK)
            form.Cmd_ONLINE.PerformClick()
            ' The Online click is refused with msg007, which Answer collects instead of showing.
            Assert.Equal({Global.BRAMELIA.My.Resources.msg007}, a.Texts)
        End Using
        Assert.False(ACx_INT.onlineflg)
    End Sub

End Class
