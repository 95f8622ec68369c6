' Shows or hides a block of setting buttons and their value and title labels, based on the mode
' code held in setdata(44). A single method does all the work: a mode of 0, or one from 13 to 19,
' hides every control it touches. Any other mode shows a first group, and a second group appears
' only for modes 4, 6 and 12. Each control's Visible property is written together with the
' VisibleSet flag at the matching index, so the flags and the form agree after each call. Controls
' keep whatever state the last call left, so the screen only follows a new mode once this method
' runs again.
Imports ShinkoComm_V100
Imports VB = Microsoft.VisualBasic

Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every path sets every control it touches to an explicit True or False, so no earlier state
    ''' leaks through. For example, mode 15 hides everything, mode 5 shows only the first group, and
    ''' mode 12 shows both groups.
    ''' </summary>
    Public Sub EVT1Display()
        ' The mode is copied once into a Short for the first test, and the strict comparisons
        ' below work on this copy. The first test is true for 0 and for 13 to 19 inclusive, and
        ' false for 12 and for 20.
        Dim LMod As Short = setdata(44)
        '*** Screen display 計測（通常）スクリーン ***'
        If LMod = 0 Or (12 < LMod And LMod < 20) Then
            '*** 計測（通常）スクリーン ***'
            Cmd_Set049.Visible = False
            Cmd_Set050.Visible = False
            Cmd_Set051.Visible = False
            ' For the plain Set buttons, the VisibleSet index equals the number in the button's
            ' name, so Cmd_Set049 pairs with VisibleSet(49).
            VisibleSet(49) = False
            VisibleSet(50) = False
            VisibleSet(51) = False
            ' Only Lbl_T049 and Lbl_T050 have title labels changed here; the three value labels
            ' are handled just above.
            Lbl_049.Visible = False
            Lbl_050.Visible = False
            Lbl_051.Visible = False
            Lbl_T049.Visible = False
            Lbl_T050.Visible = False
            ' The Set002 button, its flag at index 2, and its value and title labels always change
            ' together.
            Cmd_Set002.Visible = False
            VisibleSet(2) = False
            Lbl_002.Visible = False
            Lbl_T002.Visible = False
            ' The first PSet series runs from 126 to 308 in steps of 13, giving fifteen buttons.
            Cmd_PSet126.Visible = False      'Pset.1 76(87)
            Cmd_PSet139.Visible = False
            Cmd_PSet152.Visible = False
            Cmd_PSet165.Visible = False
            Cmd_PSet178.Visible = False
            Cmd_PSet191.Visible = False
            Cmd_PSet204.Visible = False
            Cmd_PSet217.Visible = False
            Cmd_PSet230.Visible = False
            Cmd_PSet243.Visible = False
            Cmd_PSet256.Visible = False
            Cmd_PSet269.Visible = False
            Cmd_PSet282.Visible = False
            Cmd_PSet295.Visible = False
            Cmd_PSet308.Visible = False
            ' Flags for the PSet series sit 16 below the button number, so Cmd_PSet126 maps to
            ' VisibleSet(110) and Cmd_PSet308 maps to VisibleSet(292).
            VisibleSet(110) = False
            VisibleSet(123) = False
            VisibleSet(136) = False
            VisibleSet(149) = False
            VisibleSet(162) = False
            VisibleSet(175) = False
            VisibleSet(188) = False
            VisibleSet(201) = False
            VisibleSet(214) = False
            VisibleSet(227) = False
            VisibleSet(240) = False
            VisibleSet(253) = False
            VisibleSet(266) = False
            VisibleSet(279) = False
            VisibleSet(292) = False
            ' The Lbl_P value labels use the same numbers as the buttons, from 126 to 308.
            Lbl_P126.Visible = False
            Lbl_P139.Visible = False
            Lbl_P152.Visible = False
            Lbl_P165.Visible = False
            Lbl_P178.Visible = False
            Lbl_P191.Visible = False
            Lbl_P204.Visible = False
            Lbl_P217.Visible = False
            Lbl_P230.Visible = False
            Lbl_P243.Visible = False
            Lbl_P256.Visible = False
            Lbl_P269.Visible = False
            Lbl_P282.Visible = False
            Lbl_P295.Visible = False
            Lbl_P308.Visible = False
            ' The Lbl_PT title labels follow the same fifteen numbers.
            Lbl_PT126.Visible = False
            Lbl_PT139.Visible = False
            Lbl_PT152.Visible = False
            Lbl_PT165.Visible = False
            Lbl_PT178.Visible = False
            Lbl_PT191.Visible = False
            Lbl_PT204.Visible = False
            Lbl_PT217.Visible = False
            Lbl_PT230.Visible = False
            Lbl_PT243.Visible = False
            Lbl_PT256.Visible = False
            Lbl_PT269.Visible = False
            Lbl_PT282.Visible = False
            Lbl_PT295.Visible = False
            Lbl_PT308.Visible = False
            ' In this branch the second group is hidden without any further test, whereas the
            ' other branch decides it by mode.
            Cmd_Set003.Visible = False
            VisibleSet(3) = False
            Lbl_003.Visible = False
            Lbl_T003.Visible = False
            ' The second PSet series is one above the first, running from 127 to 309 in steps of
            ' 13.
            Cmd_PSet127.Visible = False
            Cmd_PSet140.Visible = False
            Cmd_PSet153.Visible = False
            Cmd_PSet166.Visible = False
            Cmd_PSet179.Visible = False
            Cmd_PSet192.Visible = False
            Cmd_PSet205.Visible = False
            Cmd_PSet218.Visible = False
            Cmd_PSet231.Visible = False
            Cmd_PSet244.Visible = False
            Cmd_PSet257.Visible = False
            Cmd_PSet270.Visible = False
            Cmd_PSet283.Visible = False
            Cmd_PSet296.Visible = False
            Cmd_PSet309.Visible = False
            ' Flags here are again 16 below the button number: 111 for Cmd_PSet127, up to 293 for
            ' Cmd_PSet309.
            VisibleSet(111) = False
            VisibleSet(124) = False
            VisibleSet(137) = False
            VisibleSet(150) = False
            VisibleSet(163) = False
            VisibleSet(176) = False
            VisibleSet(189) = False
            VisibleSet(202) = False
            VisibleSet(215) = False
            VisibleSet(228) = False
            VisibleSet(241) = False
            VisibleSet(254) = False
            VisibleSet(267) = False
            VisibleSet(280) = False
            VisibleSet(293) = False
            ' These are value labels for the second series, numbered like its buttons.
            Lbl_P127.Visible = False
            Lbl_P140.Visible = False
            Lbl_P153.Visible = False
            Lbl_P166.Visible = False
            Lbl_P179.Visible = False
            Lbl_P192.Visible = False
            Lbl_P205.Visible = False
            Lbl_P218.Visible = False
            Lbl_P231.Visible = False
            Lbl_P244.Visible = False
            Lbl_P257.Visible = False
            Lbl_P270.Visible = False
            Lbl_P283.Visible = False
            Lbl_P296.Visible = False
            Lbl_P309.Visible = False
            ' These are title labels for the second series; this is the last step of the hiding
            ' branch.
            Lbl_PT127.Visible = False
            Lbl_PT140.Visible = False
            Lbl_PT153.Visible = False
            Lbl_PT166.Visible = False
            Lbl_PT179.Visible = False
            Lbl_PT192.Visible = False
            Lbl_PT205.Visible = False
            Lbl_PT218.Visible = False
            Lbl_PT231.Visible = False
            Lbl_PT244.Visible = False
            Lbl_PT257.Visible = False
            Lbl_PT270.Visible = False
            Lbl_PT283.Visible = False
            Lbl_PT296.Visible = False
            Lbl_PT309.Visible = False
        Else
            ' This branch handles every other mode, including negatives, 1 to 12, and 20 or more.
            ' It always shows the first group.
            Cmd_Set049.Visible = True
            Cmd_Set050.Visible = True
            Cmd_Set051.Visible = True
            VisibleSet(49) = True
            VisibleSet(50) = True
            VisibleSet(51) = True
            Lbl_049.Visible = True
            Lbl_050.Visible = True
            Lbl_051.Visible = True
            Lbl_T049.Visible = True
            Lbl_T050.Visible = True
            Cmd_Set002.Visible = True
            VisibleSet(2) = True
            Lbl_002.Visible = True
            Lbl_T002.Visible = True
            ' The first PSet series is shown with the same fifteen numbers that the hiding branch
            ' uses.
            Cmd_PSet126.Visible = True       '--- '76/1 Pset.1 ----'
            Cmd_PSet139.Visible = True
            Cmd_PSet152.Visible = True
            Cmd_PSet165.Visible = True
            Cmd_PSet178.Visible = True
            Cmd_PSet191.Visible = True
            Cmd_PSet204.Visible = True
            Cmd_PSet217.Visible = True
            Cmd_PSet230.Visible = True
            Cmd_PSet243.Visible = True
            Cmd_PSet256.Visible = True
            Cmd_PSet269.Visible = True
            Cmd_PSet282.Visible = True
            Cmd_PSet295.Visible = True
            Cmd_PSet308.Visible = True
            ' These flags use the same minus-16 mapping, from 110 to 292.
            VisibleSet(110) = True
            VisibleSet(123) = True
            VisibleSet(136) = True
            VisibleSet(149) = True
            VisibleSet(162) = True
            VisibleSet(175) = True
            VisibleSet(188) = True
            VisibleSet(201) = True
            VisibleSet(214) = True
            VisibleSet(227) = True
            VisibleSet(240) = True
            VisibleSet(253) = True
            VisibleSet(266) = True
            VisibleSet(279) = True
            VisibleSet(292) = True
            ' Value labels for the first series are shown.
            Lbl_P126.Visible = True
            Lbl_P139.Visible = True
            Lbl_P152.Visible = True
            Lbl_P165.Visible = True
            Lbl_P178.Visible = True
            Lbl_P191.Visible = True
            Lbl_P204.Visible = True
            Lbl_P217.Visible = True
            Lbl_P230.Visible = True
            Lbl_P243.Visible = True
            Lbl_P256.Visible = True
            Lbl_P269.Visible = True
            Lbl_P282.Visible = True
            Lbl_P295.Visible = True
            Lbl_P308.Visible = True
            ' Title labels for the first series are shown, which completes the first group.
            Lbl_PT126.Visible = True
            Lbl_PT139.Visible = True
            Lbl_PT152.Visible = True
            Lbl_PT165.Visible = True
            Lbl_PT178.Visible = True
            Lbl_PT191.Visible = True
            Lbl_PT204.Visible = True
            Lbl_PT217.Visible = True
            Lbl_PT230.Visible = True
            Lbl_PT243.Visible = True
            Lbl_PT256.Visible = True
            Lbl_PT269.Visible = True
            Lbl_PT282.Visible = True
            Lbl_PT295.Visible = True
            Lbl_PT308.Visible = True
            ' This test reads setdata(44) directly instead of LMod, and VB's Or evaluates all
            ' three comparisons. Mode 12 lands in this branch because 12 < LMod fails, so it
            ' passes here and shows both groups. Mode 5 or mode 20 shows only the first group.
            If setdata(44) = 4 Or setdata(44) = 6 Or setdata(44) = 12 Then
                Cmd_Set003.Visible = True
                VisibleSet(3) = True
                Lbl_003.Visible = True
                Lbl_T003.Visible = True
                ' The second series is shown button by button, from 127 to 309.
                Cmd_PSet127.Visible = True      '--- '76/1 Pset.2 ----'
                Cmd_PSet140.Visible = True
                Cmd_PSet153.Visible = True
                Cmd_PSet166.Visible = True
                Cmd_PSet179.Visible = True
                Cmd_PSet192.Visible = True
                Cmd_PSet205.Visible = True
                Cmd_PSet218.Visible = True
                Cmd_PSet231.Visible = True
                Cmd_PSet244.Visible = True
                Cmd_PSet257.Visible = True
                Cmd_PSet270.Visible = True
                Cmd_PSet283.Visible = True
                Cmd_PSet296.Visible = True
                Cmd_PSet309.Visible = True
                ' The second series' flags are set, from 111 to 293.
                VisibleSet(111) = True
                VisibleSet(124) = True
                VisibleSet(137) = True
                VisibleSet(150) = True
                VisibleSet(163) = True
                VisibleSet(176) = True
                VisibleSet(189) = True
                VisibleSet(202) = True
                VisibleSet(215) = True
                VisibleSet(228) = True
                VisibleSet(241) = True
                VisibleSet(254) = True
                VisibleSet(267) = True
                VisibleSet(280) = True
                VisibleSet(293) = True
                ' Value labels for the second series are shown.
                Lbl_P127.Visible = True
                Lbl_P140.Visible = True
                Lbl_P153.Visible = True
                Lbl_P166.Visible = True
                Lbl_P179.Visible = True
                Lbl_P192.Visible = True
                Lbl_P205.Visible = True
                Lbl_P218.Visible = True
                Lbl_P231.Visible = True
                Lbl_P244.Visible = True
                Lbl_P257.Visible = True
                Lbl_P270.Visible = True
                Lbl_P283.Visible = True
                Lbl_P296.Visible = True
                Lbl_P309.Visible = True
                ' Title labels for the second series are shown, which ends the path for modes 4, 6
                ' and 12.
                Lbl_PT127.Visible = True
                Lbl_PT140.Visible = True
                Lbl_PT153.Visible = True
                Lbl_PT166.Visible = True
                Lbl_PT179.Visible = True
                Lbl_PT192.Visible = True
                Lbl_PT205.Visible = True
                Lbl_PT218.Visible = True
                Lbl_PT231.Visible = True
                Lbl_PT244.Visible = True
                Lbl_PT257.Visible = True
                Lbl_PT270.Visible = True
                Lbl_PT283.Visible = True
                Lbl_PT296.Visible = True
                Lbl_PT309.Visible = True
            Else
                ' The second group is hidden explicitly because controls keep their earlier state.
                ' Without this step, a change from mode 4 to mode 5 would leave the Set003 and
                ' second PSet controls on screen.
                Cmd_Set003.Visible = False
                VisibleSet(3) = False
                Lbl_003.Visible = False
                Lbl_T003.Visible = False
                ' The second series' buttons are hidden.
                Cmd_PSet127.Visible = False
                Cmd_PSet140.Visible = False
                Cmd_PSet153.Visible = False
                Cmd_PSet166.Visible = False
                Cmd_PSet179.Visible = False
                Cmd_PSet192.Visible = False
                Cmd_PSet205.Visible = False
                Cmd_PSet218.Visible = False
                Cmd_PSet231.Visible = False
                Cmd_PSet244.Visible = False
                Cmd_PSet257.Visible = False
                Cmd_PSet270.Visible = False
                Cmd_PSet283.Visible = False
                Cmd_PSet296.Visible = False
                Cmd_PSet309.Visible = False
                ' The matching flags are cleared so that VisibleSet agrees with the hidden
                ' buttons.
                VisibleSet(111) = False
                VisibleSet(124) = False
                VisibleSet(137) = False
                VisibleSet(150) = False
                VisibleSet(163) = False
                VisibleSet(176) = False
                VisibleSet(189) = False
                VisibleSet(202) = False
                VisibleSet(215) = False
                VisibleSet(228) = False
                VisibleSet(241) = False
                VisibleSet(254) = False
                VisibleSet(267) = False
                VisibleSet(280) = False
                VisibleSet(293) = False
                ' Value labels for the second series are hidden.
                Lbl_P127.Visible = False
                Lbl_P140.Visible = False
                Lbl_P153.Visible = False
                Lbl_P166.Visible = False
                Lbl_P179.Visible = False
                Lbl_P192.Visible = False
                Lbl_P205.Visible = False
                Lbl_P218.Visible = False
                Lbl_P231.Visible = False
                Lbl_P244.Visible = False
                Lbl_P257.Visible = False
                Lbl_P270.Visible = False
                Lbl_P283.Visible = False
                Lbl_P296.Visible = False
                Lbl_P309.Visible = False
                ' Title labels for the second series are hidden, which is the last step on this
                ' path.
                Lbl_PT127.Visible = False
                Lbl_PT140.Visible = False
                Lbl_PT153.Visible = False
                Lbl_PT166.Visible = False
                Lbl_PT179.Visible = False
                Lbl_PT192.Visible = False
                Lbl_PT205.Visible = False
                Lbl_PT218.Visible = False
                Lbl_PT231.Visible = False
                Lbl_PT244.Visible = False
                Lbl_PT257.Visible = False
                Lbl_PT270.Visible = False
                Lbl_PT283.Visible = False
                Lbl_PT296.Visible = False
                Lbl_PT309.Visible = False
            End If
        End If
    End Sub

End Class
