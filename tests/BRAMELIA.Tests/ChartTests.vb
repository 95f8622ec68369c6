' Drives the main window's trend chart through its default instance: starting and stopping, the Y
' scale saved to ACDR.txt, the CSV log, and the screen capture that PrintForm prints. Each test
' goes online through OnlineTests.GoOnline where it needs to. That call talks through a new
' shkComm to Controller.Instance, whose registers supply the values that are logged. Answer closes
' message boxes or fills dialogs opened by a click. Each test's Finally calls Reset, so the shared
' flags, chart settings, controller and ACDR.txt go back to their starting state even when an
' assertion fails.
Option Strict Off

Imports ShinkoComm_V100
Imports Microsoft.VisualBasic.PowerPacks.Printing

''' <summary>The trend chart of the main window: start and stop, its settings in ACDR.txt, the CSV log, the print.</summary>
Public Class ChartTests

    ''' <summary>Closes the window and the port and puts back the flags, chart settings, controller and ACDR.txt that a test changed.</summary>
    Private Shared Sub Reset(ByVal form As MainDisp)
        ' Disposing the default instance makes the next My.Forms.MainDisp access build a new
        ' window. The new Controller puts every register back to its constructor value, PV 253
        ' among them.
        form.Dispose()
        If ACx_INT.ACxCom IsNot Nothing Then ACx_INT.ACxCom.PortClose()
        ACx_INT.onlineflg = False
        ACx_INT.stanbyflg = False
        ACx_INT.Comopenflg = False
        ACx_INT.ChartStartflg = False
        ACx_INT.LogStartflg = False
        ACx_INT.CommState = 0
        ACx_INT.Chart_YSH = 400
        ACx_INT.Chart_sw_PV = 1
        ACx_INT.Chart_sw_SV = 1
        ACx_INT.Chart_sw_MV1 = 0
        Controller.Instance = New Controller()
        IO.File.Delete("ACDR.txt")
    End Sub

    <Fact>
    Public Sub ChartStartsOnlyWithATraceSwitchedOnAndStops()
        Dim form As MainDisp = Global.BRAMELIA.My.MyProject.Forms.MainDisp
        Try
            form.Show()
            form.TabControl1.SelectedTab = form.TabPage3
            ACx_INT.ACxCom = New shkComm()
            OnlineTests.GoOnline(form)
            form.CheckBox1.Checked = False
            form.CheckBox2.Checked = False
            form.CheckBox3.Checked = False
            Using a As New Answer(DialogResult.OK)
                form.Cmd_Start1.PerformClick()
                ' With all three trace boxes cleared, Start shows only msg116, which Answer closes
                ' with OK. The chart flag stays off.
                Assert.Equal({Global.BRAMELIA.My.Resources.msg116}, a.Texts)
            End Using
            Assert.False(ACx_INT.ChartStartflg)

            ' Online > Trace adds the switches up as Start does: PV alone starts the chart.
            form.CheckBox1.Checked = True
            form.Menu_Trace.PerformClick()
            Assert.True(ACx_INT.ChartStartflg)
            Assert.True(form.Timer_Chart.Enabled)

            form.Cmd_Start2.PerformClick()
            Assert.False(ACx_INT.ChartStartflg)
            Assert.False(form.Timer_Chart.Enabled)
            Assert.True(form.Cmd_Start1.Enabled)
        Finally
            Reset(form)
        End Try
    End Sub

    <Fact>
    Public Sub ScaleChangeSurvivesARestartThroughACDR()
        Dim form As MainDisp = Global.BRAMELIA.My.MyProject.Forms.MainDisp
        Try
            form.Show()
            form.TabControl1.SelectedTab = form.TabPage3
            ' Cmd_SH opens SettingDisp1. The handler types 500 and presses OK, which writes the
            ' scale to ACDR.txt.
            Using a As New Answer(DialogResult.OK, Sub(f)
                                                       Dim d As SettingDisp1 = f
                                                       d.DispSetdata.Text = "500"
                                                       d.OK.PerformClick()
                                                   End Sub)
                form.Cmd_SH.PerformClick()
            End Using
            ' Chart_YSH is set back to 400 before the load, so reading 500 afterwards can only
            ' come from the file.
            ACx_INT.Chart_YSH = 400
            Program.LoadChartSettings()
            Assert.Equal(500, ACx_INT.Chart_YSH)
        Finally
            Reset(form)
        End Try
    End Sub

    <Fact>
    Public Sub TraceTickLogsTimeAndMonitoredValuesToCsv()
        Dim form As MainDisp = Global.BRAMELIA.My.MyProject.Forms.MainDisp
        Dim logFile As String = "", secondLog As String = ""
        Try
            ' The log is written under Logging beside the program, so the folder must exist first.
            IO.Directory.CreateDirectory(IO.Path.Combine(My.Application.Info.DirectoryPath, "Logging"))
            form.Show()
            form.TabControl1.SelectedTab = form.TabPage3
            form.CheckBox1.Checked = True
            form.CheckBox2.Checked = True
            form.CheckBox3.Checked = False
            ACx_INT.ACxCom = New shkComm()
            OnlineTests.GoOnline(form)
            form.Cmd_Start1.PerformClick()
            form.Chart_Logging()
            ' Label7 shows the path of the log file in use.
            logFile = form.Label7.Text
            Dim lines As String() = IO.File.ReadAllLines(logFile)
            Assert.Equal("""Date"",""Time"",""PV"",""SV""", lines(1))
            Dim fields As String() = lines(2).Split(","c)
            Assert.True(IsDate(fields(1).Trim(""""c)), lines(2))
            ' With PV and SV checked and MV1 cleared, the columns after Date and Time are PV
            ' (setting 109) and SV (112), each quoted.
            Assert.Equal({"""" & ACx_INT.MakeTextdata(109) & """", """" & ACx_INT.MakeTextdata(112) & """"}, fields.Skip(2))
            Assert.Equal("253", ACx_INT.MakeTextdata(109))

            ' Stopped and started again from Online > Trace a second later: a log file of its own.
            form.Menu_Trace.PerformClick()
            ' Waiting 1100 ms puts the second start in a later second than the first, and the test
            ' relies on that to see a different file name.
            Threading.Thread.Sleep(1100)
            form.Menu_Trace.PerformClick()
            form.Chart_Logging()
            secondLog = form.Label7.Text
            Assert.NotEqual(logFile, secondLog)
            Assert.Equal("""Date"",""Time"",""PV"",""SV""", IO.File.ReadAllLines(secondLog)(1))

            ' A due time that wrapped past midnight and whose second was missed logs once the day
            ' has turned (addtim a little behind the clock, timeflg2 still set).
            ACx_INT.addtim = Now.Hour * 3600 + Now.Minute * 60 + Now.Second - 2
            ACx_INT.timeflg2 = True
            form.Chart_Logging()
            ' The first two lines of the file plus the row from the previous Chart_Logging and
            ' this one make 4 lines.
            Assert.Equal(4, IO.File.ReadAllLines(secondLog).Length)
        Finally
            Reset(form)
            ' An empty path means that log was never created, so there is nothing to delete.
            If logFile <> "" Then IO.File.Delete(logFile)
            If secondLog <> "" AndAlso secondLog <> logFile Then IO.File.Delete(secondLog)
        End Try
    End Sub

    <Fact>
    Public Sub PrintStandInRendersTheWindowsClientArea()
        Dim form As MainDisp = Global.BRAMELIA.My.MyProject.Forms.MainDisp
        Try
            form.Show()
            form.TabControl1.SelectedTab = form.TabPage3
            ' Refresh and DoEvents let the window paint first, because Capture copies what is on
            ' the screen.
            form.Refresh()
            Application.DoEvents()
            Using page As Bitmap = PrintForm.Capture(form)
                Assert.Equal(form.ClientSize, page.Size)
                ' A bare spot of the white chart canvas, and the window's own background.
                Dim canvas As Point = form.PointToClient(form.PictureBox1.PointToScreen(New Point(35, 12)))
                Assert.Equal(Color.White.ToArgb(), page.GetPixel(canvas.X, canvas.Y).ToArgb())
                ' The spot 10 pixels below GroupBox1 shows the form's own background colour.
                Assert.Equal(form.BackColor.ToArgb(), page.GetPixel(form.GroupBox1.Left + 10, form.GroupBox1.Bottom + 10).ToArgb())
            End Using
        Finally
            Reset(form)
        End Try
    End Sub

End Class
