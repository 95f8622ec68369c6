Option Strict Off

Imports System.Reflection

''' <summary>
''' Editing offline through the main window: a parameter button opens its dialog and OK stores the
''' value and shows it; File > Save and File > Load; Settings > Change.
''' </summary>
Public Class EditTests
    Implements IDisposable

    ' The default instance, which the dialogs refresh (MainDisp.SelectDispItem()).
    Private ReadOnly form As MainDisp = Global.BRAMELIA.My.MyProject.Forms.MainDisp

    Public Sub New()
        If ACx_INT.ACxCom Is Nothing Then ACx_INT.ACxCom = New ShinkoComm_V100.shkComm
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Array.Clear(ACx_INT.setdata, 0, ACx_INT.setdata.Length)
        Array.Clear(ACx_INT.setdata2, 0, ACx_INT.setdata2.Length)
        ACx_INT.MonOPUSE = 0
        ACx_INT.MonSETTYPE = 0
        ACx_INT.ACx_Version = 0
        ACx_INT.SetNo = 0
        ACx_INT.datachengeflg = False
        ACx_INT.datachengeflg2 = False
        ACx_INT.TypeChangeflg = False
        ACx_INT.MonVERSION = 0
    End Sub

    Private Shared Function Msg(ByVal no As Integer) As String
        Return Global.BRAMELIA.My.Resources.Resources.ResourceManager.GetString("msg" & Format(no, "000"))
    End Function

    ''' <summary>Clicks a button of the main window, on whichever page it is (PerformClick needs it shown).</summary>
    Private Shared Sub Click(ByVal button As Button)
        GetType(Button).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(button, {EventArgs.Empty})
    End Sub

    ''' <summary>Presses a key in a dialog's entry box; gives whether the handler kept it from the box.</summary>
    Private Shared Function KeyHandled(ByVal box As TextBox, ByVal key As Char) As Boolean
        Dim args As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {args})
        Return args.Handled
    End Function

    ''' <summary>Answers Mono's file dialog: the path typed as the file name, then Open or Save.</summary>
    Private Shared Sub ChooseFile(ByVal dialog As Form, ByVal path As String)
        dialog.Controls.OfType(Of ComboBox)().Single(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        dialog.AcceptButton.PerformClick()
    End Sub

    <Fact>
    Public Sub NumberEnteredInSettingDispReachesSetdataAndTheLabel()
        ' Item 22 in the PV unit of type K (-200 to 1370); display range 0 (setdata(84)), so 85
        ' follows it; 79, the step slot and 318 are above it and come down to it.
        ACx_INT.setdata(84) = 0
        ACx_INT.setdata(79) = 500
        ACx_INT.setdata(123) = 500
        ACx_INT.setdata(318) = 500
        Dim shown As String = ""
        Dim pointsHandled As String = ""
        Using a As New Answer(DialogResult.OK, Sub(f)
                                                   Dim d As SettingDisp = f
                                                   shown = d.Label2.Text & " | " & d.Label4.Text
                                                   d.Button3.PerformClick() : d.Button10.PerformClick() : d.Button10.PerformClick()
                                                   ' A point typed on the keyboard goes into the box; a second one does not.
                                                   pointsHandled = KeyHandled(d.DispSetdata, "."c) & " " & KeyHandled(d.DispSetdata, "."c)
                                                   d.OK.PerformClick()
                                               End Sub)
            Click(form.Cmd_Set022)
            Assert.Empty(a.Texts)
        End Using
        Assert.Equal("0 | -200 to 1370", shown)
        Assert.Equal("False True", pointsHandled)
        Assert.Equal(300, ACx_INT.setdata(22))
        For Each n As Integer In {81, 85, 79, 123, 318}
            Assert.True(ACx_INT.setdata(n) = 300, "setdata(" & n & ") = " & ACx_INT.setdata(n))
        Next n
        Assert.Equal("300", form.Lbl_022.Text)
        Assert.Equal("300", form.Lbl_081.Text)
        ' setdata(319) is 0: item 31 stands in for 12 and 16 to 20, and is flagged as shown.
        Assert.True(ACx_INT.VisibleSet(31))

        ' 2000 is above the input range: refused with msg025, the dialog stays open until Cancel.
        Using a As New Answer(DialogResult.OK, Sub(f)
                                                   Dim d As SettingDisp = f
                                                   d.Button2.PerformClick() : d.Button10.PerformClick() : d.Button10.PerformClick() : d.Button10.PerformClick()
                                                   d.OK.PerformClick()
                                                   d.Cancel.PerformClick()
                                               End Sub)
            Click(form.Cmd_Set022)
            Assert.Equal({Msg(25)}, a.Texts)
        End Using
        Assert.Equal(300, ACx_INT.setdata(22))
        Assert.Equal(300, ACx_INT.setdata(81))
        Assert.Equal("300", form.Lbl_022.Text)
    End Sub

    <Fact>
    Public Sub ChoiceInSelectDispReachesSetdataAndTheLabel()
        ' The input type: option 2 (J, -200 to 1000) sets the limits 22/23 and 81/82 to its range.
        Dim current As Boolean
        Using a As New Answer(DialogResult.OK, Sub(f)
                                                   Dim d As SelectDisp = f
                                                   current = d.MyRadioButtones(0).Checked
                                                   d.MyRadioButtones(2).Checked = True
                                                   d.Button1.PerformClick()
                                               End Sub)
            Click(form.Cmd_Set021)
        End Using
        Assert.True(current)
        Assert.Equal(2, ACx_INT.setdata(21))
        Assert.Equal({1000S, -200S}, {ACx_INT.setdata(22), ACx_INT.setdata(23)})
        Assert.Equal({1000S, -200S}, {ACx_INT.setdata(81), ACx_INT.setdata(82)})
        Assert.Equal(Msg(302), form.Lbl_021.Text)
        Assert.Equal("1000", form.Lbl_022.Text)
    End Sub

    <Fact>
    Public Sub TimeInSettingTimeReachesSetdataAndTheStepPage()
        ' The program mode (setdata(76) = 1) fills the step pages; 124 is step 1's time.
        ACx_INT.setdata(76) = 1
        ACx_INT.setdata(124) = 65
        Dim shown As String = ""
        Using a As New Answer(DialogResult.OK, Sub(f)
                                                   Dim d As SettingTime = f
                                                   shown = d.Label2.Text
                                                   d.Text_Time1.Text = "2"
                                                   d.Text_Time2.Text = "5"
                                                   d.OK.PerformClick()
                                               End Sub)
            Click(form.Cmd_PSet124)
        End Using
        Assert.Equal("01:05", shown)
        Assert.Equal(125, ACx_INT.setdata(124))
        Assert.Equal("02:05", form.Lbl_P124.Text)
    End Sub

    <Fact>
    Public Sub ValueInManualSettingReachesSetdataAndTheLabel()
        ' Item 101, in % with one decimal: "50.5" is kept as 505.
        Dim shown As String = ""
        Dim secondPointHandled As Boolean
        Using a As New Answer(DialogResult.OK, Sub(f)
                                                   Dim d As ManualSetting = f
                                                   shown = d.Label2.Text & " | " & d.Label4.Text
                                                   d.Button5.PerformClick() : d.Button10.PerformClick() : d.Button13.PerformClick() : d.Button5.PerformClick()
                                                   secondPointHandled = KeyHandled(d.DispSetdata, "."c)
                                                   d.OK.PerformClick()
                                               End Sub)
            Click(form.Cmd_Set101)
            Assert.Empty(a.Texts)
        End Using
        Assert.Equal("0.0 | -5.0 to 105.0", shown)
        Assert.True(secondPointHandled)
        Assert.Equal(505, ACx_INT.setdata(101))
        Assert.Equal("50.5", form.Lbl_101.Text)

        ' A point typed, then Cancel or the close box (Close()): the next entry, typed on the
        ' keyboard, keeps its point.
        For Each byCloseBox As Boolean In {False, True}
            ACx_INT.setdata(101) = 0
            Using a As New Answer(DialogResult.OK, Sub(f)
                                                       Dim d As ManualSetting = f
                                                       KeyHandled(d.DispSetdata, "."c)
                                                       If byCloseBox Then d.Close() Else d.Cancel.PerformClick()
                                                   End Sub)
                Click(form.Cmd_Set101)
            End Using
            Using a As New Answer(DialogResult.OK, Sub(f)
                                                       Dim d As ManualSetting = f
                                                       For Each key As Char In "50.0"
                                                           If Not KeyHandled(d.DispSetdata, key) Then d.DispSetdata.AppendText(key)
                                                       Next key
                                                       d.OK.PerformClick()
                                                       d.Close() ' a refused entry leaves it open
                                                   End Sub)
                Click(form.Cmd_Set101)
                Assert.Empty(a.Texts)
            End Using
            Assert.True(ACx_INT.setdata(101) = 500, "closed by its close box: " & byCloseBox)
        Next byCloseBox
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackTheSameValues()
        ' In standby, as the start leaves it: the controller's option word &H100, setting type &H10
        ' and version 270, so 347 values, 12 to 359 without 358, then MonOPUSE and MonSETTYPE.
        ShinkoComm_V100.Controller.Instance = New ShinkoComm_V100.Controller()
        ACx_INT.ACxCom = New ShinkoComm_V100.shkComm
        ACx_INT.ACxCom.PortOpen()
        Try
            ACx_INT.PRSCheck()
            ACx_INT.stanbyflg = True
            RoundTrip(359, 349)
        Finally
            ACx_INT.stanbyflg = False
            ACx_INT.ACxCom.PortClose()
        End Try
        Assert.Equal(&H100, ACx_INT.MonOPUSE)
        Assert.Equal(&H10, ACx_INT.MonSETTYPE)
        Assert.Equal(270S, ACx_INT.setdata(120))
        Assert.Equal(3, ACx_INT.ACx_Version)
        Assert.True(form.Lbl_MV2.Visible)

        ' Offline with a version 2 file loaded (setdata(120) 268): 346 values, 12 to 357.
        ACx_INT.setdata(120) = 268
        ACx_INT.ACx_Version = 2
        ACx_INT.MonOPUSE = &H1002
        ACx_INT.MonSETTYPE = &H40
        RoundTrip(357, 348)
        Assert.Equal(&H1002, ACx_INT.MonOPUSE)
        Assert.Equal(&H40, ACx_INT.MonSETTYPE)
        Assert.Equal(269S, ACx_INT.setdata(120))
        Assert.Equal(2, ACx_INT.ACx_Version)
        Assert.False(form.Lbl_MV2.Visible)
        Assert.True(form.Lbl_EVT2.Visible)
    End Sub

    ''' <summary>
    ''' File > Save with setdata 12 to 359 filled (all but 120, the version), then File > Load into
    ''' cleared settings: every saved value, MonOPUSE and MonSETTYPE come back.
    ''' </summary>
    Private Sub RoundTrip(ByVal last As Integer, ByVal lines As Integer)
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "EditTests.tdf")
        For i As Integer = 12 To 359
            If i <> 120 Then ACx_INT.setdata(i) = CShort((i * 37) Mod 2000 - 500)
        Next i
        ' Input type K, whole degrees; the display writes setdata(100) from MonSTATUS2
        ' (AUTO_MANUALDisplay, MainDisp.ItemDisplay3.vb).
        ACx_INT.setdata(21) = 0
        ACx_INT.setdata(100) = 0
        Dim opuse As Integer = ACx_INT.MonOPUSE
        Dim settype As Integer = ACx_INT.MonSETTYPE
        IO.File.Delete(path)
        Try
            Using a As New Answer(DialogResult.Yes, Sub(f) ChooseFile(f, path))
                form.Menu_Save.PerformClick()
            End Using
            Assert.Equal(lines, IO.File.ReadAllLines(path).Length)
            Dim saved() As Short = CType(ACx_INT.setdata.Clone(), Short())

            Array.Clear(ACx_INT.setdata, 0, ACx_INT.setdata.Length)
            ACx_INT.MonOPUSE = 0
            ACx_INT.MonSETTYPE = 0
            Using a As New Answer(DialogResult.OK, Sub(f) ChooseFile(f, path))
                form.Menu_Load.PerformClick()
            End Using
            For i As Integer = 12 To last
                If i <> 358 Then Assert.True(saved(i) = ACx_INT.setdata(i), "setdata(" & i & "): " & saved(i) & " saved, " & ACx_INT.setdata(i) & " loaded")
            Next i
            Assert.Equal(opuse, ACx_INT.MonOPUSE)
            Assert.Equal(settype, ACx_INT.MonSETTYPE)
            Assert.Equal(saved(22).ToString(), form.Lbl_022.Text)
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub FileThatCannotBeWrittenOrReadToItsEndSaysSoAndChangesNothing()
        ' Save into a folder no file can be made in: msg051.
        Using a As New Answer(DialogResult.Yes, Sub(f) ChooseFile(f, "/proc/EditTests.tdf"))
            form.Menu_Save.PerformClick()
            Assert.Equal({Msg(51)}, a.Texts)
        End Using

        ' A file cut short after 200 values (past the version, 120): msg019, and setdata as it was.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "EditTests.tdf")
        IO.File.WriteAllLines(path, Enumerable.Repeat("1", 200))
        ACx_INT.setdata(12) = 7
        ACx_INT.setdata(120) = 270
        ACx_INT.ACx_Version = 3
        Try
            Using a As New Answer(DialogResult.OK, Sub(f) ChooseFile(f, path))
                form.Menu_Load.PerformClick()
                Assert.Equal({Msg(19)}, a.Texts)
            End Using
        Finally
            IO.File.Delete(path)
        End Try
        Assert.Equal(7S, ACx_INT.setdata(12))
        Assert.Equal(270S, ACx_INT.setdata(120))
        Assert.Equal(3, ACx_INT.ACx_Version)
    End Sub

    <Fact>
    Public Sub BitChangedInOpsetChangesMonOPUSEAndTheWindow()
        ' &H1000 has no box and is kept; &H100 (OUT2 and MV2) shows the MV2 row and the OUT2 lamp.
        ACx_INT.MonOPUSE = &H1000
        ACx_INT.datachengeflg = True
        form.SelectDispItem()
        Assert.False(form.Lbl_MV2.Visible)
        Dim before As Boolean = True
        Using a As New Answer(DialogResult.OK, Sub(f)
                                                   Dim d As SubDisp_Opset = f
                                                   before = d.CheckBox9.Checked
                                                   d.CheckBox9.Checked = True
                                                   d.OK.PerformClick()
                                               End Sub)
            form.Menu_Change.PerformClick()
        End Using
        Assert.False(before)
        Assert.Equal(&H1100, ACx_INT.MonOPUSE)
        Assert.True(form.Lbl_MV2.Visible)
        Assert.True(form.Lbl_OUT2.Visible)
    End Sub

End Class
