Option Strict Off
Option Explicit On
Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

#Region "イベントサブルーチン　EVT2"
    ''' <summary>
    ''' Sets the visibility of the EVT2 zone and point setting buttons and labels, and records each
    ''' one in ACx_INT.VisibleSet. Every path writes every control and VisibleSet entry in the
    ''' group, so the result depends only on MonOPUSE and setdata(45), never on what was visible
    ''' before. Repeated calls give the same result. A control added to one branch has to be written
    ''' in every branch, with its VisibleSet entry kept in step.
    ''' </summary>
    Public Sub EVT2Display()
        ' LMod is loaded from setdata(45) and read only inside the bit-1 branch, by the range test
        ' below. The bit-14 branch and the branch where neither bit is set never touch it.
        Dim LMod As Short

        'ゾーンOP使用
        'EVT2　ゾーン1(P128～P140)
        If (ACx_INT.MonOPUSE And 16384) = 16384 Then
            ' Setting 45 is hidden here too, so the mode selector disappears with the zones it
            ' controls.
            Cmd_Set045.Visible = False
            ' Bit 14 (16384, &H4000) is tested before bit 1, so it takes priority. With MonOPUSE =
            ' 16386 both bits are set, this hide-all branch runs, and setdata(45) is never
            ' consulted.
            Cmd_Set052.Visible = False
            Cmd_Set053.Visible = False
            Cmd_Set054.Visible = False
            ' Display1 caches Lbl_045's text in LoadResString2(45), the same index used here for
            ' setting 45. For the numbered settings, one number names the button, the label, the
            ' VisibleSet entry and the cached text.
            ACx_INT.VisibleSet(45) = False
            ACx_INT.VisibleSet(52) = False
            ACx_INT.VisibleSet(53) = False
            ACx_INT.VisibleSet(54) = False
            ' Display1 gives Lbl_045 its text from MakeTextdata(45). This method changes only
            ' Visible, never Text, so the two methods can run in either order without one undoing
            ' the other.
            Lbl_045.Visible = False
            Lbl_052.Visible = False
            Lbl_053.Visible = False
            Lbl_054.Visible = False
            ' Settings 52 and 53 each have a plain label and a T label. Setting 54 is written only
            ' through Cmd_Set054, VisibleSet(54) and Lbl_054. Every branch writes the same two T
            ' labels, 052 and 053.
            Lbl_T052.Visible = False
            Lbl_T053.Visible = False
            ' Display1 fills Lbl_004 with text 128, the same text id SM1Display puts on Lbl_P128.
            ' Setting 4 therefore carries the text of zone 1's first point, and every branch hides
            ' or shows it together with the zone 1 point controls.
            Cmd_Set004.Visible = False
            ACx_INT.VisibleSet(4) = False
            Lbl_004.Visible = False
            Lbl_T004.Visible = False

            ' Zone 1 has fifteen point buttons, 128 to 310 in steps of 13 (128 + 13 × 14 = 310).
            ' Zone 3 uses the numbers one higher, 129 to 311.
            Cmd_PSet128.Visible = False
            Cmd_PSet141.Visible = False
            Cmd_PSet154.Visible = False
            Cmd_PSet167.Visible = False
            Cmd_PSet180.Visible = False
            Cmd_PSet193.Visible = False
            Cmd_PSet206.Visible = False
            Cmd_PSet219.Visible = False
            Cmd_PSet232.Visible = False
            Cmd_PSet245.Visible = False
            Cmd_PSet258.Visible = False
            Cmd_PSet271.Visible = False
            Cmd_PSet284.Visible = False
            Cmd_PSet297.Visible = False
            Cmd_PSet310.Visible = False

            ' Each VisibleSet index here is the button number minus 16: Cmd_PSet128 goes with
            ' VisibleSet(112), and Cmd_PSet310 with VisibleSet(294). The Set buttons above use
            ' their own number as the index instead, e.g. Cmd_Set045 with VisibleSet(45).
            ACx_INT.VisibleSet(112) = False
            ' Like the buttons, these indices step by 13 from 112: 112 + 13 × 14 = 294, which
            ' gives zone 1's fifteen entries.
            ACx_INT.VisibleSet(125) = False
            ACx_INT.VisibleSet(138) = False
            ACx_INT.VisibleSet(151) = False
            ACx_INT.VisibleSet(164) = False
            ACx_INT.VisibleSet(177) = False
            ACx_INT.VisibleSet(190) = False
            ACx_INT.VisibleSet(203) = False
            ACx_INT.VisibleSet(216) = False
            ACx_INT.VisibleSet(229) = False
            ACx_INT.VisibleSet(242) = False
            ACx_INT.VisibleSet(255) = False
            ACx_INT.VisibleSet(268) = False
            ACx_INT.VisibleSet(281) = False
            ACx_INT.VisibleSet(294) = False
            ' SM1Display gives Lbl_P128 and Lbl_P141 their text and caches it in
            ' LoadResString2(112) and (125), the same numbers as their VisibleSet entries.
            ' Lbl_P154 and Lbl_P167 get their text from SM2Display, cached at slots 138 and 151.
            Lbl_P128.Visible = False
            Lbl_P141.Visible = False
            Lbl_P154.Visible = False
            Lbl_P167.Visible = False
            Lbl_P180.Visible = False
            Lbl_P193.Visible = False
            Lbl_P206.Visible = False
            Lbl_P219.Visible = False
            Lbl_P232.Visible = False
            Lbl_P245.Visible = False
            Lbl_P258.Visible = False
            Lbl_P271.Visible = False
            Lbl_P284.Visible = False
            Lbl_P297.Visible = False
            Lbl_P310.Visible = False
            ' In every branch each point gets four writes: its Cmd_PSet button, its Lbl_P label,
            ' its Lbl_PT label with the same number, and its VisibleSet entry. Writing all four in
            ' every branch is what lets each branch fully define a point's state.
            Lbl_PT128.Visible = False
            Lbl_PT141.Visible = False
            Lbl_PT154.Visible = False
            Lbl_PT167.Visible = False
            Lbl_PT180.Visible = False
            Lbl_PT193.Visible = False
            Lbl_PT206.Visible = False
            Lbl_PT219.Visible = False
            Lbl_PT232.Visible = False
            Lbl_PT245.Visible = False
            Lbl_PT258.Visible = False
            Lbl_PT271.Visible = False
            Lbl_PT284.Visible = False
            Lbl_PT297.Visible = False
            Lbl_PT310.Visible = False

            'EVT2　ゾーン3(P151～P163)
            'ゾーン2はZone1と完全にコンパチなので省略
            Cmd_Set005.Visible = False
            ' Setting 5 pairs with VisibleSet(5); its own number is the index, unlike the point
            ' buttons.
            ACx_INT.VisibleSet(5) = False
            ' Display1 fills Lbl_005 with text 129, the text id SM1Display gives Lbl_P129. Setting
            ' 5 pairs with zone 3's first point in the same way that setting 4 pairs with zone
            ' 1's.
            Lbl_005.Visible = False
            Lbl_T005.Visible = False

            ' Of each run of 13 numbers, this method uses only two: the zone 1 number and the zone
            ' 3 number just above it, e.g. 141 and 142, or 297 and 298.
            Cmd_PSet129.Visible = False
            Cmd_PSet142.Visible = False
            Cmd_PSet155.Visible = False
            Cmd_PSet168.Visible = False
            Cmd_PSet181.Visible = False
            Cmd_PSet194.Visible = False
            Cmd_PSet207.Visible = False
            Cmd_PSet220.Visible = False
            Cmd_PSet233.Visible = False
            Cmd_PSet246.Visible = False
            Cmd_PSet259.Visible = False
            Cmd_PSet272.Visible = False
            Cmd_PSet285.Visible = False
            Cmd_PSet298.Visible = False
            Cmd_PSet311.Visible = False

            ' Zone 3 indices follow the same minus-16 rule: Cmd_PSet129 goes with VisibleSet(113),
            ' and Cmd_PSet311 with VisibleSet(295).
            ACx_INT.VisibleSet(113) = False
            ACx_INT.VisibleSet(126) = False
            ACx_INT.VisibleSet(139) = False
            ACx_INT.VisibleSet(152) = False
            ACx_INT.VisibleSet(165) = False
            ACx_INT.VisibleSet(178) = False
            ACx_INT.VisibleSet(191) = False
            ACx_INT.VisibleSet(204) = False
            ACx_INT.VisibleSet(217) = False
            ACx_INT.VisibleSet(230) = False
            ACx_INT.VisibleSet(243) = False
            ACx_INT.VisibleSet(256) = False
            ACx_INT.VisibleSet(269) = False
            ACx_INT.VisibleSet(282) = False
            ACx_INT.VisibleSet(295) = False
            ' SM1Display fills Lbl_P129 and Lbl_P142 and caches them in LoadResString2(113) and
            ' (126). SM2Display does the same for Lbl_P155 and Lbl_P168, in slots 139 and 152.
            ' Each slot matches the point's VisibleSet index.
            Lbl_P129.Visible = False
            Lbl_P142.Visible = False
            Lbl_P155.Visible = False
            Lbl_P168.Visible = False
            Lbl_P181.Visible = False
            Lbl_P194.Visible = False
            Lbl_P207.Visible = False
            Lbl_P220.Visible = False
            Lbl_P233.Visible = False
            Lbl_P246.Visible = False
            Lbl_P259.Visible = False
            Lbl_P272.Visible = False
            Lbl_P285.Visible = False
            Lbl_P298.Visible = False
            Lbl_P311.Visible = False
            Lbl_PT129.Visible = False
            Lbl_PT142.Visible = False
            Lbl_PT155.Visible = False
            Lbl_PT168.Visible = False
            Lbl_PT181.Visible = False
            Lbl_PT194.Visible = False
            Lbl_PT207.Visible = False
            Lbl_PT220.Visible = False
            Lbl_PT233.Visible = False
            Lbl_PT246.Visible = False
            Lbl_PT259.Visible = False
            Lbl_PT272.Visible = False
            Lbl_PT285.Visible = False
            Lbl_PT298.Visible = False
            Lbl_PT311.Visible = False

        Else
            ' When bit 14 is clear, bit 1 decides: MonOPUSE = 2 reaches the mode tests, and
            ' MonOPUSE = 0 falls to the final hide-all branch. If bit 14 is set or bit 1 is clear,
            ' everything is hidden, setting 45 included. Otherwise setting 45 is shown, and the
            ' mode then chooses zones 1 and 3.
            If (ACx_INT.MonOPUSE And 2) = 2 Then
                'ポイントセットによる表示内容切り替え
                Cmd_Set045.Visible = True
                ' Setting 45 is made visible before the mode is read, and neither sub-branch hides
                ' it. Its controls therefore stay on screen even when the selected mode hides both
                ' zones.
                ACx_INT.VisibleSet(45) = True
                Lbl_045.Visible = True
                ' Holds the selected point-set mode that both tests below compare against.
                LMod = ACx_INT.setdata(45)

                ' Modes 0 and 13 to 19 hide zones 1 and 3 but keep setting 45. Every other value
                ' shows zone 1, including negatives and anything above 19. For example, mode 5
                ' shows zone 1 only, mode 6 shows zones 1 and 3, and mode 15 shows neither.
                If LMod = 0 Or (LMod >= 13 And LMod <= 19) Then
                    '緯度ゾーン使用
                    Cmd_Set052.Visible = False
                    ' This hide list matches the bit-14 list except for setting 45, which the
                    ' lines above have just made visible.
                    Cmd_Set053.Visible = False
                    Cmd_Set054.Visible = False
                    ACx_INT.VisibleSet(52) = False
                    ACx_INT.VisibleSet(53) = False
                    ACx_INT.VisibleSet(54) = False
                    Lbl_052.Visible = False
                    Lbl_053.Visible = False
                    Lbl_054.Visible = False
                    Lbl_T052.Visible = False
                    Lbl_T053.Visible = False
                    Cmd_Set004.Visible = False
                    ACx_INT.VisibleSet(4) = False
                    Lbl_004.Visible = False
                    Lbl_T004.Visible = False

                    ' These are the same fifteen zone 1 buttons as in the other hide lists. A
                    ' point added to zone 1 must go into all four zone 1 lists in this method: bit
                    ' 14, the mode hide, the mode show and bit 1 clear.
                    Cmd_PSet128.Visible = False
                    Cmd_PSet141.Visible = False
                    Cmd_PSet154.Visible = False
                    Cmd_PSet167.Visible = False
                    Cmd_PSet180.Visible = False
                    Cmd_PSet193.Visible = False
                    Cmd_PSet206.Visible = False
                    Cmd_PSet219.Visible = False
                    Cmd_PSet232.Visible = False
                    Cmd_PSet245.Visible = False
                    Cmd_PSet258.Visible = False
                    Cmd_PSet271.Visible = False
                    Cmd_PSet284.Visible = False
                    Cmd_PSet297.Visible = False
                    Cmd_PSet310.Visible = False

                    ' An entry written False here stays False after the call returns. Within this
                    ' method, only a later call that takes a show path sets it back to True.
                    ACx_INT.VisibleSet(112) = False
                    ACx_INT.VisibleSet(125) = False
                    ACx_INT.VisibleSet(138) = False
                    ACx_INT.VisibleSet(151) = False
                    ACx_INT.VisibleSet(164) = False
                    ACx_INT.VisibleSet(177) = False
                    ACx_INT.VisibleSet(190) = False
                    ACx_INT.VisibleSet(203) = False
                    ACx_INT.VisibleSet(216) = False
                    ACx_INT.VisibleSet(229) = False
                    ACx_INT.VisibleSet(242) = False
                    ACx_INT.VisibleSet(255) = False
                    ACx_INT.VisibleSet(268) = False
                    ACx_INT.VisibleSet(281) = False
                    ACx_INT.VisibleSet(294) = False
                    Lbl_P128.Visible = False
                    Lbl_P141.Visible = False
                    Lbl_P154.Visible = False
                    Lbl_P167.Visible = False
                    Lbl_P180.Visible = False
                    Lbl_P193.Visible = False
                    Lbl_P206.Visible = False
                    Lbl_P219.Visible = False
                    Lbl_P232.Visible = False
                    Lbl_P245.Visible = False
                    Lbl_P258.Visible = False
                    Lbl_P271.Visible = False
                    Lbl_P284.Visible = False
                    Lbl_P297.Visible = False
                    Lbl_P310.Visible = False
                    Lbl_PT128.Visible = False
                    Lbl_PT141.Visible = False
                    Lbl_PT154.Visible = False
                    Lbl_PT167.Visible = False
                    Lbl_PT180.Visible = False
                    Lbl_PT193.Visible = False
                    Lbl_PT206.Visible = False
                    Lbl_PT219.Visible = False
                    Lbl_PT232.Visible = False
                    Lbl_PT245.Visible = False
                    Lbl_PT258.Visible = False
                    Lbl_PT271.Visible = False
                    Lbl_PT284.Visible = False
                    Lbl_PT297.Visible = False
                    Lbl_PT310.Visible = False

                    'EVT2　ゾーン3(P151～P163)
                    Cmd_Set005.Visible = False
                    ACx_INT.VisibleSet(5) = False
                    Lbl_005.Visible = False
                    Lbl_T005.Visible = False

                    Cmd_PSet129.Visible = False
                    Cmd_PSet142.Visible = False
                    Cmd_PSet155.Visible = False
                    Cmd_PSet168.Visible = False
                    Cmd_PSet181.Visible = False
                    Cmd_PSet194.Visible = False
                    Cmd_PSet207.Visible = False
                    Cmd_PSet220.Visible = False
                    Cmd_PSet233.Visible = False
                    Cmd_PSet246.Visible = False
                    Cmd_PSet259.Visible = False
                    Cmd_PSet272.Visible = False
                    Cmd_PSet285.Visible = False
                    Cmd_PSet298.Visible = False
                    Cmd_PSet311.Visible = False

                    ' Once this sub-branch finishes, VisibleSet(45) is the only True entry among
                    ' those this method writes. Cmd_Set045 and Lbl_045 are the only controls of
                    ' the group left visible.
                    ACx_INT.VisibleSet(113) = False
                    ACx_INT.VisibleSet(126) = False
                    ACx_INT.VisibleSet(139) = False
                    ACx_INT.VisibleSet(152) = False
                    ACx_INT.VisibleSet(165) = False
                    ACx_INT.VisibleSet(178) = False
                    ACx_INT.VisibleSet(191) = False
                    ACx_INT.VisibleSet(204) = False
                    ACx_INT.VisibleSet(217) = False
                    ACx_INT.VisibleSet(230) = False
                    ACx_INT.VisibleSet(243) = False
                    ACx_INT.VisibleSet(256) = False
                    ACx_INT.VisibleSet(269) = False
                    ACx_INT.VisibleSet(282) = False
                    ACx_INT.VisibleSet(295) = False
                    Lbl_P129.Visible = False
                    Lbl_P142.Visible = False
                    Lbl_P155.Visible = False
                    Lbl_P168.Visible = False
                    Lbl_P181.Visible = False
                    Lbl_P194.Visible = False
                    Lbl_P207.Visible = False
                    Lbl_P220.Visible = False
                    Lbl_P233.Visible = False
                    Lbl_P246.Visible = False
                    Lbl_P259.Visible = False
                    Lbl_P272.Visible = False
                    Lbl_P285.Visible = False
                    Lbl_P298.Visible = False
                    Lbl_P311.Visible = False
                    Lbl_PT129.Visible = False
                    Lbl_PT142.Visible = False
                    Lbl_PT155.Visible = False
                    Lbl_PT168.Visible = False
                    Lbl_PT181.Visible = False
                    Lbl_PT194.Visible = False
                    Lbl_PT207.Visible = False
                    Lbl_PT220.Visible = False
                    Lbl_PT233.Visible = False
                    Lbl_PT246.Visible = False
                    Lbl_PT259.Visible = False
                    Lbl_PT272.Visible = False
                    Lbl_PT285.Visible = False
                    Lbl_PT298.Visible = False
                    Lbl_PT311.Visible = False
                Else
                    '緯度ゾーン未使用
                    Cmd_Set052.Visible = True
                    Cmd_Set053.Visible = True
                    Cmd_Set054.Visible = True
                    ACx_INT.VisibleSet(52) = True
                    ACx_INT.VisibleSet(53) = True
                    ACx_INT.VisibleSet(54) = True
                    Lbl_052.Visible = True
                    Lbl_053.Visible = True
                    Lbl_054.Visible = True
                    Lbl_T052.Visible = True
                    Lbl_T053.Visible = True

                    Cmd_Set004.Visible = True
                    ACx_INT.VisibleSet(4) = True
                    Lbl_004.Visible = True
                    Lbl_T004.Visible = True

                    Cmd_PSet128.Visible = True
                    Cmd_PSet141.Visible = True
                    Cmd_PSet154.Visible = True
                    Cmd_PSet167.Visible = True
                    Cmd_PSet180.Visible = True
                    Cmd_PSet193.Visible = True
                    Cmd_PSet206.Visible = True
                    Cmd_PSet219.Visible = True
                    Cmd_PSet232.Visible = True
                    Cmd_PSet245.Visible = True
                    Cmd_PSet258.Visible = True
                    Cmd_PSet271.Visible = True
                    Cmd_PSet284.Visible = True
                    Cmd_PSet297.Visible = True
                    Cmd_PSet310.Visible = True

                    ' These True entries follow the button list above index for index, 112 through
                    ' 294 in steps of 13.
                    ACx_INT.VisibleSet(112) = True
                    ACx_INT.VisibleSet(125) = True
                    ACx_INT.VisibleSet(138) = True
                    ACx_INT.VisibleSet(151) = True
                    ACx_INT.VisibleSet(164) = True
                    ACx_INT.VisibleSet(177) = True
                    ACx_INT.VisibleSet(190) = True
                    ACx_INT.VisibleSet(203) = True
                    ACx_INT.VisibleSet(216) = True
                    ACx_INT.VisibleSet(229) = True
                    ACx_INT.VisibleSet(242) = True
                    ACx_INT.VisibleSet(255) = True
                    ACx_INT.VisibleSet(268) = True
                    ACx_INT.VisibleSet(281) = True
                    ACx_INT.VisibleSet(294) = True
                    ' Making a label visible does not refresh its text. The texts come from
                    ' SM1Display and SM2Display, so a label shown here displays whatever text it
                    ' last received.
                    Lbl_P128.Visible = True
                    Lbl_P141.Visible = True
                    Lbl_P154.Visible = True
                    Lbl_P167.Visible = True
                    Lbl_P180.Visible = True
                    Lbl_P193.Visible = True
                    Lbl_P206.Visible = True
                    Lbl_P219.Visible = True
                    Lbl_P232.Visible = True
                    Lbl_P245.Visible = True
                    Lbl_P258.Visible = True
                    Lbl_P271.Visible = True
                    Lbl_P284.Visible = True
                    Lbl_P297.Visible = True
                    Lbl_P310.Visible = True
                    Lbl_PT128.Visible = True
                    Lbl_PT141.Visible = True
                    Lbl_PT154.Visible = True
                    Lbl_PT167.Visible = True
                    Lbl_PT180.Visible = True
                    Lbl_PT193.Visible = True
                    Lbl_PT206.Visible = True
                    Lbl_PT219.Visible = True
                    Lbl_PT232.Visible = True
                    Lbl_PT245.Visible = True
                    Lbl_PT258.Visible = True
                    Lbl_PT271.Visible = True
                    Lbl_PT284.Visible = True
                    Lbl_PT297.Visible = True
                    Lbl_PT310.Visible = True

                    'EVT2　ゾーン3(P151～P163)
                    If ACx_INT.setdata(45) = 4 Or ACx_INT.setdata(45) = 6 Or ACx_INT.setdata(45) = 12 Then
                        ' Setting 5 is shown together with the fifteen zone 3 points, just as
                        ' setting 4 is shown with zone 1.
                        Cmd_Set005.Visible = True
                        ACx_INT.VisibleSet(5) = True
                        Lbl_005.Visible = True
                        Lbl_T005.Visible = True

                        Cmd_PSet129.Visible = True
                        Cmd_PSet142.Visible = True
                        Cmd_PSet155.Visible = True
                        Cmd_PSet168.Visible = True
                        Cmd_PSet181.Visible = True
                        Cmd_PSet194.Visible = True
                        Cmd_PSet207.Visible = True
                        Cmd_PSet220.Visible = True
                        Cmd_PSet233.Visible = True
                        Cmd_PSet246.Visible = True
                        Cmd_PSet259.Visible = True
                        Cmd_PSet272.Visible = True
                        Cmd_PSet285.Visible = True
                        Cmd_PSet298.Visible = True
                        Cmd_PSet311.Visible = True

                        ' These True entries are the same fifteen indices that every zone 3 hide
                        ' list writes False. Switching the mode between 6 and 5 flips exactly
                        ' these entries, plus VisibleSet(5).
                        ACx_INT.VisibleSet(113) = True
                        ACx_INT.VisibleSet(126) = True
                        ACx_INT.VisibleSet(139) = True
                        ACx_INT.VisibleSet(152) = True
                        ACx_INT.VisibleSet(165) = True
                        ACx_INT.VisibleSet(178) = True
                        ACx_INT.VisibleSet(191) = True
                        ACx_INT.VisibleSet(204) = True
                        ACx_INT.VisibleSet(217) = True
                        ACx_INT.VisibleSet(230) = True
                        ACx_INT.VisibleSet(243) = True
                        ACx_INT.VisibleSet(256) = True
                        ACx_INT.VisibleSet(269) = True
                        ACx_INT.VisibleSet(282) = True
                        ACx_INT.VisibleSet(295) = True
                        Lbl_P129.Visible = True
                        Lbl_P142.Visible = True
                        Lbl_P155.Visible = True
                        Lbl_P168.Visible = True
                        Lbl_P181.Visible = True
                        Lbl_P194.Visible = True
                        Lbl_P207.Visible = True
                        Lbl_P220.Visible = True
                        Lbl_P233.Visible = True
                        Lbl_P246.Visible = True
                        Lbl_P259.Visible = True
                        Lbl_P272.Visible = True
                        Lbl_P285.Visible = True
                        Lbl_P298.Visible = True
                        Lbl_P311.Visible = True
                        Lbl_PT129.Visible = True
                        Lbl_PT142.Visible = True
                        Lbl_PT155.Visible = True
                        Lbl_PT168.Visible = True
                        Lbl_PT181.Visible = True
                        Lbl_PT194.Visible = True
                        Lbl_PT207.Visible = True
                        Lbl_PT220.Visible = True
                        Lbl_PT233.Visible = True
                        Lbl_PT246.Visible = True
                        Lbl_PT259.Visible = True
                        Lbl_PT272.Visible = True
                        Lbl_PT285.Visible = True
                        Lbl_PT298.Visible = True
                        Lbl_PT311.Visible = True
                    Else
                        ' Modes other than 4, 6 and 12 show zone 1 without zone 3.
                        Cmd_Set005.Visible = False
                        ACx_INT.VisibleSet(5) = False
                        Lbl_005.Visible = False
                        Lbl_T005.Visible = False

                        ' Every zone 3 control is written False here, which clears any zone 3
                        ' state left by an earlier call with mode 4, 6 or 12.
                        Cmd_PSet129.Visible = False
                        Cmd_PSet142.Visible = False
                        Cmd_PSet155.Visible = False
                        Cmd_PSet168.Visible = False
                        Cmd_PSet181.Visible = False
                        Cmd_PSet194.Visible = False
                        Cmd_PSet207.Visible = False
                        Cmd_PSet220.Visible = False
                        Cmd_PSet233.Visible = False
                        Cmd_PSet246.Visible = False
                        Cmd_PSet259.Visible = False
                        Cmd_PSet272.Visible = False
                        Cmd_PSet285.Visible = False
                        Cmd_PSet298.Visible = False
                        Cmd_PSet311.Visible = False

                        ACx_INT.VisibleSet(113) = False
                        ACx_INT.VisibleSet(126) = False
                        ACx_INT.VisibleSet(139) = False
                        ACx_INT.VisibleSet(152) = False
                        ' This list is out of numeric order but covers the same fifteen indices,
                        ' 113 to 295, as the show branch. Order does not matter, since each entry
                        ' is written independently.
                        ACx_INT.VisibleSet(217) = False
                        ACx_INT.VisibleSet(165) = False
                        ACx_INT.VisibleSet(178) = False
                        ACx_INT.VisibleSet(191) = False
                        ACx_INT.VisibleSet(204) = False
                        ACx_INT.VisibleSet(230) = False
                        ACx_INT.VisibleSet(243) = False
                        ACx_INT.VisibleSet(256) = False
                        ACx_INT.VisibleSet(269) = False
                        ACx_INT.VisibleSet(282) = False
                        ACx_INT.VisibleSet(295) = False
                        Lbl_P129.Visible = False
                        Lbl_P142.Visible = False
                        Lbl_P155.Visible = False
                        Lbl_P168.Visible = False
                        Lbl_P181.Visible = False
                        Lbl_P194.Visible = False
                        Lbl_P207.Visible = False
                        Lbl_P220.Visible = False
                        Lbl_P233.Visible = False
                        Lbl_P246.Visible = False
                        Lbl_P259.Visible = False
                        Lbl_P272.Visible = False
                        Lbl_P285.Visible = False
                        Lbl_P298.Visible = False
                        Lbl_P311.Visible = False
                        Lbl_PT129.Visible = False
                        Lbl_PT142.Visible = False
                        Lbl_PT155.Visible = False
                        Lbl_PT168.Visible = False
                        Lbl_PT181.Visible = False
                        Lbl_PT194.Visible = False
                        Lbl_PT207.Visible = False
                        Lbl_PT220.Visible = False
                        Lbl_PT233.Visible = False
                        Lbl_PT246.Visible = False
                        Lbl_PT259.Visible = False
                        Lbl_PT272.Visible = False
                        Lbl_PT285.Visible = False
                        Lbl_PT298.Visible = False
                        Lbl_PT311.Visible = False
                    End If
                End If
            Else
                ' Neither zone bit is set, so the same controls are hidden as in the bit-14
                ' branch, setting 45 included. Keep the two lists identical so the option bits
                ' alone decide the outcome.
                Cmd_Set045.Visible = False
                ' This branch runs when bits 14 and 1 are both clear, for example MonOPUSE = 0 or
                ' 4. LMod is never loaded on this path.
                Cmd_Set052.Visible = False
                Cmd_Set053.Visible = False
                Cmd_Set054.Visible = False
                ACx_INT.VisibleSet(45) = False
                ACx_INT.VisibleSet(52) = False
                ACx_INT.VisibleSet(53) = False
                ACx_INT.VisibleSet(54) = False
                Lbl_045.Visible = False
                Lbl_052.Visible = False
                Lbl_053.Visible = False
                Lbl_054.Visible = False
                Lbl_T052.Visible = False
                Lbl_T053.Visible = False
                ' Setting 4 is hidden with zone 1 here, as in every other branch. This keeps it in
                ' step with Lbl_P128, whose text id 128 it shares.
                Cmd_Set004.Visible = False
                ACx_INT.VisibleSet(4) = False
                Lbl_004.Visible = False
                Lbl_T004.Visible = False

                Cmd_PSet128.Visible = False
                Cmd_PSet141.Visible = False
                Cmd_PSet154.Visible = False
                Cmd_PSet167.Visible = False
                Cmd_PSet180.Visible = False
                Cmd_PSet193.Visible = False
                Cmd_PSet206.Visible = False
                Cmd_PSet219.Visible = False
                Cmd_PSet232.Visible = False
                Cmd_PSet245.Visible = False
                Cmd_PSet258.Visible = False
                Cmd_PSet271.Visible = False
                Cmd_PSet284.Visible = False
                Cmd_PSet297.Visible = False
                Cmd_PSet310.Visible = False

                ' When this branch finishes, every VisibleSet entry this method writes is False:
                ' 4, 5, 45, 52 to 54, and the thirty point indices.
                ACx_INT.VisibleSet(112) = False
                ACx_INT.VisibleSet(125) = False
                ACx_INT.VisibleSet(138) = False
                ACx_INT.VisibleSet(151) = False
                ACx_INT.VisibleSet(164) = False
                ACx_INT.VisibleSet(177) = False
                ACx_INT.VisibleSet(190) = False
                ACx_INT.VisibleSet(203) = False
                ACx_INT.VisibleSet(216) = False
                ACx_INT.VisibleSet(229) = False
                ACx_INT.VisibleSet(242) = False
                ACx_INT.VisibleSet(255) = False
                ACx_INT.VisibleSet(268) = False
                ACx_INT.VisibleSet(281) = False
                ACx_INT.VisibleSet(294) = False
                Lbl_P128.Visible = False
                Lbl_P141.Visible = False
                Lbl_P154.Visible = False
                Lbl_P167.Visible = False
                Lbl_P180.Visible = False
                Lbl_P193.Visible = False
                Lbl_P206.Visible = False
                Lbl_P219.Visible = False
                Lbl_P232.Visible = False
                Lbl_P245.Visible = False
                Lbl_P258.Visible = False
                Lbl_P271.Visible = False
                Lbl_P284.Visible = False
                Lbl_P297.Visible = False
                Lbl_P310.Visible = False
                Lbl_PT128.Visible = False
                Lbl_PT141.Visible = False
                Lbl_PT154.Visible = False
                Lbl_PT167.Visible = False
                Lbl_PT180.Visible = False
                Lbl_PT193.Visible = False
                Lbl_PT206.Visible = False
                Lbl_PT219.Visible = False
                Lbl_PT232.Visible = False
                Lbl_PT245.Visible = False
                Lbl_PT258.Visible = False
                Lbl_PT271.Visible = False
                Lbl_PT284.Visible = False
                Lbl_PT297.Visible = False
                Lbl_PT310.Visible = False

                'EVT2　ゾーン3(P151～P163)
                'ゾーン2はZone1と完全にコンパチなので省略
                Cmd_Set005.Visible = False
                ' As in the bit-14 branch, setting 5 and zone 3 are hidden with no mode test, so
                ' setdata(45) has no effect on this path.
                ACx_INT.VisibleSet(5) = False
                Lbl_005.Visible = False
                Lbl_T005.Visible = False

                Cmd_PSet129.Visible = False
                Cmd_PSet142.Visible = False
                Cmd_PSet155.Visible = False
                Cmd_PSet168.Visible = False
                Cmd_PSet181.Visible = False
                Cmd_PSet194.Visible = False
                Cmd_PSet207.Visible = False
                Cmd_PSet220.Visible = False
                Cmd_PSet233.Visible = False
                Cmd_PSet246.Visible = False
                Cmd_PSet259.Visible = False
                Cmd_PSet272.Visible = False
                Cmd_PSet285.Visible = False
                Cmd_PSet298.Visible = False
                Cmd_PSet311.Visible = False

                ACx_INT.VisibleSet(113) = False
                ACx_INT.VisibleSet(126) = False
                ACx_INT.VisibleSet(139) = False
                ACx_INT.VisibleSet(152) = False
                ' Same fifteen indices as the other zone 3 lists, only in a different order.
                ACx_INT.VisibleSet(217) = False
                ACx_INT.VisibleSet(165) = False
                ACx_INT.VisibleSet(178) = False
                ACx_INT.VisibleSet(191) = False
                ACx_INT.VisibleSet(204) = False
                ACx_INT.VisibleSet(230) = False
                ACx_INT.VisibleSet(243) = False
                ACx_INT.VisibleSet(256) = False
                ACx_INT.VisibleSet(269) = False
                ACx_INT.VisibleSet(282) = False
                ACx_INT.VisibleSet(295) = False
                ' Hidden labels keep their text. A later call that shows zone 3 again brings back
                ' the text they already hold, without recomputing it.
                Lbl_P129.Visible = False
                Lbl_P142.Visible = False
                Lbl_P155.Visible = False
                Lbl_P168.Visible = False
                Lbl_P181.Visible = False
                Lbl_P194.Visible = False
                Lbl_P207.Visible = False
                Lbl_P220.Visible = False
                Lbl_P233.Visible = False
                Lbl_P246.Visible = False
                Lbl_P259.Visible = False
                Lbl_P272.Visible = False
                Lbl_P285.Visible = False
                Lbl_P298.Visible = False
                Lbl_P311.Visible = False
                Lbl_PT129.Visible = False
                Lbl_PT142.Visible = False
                Lbl_PT155.Visible = False
                Lbl_PT168.Visible = False
                Lbl_PT181.Visible = False
                Lbl_PT194.Visible = False
                Lbl_PT207.Visible = False
                Lbl_PT220.Visible = False
                Lbl_PT233.Visible = False
                Lbl_PT246.Visible = False
                Lbl_PT259.Visible = False
                Lbl_PT272.Visible = False
                Lbl_PT285.Visible = False
                Lbl_PT298.Visible = False
                ' The method reads only MonOPUSE and setdata(45) and writes only Visible flags and
                ' VisibleSet entries, so it can be run again whenever either of those inputs
                ' changes.
                Lbl_PT311.Visible = False
            End If
        End If
    End Sub
#End Region

End Class
