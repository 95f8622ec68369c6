' Shows or hides the form's setting buttons (Cmd_SetNNN), their value labels (Lbl_NNN) and their
' caption labels (Lbl_TNNN, Lbl_BNNN), and records each item's state in the VisibleSet array. The
' choices come from bit flags in ACx_INT.MonOPUSE, MonOPUSE and MonSTATUS2, from setdata values
' and from ACx_VERSION. The first If picks one of two layouts, the OPEN layout or the OUT1 layout,
' and both call EVT1Display through EVT5Display in the same order before setting visibility. After
' that, a shared tail sets the items whose state does not depend on that choice. Because the tail
' runs last, its settings for items 68 to 70 replace whatever the first branch set for them.
Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    '	機能：ボタン部品の表示処理
    '	引数：なし
    ' 戻値：なし
    '-------------------------------------------------------------------------------
    Sub ItemDisplay1()

        ' (x And &H4000) = &H4000 is true only when bit 14 of ACx_INT.MonOPUSE is set; other bits
        ' do not matter, so &H4100 also takes this branch. Note that this test reads
        ' ACx_INT.MonOPUSE, while the later tests in this method read MonOPUSE.
        If (ACx_INT.MonOPUSE And &H4000) = &H4000 Then
            ' The caption shown here, "OPEN" or "OUT1", is the visible sign of which layout was
            ' chosen.
            Lbl_OUT1.Text = "OPEN"

            'アウト1項目の表示処理
            EVT1Display()

            'アウト2項目の表示処理
            EVT2Display()

            'アウト3項目の表示処理
            EVT3Display()

            'アウト4項目の表示処理
            EVT4Display()

            'アウト5項目の表示処理
            EVT5Display()


            ' In the OPEN layout, the item groups that the OUT1 branch can show are hidden without
            ' condition here: items 15, 27 to 57, 68 to 70 and 320 to 352. These hide steps must
            ' stay in place because the same controls may have been left visible by an earlier
            ' call that took the other branch.
            Cmd_Set015.Visible = False
            Cmd_Set027.Visible = False
            Cmd_Set028.Visible = False
            Cmd_Set032.Visible = False
            Cmd_Set033.Visible = False
            Cmd_Set034.Visible = False
            Cmd_Set035.Visible = False
            Cmd_Set036.Visible = False
            Cmd_Set039.Visible = False
            Cmd_Set045.Visible = False
            Cmd_Set046.Visible = False
            Cmd_Set052.Visible = False
            Cmd_Set053.Visible = False
            Cmd_Set054.Visible = False
            Cmd_Set055.Visible = False
            Cmd_Set056.Visible = False
            Cmd_Set057.Visible = False

            Cmd_Set068.Visible = False
            Cmd_Set069.Visible = False
            Cmd_Set070.Visible = False

            ' Item 103 is always shown in this layout. In VisibleSet it is stored under index 102,
            ' one below the control number; items 104 to 107 likewise map to indexes 103 to 106.
            Cmd_Set103.Visible = True

            Cmd_Set320.Visible = False
            Cmd_Set328.Visible = False
            Cmd_Set336.Visible = False
            Cmd_Set344.Visible = False
            Cmd_Set352.Visible = False

            ' Item 359, stored in VisibleSet(342), needs both conditions. For example,
            ' setdata(103)=0 with ACx_VERSION=3 shows it, while setdata(103)=0 with ACx_VERSION=2
            ' hides it, and so does setdata(103)=1 with any version.
            If (setdata(103) = 0) And (ACx_VERSION >= 3) Then
                Cmd_Set359.Visible = True
                Lbl_359.Visible = True
                VisibleSet(342) = True
            Else
                Cmd_Set359.Visible = False
                Lbl_359.Visible = False
                VisibleSet(342) = False
            End If

            ' These VisibleSet indexes mirror the buttons hidden above. The 320 to 352 group is
            ' stored at indexes 304 to 336 in steps of 8, an offset of 16 below the control
            ' number.
            VisibleSet(15) = False
            VisibleSet(27) = False
            VisibleSet(28) = False
            VisibleSet(32) = False
            VisibleSet(33) = False
            VisibleSet(34) = False
            VisibleSet(35) = False
            VisibleSet(36) = False
            VisibleSet(39) = False
            VisibleSet(45) = False
            VisibleSet(46) = False
            VisibleSet(52) = False
            VisibleSet(53) = False
            VisibleSet(54) = False
            VisibleSet(55) = False
            VisibleSet(56) = False
            VisibleSet(57) = False

            VisibleSet(68) = False
            VisibleSet(69) = False
            VisibleSet(70) = False

            ' This flag is VisibleSet(102) for Cmd_Set103.
            VisibleSet(102) = True


            VisibleSet(304) = False
            VisibleSet(312) = False
            VisibleSet(320) = False
            VisibleSet(328) = False
            VisibleSet(336) = False

            ' setdata(103) chooses between two pairs. A value of 0 shows items 104 and 105, and
            ' any other value, for example 1 or -1, shows items 106 and 107 instead. Exactly one
            ' pair is visible at a time. The same test is repeated below for the value labels and
            ' the caption labels, so all three must be changed together.
            If (setdata(103) = 0) Then
                Cmd_Set104.Visible = True
                Cmd_Set105.Visible = True
                Cmd_Set106.Visible = False
                Cmd_Set107.Visible = False
                VisibleSet(103) = True
                VisibleSet(104) = True
                VisibleSet(105) = False
                VisibleSet(106) = False
            Else
                Cmd_Set104.Visible = False
                Cmd_Set105.Visible = False
                Cmd_Set106.Visible = True
                Cmd_Set107.Visible = True
                VisibleSet(103) = False
                VisibleSet(104) = False
                VisibleSet(105) = True
                VisibleSet(106) = True
            End If


            ' These value labels are hidden in step with the buttons hidden above.
            Lbl_015.Visible = False
            Lbl_027.Visible = False
            Lbl_028.Visible = False
            Lbl_032.Visible = False
            Lbl_033.Visible = False
            Lbl_034.Visible = False
            Lbl_035.Visible = False
            Lbl_036.Visible = False
            Lbl_039.Visible = False
            Lbl_045.Visible = False
            Lbl_046.Visible = False
            Lbl_052.Visible = False
            Lbl_053.Visible = False
            Lbl_054.Visible = False
            Lbl_055.Visible = False
            Lbl_056.Visible = False
            Lbl_057.Visible = False

            Lbl_068.Visible = False
            Lbl_069.Visible = False
            Lbl_070.Visible = False

            Lbl_320.Visible = False
            Lbl_328.Visible = False
            Lbl_336.Visible = False
            Lbl_344.Visible = False
            Lbl_352.Visible = False


            ' The value label for item 103 is shown without condition, matching Cmd_Set103. The
            ' pair of labels then follows the same setdata(103) choice as the buttons.
            Lbl_103.Visible = True
            If (setdata(103) = 0) Then
                Lbl_104.Visible = True
                Lbl_105.Visible = True
                Lbl_106.Visible = False
                Lbl_107.Visible = False
            Else
                Lbl_104.Visible = False
                Lbl_105.Visible = False
                Lbl_106.Visible = True
                Lbl_107.Visible = True
            End If

            ' The caption labels for the hidden groups are hidden as well. The 320 to 352 group
            ' uses Lbl_B captions rather than Lbl_T captions.
            Lbl_T015.Visible = False
            Lbl_T027.Visible = False
            Lbl_T028.Visible = False
            Lbl_T033.Visible = False
            Lbl_T034.Visible = False
            Lbl_T035.Visible = False
            Lbl_T036.Visible = False
            Lbl_T039.Visible = False
            Lbl_T052.Visible = False
            Lbl_T053.Visible = False
            Lbl_T055.Visible = False
            Lbl_T056.Visible = False

            Lbl_T068.Visible = False
            Lbl_T069.Visible = False
            Lbl_T070.Visible = False

            ' The Lbl_B captions for the 320 to 352 group are hidden, and then the caption pair is
            ' chosen by setdata(103), as for the buttons.
            Lbl_B320.Visible = False
            Lbl_B328.Visible = False
            Lbl_B336.Visible = False
            Lbl_B344.Visible = False
            Lbl_B352.Visible = False
            If (setdata(103) = 0) Then
                Lbl_T104.Visible = True
                Lbl_T105.Visible = True
                Lbl_T106.Visible = False
                Lbl_T107.Visible = False
            Else
                Lbl_T104.Visible = False
                Lbl_T105.Visible = False
                Lbl_T106.Visible = True
                Lbl_T107.Visible = True
            End If

        Else
            ' In the OUT1 layout, item 359 is hidden whatever setdata(103) and ACx_VERSION hold.
            Cmd_Set359.Visible = False
            Lbl_359.Visible = False
            VisibleSet(342) = False
            ' The event display routines run in the same order as in the OPEN branch, before this
            ' branch sets any group visibility.
            Lbl_OUT1.Text = "OUT1"
            'アウト1項目の表示処理
            EVT1Display()

            'アウト2項目の表示処理
            EVT2Display()

            'アウト3項目の表示処理
            EVT3Display()

            'アウト4項目の表示処理
            EVT4Display()

            'アウト5項目の表示処理
            EVT5Display()


            ' Item 15 needs two conditions: bit &H100 of MonOPUSE and a non-zero setdata(319). For
            ' example, with the bit set and setdata(319)=0, the button, its labels and
            ' VisibleSet(15) stay hidden.
            If (MonOPUSE And &H100) = &H100 Then
                If (setdata(319) = 0) Then
                    Cmd_Set015.Visible = False
                    Lbl_015.Visible = False
                    Lbl_T015.Visible = False
                    VisibleSet(15) = False
                Else
                    Cmd_Set015.Visible = True
                    Lbl_015.Visible = True
                    Lbl_T015.Visible = True
                    VisibleSet(15) = True
                End If
                ' CheckBox4, Cmd_Color4 and Label_MV2 depend on the &H100 bit only. They are shown
                ' even when setdata(319) is 0.
                CheckBox4.Visible = True
                Cmd_Color4.Visible = True
                Label_MV2.Visible = True
            Else
                Cmd_Set015.Visible = False
                Lbl_015.Visible = False
                Lbl_T015.Visible = False
                VisibleSet(15) = False
                CheckBox4.Visible = False
                Cmd_Color4.Visible = False
                Label_MV2.Visible = False
            End If

            ' The same &H100 bit controls all five groups 320, 328, 336, 344 and 352 together.
            ' Each group has a button, a value label, an Lbl_B caption and a VisibleSet flag.
            If (MonOPUSE And &H100) = &H100 Then
                Cmd_Set320.Visible = True
                Lbl_320.Visible = True
                Lbl_B320.Visible = True
                ' VisibleSet uses index 304 for the control numbered 320; each following group is
                ' also 16 lower than its control number.
                VisibleSet(304) = True


                Cmd_Set328.Visible = True
                Lbl_328.Visible = True
                Lbl_B328.Visible = True
                VisibleSet(312) = True


                Cmd_Set336.Visible = True
                Lbl_336.Visible = True
                Lbl_B336.Visible = True
                VisibleSet(320) = True


                Cmd_Set344.Visible = True
                Lbl_344.Visible = True
                Lbl_B344.Visible = True
                VisibleSet(328) = True


                Cmd_Set352.Visible = True
                Lbl_352.Visible = True
                Lbl_B352.Visible = True
                VisibleSet(336) = True

            Else
                ' When the bit is clear, every control in the five groups and their VisibleSet
                ' flags 304 to 336 are hidden together.
                Cmd_Set320.Visible = False
                Cmd_Set328.Visible = False
                Cmd_Set336.Visible = False
                Cmd_Set344.Visible = False
                Cmd_Set352.Visible = False
                Lbl_320.Visible = False
                Lbl_328.Visible = False
                Lbl_336.Visible = False
                Lbl_344.Visible = False
                Lbl_352.Visible = False
                Lbl_B320.Visible = False
                Lbl_B328.Visible = False
                Lbl_B336.Visible = False
                Lbl_B344.Visible = False
                Lbl_B352.Visible = False

                VisibleSet(304) = False
                VisibleSet(312) = False
                VisibleSet(320) = False
                VisibleSet(328) = False
                VisibleSet(336) = False

            End If

            ' The OUT1 layout always hides the whole 103 to 107 block, the reverse of the OPEN
            ' branch, which always shows item 103.
            Cmd_Set103.Visible = False
            Cmd_Set104.Visible = False
            Cmd_Set105.Visible = False
            Cmd_Set106.Visible = False
            Cmd_Set107.Visible = False

            ' These flags use indexes 102 to 106, the same one-lower mapping used in the OPEN
            ' branch.
            VisibleSet(102) = False
            VisibleSet(103) = False
            VisibleSet(104) = False
            VisibleSet(105) = False
            VisibleSet(106) = False

            Lbl_103.Visible = False
            Lbl_104.Visible = False
            Lbl_105.Visible = False
            Lbl_106.Visible = False
            Lbl_107.Visible = False

            Lbl_T104.Visible = False
            Lbl_T105.Visible = False
            Lbl_T106.Visible = False
            Lbl_T107.Visible = False

        End If

        ' From here on, the code runs for both layouts. Items 1 and 14 and the captions for 25, 30
        ' and 95 are always visible.
        Cmd_Set001.Visible = True
        Lbl_001.Visible = True
        Lbl_T001.Visible = True

        VisibleSet(1) = True


        Cmd_Set014.Visible = True
        Lbl_014.Visible = True
        Lbl_T014.Visible = True
        VisibleSet(14) = True

        Lbl_T025.Visible = True
        Lbl_T030.Visible = True
        Lbl_T095.Visible = True

        ' Items 77 to 79 follow bit &H1000 of MonSTATUS2 alone. For example, MonSTATUS2=&H1001
        ' shows them, and &H0FFF hides them.
        If (MonSTATUS2 And &H1000) = &H1000 Then
            Cmd_Set077.Visible = True
            Cmd_Set078.Visible = True
            Cmd_Set079.Visible = True
            Lbl_077.Visible = True
            Lbl_078.Visible = True
            Lbl_079.Visible = True
            Lbl_T079.Visible = True

            VisibleSet(77) = True
            VisibleSet(78) = True
            VisibleSet(79) = True
        Else
            Cmd_Set077.Visible = False
            Cmd_Set078.Visible = False
            Cmd_Set079.Visible = False
            Lbl_077.Visible = False
            Lbl_078.Visible = False
            Lbl_079.Visible = False
            Lbl_T079.Visible = False

            VisibleSet(77) = False
            VisibleSet(78) = False
            VisibleSet(79) = False
        End If


        ' The five entries setdata(44) to setdata(48) are checked for the value 13 or 14, and one
        ' match is enough. For example, {0, 13, 0, 0, 0} shows items 64 to 67, while {0, 12, 15,
        ' 0, 0} hides them.
        If (setdata(44) = 13 Or setdata(44) = 14) Or (setdata(45) = 13 Or setdata(45) = 14) Or (setdata(46) = 13 Or setdata(46) = 14) Or (setdata(47) = 13 Or setdata(47) = 14) Or (setdata(48) = 13 Or setdata(48) = 14) Then
            Cmd_Set064.Visible = True
            Cmd_Set065.Visible = True
            Cmd_Set066.Visible = True
            Cmd_Set067.Visible = True
            Lbl_064.Visible = True
            Lbl_065.Visible = True
            Lbl_066.Visible = True
            Lbl_067.Visible = True
            Lbl_T066.Visible = True
            Lbl_T067.Visible = True

            VisibleSet(64) = True
            VisibleSet(65) = True
            VisibleSet(66) = True
            VisibleSet(67) = True
        Else
            Cmd_Set064.Visible = False
            Cmd_Set065.Visible = False
            Cmd_Set066.Visible = False
            Cmd_Set067.Visible = False
            Lbl_064.Visible = False
            Lbl_065.Visible = False
            Lbl_066.Visible = False
            Lbl_067.Visible = False
            Lbl_T066.Visible = False
            Lbl_T067.Visible = False

            VisibleSet(64) = False
            VisibleSet(65) = False
            VisibleSet(66) = False
            VisibleSet(67) = False
        End If

        ' Items 68 to 70 and the CT1/CT2 labels need bit &H20 of MonOPUSE and at least one of
        ' setdata(44) to setdata(48) equal to 15. Because this block runs after the layout branch,
        ' it can show these items in the OPEN layout even though that branch hid them.
        If (MonOPUSE And &H20) = &H20 Then
            ' Bit &H40 decides how many are shown. With MonOPUSE=&H60 and setdata(46)=15, items
            ' 68, 69 and 70 and both the CT1 and CT2 labels appear. With &H20 alone, item 70 and
            ' the CT2 labels stay hidden.
            If (MonOPUSE And &H40) = &H40 Then
                '表示する
                If (setdata(44) = 15 Or setdata(45) = 15 Or _
               setdata(46) = 15 Or setdata(47) = 15 Or _
               setdata(48) = 15) Then
                    Cmd_Set068.Visible = True
                    Cmd_Set069.Visible = True
                    Cmd_Set070.Visible = True

                    VisibleSet(68) = True
                    VisibleSet(69) = True
                    VisibleSet(70) = True
                    Lbl_068.Visible = True
                    Lbl_069.Visible = True
                    Lbl_070.Visible = True
                    Lbl_T069.Visible = True
                    Lbl_T070.Visible = True


                    Lbl_CT1.Visible = True
                    Lbl_CT1_1.Visible = True
                    Lbl_CT1_2.Visible = True
                    Lbl_CT2.Visible = True
                    Lbl_CT2_1.Visible = True
                    Lbl_CT2_2.Visible = True

                Else
                    Cmd_Set068.Visible = False
                    Cmd_Set069.Visible = False
                    Cmd_Set070.Visible = False

                    VisibleSet(68) = False
                    VisibleSet(69) = False
                    VisibleSet(70) = False

                    Lbl_068.Visible = False
                    Lbl_069.Visible = False
                    Lbl_070.Visible = False
                    Lbl_T069.Visible = False
                    Lbl_T070.Visible = False

                    Lbl_CT1.Visible = False
                    Lbl_CT1_1.Visible = False
                    Lbl_CT1_2.Visible = False
                    Lbl_CT2.Visible = False
                    Lbl_CT2_1.Visible = False
                    Lbl_CT2_2.Visible = False
                End If
            Else
                ' This is the &H20-without-&H40 case: only the first two items and the CT1 label
                ' set are shown.
                If (setdata(44) = 15 Or setdata(45) = 15 Or _
               setdata(46) = 15 Or setdata(47) = 15 Or _
               setdata(48) = 15) Then
                    Cmd_Set068.Visible = True
                    Cmd_Set069.Visible = True
                    ' Item 70 and its labels are hidden here even when the value 15 is present, so
                    ' they appear only when the &H40 bit is set.
                    Cmd_Set070.Visible = False

                    VisibleSet(68) = True
                    VisibleSet(69) = True
                    VisibleSet(70) = False
                    Lbl_068.Visible = True
                    Lbl_069.Visible = True
                    Lbl_070.Visible = False
                    Lbl_T069.Visible = True
                    Lbl_T070.Visible = False


                    Lbl_CT1.Visible = True
                    Lbl_CT1_1.Visible = True
                    Lbl_CT1_2.Visible = True
                    Lbl_CT2.Visible = False
                    Lbl_CT2_1.Visible = False
                    Lbl_CT2_2.Visible = False
                Else
                    Cmd_Set068.Visible = False
                    Cmd_Set069.Visible = False
                    Cmd_Set070.Visible = False

                    VisibleSet(68) = False
                    VisibleSet(69) = False
                    VisibleSet(70) = False

                    Lbl_068.Visible = False
                    Lbl_069.Visible = False
                    Lbl_070.Visible = False
                    Lbl_T069.Visible = False
                    Lbl_T070.Visible = False

                    Lbl_CT1.Visible = False
                    Lbl_CT1_1.Visible = False
                    Lbl_CT1_2.Visible = False
                    Lbl_CT2.Visible = False
                    Lbl_CT2_1.Visible = False
                    Lbl_CT2_2.Visible = False

                End If

            End If

        Else
            ' When bit &H20 is clear, the whole 68 to 70 block and both CT label sets are hidden,
            ' whatever setdata holds.
            Cmd_Set068.Visible = False
            Cmd_Set069.Visible = False
            Cmd_Set070.Visible = False

            VisibleSet(68) = False
            VisibleSet(69) = False
            VisibleSet(70) = False

            Lbl_068.Visible = False
            Lbl_069.Visible = False
            Lbl_070.Visible = False
            Lbl_T069.Visible = False
            Lbl_T070.Visible = False


            Lbl_CT1.Visible = False
            Lbl_CT1_1.Visible = False
            Lbl_CT1_2.Visible = False
            Lbl_CT2.Visible = False
            Lbl_CT2_1.Visible = False
            Lbl_CT2_2.Visible = False
        End If


        ' Items 71 and 72 are shown when any of setdata(44) to setdata(48) equals 16. The test is
        ' independent of the value 13 to 15 checks, so one entry of 16 and another of 15 can show
        ' both groups.
        If (setdata(44) = 16 Or setdata(45) = 16 Or _
                setdata(46) = 16 Or setdata(47) = 16 Or _
                setdata(48) = 16) Then
            Cmd_Set071.Visible = True
            Cmd_Set072.Visible = True

            VisibleSet(71) = True
            VisibleSet(72) = True
            Lbl_071.Visible = True
            Lbl_072.Visible = True
            Lbl_T071.Visible = True
            Lbl_T072.Visible = True
        Else
            Cmd_Set071.Visible = False
            Cmd_Set072.Visible = False

            VisibleSet(71) = False
            VisibleSet(72) = False
            Lbl_071.Visible = False
            Lbl_072.Visible = False
            Lbl_T071.Visible = False
            Lbl_T072.Visible = False
        End If

        ' Items 73 to 75 follow the same any-entry rule for the value 17. No captions exist here
        ' for 073, only for 074 and 075, so Lbl_T074 and Lbl_T075 are the only caption labels
        ' changed.
        If (setdata(44) = 17 Or setdata(45) = 17 Or _
        setdata(46) = 17 Or setdata(47) = 17 Or _
        setdata(48) = 17) Then
            Cmd_Set073.Visible = True
            Cmd_Set074.Visible = True
            Cmd_Set075.Visible = True

            VisibleSet(73) = True
            VisibleSet(74) = True
            VisibleSet(75) = True
            Lbl_073.Visible = True
            Lbl_074.Visible = True
            Lbl_075.Visible = True
            Lbl_T074.Visible = True
            Lbl_T075.Visible = True
        Else
            Cmd_Set073.Visible = False
            Cmd_Set074.Visible = False
            Cmd_Set075.Visible = False

            VisibleSet(73) = False
            VisibleSet(74) = False
            VisibleSet(75) = False
            Lbl_073.Visible = False
            Lbl_074.Visible = False
            Lbl_075.Visible = False
            Lbl_T074.Visible = False
            Lbl_T075.Visible = False


        End If

    End Sub

End Class
