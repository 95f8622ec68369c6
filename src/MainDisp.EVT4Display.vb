Imports ShinkoComm_V100.Comm

Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the visibility of the correction settings from two inputs: bit 8 of MonOPUSE and the
    ''' mode stored in setdata(47). Every path assigns each control and VisibleSet flag it handles
    ''' an explicit True or False, so the result never depends on what an earlier call left behind.
    ''' Keep that rule when adding controls, or a control shown for one mode stays visible after
    ''' switching to another.
    ''' </summary>
    Public Sub EVT4Display()

        ' MonOPUSE is a bit field and only the bit with value 8 is tested, so the other bits do
        ' not matter here. For example, 12 (binary 1100) And 8 gives 8 and enables the correction
        ' settings. 7 (binary 0111) And 8 gives 0 and takes the Else branch, which hides them all.
        If (ACx_INT.MonOPUSE And 8) = 8 Then
            ' The mode selector 47 is shown for every value of setdata(47). It stays reachable
            ' even when the chosen mode hides all other correction settings.
            Cmd_Set047.Visible = True
            ' The flag is written together with the button and labels of the same setting.
            ' VisibleSet(n) should always match the Visible state of the controls for setting n,
            ' so change both together.
            ACx_INT.VisibleSet(47) = True
            ' Lbl_047 is the only caption set for the selector here. Settings 8, 9, 58 and 59 also
            ' have a T-label, but this method has no Lbl_T047. A T-label added for setting 47
            ' would need a True here and a False in the outer Else, next to the other two writes
            ' for setting 47.
            Lbl_047.Visible = True

            ' Modes 0 and 13 to 19 hide both the first value (8, 58, 59, 60 and steps 132 to 314)
            ' and the second value (9 and steps 133 to 315). Every other value falls to Case Else
            ' and shows the first group. That includes values not listed anywhere, such as 20 or a
            ' negative number.
            Select Case ACx_INT.setdata(47)
                ' Select Case checks its clauses from top to bottom and stops at the first match,
                ' and 13 To 19 includes both ends. Neighbouring values: 12 misses this clause,
                ' reaches Case Else and later shows the second value too. 13 and 19 match here and
                ' hide both groups. 1, 2 and 3 skip it and show only the first group.
                Case 0, 13 To 19
                    '補正なし、TC補正　＝＞　PHとPH-TCは非表示
                    Cmd_Set008.Visible = False
                    ' Settings 58, 59 and 60 always switch together with setting 8 in this method,
                    ' so the first group has four top-level buttons, not one. Like every Visible
                    ' write here, these must run on the thread that created the form, because
                    ' Windows Forms requires that for control access.
                    Cmd_Set058.Visible = False
                    Cmd_Set059.Visible = False
                    Cmd_Set060.Visible = False
                    ' Top-level flags use the setting number itself as the index, so VisibleSet(8)
                    ' belongs with Cmd_Set008. This hide path writes the same four indices that
                    ' Case Else sets True, so neither path leaves a True behind from an earlier
                    ' call.
                    ACx_INT.VisibleSet(8) = False
                    ACx_INT.VisibleSet(58) = False
                    ACx_INT.VisibleSet(59) = False
                    ACx_INT.VisibleSet(60) = False
                    ' The labels are hidden in the same pass as their buttons. If only the button
                    ' were hidden, its caption would stay on the form beside an empty space.
                    Lbl_008.Visible = False
                    Lbl_058.Visible = False
                    Lbl_059.Visible = False
                    Lbl_060.Visible = False
                    ' The first group has only three T-labels: T008, T058 and T059. Setting 60 has
                    ' none. The group is therefore 4 buttons, 4 flags, 4 labels, 3 T-labels and 15
                    ' each of step buttons, step flags, P labels and PT labels. That makes 75
                    ' assignments, and the show block repeats exactly this set.
                    Lbl_T008.Visible = False
                    Lbl_T058.Visible = False
                    Lbl_T059.Visible = False
                    ' The 15 step buttons start at 132 and rise by 13. For example, the fifth step
                    ' is 132 + 13 × 4 = 184, which pairs with flag 168 and with labels Lbl_P184
                    ' and Lbl_PT184.
                    Cmd_PSet132.Visible = False
                    Cmd_PSet145.Visible = False
                    Cmd_PSet158.Visible = False
                    Cmd_PSet171.Visible = False
                    Cmd_PSet184.Visible = False
                    Cmd_PSet197.Visible = False
                    Cmd_PSet210.Visible = False
                    Cmd_PSet223.Visible = False
                    Cmd_PSet236.Visible = False
                    Cmd_PSet249.Visible = False
                    Cmd_PSet262.Visible = False
                    Cmd_PSet275.Visible = False
                    Cmd_PSet288.Visible = False
                    Cmd_PSet301.Visible = False
                    Cmd_PSet314.Visible = False
                    ' These fifteen flags must cover the same steps as the buttons above. Step k,
                    ' from 0 to 14, maps to button 132 + 13k and to flag 116 + 13k, so the last
                    ' step, k = 14, is flag 298.
                    ACx_INT.VisibleSet(116) = False
                    ACx_INT.VisibleSet(129) = False
                    ACx_INT.VisibleSet(142) = False
                    ACx_INT.VisibleSet(155) = False
                    ACx_INT.VisibleSet(168) = False
                    ACx_INT.VisibleSet(181) = False
                    ACx_INT.VisibleSet(194) = False
                    ACx_INT.VisibleSet(207) = False
                    ACx_INT.VisibleSet(220) = False
                    ACx_INT.VisibleSet(233) = False
                    ACx_INT.VisibleSet(246) = False
                    ACx_INT.VisibleSet(259) = False
                    ACx_INT.VisibleSet(272) = False
                    ACx_INT.VisibleSet(285) = False
                    ACx_INT.VisibleSet(298) = False
                    ' The P and PT labels take the button number, not the flag number. Lbl_P132
                    ' and Lbl_PT132 therefore go with Cmd_PSet132 and VisibleSet(116).
                    Lbl_P132.Visible = False
                    Lbl_P145.Visible = False
                    Lbl_P158.Visible = False
                    Lbl_P171.Visible = False
                    Lbl_P184.Visible = False
                    Lbl_P197.Visible = False
                    Lbl_P210.Visible = False
                    Lbl_P223.Visible = False
                    Lbl_P236.Visible = False
                    Lbl_P249.Visible = False
                    Lbl_P262.Visible = False
                    Lbl_P275.Visible = False
                    Lbl_P288.Visible = False
                    Lbl_P301.Visible = False
                    Lbl_P314.Visible = False
                    Lbl_PT132.Visible = False
                    Lbl_PT145.Visible = False
                    Lbl_PT158.Visible = False
                    Lbl_PT171.Visible = False
                    Lbl_PT184.Visible = False
                    Lbl_PT197.Visible = False
                    Lbl_PT210.Visible = False
                    Lbl_PT223.Visible = False
                    Lbl_PT236.Visible = False
                    Lbl_PT249.Visible = False
                    Lbl_PT262.Visible = False
                    Lbl_PT275.Visible = False
                    Lbl_PT288.Visible = False
                    Lbl_PT301.Visible = False
                    Lbl_PT314.Visible = False

                    ' This case also hides the second value, the same as the Else of the 4/6/12
                    ' check. Modes 0 and 13 to 19 therefore end in the option-off state, except
                    ' that the selector 47 stays visible.
                    Cmd_Set009.Visible = False
                    ' The second value has one top-level setting, 9, where the first has four. Its
                    ' flag index again equals the setting number.
                    ACx_INT.VisibleSet(9) = False
                    Lbl_009.Visible = False
                    ' Lbl_T009 is the only T-label in the second group. The group is 1 button, 1
                    ' flag, 1 label, 1 T-label and 60 step controls and flags, 64 assignments in
                    ' all. The same 64 appear in each of the three places that hide it and in the
                    ' one that shows it.
                    Lbl_T009.Visible = False
                    ' The second-value step buttons sit one number above the first-value ones, so
                    ' step k uses 133 + 13k. For example, the tenth step, k = 9, is 133 + 117 =
                    ' 250, next to 249 in the first group.
                    Cmd_PSet133.Visible = False
                    Cmd_PSet146.Visible = False
                    Cmd_PSet159.Visible = False
                    Cmd_PSet172.Visible = False
                    Cmd_PSet185.Visible = False
                    Cmd_PSet198.Visible = False
                    Cmd_PSet211.Visible = False
                    Cmd_PSet224.Visible = False
                    Cmd_PSet237.Visible = False
                    Cmd_PSet250.Visible = False
                    Cmd_PSet263.Visible = False
                    Cmd_PSet276.Visible = False
                    Cmd_PSet289.Visible = False
                    Cmd_PSet302.Visible = False
                    Cmd_PSet315.Visible = False
                    ' The second-value flags follow 117 + 13k. For k = 9 that is 234, one above
                    ' the first group's flag 233 for the same step.
                    ACx_INT.VisibleSet(117) = False
                    ACx_INT.VisibleSet(130) = False
                    ACx_INT.VisibleSet(143) = False
                    ACx_INT.VisibleSet(156) = False
                    ACx_INT.VisibleSet(169) = False
                    ACx_INT.VisibleSet(182) = False
                    ACx_INT.VisibleSet(195) = False
                    ACx_INT.VisibleSet(208) = False
                    ACx_INT.VisibleSet(221) = False
                    ACx_INT.VisibleSet(234) = False
                    ACx_INT.VisibleSet(247) = False
                    ACx_INT.VisibleSet(260) = False
                    ACx_INT.VisibleSet(273) = False
                    ACx_INT.VisibleSet(286) = False
                    ACx_INT.VisibleSet(299) = False
                    ' Like the buttons, these labels run from 133 to 315 in steps of 13. Each one
                    ' must match a Cmd_PSet in this group, or it will stay visible beside a hidden
                    ' button.
                    Lbl_P133.Visible = False
                    Lbl_P146.Visible = False
                    Lbl_P159.Visible = False
                    Lbl_P172.Visible = False
                    Lbl_P185.Visible = False
                    Lbl_P198.Visible = False
                    Lbl_P211.Visible = False
                    Lbl_P224.Visible = False
                    Lbl_P237.Visible = False
                    Lbl_P250.Visible = False
                    Lbl_P263.Visible = False
                    Lbl_P276.Visible = False
                    Lbl_P289.Visible = False
                    Lbl_P302.Visible = False
                    Lbl_P315.Visible = False
                    Lbl_PT133.Visible = False
                    Lbl_PT146.Visible = False
                    Lbl_PT159.Visible = False
                    Lbl_PT172.Visible = False
                    Lbl_PT185.Visible = False
                    Lbl_PT198.Visible = False
                    Lbl_PT211.Visible = False
                    Lbl_PT224.Visible = False
                    Lbl_PT237.Visible = False
                    Lbl_PT250.Visible = False
                    Lbl_PT263.Visible = False
                    Lbl_PT276.Visible = False
                    Lbl_PT289.Visible = False
                    Lbl_PT302.Visible = False
                    Lbl_PT315.Visible = False

                Case Else
                    ' Shows the first correction value for all remaining modes. Whether the second
                    ' value also appears is decided by the check further down.
                    Cmd_Set008.Visible = True
                    ' Case Else catches every mode not matched above, including 1 to 12, values of
                    ' 20 or more and negatives. For example, mode 5 shows these four buttons here,
                    ' then fails the 4/6/12 test and hides setting 9.
                    Cmd_Set058.Visible = True
                    Cmd_Set059.Visible = True
                    Cmd_Set060.Visible = True
                    ACx_INT.VisibleSet(8) = True
                    ACx_INT.VisibleSet(58) = True
                    ACx_INT.VisibleSet(59) = True
                    ACx_INT.VisibleSet(60) = True
                    ' Visible = True only shows a label on screen when every parent container is
                    ' also visible. In Windows Forms the property reads back False while a parent
                    ' is hidden, even right after this assignment.
                    Lbl_008.Visible = True
                    Lbl_058.Visible = True
                    Lbl_059.Visible = True
                    Lbl_060.Visible = True
                    ' The same three T-labels are shown as the first Case hides, with no Lbl_T060.
                    ' Adding one in only one of the two places would leave it stuck in one state.
                    Lbl_T008.Visible = True
                    Lbl_T058.Visible = True
                    Lbl_T059.Visible = True
                    ' The per-step controls repeat every 13 numbers, one per program step. That
                    ' gives 15 steps from 132 to 314, since 132 + 13 × 14 = 314. The second value
                    ' uses the numbers one higher: controls 133 to 315 and flags 117 to 299.
                    Cmd_PSet132.Visible = True
                    Cmd_PSet145.Visible = True
                    Cmd_PSet158.Visible = True
                    Cmd_PSet171.Visible = True
                    Cmd_PSet184.Visible = True
                    Cmd_PSet197.Visible = True
                    Cmd_PSet210.Visible = True
                    Cmd_PSet223.Visible = True
                    Cmd_PSet236.Visible = True
                    Cmd_PSet249.Visible = True
                    Cmd_PSet262.Visible = True
                    Cmd_PSet275.Visible = True
                    Cmd_PSet288.Visible = True
                    Cmd_PSet301.Visible = True
                    Cmd_PSet314.Visible = True
                    ' VisibleSet indices for the program-step controls are 16 below the number in
                    ' the control name: Cmd_PSet132 pairs with VisibleSet(116) and Cmd_PSet314
                    ' with VisibleSet(298). The top-level settings (8, 9, 47, 58, 59, 60) use the
                    ' same number for control and flag. Keep the two numbering schemes apart when
                    ' adding entries.
                    ACx_INT.VisibleSet(116) = True
                    ACx_INT.VisibleSet(129) = True
                    ACx_INT.VisibleSet(142) = True
                    ACx_INT.VisibleSet(155) = True
                    ACx_INT.VisibleSet(168) = True
                    ACx_INT.VisibleSet(181) = True
                    ACx_INT.VisibleSet(194) = True
                    ACx_INT.VisibleSet(207) = True
                    ACx_INT.VisibleSet(220) = True
                    ACx_INT.VisibleSet(233) = True
                    ACx_INT.VisibleSet(246) = True
                    ACx_INT.VisibleSet(259) = True
                    ACx_INT.VisibleSet(272) = True
                    ACx_INT.VisibleSet(285) = True
                    ACx_INT.VisibleSet(298) = True
                    ' A label added only to this show list, and to no hide list, would stay
                    ' visible after switching to mode 0 or clearing the option bit, because
                    ' nothing would set it back to False.
                    Lbl_P132.Visible = True
                    Lbl_P145.Visible = True
                    Lbl_P158.Visible = True
                    Lbl_P171.Visible = True
                    Lbl_P184.Visible = True
                    Lbl_P197.Visible = True
                    Lbl_P210.Visible = True
                    Lbl_P223.Visible = True
                    Lbl_P236.Visible = True
                    Lbl_P249.Visible = True
                    Lbl_P262.Visible = True
                    Lbl_P275.Visible = True
                    Lbl_P288.Visible = True
                    Lbl_P301.Visible = True
                    Lbl_P314.Visible = True
                    ' The PT labels pair with the buttons by number, so Lbl_PT314 belongs to step
                    ' k = 14, the same as Cmd_PSet314 and VisibleSet(298).
                    Lbl_PT132.Visible = True
                    Lbl_PT145.Visible = True
                    Lbl_PT158.Visible = True
                    Lbl_PT171.Visible = True
                    Lbl_PT184.Visible = True
                    Lbl_PT197.Visible = True
                    Lbl_PT210.Visible = True
                    Lbl_PT223.Visible = True
                    Lbl_PT236.Visible = True
                    Lbl_PT249.Visible = True
                    Lbl_PT262.Visible = True
                    Lbl_PT275.Visible = True
                    Lbl_PT288.Visible = True
                    Lbl_PT301.Visible = True
                    Lbl_PT314.Visible = True

                    ' Only modes 4, 6 and 12 show the second value. This check sits inside Case
                    ' Else, so modes 0 and 13 to 19 never reach it. Adding one of those values
                    ' here has no effect unless it is also taken out of the first Case.
                    If ACx_INT.setdata(47) = 4 Or ACx_INT.setdata(47) = 6 Or ACx_INT.setdata(47) = 12 Then
                        ' This is reached only when bit 8 is set and the mode is 4, 6 or 12. That
                        ' is the one state in which the selector and both value groups are visible
                        ' together.
                        Cmd_Set009.Visible = True
                        ACx_INT.VisibleSet(9) = True
                        Lbl_009.Visible = True
                        Lbl_T009.Visible = True
                        Cmd_PSet133.Visible = True
                        Cmd_PSet146.Visible = True
                        Cmd_PSet159.Visible = True
                        Cmd_PSet172.Visible = True
                        Cmd_PSet185.Visible = True
                        Cmd_PSet198.Visible = True
                        Cmd_PSet211.Visible = True
                        Cmd_PSet224.Visible = True
                        Cmd_PSet237.Visible = True
                        Cmd_PSet250.Visible = True
                        Cmd_PSet263.Visible = True
                        Cmd_PSet276.Visible = True
                        Cmd_PSet289.Visible = True
                        Cmd_PSet302.Visible = True
                        Cmd_PSet315.Visible = True
                        ' These flags are the step buttons' numbers less 16. For example,
                        ' Cmd_PSet315 at k = 14 pairs with 117 + 13 × 14 = 299.
                        ACx_INT.VisibleSet(117) = True
                        ACx_INT.VisibleSet(130) = True
                        ACx_INT.VisibleSet(143) = True
                        ACx_INT.VisibleSet(156) = True
                        ACx_INT.VisibleSet(169) = True
                        ACx_INT.VisibleSet(182) = True
                        ACx_INT.VisibleSet(195) = True
                        ACx_INT.VisibleSet(208) = True
                        ACx_INT.VisibleSet(221) = True
                        ACx_INT.VisibleSet(234) = True
                        ACx_INT.VisibleSet(247) = True
                        ACx_INT.VisibleSet(260) = True
                        ACx_INT.VisibleSet(273) = True
                        ACx_INT.VisibleSet(286) = True
                        ACx_INT.VisibleSet(299) = True
                        ' The P labels for the second value are shown in the same call as their
                        ' buttons, so a step never shows a button without its caption.
                        Lbl_P133.Visible = True
                        Lbl_P146.Visible = True
                        Lbl_P159.Visible = True
                        Lbl_P172.Visible = True
                        Lbl_P185.Visible = True
                        Lbl_P198.Visible = True
                        Lbl_P211.Visible = True
                        Lbl_P224.Visible = True
                        Lbl_P237.Visible = True
                        Lbl_P250.Visible = True
                        Lbl_P263.Visible = True
                        Lbl_P276.Visible = True
                        Lbl_P289.Visible = True
                        Lbl_P302.Visible = True
                        Lbl_P315.Visible = True
                        Lbl_PT133.Visible = True
                        Lbl_PT146.Visible = True
                        Lbl_PT159.Visible = True
                        Lbl_PT172.Visible = True
                        Lbl_PT185.Visible = True
                        Lbl_PT198.Visible = True
                        Lbl_PT211.Visible = True
                        Lbl_PT224.Visible = True
                        Lbl_PT237.Visible = True
                        Lbl_PT250.Visible = True
                        Lbl_PT263.Visible = True
                        Lbl_PT276.Visible = True
                        Lbl_PT289.Visible = True
                        Lbl_PT302.Visible = True
                        Lbl_PT315.Visible = True
                    Else
                        ' Hidden explicitly because the screen may still be showing the second
                        ' value from an earlier call with mode 4, 6 or 12.
                        Cmd_Set009.Visible = False
                        ' This Else covers every Case Else mode except 4, 6 and 12. For example,
                        ' mode 20 leaves the first group shown and hides the second.
                        ACx_INT.VisibleSet(9) = False
                        Lbl_009.Visible = False
                        Lbl_T009.Visible = False
                        Cmd_PSet133.Visible = False
                        Cmd_PSet146.Visible = False
                        Cmd_PSet159.Visible = False
                        Cmd_PSet172.Visible = False
                        Cmd_PSet185.Visible = False
                        Cmd_PSet198.Visible = False
                        Cmd_PSet211.Visible = False
                        Cmd_PSet224.Visible = False
                        Cmd_PSet237.Visible = False
                        Cmd_PSet250.Visible = False
                        Cmd_PSet263.Visible = False
                        Cmd_PSet276.Visible = False
                        Cmd_PSet289.Visible = False
                        Cmd_PSet302.Visible = False
                        Cmd_PSet315.Visible = False
                        ' The second-value flags are cleared to match the hidden buttons, using
                        ' the same indices 117 to 299 that the branch above sets True.
                        ACx_INT.VisibleSet(117) = False
                        ACx_INT.VisibleSet(130) = False
                        ACx_INT.VisibleSet(143) = False
                        ACx_INT.VisibleSet(156) = False
                        ACx_INT.VisibleSet(169) = False
                        ACx_INT.VisibleSet(182) = False
                        ACx_INT.VisibleSet(195) = False
                        ACx_INT.VisibleSet(208) = False
                        ACx_INT.VisibleSet(221) = False
                        ACx_INT.VisibleSet(234) = False
                        ACx_INT.VisibleSet(247) = False
                        ACx_INT.VisibleSet(260) = False
                        ACx_INT.VisibleSet(273) = False
                        ACx_INT.VisibleSet(286) = False
                        ACx_INT.VisibleSet(299) = False
                        Lbl_P133.Visible = False
                        Lbl_P146.Visible = False
                        Lbl_P159.Visible = False
                        Lbl_P172.Visible = False
                        Lbl_P185.Visible = False
                        Lbl_P198.Visible = False
                        Lbl_P211.Visible = False
                        Lbl_P224.Visible = False
                        Lbl_P237.Visible = False
                        Lbl_P250.Visible = False
                        Lbl_P263.Visible = False
                        Lbl_P276.Visible = False
                        Lbl_P289.Visible = False
                        Lbl_P302.Visible = False
                        Lbl_P315.Visible = False
                        Lbl_PT133.Visible = False
                        Lbl_PT146.Visible = False
                        Lbl_PT159.Visible = False
                        Lbl_PT172.Visible = False
                        Lbl_PT185.Visible = False
                        Lbl_PT198.Visible = False
                        Lbl_PT211.Visible = False
                        Lbl_PT224.Visible = False
                        Lbl_PT237.Visible = False
                        Lbl_PT250.Visible = False
                        Lbl_PT263.Visible = False
                        Lbl_PT276.Visible = False
                        Lbl_PT289.Visible = False
                        Lbl_PT302.Visible = False
                        Lbl_PT315.Visible = False

                    End If

            End Select

        Else
            ' With the option bit clear, the mode selector 47 is hidden as well and setdata(47) is
            ' never read. Both value groups are hidden whatever mode is stored.
            Cmd_Set008.Visible = False
            ' Cmd_Set047 is hidden only in this branch. Its button, flag 47 and label are the
            ' three writes that this path adds compared with the first Case, which leaves them
            ' True.
            Cmd_Set047.Visible = False
            Cmd_Set058.Visible = False
            Cmd_Set059.Visible = False
            Cmd_Set060.Visible = False
            ' Flag 47 is cleared along with the first-value flags, so nothing in VisibleSet still
            ' marks the selector visible once the option bit is off.
            ACx_INT.VisibleSet(8) = False
            ACx_INT.VisibleSet(47) = False
            ACx_INT.VisibleSet(58) = False
            ACx_INT.VisibleSet(59) = False
            ACx_INT.VisibleSet(60) = False
            Lbl_008.Visible = False
            Lbl_047.Visible = False
            Lbl_058.Visible = False
            Lbl_059.Visible = False
            Lbl_060.Visible = False
            Lbl_T008.Visible = False
            Lbl_T058.Visible = False
            Lbl_T059.Visible = False
            ' The first-value step buttons are hidden here without reading setdata(47). Any stored
            ' mode, including 4, 6 or 12, ends with them hidden.
            Cmd_PSet132.Visible = False
            Cmd_PSet145.Visible = False
            Cmd_PSet158.Visible = False
            Cmd_PSet171.Visible = False
            Cmd_PSet184.Visible = False
            Cmd_PSet197.Visible = False
            Cmd_PSet210.Visible = False
            Cmd_PSet223.Visible = False
            Cmd_PSet236.Visible = False
            Cmd_PSet249.Visible = False
            Cmd_PSet262.Visible = False
            Cmd_PSet275.Visible = False
            Cmd_PSet288.Visible = False
            Cmd_PSet301.Visible = False
            Cmd_PSet314.Visible = False
            ACx_INT.VisibleSet(116) = False
            ACx_INT.VisibleSet(129) = False
            ACx_INT.VisibleSet(142) = False
            ACx_INT.VisibleSet(155) = False
            ACx_INT.VisibleSet(168) = False
            ACx_INT.VisibleSet(181) = False
            ACx_INT.VisibleSet(194) = False
            ACx_INT.VisibleSet(207) = False
            ACx_INT.VisibleSet(220) = False
            ACx_INT.VisibleSet(233) = False
            ACx_INT.VisibleSet(246) = False
            ACx_INT.VisibleSet(259) = False
            ACx_INT.VisibleSet(272) = False
            ACx_INT.VisibleSet(285) = False
            ACx_INT.VisibleSet(298) = False
            Lbl_P132.Visible = False
            Lbl_P145.Visible = False
            Lbl_P158.Visible = False
            Lbl_P171.Visible = False
            Lbl_P184.Visible = False
            Lbl_P197.Visible = False
            Lbl_P210.Visible = False
            Lbl_P223.Visible = False
            Lbl_P236.Visible = False
            Lbl_P249.Visible = False
            Lbl_P262.Visible = False
            Lbl_P275.Visible = False
            Lbl_P288.Visible = False
            Lbl_P301.Visible = False
            Lbl_P314.Visible = False
            Lbl_PT132.Visible = False
            Lbl_PT145.Visible = False
            Lbl_PT158.Visible = False
            Lbl_PT171.Visible = False
            Lbl_PT184.Visible = False
            Lbl_PT197.Visible = False
            Lbl_PT210.Visible = False
            Lbl_PT223.Visible = False
            Lbl_PT236.Visible = False
            Lbl_PT249.Visible = False
            Lbl_PT262.Visible = False
            Lbl_PT275.Visible = False
            Lbl_PT288.Visible = False
            Lbl_PT301.Visible = False
            Lbl_PT314.Visible = False

            ' Setting 8 and the first-value step buttons, flags and labels are written False a
            ' second time, after the block above. Because this later write wins, changing only the
            ' earlier assignments would not change what the screen shows for them.
            Cmd_Set008.Visible = False
            ACx_INT.VisibleSet(8) = False
            Lbl_008.Visible = False
            Lbl_T008.Visible = False
            Cmd_PSet132.Visible = False
            Cmd_PSet145.Visible = False
            Cmd_PSet158.Visible = False
            Cmd_PSet171.Visible = False
            Cmd_PSet184.Visible = False
            Cmd_PSet197.Visible = False
            Cmd_PSet210.Visible = False
            Cmd_PSet223.Visible = False
            Cmd_PSet236.Visible = False
            Cmd_PSet249.Visible = False
            Cmd_PSet262.Visible = False
            Cmd_PSet275.Visible = False
            Cmd_PSet288.Visible = False
            Cmd_PSet301.Visible = False
            Cmd_PSet314.Visible = False
            ' These are the same flags, 116 to 298, already cleared above. Both copies set False,
            ' so the end state is the same.
            ACx_INT.VisibleSet(116) = False
            ACx_INT.VisibleSet(129) = False
            ACx_INT.VisibleSet(142) = False
            ACx_INT.VisibleSet(155) = False
            ACx_INT.VisibleSet(168) = False
            ACx_INT.VisibleSet(181) = False
            ACx_INT.VisibleSet(194) = False
            ACx_INT.VisibleSet(207) = False
            ACx_INT.VisibleSet(220) = False
            ACx_INT.VisibleSet(233) = False
            ACx_INT.VisibleSet(246) = False
            ACx_INT.VisibleSet(259) = False
            ACx_INT.VisibleSet(272) = False
            ACx_INT.VisibleSet(285) = False
            ACx_INT.VisibleSet(298) = False
            Lbl_P132.Visible = False
            Lbl_P145.Visible = False
            Lbl_P158.Visible = False
            Lbl_P171.Visible = False
            Lbl_P184.Visible = False
            Lbl_P197.Visible = False
            Lbl_P210.Visible = False
            Lbl_P223.Visible = False
            Lbl_P236.Visible = False
            Lbl_P249.Visible = False
            Lbl_P262.Visible = False
            Lbl_P275.Visible = False
            Lbl_P288.Visible = False
            Lbl_P301.Visible = False
            Lbl_P314.Visible = False
            Lbl_PT132.Visible = False
            Lbl_PT145.Visible = False
            Lbl_PT158.Visible = False
            Lbl_PT171.Visible = False
            Lbl_PT184.Visible = False
            Lbl_PT197.Visible = False
            Lbl_PT210.Visible = False
            Lbl_PT223.Visible = False
            Lbl_PT236.Visible = False
            Lbl_PT249.Visible = False
            Lbl_PT262.Visible = False
            Lbl_PT275.Visible = False
            Lbl_PT288.Visible = False
            Lbl_PT301.Visible = False
            Lbl_PT314.Visible = False

            ' The second value and its step columns are hidden here even when setdata(47) is 4, 6
            ' or 12. The stored mode alone does not keep them visible while the option bit is
            ' clear.
            Cmd_Set009.Visible = False
            ' Flag 9 is cleared with its controls, so VisibleSet(9) is False whenever the option
            ' bit is off, whatever mode was stored before.
            ACx_INT.VisibleSet(9) = False
            Lbl_009.Visible = False
            Lbl_T009.Visible = False
            Cmd_PSet133.Visible = False
            Cmd_PSet146.Visible = False
            Cmd_PSet159.Visible = False
            Cmd_PSet172.Visible = False
            Cmd_PSet185.Visible = False
            Cmd_PSet198.Visible = False
            Cmd_PSet211.Visible = False
            Cmd_PSet224.Visible = False
            Cmd_PSet237.Visible = False
            Cmd_PSet250.Visible = False
            Cmd_PSet263.Visible = False
            Cmd_PSet276.Visible = False
            Cmd_PSet289.Visible = False
            Cmd_PSet302.Visible = False
            Cmd_PSet315.Visible = False
            ' The second-value step flags 117 to 299 are cleared here as in the other two hide
            ' paths, so every path that leaves the second group hidden also writes its flags
            ' False.
            ACx_INT.VisibleSet(117) = False
            ACx_INT.VisibleSet(130) = False
            ACx_INT.VisibleSet(143) = False
            ACx_INT.VisibleSet(156) = False
            ACx_INT.VisibleSet(169) = False
            ACx_INT.VisibleSet(182) = False
            ACx_INT.VisibleSet(195) = False
            ACx_INT.VisibleSet(208) = False
            ACx_INT.VisibleSet(221) = False
            ACx_INT.VisibleSet(234) = False
            ACx_INT.VisibleSet(247) = False
            ACx_INT.VisibleSet(260) = False
            ACx_INT.VisibleSet(273) = False
            ACx_INT.VisibleSet(286) = False
            ACx_INT.VisibleSet(299) = False
            Lbl_P133.Visible = False
            Lbl_P146.Visible = False
            Lbl_P159.Visible = False
            Lbl_P172.Visible = False
            Lbl_P185.Visible = False
            Lbl_P198.Visible = False
            Lbl_P211.Visible = False
            Lbl_P224.Visible = False
            Lbl_P237.Visible = False
            Lbl_P250.Visible = False
            Lbl_P263.Visible = False
            Lbl_P276.Visible = False
            Lbl_P289.Visible = False
            Lbl_P302.Visible = False
            Lbl_P315.Visible = False
            ' The PT labels close the second group. After this point every control and flag this
            ' method handles has been written False, so the outer Else ends in the same state
            ' whatever the previous call showed.
            Lbl_PT133.Visible = False
            Lbl_PT146.Visible = False
            Lbl_PT159.Visible = False
            Lbl_PT172.Visible = False
            Lbl_PT185.Visible = False
            Lbl_PT198.Visible = False
            Lbl_PT211.Visible = False
            Lbl_PT224.Visible = False
            Lbl_PT237.Visible = False
            Lbl_PT250.Visible = False
            Lbl_PT263.Visible = False
            Lbl_PT276.Visible = False
            Lbl_PT289.Visible = False
            Lbl_PT302.Visible = False
            Lbl_PT315.Visible = False
        End If

    End Sub

End Class
