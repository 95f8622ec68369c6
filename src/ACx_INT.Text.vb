Option Strict Off
Option Explicit On

''' <summary>
''' The text of one setting as the main window shows it, the preparation of the entry dialog for
''' SetNo, and the input range of the sensor type.
''' </summary>
Partial Module ACx_INT

    ''' <summary>What CommState asks of the communication processing.</summary>
    Public Enum CommSubState
        ''' <summary>Write setdata(SetNo) to the controller (the dialogs' OK while online).</summary>
        Sending = 8
    End Enum

#Region "設定項目の種類"
    ''' <summary>
    ''' Input ranges of the thermocouple and RTD types, setdata(21) 0 to 16, in °C and in display
    ''' counts: tenths for the types shown with one decimal (1, 7, 11, 12, 15, 16). Types 17 to 33
    ''' are the same inputs in °F, types 34 to 43 the DC inputs, scaled -1999 to 9999.
    ''' </summary>
    Private ReadOnly SensorRange_C(,) As Integer = {
        {-200, 1370}, {-1999, 4000}, {-200, 1000}, {0, 1760}, {0, 1760}, {0, 1820}, {-200, 800},
        {-1999, 4000}, {-200, 1300}, {0, 1390}, {0, 2315}, {-1999, 8500}, {-1999, 5000},
        {-200, 850}, {-200, 500}, {-1999, 5500}, {-1999, 5000}}

    ''' <summary>Times in seconds, edited in SettingTime: 74, 75 and the second item of each step.</summary>
    Private Function IsTimeItem(ByVal n As Integer) As Boolean
        Return n = 74 Or n = 75 Or (n >= 124 And n <= 306 And (n - 124) Mod 13 = 0)
    End Function

    ''' <summary>
    ''' For the items SelectDisp edits: the resource number of option 0's caption and the last
    ''' option, as SelectDisp_Load sets ssetitem and ItemNo. False for any other item.
    ''' </summary>
    Private Function ChoiceItem(ByVal n As Integer, ByRef first As Integer, ByRef last As Integer) As Boolean
        last = 1
        Select Case n
            Case 12
                ' SelectDisp leaves ssetitem at 0 where none of its three conditions holds.
                first = If(setdata(319) = 0, 0, If(setdata(321) = 0, 244, If(setdata(322) <> 0, 242, 0)))
            Case 21 : first = 300 : last = 43
            Case 24 : first = 195 : last = 4
            Case 32 : first = 246 : last = 2
            Case 37 : first = 220
            Case 40 To 43 : first = 256 : last = If(ACx_Version >= 3, 14, 13)
            Case 44 To 48 : first = 200 : last = 19
            Case 51, 54, 57, 60, 63 : first = 222
            Case 64 : first = 270 : last = 2
            Case 65 : first = 273
            Case 68 : first = 275
            Case 76 : first = 277
            Case 77 : first = 279
            Case 78 : first = 281 : last = 2
            Case 80 : first = 284
            Case 84 : first = 286 : last = 3
            Case 87 : first = 249 : last = 4
            Case 88, 102 : first = 290
            Case 91 : first = 292 : last = 3
            Case 92 : first = 228 : last = 6
            Case 93 : first = 235 : last = 6
            Case 96 : first = 160 : last = If((MonOPUSE And 16384) = 16384 And ACx_Version >= 2, 3, 2)
            Case 99 : first = If((MonSTATUS2 And 4096) = 4096, 224, 226)
            Case 100 : first = 254
            Case 103 : first = 298
            Case 359 : first = 291
            Case Else
                Return False
        End Select
        Return True
    End Function

    ''' <summary>Option i's caption, read as SelectDisp_Load reads it for its radio buttons.</summary>
    Private Function OptionCaption(ByVal n As Integer, ByVal first As Integer, ByVal i As Integer) As String
        With My.Resources.Resources.ResourceManager
            If 40 <= n And n <= 43 And i = 14 Then Return .GetString("msg190")
            If n = 359 Then Return .GetString("msg" & CStr(first - i))
            Return .GetString("msg" & CStr(first + i))
        End With
    End Function

    ''' <summary>
    ''' Decimals and range of a number item. Items in the PV unit (those Tanei labels msg091/msg092)
    ''' take the input's decimals and range; the widths among them (13, 89, 90 and the
    ''' proportional bands) run from 0 to the span. Items in % (fixed "%" labels, MV, and the PV
    ''' unit ones shown as % for DC inputs or display range 2) run -5.0 to 105.0 as SelectDisp
    ''' writes 85/86. Any other number is whole, 0 to 9999.
    ''' </summary>
    Private Sub NumberItem(ByVal n As Integer, ByRef dec As Integer, ByRef lo As Integer, ByRef hi As Integer)
        dec = 0 : lo = 0 : hi = 9999
        If (n = 85 Or n = 86) And Not (setdata(84) = 0 Or setdata(84) = 1 Or setdata(84) = 3) Then n = 110
        If (n >= 319 And n <= 351 And (n - 319) Mod 8 = 0) And setdata(21) >= 34 Then n = 110
        Select Case n
            Case 29, 30, 33, 34, 38, 101, 104, 105, 110, 111, 358, 323, 331, 339, 347, 355
                dec = 1 : lo = -50 : hi = 1050
            Case 117, 118                                   'CT電流
                dec = 1
            Case 97                                         'divides the deviation (SelectDispItem)
                lo = 1
            Case 13, 89, 90, 319, 327, 335, 343, 351
                dec = SensorDecimals()
                SensorRange(lo, hi)
                hi = hi - lo : lo = 0
            Case 22, 23, 26, 31, 35, 36, 49, 52, 55, 58, 61, 72, 79, 81, 82, 83, 85, 86, 94, 109, 112,
                 123 To 317, 318, 326, 334, 342, 350
                dec = SensorDecimals()
                SensorRange(lo, hi)
        End Select
    End Sub

    ''' <summary>
    ''' Decimals of a value in the PV unit, by the attribute rule the dialogs use (SettingDisp's
    ''' MyBtn_Click): DC inputs by setdata(24), 4 for any value above 3; one for the types in tenths.
    ''' </summary>
    Private Function SensorDecimals() As Integer
        Select Case setdata(21) - 1
            Case 33 To 42
                If setdata(24) >= 0 And setdata(24) <= 3 Then Return setdata(24) Else Return 4
            Case 0, 6, 10, 11, 14, 15, 17, 23, 27, 28, 31, 32
                Return 1
        End Select
        Return 0
    End Function

    ''' <summary>The input range of the sensor type in setdata(21), in display counts.</summary>
    Private Sub SensorRange(ByRef lo As Integer, ByRef hi As Integer)
        Dim s As Integer = setdata(21)
        Select Case s
            Case 0 To 16
                lo = SensorRange_C(s, 0) : hi = SensorRange_C(s, 1)
            Case 17 To 33
                ' °F = °C × 9 / 5 + 32, with 32 in the same counts as the value.
                Dim f32 As Integer = If(SensorDecimals() = 1, 320, 32)
                lo = CInt(Math.Round(SensorRange_C(s - 17, 0) * 9 / 5)) + f32
                hi = CInt(Math.Round(SensorRange_C(s - 17, 1) * 9 / 5)) + f32
            Case Else
                lo = -1999 : hi = 9999
        End Select
    End Sub

    ''' <summary>A scaled value as text with its decimals: 1234 with 2 gives "12.34".</summary>
    Private Function NumberText(ByVal v As Integer, ByVal dec As Integer) As String
        If dec = 0 Then Return CStr(v)
        Return (v / 10 ^ dec).ToString("F" & CStr(dec), Globalization.CultureInfo.InvariantCulture)
    End Function
#End Region

#Region "設定データ表示"
    ''' <summary>
    ''' The text the main window shows for item n: the chosen option's caption, a time as mm:ss, or
    ''' a number with its decimal point.
    ''' </summary>
    Public Function MakeTextdata(ByVal n As Integer) As String
        Dim v As Integer = setdata(n)
        Dim first, last, dec, lo, hi As Integer
        If ChoiceItem(n, first, last) Then
            ' SelectDisp cannot show a value outside its options; the number is shown instead.
            If v < 0 Or v > last Then Return CStr(v)
            Return OptionCaption(n, first, v)
        ElseIf IsTimeItem(n) Then
            Return Format(v \ 60, "00") & ":" & Format(v Mod 60, "00")
        End If
        NumberItem(n, dec, lo, hi)
        Return NumberText(v, dec)
    End Function

    ''' <summary>
    ''' Prepares the dialog for item SetNo before it opens: Nowsetdata, High_lim and Low_lim,
    ''' Setdecmflg and DecimalPoint, and for a number the dialog's current value (text) and range.
    ''' </summary>
    Public Sub init_setdata(ByVal text As String)
        Dim first, last As Integer
        Nowsetdata = setdata(SetNo)
        If ChoiceItem(SetNo, first, last) Then
            Low_lim = 0 : High_lim = last
            Setdecmflg = False : DecimalPoint = 0
        ElseIf IsTimeItem(SetNo) Then
            Low_lim = 0 : High_lim = 99 * 60 + 59          '00:00 to 99:59, as SettingTime shows
            Setdecmflg = False : DecimalPoint = 0
        Else
            NumberItem(SetNo, DecimalPoint, Low_lim, High_lim)
            Setdecmflg = DecimalPoint <> 0
            ShowOnDialog(text, NumberText(Low_lim, DecimalPoint) & " to " & NumberText(High_lim, DecimalPoint))
        End If
    End Sub

    ''' <summary>
    ''' Label2 shows the current value and Label4 the range, as the chart buttons fill SettingDisp1
    ''' (Cmd_SH_Click and Cmd_SL_Click); item 101 is edited in ManualSetting, every other number in
    ''' SettingDisp.
    ''' </summary>
    Private Sub ShowOnDialog(ByVal now As String, ByVal range As String)
        If SetNo = 101 Then
            ManualSetting.Label2.Text = now
            ManualSetting.Label4.Text = range
        Else
            SettingDisp.Label2.Text = now
            SettingDisp.Label4.Text = range
        End If
    End Sub

    ''' <summary>High_lim and Low_lim set to the input range of the sensor type in setdata(21).</summary>
    Public Sub Limitchk_sensor()
        SensorRange(Low_lim, High_lim)
    End Sub
#End Region

End Module
