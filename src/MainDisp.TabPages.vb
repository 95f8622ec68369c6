' Builds a timestamped CSV log path, runs the periodic data-read and chart-logging timers, and
' shows or hides the pages of TabControl3 based on four setting flags. Each timer handler acts
' only while its ACx_INT flag is set, and it sets ACx_INT.ACxCom.EventsCheck after its work.
' MemorySet counts the flags and passes the resulting visibility to TabPageManager. TabPageManager
' keeps every page it saw at construction and rebuilds the control's page list in that order
' whenever a page's visibility changes. Tab captions are written after visibility is settled, by
' position among the pages then shown.
Imports ShinkoComm.ACxComFuncs
Imports System.IO.Ports
Imports System.IO
Imports Microsoft.VisualBasic.FileSystem


Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    '****************************************************
    '              LOGパスの設定
    '****************************************************
    Public Function Makelogname() As String
        Dim Path, Name As String

        ' Building the name also records the startup folder in shared state, so callers get this
        ' side effect.
        ACx_INT.path = System.Windows.Forms.Application.StartupPath

        'ドライブとパスを変更
        ' Only where paths carry a drive letter (C:\); under Mono on Linux ChDrive throws on "/".
        If IO.Path.VolumeSeparatorChar <> IO.Path.DirectorySeparatorChar Then ChDrive(My.Application.Info.DirectoryPath)  'ドライブを変更 
        ' ChDir changes the process-wide current directory, so any relative path resolved later in
        ' the process starts from the application folder.
        ChDir(My.Application.Info.DirectoryPath)    'パスを変更

        'パス名作成
        Path = My.Application.Info.DirectoryPath & "\Logging\"
        ' Fields are not zero-padded, so 9:07:02 on day 5 of month 3 gives "..._3_5_9_7_2.csv".
        ' Names do not sort by time, and two calls in the same second return the same name.
        ' The clock is read once, so all six fields come from the same instant.
        Dim t As Date = Now
        Name = Path & t.Year & "_" & t.Month & "_" & t.Day & "_" & t.Hour & "_" & t.Minute & "_" & t.Second & ".csv"

        ' Only the name is returned; neither the Logging folder nor the file is created here.
        Return (Name)

    End Function

    '***********************************************************
    'タイマーイベント
    '***********************************************************
    Private Sub Timer_Main_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Main.Tick
        'データ読込み
        If ACx_INT.onlineflg = True Then
            ' ReadPara runs on every tick while online, and SelectDispItem runs on that tick only
            ' when Buttonflg is also set.
            ReadPara()
            'display item select
            If ACx_INT.Buttonflg = True Then
                SelectDispItem()
            End If

            ' The flag is raised only on ticks where the online work ran; offline ticks leave it
            ' untouched.
            ACx_INT.ACxCom.EventsCheck = True
        End If

    End Sub

    ''' <summary>
    ''' Derives how many pages of TabControl3 to show from flags setdata(40) to setdata(43), each
    ''' counting only when it equals exactly 1.
    ''' </summary>
    Public Sub MemorySet()
        ' Resetting first makes the count fresh on every call, so EIMemory always ends between 0
        ' and 4.
        ACx_INT.EIMemory = 0
        If ACx_INT.setdata(40) = 1 Then
            ACx_INT.EIMemory += 1
        End If

        If ACx_INT.setdata(41) = 1 Then
            ACx_INT.EIMemory += 1
        End If

        If ACx_INT.setdata(42) = 1 Then
            ACx_INT.EIMemory += 1
        End If

        If ACx_INT.setdata(43) = 1 Then
            ACx_INT.EIMemory += 1
        End If

        ' The count chooses the pages, not which flags are set. For example, flags 0,1,0,0 give 1
        ' and still show YOKOKUMENU.
        Select Case ACx_INT.EIMemory
            ' With no flags set, the whole control is hidden along with its pages, and captions
            ' are left as they were.
            Case 0
                Me.TabControl3.Visible = False
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.YOKOKUMENU, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU1, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU2, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.RENDO, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMMENU, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMHISTORY, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU1, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU2, False)

            Case 1
                Me.TabControl3.Visible = True
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.YOKOKUMENU, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU1, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU2, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.RENDO, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMMENU, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMHISTORY, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU1, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU2, False)

                ' TabPages(n) counts only the pages currently in the control. Each case shows a
                ' leading run of the enum order, so position n is page n here.
                Me.TabControl3.TabPages(0).Text = My.Resources.msg876

            Case 2
                Me.TabControl3.Visible = True
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.YOKOKUMENU, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU1, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU2, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.RENDO, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMMENU, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMHISTORY, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU1, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU2, False)

                Me.TabControl3.TabPages(0).Text = My.Resources.msg876
                Me.TabControl3.TabPages(1).Text = My.Resources.msg877

            ' Example: flags 1,0,1,1 give 3, so pages 0 to 3 are shown and captioned msg876 to
            ' msg879.
            Case 3
                Me.TabControl3.Visible = True
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.YOKOKUMENU, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU1, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU2, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.RENDO, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMMENU, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMHISTORY, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU1, False)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU2, False)

                Me.TabControl3.TabPages(0).Text = My.Resources.msg876
                Me.TabControl3.TabPages(1).Text = My.Resources.msg877
                Me.TabControl3.TabPages(2).Text = My.Resources.msg878
                Me.TabControl3.TabPages(3).Text = My.Resources.msg879

            Case 4
                Me.TabControl3.Visible = True
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.YOKOKUMENU, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU1, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.SETTEIMENU2, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.RENDO, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMMENU, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.ALARMHISTORY, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU1, True)
                _tabPageManager.ChangeTabPageVisible(TabPageINDEX.DATAMENU2, True)

                Me.TabControl3.TabPages(0).Text = My.Resources.msg876
                Me.TabControl3.TabPages(1).Text = My.Resources.msg877
                Me.TabControl3.TabPages(2).Text = My.Resources.msg878
                Me.TabControl3.TabPages(3).Text = My.Resources.msg879
                Me.TabControl3.TabPages(4).Text = My.Resources.msg880
                Me.TabControl3.TabPages(5).Text = My.Resources.msg881
                Me.TabControl3.TabPages(6).Text = My.Resources.msg882
                Me.TabControl3.TabPages(7).Text = My.Resources.msg883

        End Select

    End Sub

    ''' <summary>
    ''' Logs chart data on each tick only while ChartStartflg is set, then raises EventsCheck just
    ''' as the main timer does.
    ''' </summary>
    Private Sub Timer_Chart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Chart.Tick
        'グラフ用データ取り込み
        If ACx_INT.ChartStartflg = True Then

            Chart_Logging()
            ACx_INT.ACxCom.EventsCheck = True
        End If

    End Sub

    ' Page indexes of TabControl3 (Tab01 to Tab08 in the order they are added)
    Public Enum TabPageINDEX
        YOKOKUMENU = 0
        SETTEIMENU1 = 1
        SETTEIMENU2 = 2
        RENDO = 3
        ALARMMENU = 4
        ALARMHISTORY = 5
        DATAMENU1 = 6
        DATAMENU2 = 7
    End Enum

    ''' <summary>
    ''' Hides a tab page by removing it from the control and later re-adding it, while keeping each
    ''' page's original position.
    ''' </summary>
    Public Class TabPageManager
        ''' <summary>
        ''' This is a snapshot of the control's pages at construction; enum values in TabPageINDEX
        ''' index this array, not the control's current list.
        ''' </summary>
        Private _tabPageInfos As TabPageInfo() = Nothing
        Private _tabControl As TabControl = Nothing

        Private Class TabPageInfo
            Public TabPage As TabPage
            Public Visible As Boolean

            Public Sub New(page As TabPage, v As Boolean)
                TabPage = page
                Visible = v
            End Sub
        End Class

        Public Sub New(crl As TabControl)
            Dim i As Integer

            _tabControl = crl

            ' With zero pages this gives an empty array, and any later index then throws.
            ReDim _tabPageInfos(_tabControl.TabPages.Count - 1)
            For i = 0 To _tabControl.TabPages.Count - 1
                ' Every page starts out marked visible, which matches the control as it is at
                ' construction.
                _tabPageInfos(i) = New TabPageInfo(_tabControl.TabPages(i), True)
            Next
        End Sub

        Public Sub ChangeTabPageVisible(ByVal index As Integer, v As Boolean)
            Dim i As Integer

            ' Returning when nothing changes avoids clearing and re-adding every page, which
            ' matters because MemorySet repeats the same settings on each call.
            If _tabPageInfos(index).Visible = v Then Return

            _tabPageInfos(index).Visible = v

            _tabControl.SuspendLayout()

            ' Clear removes every page, including any page added to the control after
            ' construction, so only snapshot pages come back. They return in snapshot order no
            ' matter which order the visibility calls came in.
            _tabControl.TabPages.Clear()
            For i = 0 To _tabPageInfos.Length - 1
                If _tabPageInfos(i).Visible = True Then
                    _tabControl.TabPages.Add(_tabPageInfos(i).TabPage)
                End If
            Next

            ' Suspend and resume wrap the rebuild so that layout is done once rather than once for
            ' each page added.
            _tabControl.ResumeLayout()
        End Sub

    End Class

End Class
