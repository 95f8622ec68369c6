' Builds a dialog of radio buttons for the setting number in ACx_INT.SetNo, then writes the chosen
' index back into ACx_INT.setdata at that number. On load, SetNo picks the highest button index
' (ItemNo), a starting resource number and a heading. Buttons 0..ItemNo get their texts from
' resource keys made of "msg" plus a number, and the button matching the stored value is checked.
' On confirm, the checked index is stored. When ACx_INT.onlineflg is set, only CommState moves to
' Sending; otherwise dependent setdata slots, status bits and decimal settings are recomputed here
' and MainDisp.SelectDispItem is called. Every path closes the form, so each show runs Load again
' and rebuilds the buttons.
Imports System.Data
Imports System.Windows.Forms

Public Class SelectDisp
    ''' <summary>
    ''' Holds the buttons created in Load, indexed by choice number, so a button's index is the
    ''' value written to setdata; it is reallocated as 0..43 on each load, and entries above ItemNo
    ''' stay Nothing.
    ''' </summary>
    Public MyRadioButtones() As RadioButton
   
   

    '**********************************************************************************
    '   Private Property : 
    '　　機能　　：データ選択項目ロード処理
    '   入力      : なし 
    '   出力      : なし
    '*********************************************************************************

    Private Sub SelectDisp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ssetitem is the resource number of button 0's text; button i uses ssetitem+i, or
        ' ssetitem-i for SetNo 359. A Short starts at 0, so an unlisted SetNo, or a case 12 state
        ' matching no branch, leaves it 0 and leaves ItemNo at whatever it held before.
        Dim ssetitem As Short
        Dim i As Short
        ' Button2 closes without saving; its caption is set from resources on every load.
        Me.Button2.Text = My.Resources.Resources.msg024

        ' Each case sets ItemNo as the highest button index, so the dialog shows ItemNo+1 choices;
        ' e.g. case 24 gives ItemNo 4 and buttons labelled msg195 to msg199.
        Select Case ACx_INT.SetNo

            Case 12

                ACx_INT.ItemNo = 1
                ' The first label depends on setdata 319, 321 and 322: all three nonzero starts at
                ' msg242, while 319 nonzero with 321 zero starts at msg244 whatever 322 holds.
                ' setdata(319) is one of the step slots that confirming SetNo 21 rewrites, so a
                ' sensor change can change this list.
                If ACx_INT.setdata(319) <> 0 And ACx_INT.setdata(321) <> 0 And ACx_INT.setdata(322) <> 0 Then
                    ssetitem = 242
                ElseIf ACx_INT.setdata(319) <> 0 And ACx_INT.setdata(321) = 0 And ACx_INT.setdata(322) <> 0 Then
                    ssetitem = 244
                ElseIf ACx_INT.setdata(319) <> 0 And ACx_INT.setdata(321) = 0 And ACx_INT.setdata(322) = 0 Then
                    ssetitem = 244
                End If
                Me.Lbl_Type.Text = My.Resources.Resources.msg350
            Case 21
                ' ItemNo 43 uses the whole 0..43 array: 44 buttons, 22 per column, labelled msg300
                ' to msg343.
                ACx_INT.ItemNo = 43
                ssetitem = 300
                Me.Lbl_Type.Text = My.Resources.Resources.msg351

            Case 24
                ACx_INT.ItemNo = 4
                ssetitem = 195
                Me.Lbl_Type.Text = My.Resources.Resources.msg352
            Case 32
                ACx_INT.ItemNo = 2
                ssetitem = 246
                Me.Lbl_Type.Text = My.Resources.Resources.msg353

            Case 37
                ACx_INT.ItemNo = 1
                ssetitem = 220
                Me.Lbl_Type.Text = My.Resources.Resources.msg354

            Case 40
                ' Cases 40 to 43 share the list starting at msg256; version 3 or later adds a
                ' fifteenth button at index 14, which the loop labels with msg190 rather than
                ' msg270.
                If ACx_INT.ACx_Version >= 3 Then
                    ACx_INT.ItemNo = 14
                Else
                    ACx_INT.ItemNo = 13
                End If
                ssetitem = 256
                Me.Lbl_Type.Text = My.Resources.Resources.msg355
            Case 41
                If ACx_INT.ACx_Version >= 3 Then
                    ACx_INT.ItemNo = 14
                Else
                    ACx_INT.ItemNo = 13
                End If
                ssetitem = 256
                Me.Lbl_Type.Text = My.Resources.Resources.msg356

            Case 42
                If ACx_INT.ACx_Version >= 3 Then
                    ACx_INT.ItemNo = 14
                Else
                    ACx_INT.ItemNo = 13
                End If
                ssetitem = 256
                Me.Lbl_Type.Text = My.Resources.Resources.msg357

            Case 43
                If ACx_INT.ACx_Version >= 3 Then
                    ACx_INT.ItemNo = 14
                Else
                    ACx_INT.ItemNo = 13
                End If
                ssetitem = 256
                Me.Lbl_Type.Text = My.Resources.Resources.msg358

            Case 44
                ' Cases 44 to 48 each offer 20 choices, msg200 to msg219; on confirm, each one
                ' clears its own pair of slots in every 13-slot block when the value changes.
                ACx_INT.ItemNo = 19
                ssetitem = 200
                Me.Lbl_Type.Text = My.Resources.Resources.msg359

            Case 45
                ACx_INT.ItemNo = 19
                ssetitem = 200
                Me.Lbl_Type.Text = My.Resources.Resources.msg360

            Case 46
                ACx_INT.ItemNo = 19
                ssetitem = 200
                Me.Lbl_Type.Text = My.Resources.Resources.msg361

            Case 47
                ACx_INT.ItemNo = 19
                ssetitem = 200
                Me.Lbl_Type.Text = My.Resources.Resources.msg362
            Case 48
                ACx_INT.ItemNo = 19
                ssetitem = 200
                Me.Lbl_Type.Text = My.Resources.Resources.msg363
            Case 51
                ACx_INT.ItemNo = 1
                ssetitem = 222
                Me.Lbl_Type.Text = My.Resources.Resources.msg364

            Case 54
                ACx_INT.ItemNo = 1
                ssetitem = 222
                Me.Lbl_Type.Text = My.Resources.Resources.msg365

            Case 57
                ACx_INT.ItemNo = 1
                ssetitem = 222
                Me.Lbl_Type.Text = My.Resources.Resources.msg366

            Case 60
                ACx_INT.ItemNo = 1
                ssetitem = 222
                Me.Lbl_Type.Text = My.Resources.Resources.msg367

            Case 63
                ACx_INT.ItemNo = 1
                ssetitem = 222
                Me.Lbl_Type.Text = My.Resources.Resources.msg368

            Case 64
                ACx_INT.ItemNo = 2
                ssetitem = 270
                Me.Lbl_Type.Text = My.Resources.Resources.msg369

            Case 65
                ACx_INT.ItemNo = 1
                ssetitem = 273
                Me.Lbl_Type.Text = My.Resources.Resources.msg370

            Case 68
                ACx_INT.ItemNo = 1
                ssetitem = 275
                Me.Lbl_Type.Text = My.Resources.Resources.msg371

            Case 76
                ACx_INT.ItemNo = 1
                ssetitem = 277
                Me.Lbl_Type.Text = My.Resources.Resources.msg372

            Case 77
                ACx_INT.ItemNo = 1
                ssetitem = 279
                Me.Lbl_Type.Text = My.Resources.Resources.msg373

            Case 78
                ACx_INT.ItemNo = 2
                ssetitem = 281
                Me.Lbl_Type.Text = My.Resources.Resources.msg374

            Case 80
                ACx_INT.ItemNo = 1
                ssetitem = 284
                Me.Lbl_Type.Text = My.Resources.Resources.msg375

            Case 84
                ACx_INT.ItemNo = 3
                ssetitem = 286
                Me.Lbl_Type.Text = My.Resources.Resources.msg376

            Case 87
                ACx_INT.ItemNo = 4
                ssetitem = 249
                Me.Lbl_Type.Text = My.Resources.Resources.msg377

            Case 88
                ACx_INT.ItemNo = 1
                ssetitem = 290
                Me.Lbl_Type.Text = My.Resources.Resources.msg378

            Case 91
                ACx_INT.ItemNo = 3
                ssetitem = 292
                Me.Lbl_Type.Text = My.Resources.Resources.msg379

            Case 92
                ' ItemNo 6 gives seven choices: msg228 to msg234 here, and msg235 to msg241 for
                ' case 93.
                ACx_INT.ItemNo = 6
                ssetitem = 228
                Me.Lbl_Type.Text = My.Resources.Resources.msg380

            Case 93
                ACx_INT.ItemNo = 6
                ssetitem = 235
                Me.Lbl_Type.Text = My.Resources.Resources.msg381

            Case 96
                ' In either stanbyflg state, ItemNo is 3 only when bit 16384 of MonOPUSE is set
                ' and ACx_Version is at least 2; otherwise it is 2.
                If ACx_INT.stanbyflg = True Then
                    If (ACx_INT.MonOPUSE And 16384) = 16384 And ACx_INT.ACx_Version >= 2 Then
                        ACx_INT.ItemNo = 3
                    Else
                        ACx_INT.ItemNo = 2
                    End If
                Else
                    If (ACx_INT.MonOPUSE And 16384) = 16384 And ACx_INT.ACx_Version >= 2 Then
                        ACx_INT.ItemNo = 3
                    Else
                        ACx_INT.ItemNo = 2
                    End If
                End If
                ssetitem = 160
                Me.Lbl_Type.Text = My.Resources.Resources.msg382

            Case 99
                ACx_INT.ItemNo = 1
                ' Bit 4096 of MonSTATUS2 is set or cleared when SetNo 76 is confirmed, so this
                ' list follows the last SetNo 76 choice: set shows msg224 and msg225, clear shows
                ' msg226 and msg227.
                If (ACx_INT.MonSTATUS2 And 4096) = 4096 Then
                    ssetitem = 224
                    Me.Lbl_Type.Text = My.Resources.Resources.msg491
                Else
                    ssetitem = 226
                    Me.Lbl_Type.Text = My.Resources.Resources.msg490
                End If

            Case 100
                ACx_INT.ItemNo = 1
                ssetitem = 254
                Me.Lbl_Type.Text = My.Resources.Resources.msg384

            Case 102
                ACx_INT.ItemNo = 1
                ssetitem = 290
                Me.Lbl_Type.Text = My.Resources.Resources.msg385

            Case 103
                ACx_INT.ItemNo = 1
                ssetitem = 298
                Me.Lbl_Type.Text = My.Resources.Resources.msg386

            Case 359
                ' SetNo 359 counts its labels downward from msg291; see the loop below.
                ACx_INT.ItemNo = 1
                ssetitem = 291
                Me.Lbl_Type.Text = My.Resources.Resources.msg191

        End Select

        ' Reallocated on every load, so buttons from an earlier show are dropped; the upper bound
        ' 43 matches the largest ItemNo above, so ItemNo must not exceed 43.
        ReDim MyRadioButtones(0 To 43)

        ' ラジオボタンを作成する
        For i = 0 To ACx_INT.ItemNo

            ' ラジオボタンを新しく生成し、プロパティを設定する
            MyRadioButtones(i) = New RadioButton

            ' Buttons are 16 high and 370 wide, which fits the 22-pixel row pitch and the
            ' 390-pixel gap between the two column starts.
            MyRadioButtones(i).Height = 16
            MyRadioButtones(i).Width = 370
            MyRadioButtones(i).Name = "MyRadioButton" & i.ToString
            ' Each label is stored both on the button and in ACx_INT.LoadResString at the same
            ' index.
            With My.Resources.Resources.ResourceManager
                ' For SetNo 40 to 43, index 14 takes the fixed key msg190; with ItemNo 13 the loop
                ' never reaches that index.
                If 40 <= ACx_INT.SetNo AndAlso ACx_INT.SetNo <= 43 Then
                    If i = 14 Then
                        ACx_INT.LoadResString(i) = .GetString("msg190")
                        MyRadioButtones(i).Text = ACx_INT.LoadResString(i)
                    Else
                        ACx_INT.LoadResString(i) = .GetString("msg" & CType(ssetitem + i, String))
                        MyRadioButtones(i).Text = ACx_INT.LoadResString(i)
                    End If
                ElseIf ACx_INT.SetNo = 359 Then
                    ' Keys run downward: with ssetitem 291 and ItemNo 1, button 0 reads msg291 and
                    ' button 1 reads msg290.
                    ACx_INT.LoadResString(i) = .GetString("msg" & CType(ssetitem - i, String))
                    MyRadioButtones(i).Text = ACx_INT.LoadResString(i)
                Else
                    ' Keys run upward: case 65, with ssetitem 273 and ItemNo 1, gives msg273 and
                    ' msg274.
                    ACx_INT.LoadResString(i) = .GetString("msg" & CType(ssetitem + i, String))
                    MyRadioButtones(i).Text = ACx_INT.LoadResString(i)
                End If
            End With


            ' コントロールを追加する
            Me.Controls.Add(MyRadioButtones(i))

            ' 位置を設定する
            If i < 22 Then
                ' Indexes 0 to 21 fill a left column at x 16 and the rest fill a second column at
                ' x 406, with rows 22 pixels apart starting at y 40; e.g. i 23 lands at x 406, y
                ' 62.
                MyRadioButtones(i).Left = 16
                MyRadioButtones(i).Top = i * 22 + 40
            Else
                MyRadioButtones(i).Top = (i - 22) * 22 + 40
                MyRadioButtones(i).Left = 406
            End If
        Next i

        ' The stored value is used directly as a button index, so it must lie in 0..ItemNo; any
        ' other value finds no created button at that index.
        MyRadioButtones(ACx_INT.setdata(ACx_INT.SetNo)).Checked = True

    End Sub


    '**********************************************************************************
    '   Private Property : 
    '　　機能　　：選択データ決定処理
    '   入力      : なし 
    '   出力      : なし
    '*********************************************************************************
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' j walks setdata indexes in the clearing loops; setd holds the span setdata(22) minus
        ' setdata(23) for the SetNo 84 check.
        Dim j As Short
        Dim setd As Integer
        ' The checked button's index becomes the stored value; if none is checked, setdata(SetNo)
        ' keeps its previous value.
        For i As Short = 0 To ACx_INT.ItemNo
            If MyRadioButtones(i).Checked = True Then
                ACx_INT.setdata(ACx_INT.SetNo) = i
            End If
        Next i

        ' Choosing index 0 for SetNo 12 also clears ATflg; other values leave it as it was.
        If ACx_INT.SetNo = 12 Then
            If ACx_INT.setdata(12) = 0 Then
                ACx_INT.ATflg = False
            End If
        End If
        ACx_INT.datachengeflg = True
        ' Online, the change is handed on by setting CommState to Sending, and none of the
        ' recalculation below runs; offline, it is applied locally and datachengeflg2 also marks
        ' it.
        If ACx_INT.onlineflg = True Then
            ACx_INT.CommState = CommSubState.Sending
        Else
            ACx_INT.datachengeflg2 = True
            If ACx_INT.SetNo = 21 Then
                ' Limitchk_sensor is called before High_lim and Low_lim are read, and those limits
                ' are then copied into slots 22/23 and 81/82.
                ACx_INT.Limitchk_sensor()
                ACx_INT.setdata(22) = ACx_INT.High_lim
                ACx_INT.setdata(23) = ACx_INT.Low_lim
                ACx_INT.setdata(81) = ACx_INT.High_lim
                ACx_INT.setdata(82) = ACx_INT.Low_lim
                ' Groups are picked by the stored index minus one; e.g. stored 34 gives 33, the
                ' step-25 group, and stored 0 gives -1, which falls to Case Else. Each group
                ' writes one step value to slots 319, 327, 335, 343 and 351, which are eight
                ' apart. It also sets slot 13, which is twice that value in every group except the
                ' first, where it is 0.
                Select Case ACx_INT.setdata(21) - 1
                    Case 33, 34, 35, 36, 37, 38, 39, 40, 41, 42
                        ACx_INT.Setdecmflg = True
                        ACx_INT.setdata(319) = 25
                        ACx_INT.setdata(327) = 25
                        ACx_INT.setdata(335) = 25
                        ACx_INT.setdata(343) = 25
                        ACx_INT.setdata(351) = 25
                        ACx_INT.setdata(13) = 0
                        ' DecimalPoint follows setdata(24) for 0 to 3, and any other value,
                        ' negatives included, gives 4.
                        Select Case ACx_INT.setdata(24)
                            Case 0
                                ACx_INT.DecimalPoint = 0
                            Case 1
                                ACx_INT.DecimalPoint = 1
                            Case 2
                                ACx_INT.DecimalPoint = 2
                            Case 3
                                ACx_INT.DecimalPoint = 3
                            Case Else
                                ACx_INT.DecimalPoint = 4
                        End Select
                    ' After the minus one, these are stored indexes 1, 7, 11, 12, 15 and 16; they
                    ' keep one decimal place with a step of 100.
                    Case 0, 6, 10, 11, 14, 15
                        ACx_INT.Setdecmflg = True
                        ACx_INT.DecimalPoint = 1
                        ACx_INT.setdata(319) = 100
                        ACx_INT.setdata(327) = 100
                        ACx_INT.setdata(335) = 100
                        ACx_INT.setdata(343) = 100
                        ACx_INT.setdata(351) = 100
                        ACx_INT.setdata(13) = 200
                    Case 17, 23, 27, 28, 31, 32
                        ACx_INT.Setdecmflg = True
                        ACx_INT.DecimalPoint = 1
                        ACx_INT.setdata(319) = 200
                        ACx_INT.setdata(327) = 200
                        ACx_INT.setdata(335) = 200
                        ACx_INT.setdata(343) = 200
                        ACx_INT.setdata(351) = 200
                        ACx_INT.setdata(13) = 400
                    Case 16, 18, 19, 20, 21, 22, 24, 25, 26, 29, 30
                        ' Groups with no decimal places set Setdecmflg false and DecimalPoint 0,
                        ' with steps of 20 here and 10 for every index not listed.
                        ACx_INT.Setdecmflg = False
                        ACx_INT.DecimalPoint = 0
                        ACx_INT.setdata(319) = 20
                        ACx_INT.setdata(327) = 20
                        ACx_INT.setdata(335) = 20
                        ACx_INT.setdata(343) = 20
                        ACx_INT.setdata(351) = 20
                        ACx_INT.setdata(13) = 40
                    Case Else
                        ACx_INT.Setdecmflg = False
                        ACx_INT.DecimalPoint = 0
                        ACx_INT.setdata(319) = 10
                        ACx_INT.setdata(327) = 10
                        ACx_INT.setdata(335) = 10
                        ACx_INT.setdata(343) = 10
                        ACx_INT.setdata(351) = 10
                        ACx_INT.setdata(13) = 20
                End Select

                ' Slots 85/86 get upper and lower bounds from setdata(84). Choices 0 and 1 copy
                ' the new limits, and 2 fixes 1050 and -50 and overrides DecimalPoint with 1.
                ' Other choices use plus and minus the span; e.g. High_lim 1000 and Low_lim -200
                ' give 1200 and -1200.
                Select Case ACx_INT.setdata(84)
                    Case 0, 1
                        ACx_INT.setdata(85) = ACx_INT.High_lim
                        ACx_INT.setdata(86) = ACx_INT.Low_lim
                    Case 2
                        ACx_INT.setdata(85) = 1050
                        ACx_INT.setdata(86) = -50
                        ACx_INT.DecimalPoint = 1
                    Case Else
                        ' CShort raises OverflowException if the span falls outside -32768..32767.
                        ACx_INT.setdata(85) = CShort(ACx_INT.High_lim - ACx_INT.Low_lim)
                        ACx_INT.setdata(86) = CShort((ACx_INT.High_lim - ACx_INT.Low_lim) * -1)
                End Select

                ' Slots 123 to 317 form 15 blocks of 13, with block k starting at 123+13k. The
                ' single lines clear offsets 0 to 2 of each block and the loops below clear
                ' offsets 3 to 12, so the whole range ends up zero after a sensor change.
                ACx_INT.setdata(79) = 0
                ACx_INT.setdata(83) = 0
                ACx_INT.setdata(89) = 0
                ACx_INT.setdata(90) = 0
                ACx_INT.setdata(97) = 1
                ACx_INT.setdata(123) = 0
                ACx_INT.setdata(136) = 0
                ACx_INT.setdata(149) = 0
                ACx_INT.setdata(162) = 0
                ACx_INT.setdata(175) = 0
                ACx_INT.setdata(188) = 0
                ACx_INT.setdata(201) = 0
                ACx_INT.setdata(214) = 0
                ACx_INT.setdata(227) = 0
                ACx_INT.setdata(240) = 0
                ACx_INT.setdata(253) = 0
                ACx_INT.setdata(266) = 0
                ACx_INT.setdata(279) = 0
                ACx_INT.setdata(292) = 0
                ACx_INT.setdata(305) = 0
                ACx_INT.setdata(124) = 0
                ACx_INT.setdata(137) = 0
                ACx_INT.setdata(150) = 0
                ACx_INT.setdata(163) = 0
                ACx_INT.setdata(176) = 0
                ACx_INT.setdata(189) = 0
                ACx_INT.setdata(202) = 0
                ACx_INT.setdata(215) = 0
                ACx_INT.setdata(228) = 0
                ACx_INT.setdata(241) = 0
                ACx_INT.setdata(254) = 0
                ACx_INT.setdata(267) = 0
                ACx_INT.setdata(280) = 0
                ACx_INT.setdata(293) = 0
                ACx_INT.setdata(306) = 0
                ACx_INT.setdata(125) = 0
                ACx_INT.setdata(138) = 0
                ACx_INT.setdata(151) = 0
                ACx_INT.setdata(164) = 0
                ACx_INT.setdata(177) = 0
                ACx_INT.setdata(190) = 0
                ACx_INT.setdata(203) = 0
                ACx_INT.setdata(216) = 0
                ACx_INT.setdata(229) = 0
                ACx_INT.setdata(242) = 0
                ACx_INT.setdata(255) = 0
                ACx_INT.setdata(268) = 0
                ACx_INT.setdata(281) = 0
                ACx_INT.setdata(294) = 0
                ACx_INT.setdata(307) = 0
                ' Each loop clears offsets 3 to 12 of one block, e.g. 126 to 135 in the block
                ' starting at 123.
                For j = 126 To 135
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 139 To 148
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 152 To 161
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 165 To 174
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 178 To 187
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 191 To 200
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 204 To 213
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 217 To 226
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 230 To 239
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 243 To 252
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 256 To 265
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 269 To 278
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 282 To 291
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 295 To 304
                    ACx_INT.setdata(j) = 0
                Next j
                For j = 308 To 317
                    ACx_INT.setdata(j) = 0
                Next j
                ' Slots 318+8k and 324+8k, for k from 0 to 4, sit in the same eight-wide groups as
                ' the step values written to 319+8k above, which are left as set.
                ACx_INT.setdata(318) = 0
                ACx_INT.setdata(326) = 0
                ACx_INT.setdata(334) = 0
                ACx_INT.setdata(342) = 0
                ACx_INT.setdata(350) = 0
                ACx_INT.setdata(324) = 0
                ACx_INT.setdata(332) = 0
                ACx_INT.setdata(340) = 0
                ACx_INT.setdata(348) = 0
                ACx_INT.setdata(356) = 0

            End If

            ' For SetNo 84, choices 0 and 1 copy the current limits from slots 22/23, and 2 fixes
            ' 1050 and -50; other choices keep slots 85/86 symmetric around zero.
            If ACx_INT.SetNo = 84 Then
                Select Case ACx_INT.setdata(84)
                    Case 0, 1
                        ACx_INT.setdata(85) = ACx_INT.setdata(22)
                        ACx_INT.setdata(86) = ACx_INT.setdata(23)
                    Case 2
                        ACx_INT.setdata(85) = 1050
                        ACx_INT.setdata(86) = -50
                    Case Else
                        ' The previous upper value is saved in setdata2(85), overwriting that
                        ' slot. The width 85 minus 86 is tried first. If the sensor span 22 minus
                        ' 23 is larger than the saved upper value, the upper value is restored and
                        ' the lower one kept; otherwise the lower value becomes minus the width.
                        ' E.g. 85 = 50 and 86 = -50 with limits 1000/-200 give width 100 and span
                        ' 1200 > 50, so 85 returns to 50. With 85 = 1500 and 86 = -100, the width
                        ' is 1600 and 1200 is not above 1500, so 85 = 1600 and 86 = -1600.
                        ACx_INT.setdata2(85) = ACx_INT.setdata(85)
                        ACx_INT.setdata(85) = ACx_INT.setdata(85) - ACx_INT.setdata(86)
                        setd = ACx_INT.setdata(22) - ACx_INT.setdata(23)
                        If setd > ACx_INT.setdata2(85) Then
                            ACx_INT.setdata(85) = ACx_INT.setdata2(85)
                        Else
                            ACx_INT.setdata(86) = CShort(ACx_INT.setdata(85) * -1)
                        End If
                End Select
            End If
            ' setdata(76) decides which status word carries the SetNo 99 choice: when it is 1, bit
            ' 8192 of MonSTATUS2; otherwise bit 2048 of MonSTATUS1. Only value 1 sets the bit; any
            ' other value clears it.
            If ACx_INT.SetNo = 99 Then
                If ACx_INT.setdata(76) = 1 Then
                    If ACx_INT.setdata(99) = 1 Then
                        ACx_INT.MonSTATUS2 = ACx_INT.MonSTATUS2 Or 8192
                    Else
                        ACx_INT.MonSTATUS2 = ACx_INT.MonSTATUS2 And Not 8192
                    End If
                Else
                    If ACx_INT.setdata(99) = 1 Then
                        ACx_INT.MonSTATUS1 = ACx_INT.MonSTATUS1 Or 2048
                    Else
                        ACx_INT.MonSTATUS1 = ACx_INT.MonSTATUS1 And Not 2048
                    End If
                End If
            End If
            ' SetNo 100 is mirrored into bit 2048 of MonSTATUS2, set only for value 1.
            If ACx_INT.SetNo = 100 Then
                If ACx_INT.setdata(100) = 1 Then
                    ACx_INT.MonSTATUS2 = ACx_INT.MonSTATUS2 Or 2048
                Else
                    ACx_INT.MonSTATUS2 = ACx_INT.MonSTATUS2 And Not 2048
                End If
            End If
            ' SetNo 76 is mirrored into bit 4096 of MonSTATUS2, which Load reads to choose the
            ' SetNo 99 labels, and setdata(99) is also reset to 0.
            If ACx_INT.SetNo = 76 Then
                If ACx_INT.setdata(76) = 1 Then
                    ACx_INT.MonSTATUS2 = ACx_INT.MonSTATUS2 Or 4096
                Else
                    ACx_INT.MonSTATUS2 = ACx_INT.MonSTATUS2 And Not 4096
                End If
                ACx_INT.setdata(99) = 0
            End If


            ' SetNo 44 to 48 each clear one pair of offsets in all 15 blocks: 44 clears offsets
            ' 3-4, 45 clears 5-6, 46 clears 7-8, 47 clears 9-10 and 48 clears 11-12. This happens
            ' only when the new value differs from setdata2 at the same index, so reselecting the
            ' held value clears nothing.
            Select Case ACx_INT.SetNo
                Case 44
                    If ACx_INT.setdata(ACx_INT.SetNo) <> ACx_INT.setdata2(ACx_INT.SetNo) Then
                        For j = 126 To 127
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 139 To 140
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 152 To 153
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 165 To 166
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 178 To 179
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 191 To 192
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 204 To 205
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 217 To 218
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 230 To 231
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 243 To 244
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 256 To 257
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 269 To 270
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 282 To 283
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 295 To 296
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 308 To 309
                            ACx_INT.setdata(j) = 0
                        Next j
                    End If
                Case 45
                    If ACx_INT.setdata(ACx_INT.SetNo) <> ACx_INT.setdata2(ACx_INT.SetNo) Then
                        For j = 128 To 129
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 141 To 142
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 154 To 155
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 167 To 168
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 180 To 181
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 193 To 194
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 206 To 207
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 219 To 220
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 232 To 233
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 245 To 246
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 258 To 259
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 271 To 272
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 284 To 285
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 297 To 298
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 310 To 311
                            ACx_INT.setdata(j) = 0
                        Next j
                    End If
                Case 46
                    If ACx_INT.setdata(ACx_INT.SetNo) <> ACx_INT.setdata2(ACx_INT.SetNo) Then
                        For j = 130 To 131
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 143 To 144
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 156 To 157
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 169 To 170
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 182 To 183
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 195 To 196
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 208 To 209
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 221 To 222
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 234 To 235
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 247 To 248
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 260 To 261
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 273 To 274
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 286 To 287
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 299 To 300
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 312 To 313
                            ACx_INT.setdata(j) = 0
                        Next j
                    End If
                Case 47
                    If ACx_INT.setdata(ACx_INT.SetNo) <> ACx_INT.setdata2(ACx_INT.SetNo) Then
                        For j = 132 To 133
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 145 To 146
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 158 To 159
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 171 To 172
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 184 To 185
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 197 To 198
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 210 To 211
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 223 To 224
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 236 To 237
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 249 To 250
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 262 To 263
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 275 To 276
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 288 To 289
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 301 To 302
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 314 To 315
                            ACx_INT.setdata(j) = 0
                        Next j
                    End If
                Case 48
                    If ACx_INT.setdata(ACx_INT.SetNo) <> ACx_INT.setdata2(ACx_INT.SetNo) Then
                        For j = 134 To 135
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 147 To 148
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 160 To 161
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 173 To 174
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 186 To 187
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 199 To 200
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 212 To 213
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 225 To 226
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 238 To 239
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 251 To 252
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 264 To 265
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 277 To 278
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 290 To 291
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 303 To 304
                            ACx_INT.setdata(j) = 0
                        Next j
                        For j = 316 To 317
                            ACx_INT.setdata(j) = 0
                        Next j
                    End If
            End Select
            ' Called offline only, after all the local updates, so MainDisp sees the recalculated
            ' values.
            My.Forms.MainDisp.SelectDispItem()

        End If

        ' The form closes on both the online and the offline path; the next show runs Load again.
        Me.Close()

    End Sub

    '**********************************************************************************
    '   Private Property : 
    '　　機能　　：クローズ処理
    '   入力      : なし 
    '   出力      : なし
    '*********************************************************************************
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Closes without touching setdata or any flag, so the stored value stays as it was.
        Me.Close()

    End Sub
End Class
