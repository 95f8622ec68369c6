' Sets which controls on the form are visible and keeps the matching ACx_INT.VisibleSet flags in
' step with them. The choice rests on bit &H10 of ACx_INT.MonOPUSE and on the value in
' ACx_INT.setdata(48). The controls form three sets. The first is entry 48 itself. The second is a
' first dependent set: entries 10, 61, 62 and 63, plus the Cmd_PSet controls numbered 134 to 316
' in steps of 13. The third is a second dependent set: entry 11, plus the Cmd_PSet controls
' numbered 135 to 317. Every path writes every control, so the result depends only on the two
' inputs and not on earlier calls, and the method can be run again whenever either input changes.
Option Strict On

Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no parameters and returns nothing. It reads only ACx_INT.MonOPUSE and
    ''' ACx_INT.setdata(48), and it writes Visible properties and ACx_INT.VisibleSet entries. The
    ''' outcome works like a table. With the bit clear, nothing is shown. With the bit set and
    ''' setdata(48) equal to 0 or in 13 to 19, only entry 48 shows. With 4, 6 or 12, everything
    ''' shows. With any other value, entry 48 and the first dependent set show.
    ''' </summary>
    Public Sub EVT5Display()

        ' Masks MonOPUSE with &H10 and compares the result with &H10, so only that single bit
        ' decides; all other bits are ignored. For example, &H13 And &H10 gives &H10 and enters
        ' this branch, while &H0F And &H10 gives 0 and falls to the Else, which hides everything.
        If (ACx_INT.MonOPUSE And &H10) = &H10 Then

            ' Entry 48's own controls show whenever the bit is set, whatever setdata(48) holds. So
            ' entry 48 stays visible even when its value hides both dependent sets below.
            Cmd_Set048.Visible = True
            ' For Cmd_Set controls, the VisibleSet index equals the number in the control name.
            ' Here that is 48; below it is 10, 11, 61, 62 and 63.
            ACx_INT.VisibleSet(48) = True
            Lbl_048.Visible = True

            ' The range test is inclusive, so 0 and 13 through 19 hide both dependent sets. OrElse
            ' skips the range test when the value is 0. Values 1 to 12, and anything below 0 or
            ' above 19, go to the Else. For example, 15 hides, 12 shows and 20 shows.
            If ACx_INT.setdata(48) = 0 OrElse (ACx_INT.setdata(48) >= 13 AndAlso ACx_INT.setdata(48) <= 19) Then

                ' Hides the first dependent set. This block must name the same controls as the
                ' show block and the outer Else block, or a control shown earlier would stay
                ' visible after a change.
                Cmd_Set010.Visible = False
                Cmd_Set061.Visible = False
                Cmd_Set062.Visible = False
                Cmd_Set063.Visible = False
                ACx_INT.VisibleSet(10) = False
                ACx_INT.VisibleSet(61) = False
                ACx_INT.VisibleSet(62) = False
                ACx_INT.VisibleSet(63) = False
                ' Lbl_0nn controls are written for all four Cmd_Set entries of this set.
                Lbl_010.Visible = False
                Lbl_061.Visible = False
                Lbl_062.Visible = False
                Lbl_063.Visible = False
                ' In this set, Lbl_T controls are written only for 010, 061 and 062, and the same
                ' three appear in every branch.
                Lbl_T010.Visible = False
                Lbl_T061.Visible = False
                Lbl_T062.Visible = False
                ' There are fifteen Cmd_PSet controls, numbered 134, 147, 160 and on up to 316 in
                ' steps of 13. Adding one to the sequence means adding it here, in the show block
                ' and in the outer Else.
                Cmd_PSet134.Visible = False
                Cmd_PSet147.Visible = False
                Cmd_PSet160.Visible = False
                Cmd_PSet173.Visible = False
                Cmd_PSet186.Visible = False
                Cmd_PSet199.Visible = False
                Cmd_PSet212.Visible = False
                Cmd_PSet225.Visible = False
                Cmd_PSet238.Visible = False
                Cmd_PSet251.Visible = False
                Cmd_PSet264.Visible = False
                Cmd_PSet277.Visible = False
                Cmd_PSet290.Visible = False
                Cmd_PSet303.Visible = False
                Cmd_PSet316.Visible = False
                ' Each Cmd_PSet control's flag index is its number minus 16. Cmd_PSet134 pairs
                ' with VisibleSet(118), Cmd_PSet147 with 131, and Cmd_PSet316 with 300. Keep this
                ' offset when adding or moving entries.
                ACx_INT.VisibleSet(118) = False
                ACx_INT.VisibleSet(131) = False
                ACx_INT.VisibleSet(144) = False
                ACx_INT.VisibleSet(157) = False
                ACx_INT.VisibleSet(170) = False
                ACx_INT.VisibleSet(183) = False
                ACx_INT.VisibleSet(196) = False
                ACx_INT.VisibleSet(209) = False
                ACx_INT.VisibleSet(222) = False
                ACx_INT.VisibleSet(235) = False
                ACx_INT.VisibleSet(248) = False
                ACx_INT.VisibleSet(261) = False
                ACx_INT.VisibleSet(274) = False
                ACx_INT.VisibleSet(287) = False
                ACx_INT.VisibleSet(300) = False
                ' Lbl_P controls carry the same fifteen numbers as the Cmd_PSet controls, one per
                ' control.
                Lbl_P134.Visible = False
                Lbl_P147.Visible = False
                Lbl_P160.Visible = False
                Lbl_P173.Visible = False
                Lbl_P186.Visible = False
                Lbl_P199.Visible = False
                Lbl_P212.Visible = False
                Lbl_P225.Visible = False
                Lbl_P238.Visible = False
                Lbl_P251.Visible = False
                Lbl_P264.Visible = False
                Lbl_P277.Visible = False
                Lbl_P290.Visible = False
                Lbl_P303.Visible = False
                Lbl_P316.Visible = False
                ' Lbl_PT controls repeat those fifteen numbers again. Each Cmd_PSet number
                ' therefore has one control, one flag and two labels that are switched together.
                Lbl_PT134.Visible = False
                Lbl_PT147.Visible = False
                Lbl_PT160.Visible = False
                Lbl_PT173.Visible = False
                Lbl_PT186.Visible = False
                Lbl_PT199.Visible = False
                Lbl_PT212.Visible = False
                Lbl_PT225.Visible = False
                Lbl_PT238.Visible = False
                Lbl_PT251.Visible = False
                Lbl_PT264.Visible = False
                Lbl_PT277.Visible = False
                Lbl_PT290.Visible = False
                Lbl_PT303.Visible = False
                Lbl_PT316.Visible = False
                ' The second dependent set is hidden here as well. It is never shown unless the
                ' first set is shown, so every path that hides the first set also hides this one.
                Cmd_Set011.Visible = False
                ACx_INT.VisibleSet(11) = False
                Lbl_011.Visible = False
                Lbl_T011.Visible = False
                ' Numbers 135 to 317 in steps of 13, each one above its partner in the first set:
                ' 134 pairs with 135, and 316 with 317.
                Cmd_PSet135.Visible = False
                Cmd_PSet148.Visible = False
                Cmd_PSet161.Visible = False
                Cmd_PSet174.Visible = False
                Cmd_PSet187.Visible = False
                Cmd_PSet200.Visible = False
                Cmd_PSet213.Visible = False
                Cmd_PSet226.Visible = False
                Cmd_PSet239.Visible = False
                Cmd_PSet252.Visible = False
                Cmd_PSet265.Visible = False
                Cmd_PSet278.Visible = False
                Cmd_PSet291.Visible = False
                Cmd_PSet304.Visible = False
                Cmd_PSet317.Visible = False
                ' The same minus-16 offset holds: Cmd_PSet135 pairs with VisibleSet(119) and
                ' Cmd_PSet317 with VisibleSet(301). The flags of the two sets therefore interleave
                ' as 118, 119, 131, 132 and so on up to 300, 301.
                ACx_INT.VisibleSet(119) = False
                ACx_INT.VisibleSet(132) = False
                ACx_INT.VisibleSet(145) = False
                ACx_INT.VisibleSet(158) = False
                ACx_INT.VisibleSet(171) = False
                ACx_INT.VisibleSet(184) = False
                ACx_INT.VisibleSet(197) = False
                ACx_INT.VisibleSet(210) = False
                ACx_INT.VisibleSet(223) = False
                ACx_INT.VisibleSet(236) = False
                ACx_INT.VisibleSet(249) = False
                ACx_INT.VisibleSet(262) = False
                ACx_INT.VisibleSet(275) = False
                ACx_INT.VisibleSet(288) = False
                ACx_INT.VisibleSet(301) = False
                ' Lbl_P labels for the second set use the same fifteen numbers as its Cmd_PSet
                ' controls.
                Lbl_P135.Visible = False
                Lbl_P148.Visible = False
                Lbl_P161.Visible = False
                Lbl_P174.Visible = False
                Lbl_P187.Visible = False
                Lbl_P200.Visible = False
                Lbl_P213.Visible = False
                Lbl_P226.Visible = False
                Lbl_P239.Visible = False
                Lbl_P252.Visible = False
                Lbl_P265.Visible = False
                Lbl_P278.Visible = False
                Lbl_P291.Visible = False
                Lbl_P304.Visible = False
                Lbl_P317.Visible = False
                ' Lbl_PT labels for the second set complete the four items per number, matching
                ' the first set's layout.
                Lbl_PT135.Visible = False
                Lbl_PT148.Visible = False
                Lbl_PT161.Visible = False
                Lbl_PT174.Visible = False
                Lbl_PT187.Visible = False
                Lbl_PT200.Visible = False
                Lbl_PT213.Visible = False
                Lbl_PT226.Visible = False
                Lbl_PT239.Visible = False
                Lbl_PT252.Visible = False
                Lbl_PT265.Visible = False
                Lbl_PT278.Visible = False
                Lbl_PT291.Visible = False
                Lbl_PT304.Visible = False
                Lbl_PT317.Visible = False

            Else

                ' Reached when setdata(48) is nonzero and outside 13 to 19, for example 1 to 12, a
                ' negative value, or anything above 19. The first dependent set shows for all of
                ' these; only the nested test further down splits them.
                Cmd_Set010.Visible = True
                Cmd_Set061.Visible = True
                Cmd_Set062.Visible = True
                Cmd_Set063.Visible = True
                ' These four flags mirror the Cmd_Set controls just shown, using the same-number
                ' index rule.
                ACx_INT.VisibleSet(10) = True
                ACx_INT.VisibleSet(61) = True
                ACx_INT.VisibleSet(62) = True
                ACx_INT.VisibleSet(63) = True
                Lbl_010.Visible = True
                Lbl_061.Visible = True
                Lbl_062.Visible = True
                Lbl_063.Visible = True
                ' Only the three Lbl_T controls that the hide blocks also write are shown here, so
                ' show and hide stay symmetric.
                Lbl_T010.Visible = True
                Lbl_T061.Visible = True
                Lbl_T062.Visible = True

                ' Shows the fifteen first-set Cmd_PSet controls, with the same numbers the hide
                ' blocks use.
                Cmd_PSet134.Visible = True
                Cmd_PSet147.Visible = True
                Cmd_PSet160.Visible = True
                Cmd_PSet173.Visible = True
                Cmd_PSet186.Visible = True
                Cmd_PSet199.Visible = True
                Cmd_PSet212.Visible = True
                Cmd_PSet225.Visible = True
                Cmd_PSet238.Visible = True
                Cmd_PSet251.Visible = True
                Cmd_PSet264.Visible = True
                Cmd_PSet277.Visible = True
                Cmd_PSet290.Visible = True
                Cmd_PSet303.Visible = True
                Cmd_PSet316.Visible = True
                ' Flags 118 to 300 in steps of 13 mirror the Cmd_PSet controls above, following
                ' the minus-16 rule.
                ACx_INT.VisibleSet(118) = True
                ACx_INT.VisibleSet(131) = True
                ACx_INT.VisibleSet(144) = True
                ACx_INT.VisibleSet(157) = True
                ACx_INT.VisibleSet(170) = True
                ACx_INT.VisibleSet(183) = True
                ACx_INT.VisibleSet(196) = True
                ACx_INT.VisibleSet(209) = True
                ACx_INT.VisibleSet(222) = True
                ACx_INT.VisibleSet(235) = True
                ACx_INT.VisibleSet(248) = True
                ACx_INT.VisibleSet(261) = True
                ACx_INT.VisibleSet(274) = True
                ACx_INT.VisibleSet(287) = True
                ACx_INT.VisibleSet(300) = True
                ' Lbl_P labels for the first set are shown to match their controls.
                Lbl_P134.Visible = True
                Lbl_P147.Visible = True
                Lbl_P160.Visible = True
                Lbl_P173.Visible = True
                Lbl_P186.Visible = True
                Lbl_P199.Visible = True
                Lbl_P212.Visible = True
                Lbl_P225.Visible = True
                Lbl_P238.Visible = True
                Lbl_P251.Visible = True
                Lbl_P264.Visible = True
                Lbl_P277.Visible = True
                Lbl_P290.Visible = True
                Lbl_P303.Visible = True
                Lbl_P316.Visible = True
                ' Lbl_PT labels for the first set are shown, finishing the first set.
                Lbl_PT134.Visible = True
                Lbl_PT147.Visible = True
                Lbl_PT160.Visible = True
                Lbl_PT173.Visible = True
                Lbl_PT186.Visible = True
                Lbl_PT199.Visible = True
                Lbl_PT212.Visible = True
                Lbl_PT225.Visible = True
                Lbl_PT238.Visible = True
                Lbl_PT251.Visible = True
                Lbl_PT264.Visible = True
                Lbl_PT277.Visible = True
                Lbl_PT290.Visible = True
                Lbl_PT303.Visible = True
                Lbl_PT316.Visible = True

                ' Only 4, 6 and 12 show the second dependent set. Or combines plain Boolean
                ' comparisons here, so the truth value is the same as with OrElse. Values 13 to 19
                ' never reach this test because the outer test already sent them to the hide
                ' block. For example, 6 shows both sets, while 5 shows the first set and hides the
                ' second.
                If ACx_INT.setdata(48) = 4 Or ACx_INT.setdata(48) = 6 Or ACx_INT.setdata(48) = 12 Then
                    ' Entry 11 is switched with its flag and both of its labels, the same four
                    ' items the hide blocks write.
                    Cmd_Set011.Visible = True
                    ACx_INT.VisibleSet(11) = True
                    Lbl_011.Visible = True
                    Lbl_T011.Visible = True
                    ' Shows the fifteen second-set Cmd_PSet controls, numbered 135 to 317.
                    Cmd_PSet135.Visible = True
                    Cmd_PSet148.Visible = True
                    Cmd_PSet161.Visible = True
                    Cmd_PSet174.Visible = True
                    Cmd_PSet187.Visible = True
                    Cmd_PSet200.Visible = True
                    Cmd_PSet213.Visible = True
                    Cmd_PSet226.Visible = True
                    Cmd_PSet239.Visible = True
                    Cmd_PSet252.Visible = True
                    Cmd_PSet265.Visible = True
                    Cmd_PSet278.Visible = True
                    Cmd_PSet291.Visible = True
                    Cmd_PSet304.Visible = True
                    Cmd_PSet317.Visible = True
                    ' Flags 119 to 301 in steps of 13 mirror the controls above, again following
                    ' the minus-16 rule.
                    ACx_INT.VisibleSet(119) = True
                    ACx_INT.VisibleSet(132) = True
                    ACx_INT.VisibleSet(145) = True
                    ACx_INT.VisibleSet(158) = True
                    ACx_INT.VisibleSet(171) = True
                    ACx_INT.VisibleSet(184) = True
                    ACx_INT.VisibleSet(197) = True
                    ACx_INT.VisibleSet(210) = True
                    ACx_INT.VisibleSet(223) = True
                    ACx_INT.VisibleSet(236) = True
                    ACx_INT.VisibleSet(249) = True
                    ACx_INT.VisibleSet(262) = True
                    ACx_INT.VisibleSet(275) = True
                    ACx_INT.VisibleSet(288) = True
                    ACx_INT.VisibleSet(301) = True
                    ' Lbl_P labels for the second set are shown.
                    Lbl_P135.Visible = True
                    Lbl_P148.Visible = True
                    Lbl_P161.Visible = True
                    Lbl_P174.Visible = True
                    Lbl_P187.Visible = True
                    Lbl_P200.Visible = True
                    Lbl_P213.Visible = True
                    Lbl_P226.Visible = True
                    Lbl_P239.Visible = True
                    Lbl_P252.Visible = True
                    Lbl_P265.Visible = True
                    Lbl_P278.Visible = True
                    Lbl_P291.Visible = True
                    Lbl_P304.Visible = True
                    Lbl_P317.Visible = True
                    ' Lbl_PT labels for the second set are shown, so all four items per number
                    ' agree.
                    Lbl_PT135.Visible = True
                    Lbl_PT148.Visible = True
                    Lbl_PT161.Visible = True
                    Lbl_PT174.Visible = True
                    Lbl_PT187.Visible = True
                    Lbl_PT200.Visible = True
                    Lbl_PT213.Visible = True
                    Lbl_PT226.Visible = True
                    Lbl_PT239.Visible = True
                    Lbl_PT252.Visible = True
                    Lbl_PT265.Visible = True
                    Lbl_PT278.Visible = True
                    Lbl_PT291.Visible = True
                    Lbl_PT304.Visible = True
                    Lbl_PT317.Visible = True

                Else
                    ' Handles every first-set-visible value other than 4, 6 and 12, for example 1,
                    ' 5, 20 or -1. The second set is hidden explicitly here because a previous
                    ' call with 4, 6 or 12 may have shown it.
                    Cmd_Set011.Visible = False
                    ACx_INT.VisibleSet(11) = False
                    Lbl_011.Visible = False
                    Lbl_T011.Visible = False
                    ' Hides the second-set Cmd_PSet controls, 135 to 317.
                    Cmd_PSet135.Visible = False
                    Cmd_PSet148.Visible = False
                    Cmd_PSet161.Visible = False
                    Cmd_PSet174.Visible = False
                    Cmd_PSet187.Visible = False
                    Cmd_PSet200.Visible = False
                    Cmd_PSet213.Visible = False
                    Cmd_PSet226.Visible = False
                    Cmd_PSet239.Visible = False
                    Cmd_PSet252.Visible = False
                    Cmd_PSet265.Visible = False
                    Cmd_PSet278.Visible = False
                    Cmd_PSet291.Visible = False
                    Cmd_PSet304.Visible = False
                    Cmd_PSet317.Visible = False
                    ' Clears flags 119 to 301 to match the hidden controls.
                    ACx_INT.VisibleSet(119) = False
                    ACx_INT.VisibleSet(132) = False
                    ACx_INT.VisibleSet(145) = False
                    ACx_INT.VisibleSet(158) = False
                    ACx_INT.VisibleSet(171) = False
                    ACx_INT.VisibleSet(184) = False
                    ACx_INT.VisibleSet(197) = False
                    ACx_INT.VisibleSet(210) = False
                    ACx_INT.VisibleSet(223) = False
                    ACx_INT.VisibleSet(236) = False
                    ACx_INT.VisibleSet(249) = False
                    ACx_INT.VisibleSet(262) = False
                    ACx_INT.VisibleSet(275) = False
                    ACx_INT.VisibleSet(288) = False
                    ACx_INT.VisibleSet(301) = False
                    ' Hides the Lbl_P labels for the second set.
                    Lbl_P135.Visible = False
                    Lbl_P148.Visible = False
                    Lbl_P161.Visible = False
                    Lbl_P174.Visible = False
                    Lbl_P187.Visible = False
                    Lbl_P200.Visible = False
                    Lbl_P213.Visible = False
                    Lbl_P226.Visible = False
                    Lbl_P239.Visible = False
                    Lbl_P252.Visible = False
                    Lbl_P265.Visible = False
                    Lbl_P278.Visible = False
                    Lbl_P291.Visible = False
                    Lbl_P304.Visible = False
                    Lbl_P317.Visible = False
                    ' Hides the Lbl_PT labels for the second set, the last items of that set.
                    Lbl_PT135.Visible = False
                    Lbl_PT148.Visible = False
                    Lbl_PT161.Visible = False
                    Lbl_PT174.Visible = False
                    Lbl_PT187.Visible = False
                    Lbl_PT200.Visible = False
                    Lbl_PT213.Visible = False
                    Lbl_PT226.Visible = False
                    Lbl_PT239.Visible = False
                    Lbl_PT252.Visible = False
                    Lbl_PT265.Visible = False
                    Lbl_PT278.Visible = False
                    Lbl_PT291.Visible = False
                    Lbl_PT304.Visible = False
                    Lbl_PT317.Visible = False
                End If
            End If

        Else

            ' With bit &H10 clear, this path hides entry 48 as well as both dependent sets. It
            ' does not read setdata(48), so that value has no effect here.
            Cmd_Set010.Visible = False
            ' This is the only place Cmd_Set048 and its flag and label are hidden; the bit-set
            ' branch always shows them.
            Cmd_Set048.Visible = False
            Cmd_Set061.Visible = False
            Cmd_Set062.Visible = False
            Cmd_Set063.Visible = False
            ' Clears flag 48 together with the first set's entry flags 10, 61, 62 and 63.
            ACx_INT.VisibleSet(10) = False
            ACx_INT.VisibleSet(48) = False
            ACx_INT.VisibleSet(61) = False
            ACx_INT.VisibleSet(62) = False
            ACx_INT.VisibleSet(63) = False
            Lbl_010.Visible = False
            Lbl_048.Visible = False
            Lbl_061.Visible = False
            Lbl_062.Visible = False
            Lbl_063.Visible = False
            ' The same three Lbl_T controls as in the other branches are hidden here.
            Lbl_T010.Visible = False
            Lbl_T061.Visible = False
            Lbl_T062.Visible = False
            ' Hides the first-set Cmd_PSet controls, 134 to 316, as the inner hide block does.
            Cmd_PSet134.Visible = False
            Cmd_PSet147.Visible = False
            Cmd_PSet160.Visible = False
            Cmd_PSet173.Visible = False
            Cmd_PSet186.Visible = False
            Cmd_PSet199.Visible = False
            Cmd_PSet212.Visible = False
            Cmd_PSet225.Visible = False
            Cmd_PSet238.Visible = False
            Cmd_PSet251.Visible = False
            Cmd_PSet264.Visible = False
            Cmd_PSet277.Visible = False
            Cmd_PSet290.Visible = False
            Cmd_PSet303.Visible = False
            Cmd_PSet316.Visible = False
            ' Clears flags 118 to 300, following the minus-16 rule.
            ACx_INT.VisibleSet(118) = False
            ACx_INT.VisibleSet(131) = False
            ACx_INT.VisibleSet(144) = False
            ACx_INT.VisibleSet(157) = False
            ACx_INT.VisibleSet(170) = False
            ACx_INT.VisibleSet(183) = False
            ACx_INT.VisibleSet(196) = False
            ACx_INT.VisibleSet(209) = False
            ACx_INT.VisibleSet(222) = False
            ACx_INT.VisibleSet(235) = False
            ACx_INT.VisibleSet(248) = False
            ACx_INT.VisibleSet(261) = False
            ACx_INT.VisibleSet(274) = False
            ACx_INT.VisibleSet(287) = False
            ACx_INT.VisibleSet(300) = False
            ' Hides the Lbl_P labels for the first set.
            Lbl_P134.Visible = False
            Lbl_P147.Visible = False
            Lbl_P160.Visible = False
            Lbl_P173.Visible = False
            Lbl_P186.Visible = False
            Lbl_P199.Visible = False
            Lbl_P212.Visible = False
            Lbl_P225.Visible = False
            Lbl_P238.Visible = False
            Lbl_P251.Visible = False
            Lbl_P264.Visible = False
            Lbl_P277.Visible = False
            Lbl_P290.Visible = False
            Lbl_P303.Visible = False
            Lbl_P316.Visible = False
            ' Hides the Lbl_PT labels for the first set.
            Lbl_PT134.Visible = False
            Lbl_PT147.Visible = False
            Lbl_PT160.Visible = False
            Lbl_PT173.Visible = False
            Lbl_PT186.Visible = False
            Lbl_PT199.Visible = False
            Lbl_PT212.Visible = False
            Lbl_PT225.Visible = False
            Lbl_PT238.Visible = False
            Lbl_PT251.Visible = False
            Lbl_PT264.Visible = False
            Lbl_PT277.Visible = False
            Lbl_PT290.Visible = False
            Lbl_PT303.Visible = False
            Lbl_PT316.Visible = False
            ' The second dependent set is hidden unconditionally on this path. That keeps the rule
            ' that it never shows while the first set is hidden.
            Cmd_Set011.Visible = False
            ACx_INT.VisibleSet(11) = False
            Lbl_011.Visible = False
            Lbl_T011.Visible = False
            ' Hides the second-set Cmd_PSet controls, 135 to 317.
            Cmd_PSet135.Visible = False
            Cmd_PSet148.Visible = False
            Cmd_PSet161.Visible = False
            Cmd_PSet174.Visible = False
            Cmd_PSet187.Visible = False
            Cmd_PSet200.Visible = False
            Cmd_PSet213.Visible = False
            Cmd_PSet226.Visible = False
            Cmd_PSet239.Visible = False
            Cmd_PSet252.Visible = False
            Cmd_PSet265.Visible = False
            Cmd_PSet278.Visible = False
            Cmd_PSet291.Visible = False
            Cmd_PSet304.Visible = False
            Cmd_PSet317.Visible = False
            ' Clears flags 119 to 301.
            ACx_INT.VisibleSet(119) = False
            ACx_INT.VisibleSet(132) = False
            ACx_INT.VisibleSet(145) = False
            ACx_INT.VisibleSet(158) = False
            ACx_INT.VisibleSet(171) = False
            ACx_INT.VisibleSet(184) = False
            ACx_INT.VisibleSet(197) = False
            ACx_INT.VisibleSet(210) = False
            ACx_INT.VisibleSet(223) = False
            ACx_INT.VisibleSet(236) = False
            ACx_INT.VisibleSet(249) = False
            ACx_INT.VisibleSet(262) = False
            ACx_INT.VisibleSet(275) = False
            ACx_INT.VisibleSet(288) = False
            ACx_INT.VisibleSet(301) = False
            ' Hides the Lbl_P labels for the second set.
            Lbl_P135.Visible = False
            Lbl_P148.Visible = False
            Lbl_P161.Visible = False
            Lbl_P174.Visible = False
            Lbl_P187.Visible = False
            Lbl_P200.Visible = False
            Lbl_P213.Visible = False
            Lbl_P226.Visible = False
            Lbl_P239.Visible = False
            Lbl_P252.Visible = False
            Lbl_P265.Visible = False
            Lbl_P278.Visible = False
            Lbl_P291.Visible = False
            Lbl_P304.Visible = False
            Lbl_P317.Visible = False
            ' Hides the Lbl_PT labels for the second set.
            Lbl_PT135.Visible = False
            Lbl_PT148.Visible = False
            Lbl_PT161.Visible = False
            Lbl_PT174.Visible = False
            Lbl_PT187.Visible = False
            Lbl_PT200.Visible = False
            Lbl_PT213.Visible = False
            Lbl_PT226.Visible = False
            Lbl_PT239.Visible = False
            Lbl_PT252.Visible = False
            Lbl_PT265.Visible = False
            Lbl_PT278.Visible = False
            Lbl_PT291.Visible = False
            Lbl_PT304.Visible = False
            ' Last write of the method. After it, every control and flag named above has been
            ' given a value on this path, as on every other path.
            Lbl_PT317.Visible = False

        End If

    End Sub

End Class
