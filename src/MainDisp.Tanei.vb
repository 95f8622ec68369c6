' Fills the main display's fixed caption labels, mostly unit texts, with resource strings chosen
' from a few setdata entries, and copies each caption into LoadResString3 at a fixed slot.
' setdata(21) picks one of three caption sets for most labels: msg091 for 0 to 16, msg092 for 17
' to 33, and empty text otherwise, apart from a few "%" and msg086 exceptions. setdata(65),
' setdata(77) and setdata(84) then steer a small number of further labels, and the rest get the
' same resource on every call. Each LoadResString3 slot is filled by reading back its label's
' Text, so a label must be set before its slot is copied. Tanei can be called again at any time
' and rewrites every label and slot it touches.
Partial Public Class MainDisp
#Region "◎◎  　 Tanei表示        　　　 　　　　　　　◎◎"
    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from setdata, and all output goes to
    ''' label Text properties and to LoadResString3. Each call recomputes every caption from
    ''' scratch, so calling it after setdata(21), setdata(65), setdata(77) or setdata(84) changes
    ''' brings the screen and the table back in line. Slot numbers follow fixed rules: an Lbl_T
    ''' label uses the slot with its own number, except Lbl_T106 and Lbl_T107 (slots 105 and 106);
    ''' every Lbl_B and Lbl_PT label uses its number minus 16.
    ''' </summary>
    Public Sub Tanei()
        '-------------------------------ラベル登録-------------------------------
        Select Case setdata(21)

            '---------------------------体積濃度？----------------------------
            Case 0 To 16
                ' The ranges are inclusive and checked in order. setdata(21) values of 0 and 16
                ' both land here, 17 goes to the next case, and 34 or any negative value falls to
                ' Case Else. Label1 and Label23 are the only captions in this Select that are not
                ' mirrored into LoadResString3.
                Label1.Text = My.Resources.msg091
                ' Label23 receives the same text as Label1 in all three branches. If one of them
                ' is changed for a range, the other needs the same change to keep the two captions
                ' matching.
                Label23.Text = My.Resources.msg091

                ' Every caption in this branch is written to the label first and then copied from
                ' the label's Text into LoadResString3, not from the resource directly. The copy
                ' line therefore has to stay below its assignment; otherwise the slot would keep
                ' the text left by the previous call.
                Lbl_T001.Text = My.Resources.msg091 '開閉栓<切替位置1>
                ' An Lbl_T label uses the slot with its own number, e.g. Lbl_T001 goes to slot 1
                ' and Lbl_T094 to slot 94. The slots are plain integer literals, so renaming or
                ' renumbering a label does not move its slot unless this index is edited too.
                LoadResString3(1) = Lbl_T001.Text

                ' Slots 2, 3 and 4 follow slot 1 in all three branches. They take msg091, msg092
                ' or an empty string according to setdata(21) and nothing else.
                Lbl_T002.Text = My.Resources.msg091
                LoadResString3(2) = Lbl_T002.Text
                Lbl_T003.Text = My.Resources.msg091
                LoadResString3(3) = Lbl_T003.Text
                Lbl_T004.Text = My.Resources.msg091
                LoadResString3(4) = Lbl_T004.Text

                ' Lbl_T005 to Lbl_T008 fill slots 5 to 8 with the same caption. Since label and
                ' slot numbers match for every Lbl_T label up to Lbl_T095, a slot can be found
                ' from the label name alone.
                Lbl_T005.Text = My.Resources.msg091 '開閉栓<切替位置5>
                LoadResString3(5) = Lbl_T005.Text
                Lbl_T006.Text = My.Resources.msg091 '流動産度
                LoadResString3(6) = Lbl_T006.Text
                Lbl_T007.Text = My.Resources.msg091 '開閉栓<切替位置7>
                LoadResString3(7) = Lbl_T007.Text
                Lbl_T008.Text = My.Resources.msg091 '開閉栓<切替位置8>
                LoadResString3(8) = Lbl_T008.Text

                ' Slots 9 to 11 continue the run. The next slot this method writes is 13, so slot
                ' 12 keeps whatever value it had before the call.
                Lbl_T009.Text = My.Resources.msg091 '開閉栓<切替位置9>
                LoadResString3(9) = Lbl_T009.Text
                Lbl_T010.Text = My.Resources.msg091 '開閉栓<切替位置10>
                LoadResString3(10) = Lbl_T010.Text
                Lbl_T011.Text = My.Resources.msg091 '開閉栓<切替位置11>
                LoadResString3(11) = Lbl_T011.Text

                ' Lbl_T013, T014, T015, T016, T017 and T020 form a six-label layout in slots 13 to
                ' 20, and each Lbl_B group repeats it. Lbl_B318 to Lbl_B325 use slots 302 to 309
                ' with the same resources: slot 13 corresponds to 302, 14 to 303, 15 to 304 and 20
                ' to 309.
                Lbl_T013.Text = My.Resources.msg091 '圧力1
                LoadResString3(13) = Lbl_T013.Text
                ' Lbl_T014 matches Lbl_T013 in this branch and the next. In Case Else it becomes a
                ' literal "%" instead of an empty string, the same split seen on the odd-numbered
                ' member of each Lbl_B pair, such as Lbl_B319.
                Lbl_T014.Text = My.Resources.msg091 '教示-高値/p高値(m3/min)
                LoadResString3(14) = Lbl_T014.Text

                ' Slots 22 and 23 take the branch caption as well. They are rewritten on every
                ' call, so what they show depends only on the setdata(21) value read at the moment
                ' Tanei runs.
                Lbl_T022.Text = My.Resources.msg091 '排出調整
                LoadResString3(22) = Lbl_T022.Text
                Lbl_T023.Text = My.Resources.msg091 '開閉栓(面板表示) 'added 2007/09/28
                LoadResString3(23) = Lbl_T023.Text

                ' Slots 26 and 31 are filled here. Their neighbours Lbl_T025, Lbl_T027 and
                ' Lbl_T028 (slots 25, 27 and 28) are set after the Select to msg274, without
                ' regard to setdata(21).
                Lbl_T026.Text = My.Resources.msg091 '入口閉止①
                LoadResString3(26) = Lbl_T026.Text
                Lbl_T031.Text = My.Resources.msg091 '入口閉止②
                LoadResString3(31) = Lbl_T031.Text

                ' Lbl_T035 and Lbl_T036 share the branch caption. Nothing later in the method
                ' touches slots 35 or 36, so the value written here is final for this call.
                Lbl_T035.Text = My.Resources.msg091 '開閉栓設定
                LoadResString3(35) = Lbl_T035.Text
                Lbl_T036.Text = My.Resources.msg091
                LoadResString3(36) = Lbl_T036.Text

                ' Lbl_T049, T052, T055, T058 and T061 step by three. Each is paired with the label
                ' one number above it (Lbl_T050, T053, T056, T059, T062), which is set to msg274
                ' after the Select whichever branch ran. For example, slot 52 written here and
                ' slot 53 written later sit side by side in LoadResString3.
                Lbl_T049.Text = My.Resources.msg091
                LoadResString3(49) = Lbl_T049.Text
                Lbl_T052.Text = My.Resources.msg091
                LoadResString3(52) = Lbl_T052.Text
                ' Lbl_T055 is the middle of the five step-by-three labels: 49 + 2 × 3 = 55. Its
                ' msg274 partner Lbl_T056 lands in slot 56.
                Lbl_T055.Text = My.Resources.msg091
                LoadResString3(55) = Lbl_T055.Text
                Lbl_T058.Text = My.Resources.msg091
                LoadResString3(58) = Lbl_T058.Text
                Lbl_T061.Text = My.Resources.msg091
                LoadResString3(61) = Lbl_T061.Text

                ' Slots 72, 79, 81, 82 and 83 take the branch caption, and none of them is
                ' reassigned later. Slots 85 and 86 are different: their final text comes from the
                ' setdata(84) block at the end.
                Lbl_T072.Text = My.Resources.msg091
                LoadResString3(72) = Lbl_T072.Text
                Lbl_T079.Text = My.Resources.msg091
                LoadResString3(79) = Lbl_T079.Text
                Lbl_T081.Text = My.Resources.msg091
                LoadResString3(81) = Lbl_T081.Text 'm3/min
                Lbl_T082.Text = My.Resources.msg091
                LoadResString3(82) = Lbl_T082.Text 'm3/min
                Lbl_T083.Text = My.Resources.msg091
                LoadResString3(83) = Lbl_T083.Text

                ' Lbl_T089 and Lbl_T090 are the only labels in this branch that take something
                ' other than msg091: they get msg095. The other branches give them msg096 or
                ' msg086, so even Case Else assigns them a resource rather than an empty string or
                ' "%".
                Lbl_T089.Text = My.Resources.msg095
                LoadResString3(89) = Lbl_T089.Text
                Lbl_T090.Text = My.Resources.msg095
                LoadResString3(90) = Lbl_T090.Text

                ' Slot 94 is the highest Lbl_T slot written in this branch. The Lbl_B labels that
                ' follow start at slot 302.
                Lbl_T094.Text = My.Resources.msg091
                LoadResString3(94) = Lbl_T094.Text

                ' An Lbl_B slot is the label number minus 16, so Lbl_B318 goes to 302 and Lbl_B351
                ' to 335. The Lbl_B labels come in five groups of eight numbers starting at 318,
                ' 326, 334, 342 and 350. Only the first two labels of each group are set in this
                ' Select.
                Lbl_B318.Text = My.Resources.msg091
                LoadResString3(302) = Lbl_B318.Text
                ' Lbl_B319 is the second member of the first group and mirrors Lbl_T014: same
                ' caption here and in the next branch, "%" in Case Else.
                Lbl_B319.Text = My.Resources.msg091
                LoadResString3(303) = Lbl_B319.Text
                ' Second group: Lbl_B326 and Lbl_B327 land in slots 310 and 311, exactly eight
                ' above 302 and 303. The same eight-slot step holds for the slot groups starting
                ' at 318, 326 and 334.
                Lbl_B326.Text = My.Resources.msg091
                LoadResString3(310) = Lbl_B326.Text
                Lbl_B327.Text = My.Resources.msg091
                LoadResString3(311) = Lbl_B327.Text
                ' Third group: Lbl_B334 and Lbl_B335 go to slots 318 and 319. Slot numbers and
                ' label numbers overlap in value here, so slot 318 must not be confused with the
                ' label Lbl_B318, which uses slot 302.
                Lbl_B334.Text = My.Resources.msg091
                LoadResString3(318) = Lbl_B334.Text
                Lbl_B335.Text = My.Resources.msg091
                LoadResString3(319) = Lbl_B335.Text
                ' Fourth group: Lbl_B342 and Lbl_B343 fill slots 326 and 327, i.e. 302 + 3 × 8 and
                ' 303 + 3 × 8.
                Lbl_B342.Text = My.Resources.msg091
                LoadResString3(326) = Lbl_B342.Text
                Lbl_B343.Text = My.Resources.msg091
                LoadResString3(327) = Lbl_B343.Text
                ' Fifth and last group: Lbl_B350 and Lbl_B351 fill slots 334 and 335. With the
                ' later msg093, msg274 and msg094 captions this group reaches slot 341, the
                ' highest slot the method writes.
                Lbl_B350.Text = My.Resources.msg091
                LoadResString3(334) = Lbl_B350.Text
                Lbl_B351.Text = My.Resources.msg091
                LoadResString3(335) = Lbl_B351.Text

                '------- ↓警報・表示履歴のタイトル削除 addes 2007/07/11-------
                Lbl_PT123.Text = My.Resources.msg091 '----【開閉栓関連】----
                ' Lbl_PT slots are also the label number minus 16, so Lbl_PT123 goes to slot 107.
                ' The labels form blocks whose heads are 26 apart: Lbl_PT123, PT149, PT175, PT201,
                ' PT227, PT253, PT279 and PT305, at slots 107, 133, 159, 185, 211, 237, 263 and
                ' 289.
                LoadResString3(107) = Lbl_PT123.Text
                Lbl_PT125.Text = My.Resources.msg091 '閉鎖下限
                ' Within a block, the head (offset 0) and offsets 2 to 13 and 15 to 25 are set
                ' here from setdata(21). Offsets 1 and 14 are skipped here and filled later from
                ' setdata(77); in this block those are Lbl_PT124 and Lbl_PT137, slots 108 and 121.
                LoadResString3(109) = Lbl_PT125.Text
                Lbl_PT126.Text = My.Resources.msg091 '入口閉止下限
                LoadResString3(110) = Lbl_PT126.Text
                Lbl_PT127.Text = My.Resources.msg091 '軸位置ア-ム＜閉鎖限
                LoadResString3(111) = Lbl_PT127.Text
                Lbl_PT128.Text = My.Resources.msg091 '入口閉止アラーム≦閉鎖限
                ' Lbl_PT128 is offset 5 of the first block: 123 + 5 = 128, and its slot is 107 + 5
                ' = 112.
                LoadResString3(112) = Lbl_PT128.Text
                Lbl_PT129.Text = My.Resources.msg091 '信号制御-入口閉止指令
                LoadResString3(113) = Lbl_PT129.Text
                Lbl_PT130.Text = My.Resources.msg091 '手動-入口閉止指令
                LoadResString3(114) = Lbl_PT130.Text
                Lbl_PT131.Text = My.Resources.msg091 '通信-入口閉止指令
                LoadResString3(115) = Lbl_PT131.Text
                Lbl_PT132.Text = My.Resources.msg091 '開閉栓アラーム
                LoadResString3(116) = Lbl_PT132.Text
                Lbl_PT133.Text = My.Resources.msg091 '入口閉止①アラーム≦閉止限
                LoadResString3(117) = Lbl_PT133.Text
                Lbl_PT134.Text = My.Resources.msg091 '入口閉止①アラーム＜上限
                LoadResString3(118) = Lbl_PT134.Text
                Lbl_PT135.Text = My.Resources.msg091 '信号制御-入口閉止指令②
                LoadResString3(119) = Lbl_PT135.Text
                Lbl_PT136.Text = My.Resources.msg091 '入口閉止②アラーム≦閉止限
                LoadResString3(120) = Lbl_PT136.Text
                ' Slot 122 follows slot 120 because slot 121 belongs to Lbl_PT137, offset 14 of
                ' this block, which is written after the Select.
                Lbl_PT138.Text = My.Resources.msg091 '入口閉止②アラーム＜上限
                LoadResString3(122) = Lbl_PT138.Text
                ' Lbl_PT139 is offset 16: 123 + 16 = 139, and its slot is 107 + 16 = 123. The
                ' label and slot offsets within a block always agree.
                Lbl_PT139.Text = My.Resources.msg091 '入口閉止非常時(3)
                LoadResString3(123) = Lbl_PT139.Text
                Lbl_PT140.Text = My.Resources.msg091 '信号制御-開閉栓の自動操作禁止
                LoadResString3(124) = Lbl_PT140.Text
                Lbl_PT141.Text = My.Resources.msg091 '設定-開閉栓操作禁止
                LoadResString3(125) = Lbl_PT141.Text
                Lbl_PT142.Text = My.Resources.msg091 '信号制御-開閉栓操作禁止
                LoadResString3(126) = Lbl_PT142.Text
                Lbl_PT143.Text = My.Resources.msg091 '手動-開閉栓操作禁止
                LoadResString3(127) = Lbl_PT143.Text
                ' Offsets 21 to 25 of the first block, Lbl_PT144 to Lbl_PT148, occupy slots 128 to
                ' 132.
                Lbl_PT144.Text = My.Resources.msg091 '開閉栓④アラーム
                LoadResString3(128) = Lbl_PT144.Text
                Lbl_PT145.Text = My.Resources.msg091 '開閉栓⑤アラーム
                LoadResString3(129) = Lbl_PT145.Text
                Lbl_PT146.Text = My.Resources.msg091 '開閉栓⑥アラーム
                LoadResString3(130) = Lbl_PT146.Text
                Lbl_PT147.Text = My.Resources.msg091 '開閉栓⑦アラーム
                LoadResString3(131) = Lbl_PT147.Text
                ' Lbl_PT148 in slot 132 closes the first block. The next slot, 133, is the head of
                ' the second block.
                Lbl_PT148.Text = My.Resources.msg091 '開閉栓⑧アラーム
                LoadResString3(132) = Lbl_PT148.Text
                Lbl_PT149.Text = My.Resources.msg091 '----【サブユニット】----
                ' Second block head: slot 133 = 107 + 26. Its offsets 1 and 14 are Lbl_PT150 and
                ' Lbl_PT163 (slots 134 and 147), which are again left to the setdata(77) block.
                LoadResString3(133) = Lbl_PT149.Text
                Lbl_PT151.Text = My.Resources.msg091 '閉鎖下限
                LoadResString3(135) = Lbl_PT151.Text
                Lbl_PT152.Text = My.Resources.msg091 '入口閉止下限
                LoadResString3(136) = Lbl_PT152.Text
                Lbl_PT153.Text = My.Resources.msg091 '軸位置ア-ム＜閉鎖限
                LoadResString3(137) = Lbl_PT153.Text
                Lbl_PT154.Text = My.Resources.msg091 '入口閉止アラーム≦閉鎖限
                LoadResString3(138) = Lbl_PT154.Text
                Lbl_PT155.Text = My.Resources.msg091 '信号制御-入口閉止指令
                LoadResString3(139) = Lbl_PT155.Text
                Lbl_PT156.Text = My.Resources.msg091 '手動-入口閉止指令
                LoadResString3(140) = Lbl_PT156.Text
                Lbl_PT157.Text = My.Resources.msg091 '通信-入口閉止指令
                LoadResString3(141) = Lbl_PT157.Text
                Lbl_PT158.Text = My.Resources.msg091 '開閉栓アラーム
                LoadResString3(142) = Lbl_PT158.Text
                Lbl_PT159.Text = My.Resources.msg091 '入口閉止①アラーム≦閉止限
                LoadResString3(143) = Lbl_PT159.Text
                Lbl_PT160.Text = My.Resources.msg091 '入口閉止①アラーム＜上限
                LoadResString3(144) = Lbl_PT160.Text
                Lbl_PT161.Text = My.Resources.msg091 '信号制御-入口閉止指令②
                LoadResString3(145) = Lbl_PT161.Text
                Lbl_PT162.Text = My.Resources.msg091 '入口閉止②アラーム≦閉止限
                LoadResString3(146) = Lbl_PT162.Text
                Lbl_PT164.Text = My.Resources.msg091 '入口閉止②アラーム＜上限
                ' Slot 148 follows 146 because slot 147 (Lbl_PT163) is offset 14 of the second
                ' block and is written later.
                LoadResString3(148) = Lbl_PT164.Text
                Lbl_PT165.Text = My.Resources.msg091 '入口閉止非常時(3)
                LoadResString3(149) = Lbl_PT165.Text
                Lbl_PT166.Text = My.Resources.msg091 '信号制御-開閉栓の自動操作禁止
                LoadResString3(150) = Lbl_PT166.Text
                Lbl_PT167.Text = My.Resources.msg091 '設定-開閉栓操作禁止
                LoadResString3(151) = Lbl_PT167.Text
                Lbl_PT168.Text = My.Resources.msg091 '信号制御-開閉栓操作禁止
                LoadResString3(152) = Lbl_PT168.Text
                Lbl_PT169.Text = My.Resources.msg091 '手動-開閉栓操作禁止
                LoadResString3(153) = Lbl_PT169.Text
                Lbl_PT170.Text = My.Resources.msg091 '開閉栓④アラーム
                LoadResString3(154) = Lbl_PT170.Text
                Lbl_PT171.Text = My.Resources.msg091 '開閉栓⑤アラーム
                LoadResString3(155) = Lbl_PT171.Text
                Lbl_PT172.Text = My.Resources.msg091 '開閉栓⑥アラーム
                LoadResString3(156) = Lbl_PT172.Text
                Lbl_PT173.Text = My.Resources.msg091 '開閉栓⑦アラーム
                LoadResString3(157) = Lbl_PT173.Text
                Lbl_PT174.Text = My.Resources.msg091 '開閉栓⑧アラーム
                LoadResString3(158) = Lbl_PT174.Text
                Lbl_PT175.Text = My.Resources.msg091 '【ポンプ極性】
                ' Third block head: Lbl_PT175 in slot 159 = 133 + 26. Its later-filled members are
                ' Lbl_PT176 and Lbl_PT189, at slots 160 and 173.
                LoadResString3(159) = Lbl_PT175.Text
                Lbl_PT177.Text = My.Resources.msg091 '閉鎖下限
                LoadResString3(161) = Lbl_PT177.Text
                Lbl_PT178.Text = My.Resources.msg091 '入口閉止下限
                LoadResString3(162) = Lbl_PT178.Text
                Lbl_PT179.Text = My.Resources.msg091 '軸位置ア-ム＜閉鎖限
                LoadResString3(163) = Lbl_PT179.Text
                Lbl_PT180.Text = My.Resources.msg091 '入口閉止アラーム≦閉鎖限
                LoadResString3(164) = Lbl_PT180.Text
                Lbl_PT181.Text = My.Resources.msg091 '信号制御-入口閉止指令
                LoadResString3(165) = Lbl_PT181.Text
                Lbl_PT182.Text = My.Resources.msg091 '手動-入口閉止指令
                LoadResString3(166) = Lbl_PT182.Text
                Lbl_PT183.Text = My.Resources.msg091 '通信-入口閉止指令
                LoadResString3(167) = Lbl_PT183.Text
                Lbl_PT184.Text = My.Resources.msg091 '開閉栓アラーム
                LoadResString3(168) = Lbl_PT184.Text
                Lbl_PT185.Text = My.Resources.msg091 '入口閉止①アラーム≦閉止限
                LoadResString3(169) = Lbl_PT185.Text
                Lbl_PT186.Text = My.Resources.msg091 '入口閉止①アラーム＜上限
                LoadResString3(170) = Lbl_PT186.Text
                Lbl_PT187.Text = My.Resources.msg091 '信号制御-入口閉止指令②
                LoadResString3(171) = Lbl_PT187.Text
                Lbl_PT188.Text = My.Resources.msg091 '入口閉止②アラーム≦閉止限
                LoadResString3(172) = Lbl_PT188.Text
                Lbl_PT190.Text = My.Resources.msg091 '入口閉止②アラーム＜上限
                LoadResString3(174) = Lbl_PT190.Text
                Lbl_PT191.Text = My.Resources.msg091 '入口閉止非常時(36)
                LoadResString3(175) = Lbl_PT191.Text
                Lbl_PT192.Text = My.Resources.msg091 '信号制御-開閉栓の自動操作禁止
                LoadResString3(176) = Lbl_PT192.Text
                Lbl_PT193.Text = My.Resources.msg091 '設定-開閉栓操作禁止
                LoadResString3(177) = Lbl_PT193.Text
                Lbl_PT194.Text = My.Resources.msg091 '信号制御-開閉栓操作禁止
                LoadResString3(178) = Lbl_PT194.Text
                Lbl_PT195.Text = My.Resources.msg091 '手動-開閉栓操作禁止
                LoadResString3(179) = Lbl_PT195.Text
                Lbl_PT196.Text = My.Resources.msg091 '開閉栓④アラーム
                LoadResString3(180) = Lbl_PT196.Text
                Lbl_PT197.Text = My.Resources.msg091 '開閉栓⑤アラーム
                LoadResString3(181) = Lbl_PT197.Text
                Lbl_PT198.Text = My.Resources.msg091 '開閉栓⑥アラーム
                LoadResString3(182) = Lbl_PT198.Text
                Lbl_PT199.Text = My.Resources.msg091 '開閉栓⑦アラーム
                LoadResString3(183) = Lbl_PT199.Text
                Lbl_PT200.Text = My.Resources.msg091 '開閉栓⑧アラーム
                LoadResString3(184) = Lbl_PT200.Text
                Lbl_PT201.Text = My.Resources.msg091 '【湧水排水】
                ' Fourth block head: Lbl_PT201 in slot 185. Slots 186 and 199 (Lbl_PT202,
                ' Lbl_PT215) are left for the setdata(77) block.
                LoadResString3(185) = Lbl_PT201.Text
                Lbl_PT203.Text = My.Resources.msg091 '閉鎖下限
                LoadResString3(187) = Lbl_PT203.Text
                Lbl_PT204.Text = My.Resources.msg091 '入口閉止下限
                LoadResString3(188) = Lbl_PT204.Text
                Lbl_PT205.Text = My.Resources.msg091 '軸位置ア-ム＜閉鎖限
                LoadResString3(189) = Lbl_PT205.Text
                Lbl_PT206.Text = My.Resources.msg091 '入口閉止アラーム≦閉鎖限
                LoadResString3(190) = Lbl_PT206.Text
                Lbl_PT207.Text = My.Resources.msg091 '信号制御-入口閉止指令
                LoadResString3(191) = Lbl_PT207.Text
                Lbl_PT208.Text = My.Resources.msg091 '手動-入口閉止指令
                LoadResString3(192) = Lbl_PT208.Text
                Lbl_PT209.Text = My.Resources.msg091 '通信-入口閉止指令
                LoadResString3(193) = Lbl_PT209.Text
                Lbl_PT210.Text = My.Resources.msg091 '開閉栓アラーム
                LoadResString3(194) = Lbl_PT210.Text
                Lbl_PT211.Text = My.Resources.msg091 '入口閉止①アラーム≦閉止限
                LoadResString3(195) = Lbl_PT211.Text
                Lbl_PT212.Text = My.Resources.msg091 '入口閉止①アラーム＜上限
                LoadResString3(196) = Lbl_PT212.Text
                Lbl_PT213.Text = My.Resources.msg091 '信号制御-入口閉止指令②
                LoadResString3(197) = Lbl_PT213.Text
                Lbl_PT214.Text = My.Resources.msg091 '入口閉止②アラーム≦閉止限
                LoadResString3(198) = Lbl_PT214.Text
                Lbl_PT216.Text = My.Resources.msg091 '入口閉止②アラーム＜上限
                LoadResString3(200) = Lbl_PT216.Text
                Lbl_PT217.Text = My.Resources.msg091 '入口閉止非常時(39)
                LoadResString3(201) = Lbl_PT217.Text
                Lbl_PT218.Text = My.Resources.msg091 '信号制御-開閉栓の自動操作禁止
                LoadResString3(202) = Lbl_PT218.Text
                Lbl_PT219.Text = My.Resources.msg091 '設定-開閉栓操作禁止
                LoadResString3(203) = Lbl_PT219.Text
                Lbl_PT220.Text = My.Resources.msg091 '信号制御-開閉栓操作禁止
                LoadResString3(204) = Lbl_PT220.Text
                Lbl_PT221.Text = My.Resources.msg091 '手動-開閉栓操作禁止
                LoadResString3(205) = Lbl_PT221.Text
                Lbl_PT222.Text = My.Resources.msg091 '開閉栓④アラーム
                LoadResString3(206) = Lbl_PT222.Text
                Lbl_PT223.Text = My.Resources.msg091 '開閉栓⑤アラーム
                LoadResString3(207) = Lbl_PT223.Text
                Lbl_PT224.Text = My.Resources.msg091 '開閉栓⑥アラーム
                LoadResString3(208) = Lbl_PT224.Text
                Lbl_PT225.Text = My.Resources.msg091 '開閉栓⑦アラーム
                LoadResString3(209) = Lbl_PT225.Text
                Lbl_PT226.Text = My.Resources.msg091 '開閉栓⑧アラーム
                LoadResString3(210) = Lbl_PT226.Text
                Lbl_PT227.Text = My.Resources.msg091 '【生アフター】
                ' Fifth block head: Lbl_PT227 in slot 211. Slots 212 and 225 (Lbl_PT228,
                ' Lbl_PT241) are filled later.
                LoadResString3(211) = Lbl_PT227.Text
                Lbl_PT229.Text = My.Resources.msg091 '閉鎖下限
                LoadResString3(213) = Lbl_PT229.Text
                Lbl_PT230.Text = My.Resources.msg091 '入口閉止下限
                LoadResString3(214) = Lbl_PT230.Text
                Lbl_PT231.Text = My.Resources.msg091 '軸位置ア-ム＜閉鎖限
                LoadResString3(215) = Lbl_PT231.Text
                Lbl_PT232.Text = My.Resources.msg091 '入口閉止アラーム≦閉鎖限
                LoadResString3(216) = Lbl_PT232.Text
                Lbl_PT233.Text = My.Resources.msg091 '信号制御-入口閉止指令
                LoadResString3(217) = Lbl_PT233.Text
                Lbl_PT234.Text = My.Resources.msg091 '手動-入口閉止指令
                LoadResString3(218) = Lbl_PT234.Text
                Lbl_PT235.Text = My.Resources.msg091 '通信-入口閉止指令
                LoadResString3(219) = Lbl_PT235.Text
                Lbl_PT236.Text = My.Resources.msg091 '開閉栓アラーム
                LoadResString3(220) = Lbl_PT236.Text
                Lbl_PT237.Text = My.Resources.msg091 '入口閉止①アラーム≦閉止限
                LoadResString3(221) = Lbl_PT237.Text
                Lbl_PT238.Text = My.Resources.msg091 '入口閉止①アラーム＜上限
                LoadResString3(222) = Lbl_PT238.Text
                Lbl_PT239.Text = My.Resources.msg091 '信号制御-入口閉止指令②
                LoadResString3(223) = Lbl_PT239.Text
                Lbl_PT240.Text = My.Resources.msg091 '入口閉止②アラーム≦閉止限
                LoadResString3(224) = Lbl_PT240.Text
                Lbl_PT242.Text = My.Resources.msg091 '入口閉止②アラーム＜上限
                LoadResString3(226) = Lbl_PT242.Text
                Lbl_PT243.Text = My.Resources.msg091 '入口閉止非常時(42)
                LoadResString3(227) = Lbl_PT243.Text
                Lbl_PT244.Text = My.Resources.msg091 '信号制御-開閉栓の自動操作禁止
                LoadResString3(228) = Lbl_PT244.Text
                Lbl_PT245.Text = My.Resources.msg091 '設定-開閉栓操作禁止
                LoadResString3(229) = Lbl_PT245.Text
                Lbl_PT246.Text = My.Resources.msg091 '信号制御-開閉栓操作禁止
                LoadResString3(230) = Lbl_PT246.Text
                Lbl_PT247.Text = My.Resources.msg091 '手動-開閉栓操作禁止
                LoadResString3(231) = Lbl_PT247.Text
                Lbl_PT248.Text = My.Resources.msg091 '開閉栓④アラーム
                LoadResString3(232) = Lbl_PT248.Text
                Lbl_PT249.Text = My.Resources.msg091 '開閉栓⑤アラーム
                LoadResString3(233) = Lbl_PT249.Text
                Lbl_PT250.Text = My.Resources.msg091 '開閉栓⑥アラーム
                LoadResString3(234) = Lbl_PT250.Text
                Lbl_PT251.Text = My.Resources.msg091 '開閉栓⑦アラーム
                LoadResString3(235) = Lbl_PT251.Text
                Lbl_PT252.Text = My.Resources.msg091 '開閉栓⑧アラーム
                LoadResString3(236) = Lbl_PT252.Text
                Lbl_PT253.Text = My.Resources.msg091 '【醗酵排出】
                ' Sixth block head: Lbl_PT253 in slot 237. Slots 238 and 251 (Lbl_PT254,
                ' Lbl_PT267) are filled later.
                LoadResString3(237) = Lbl_PT253.Text
                Lbl_PT255.Text = My.Resources.msg091 '閉鎖下限
                LoadResString3(239) = Lbl_PT255.Text
                Lbl_PT256.Text = My.Resources.msg091 '入口閉止下限
                LoadResString3(240) = Lbl_PT256.Text
                Lbl_PT257.Text = My.Resources.msg091 '軸位置ア-ム＜閉鎖限
                LoadResString3(241) = Lbl_PT257.Text
                Lbl_PT258.Text = My.Resources.msg091 '入口閉止アラーム≦閉鎖限
                LoadResString3(242) = Lbl_PT258.Text
                Lbl_PT259.Text = My.Resources.msg091 '信号制御-入口閉止指令
                LoadResString3(243) = Lbl_PT259.Text
                Lbl_PT260.Text = My.Resources.msg091 '手動-入口閉止指令
                LoadResString3(244) = Lbl_PT260.Text
                Lbl_PT261.Text = My.Resources.msg091 '通信-入口閉止指令
                LoadResString3(245) = Lbl_PT261.Text
                Lbl_PT262.Text = My.Resources.msg091 '開閉栓アラーム
                LoadResString3(246) = Lbl_PT262.Text
                Lbl_PT263.Text = My.Resources.msg091 '入口閉止①アラーム≦閉止限
                LoadResString3(247) = Lbl_PT263.Text
                Lbl_PT264.Text = My.Resources.msg091 '入口閉止①アラーム＜上限
                LoadResString3(248) = Lbl_PT264.Text
                Lbl_PT265.Text = My.Resources.msg091 '信号制御-入口閉止指令②
                LoadResString3(249) = Lbl_PT265.Text
                Lbl_PT266.Text = My.Resources.msg091 '入口閉止②アラーム≦閉止限
                LoadResString3(250) = Lbl_PT266.Text
                Lbl_PT268.Text = My.Resources.msg091 '入口閉止②アラーム＜上限
                LoadResString3(252) = Lbl_PT268.Text
                Lbl_PT269.Text = My.Resources.msg091 '入口閉止非常時(45)
                LoadResString3(253) = Lbl_PT269.Text
                Lbl_PT270.Text = My.Resources.msg091 '信号制御-開閉栓の自動操作禁止
                LoadResString3(254) = Lbl_PT270.Text
                Lbl_PT271.Text = My.Resources.msg091 '設定-開閉栓操作禁止
                LoadResString3(255) = Lbl_PT271.Text
                Lbl_PT272.Text = My.Resources.msg091 '信号制御-開閉栓操作禁止
                LoadResString3(256) = Lbl_PT272.Text
                Lbl_PT273.Text = My.Resources.msg091 '手動-開閉栓操作禁止
                LoadResString3(257) = Lbl_PT273.Text
                Lbl_PT274.Text = My.Resources.msg091 '開閉栓④アラーム
                LoadResString3(258) = Lbl_PT274.Text
                Lbl_PT275.Text = My.Resources.msg091 '開閉栓⑤アラーム
                LoadResString3(259) = Lbl_PT275.Text
                Lbl_PT276.Text = My.Resources.msg091 '開閉栓⑥アラーム
                LoadResString3(260) = Lbl_PT276.Text
                Lbl_PT277.Text = My.Resources.msg091 '開閉栓⑦アラーム
                LoadResString3(261) = Lbl_PT277.Text
                Lbl_PT278.Text = My.Resources.msg091 '開閉栓⑧アラーム
                LoadResString3(262) = Lbl_PT278.Text
                Lbl_PT279.Text = My.Resources.msg091 '【反応液・中画回収】
                ' Seventh block head: Lbl_PT279 in slot 263. Slots 264 and 277 (Lbl_PT280,
                ' Lbl_PT293) are filled later.
                LoadResString3(263) = Lbl_PT279.Text
                Lbl_PT281.Text = My.Resources.msg091 '閉鎖下限
                LoadResString3(265) = Lbl_PT281.Text
                Lbl_PT282.Text = My.Resources.msg091 '入口閉止下限
                LoadResString3(266) = Lbl_PT282.Text
                Lbl_PT283.Text = My.Resources.msg091 '軸位置ア-ム＜閉鎖限
                LoadResString3(267) = Lbl_PT283.Text
                Lbl_PT284.Text = My.Resources.msg091 '入口閉止アラーム≦閉鎖限
                LoadResString3(268) = Lbl_PT284.Text
                Lbl_PT285.Text = My.Resources.msg091 '信号制御-入口閉止指令
                LoadResString3(269) = Lbl_PT285.Text
                Lbl_PT286.Text = My.Resources.msg091 '手動-入口閉止指令
                LoadResString3(270) = Lbl_PT286.Text
                Lbl_PT287.Text = My.Resources.msg091 '通信-入口閉止指令
                LoadResString3(271) = Lbl_PT287.Text
                Lbl_PT288.Text = My.Resources.msg091 '開閉栓アラーム
                LoadResString3(272) = Lbl_PT288.Text
                Lbl_PT289.Text = My.Resources.msg091 '入口閉止①アラーム≦閉止限
                LoadResString3(273) = Lbl_PT289.Text
                Lbl_PT290.Text = My.Resources.msg091 '入口閉止①アラーム＜上限
                LoadResString3(274) = Lbl_PT290.Text
                Lbl_PT291.Text = My.Resources.msg091 '信号制御-入口閉止指令②
                LoadResString3(275) = Lbl_PT291.Text
                Lbl_PT292.Text = My.Resources.msg091 '入口閉止②アラーム≦閉止限
                LoadResString3(276) = Lbl_PT292.Text
                Lbl_PT294.Text = My.Resources.msg091 '入口閉止②アラーム＜上限
                LoadResString3(278) = Lbl_PT294.Text
                Lbl_PT295.Text = My.Resources.msg091 '入口閉止非常時(48)
                LoadResString3(279) = Lbl_PT295.Text
                Lbl_PT296.Text = My.Resources.msg091 '信号制御-開閉栓の自動操作禁止
                LoadResString3(280) = Lbl_PT296.Text
                Lbl_PT297.Text = My.Resources.msg091 '設定-開閉栓操作禁止
                LoadResString3(281) = Lbl_PT297.Text
                Lbl_PT298.Text = My.Resources.msg091 '信号制御-開閉栓操作禁止
                LoadResString3(282) = Lbl_PT298.Text
                Lbl_PT299.Text = My.Resources.msg091 '手動-開閉栓操作禁止
                LoadResString3(283) = Lbl_PT299.Text
                Lbl_PT300.Text = My.Resources.msg091 '開閉栓④アラーム
                LoadResString3(284) = Lbl_PT300.Text
                Lbl_PT301.Text = My.Resources.msg091 '開閉栓⑤アラーム
                LoadResString3(285) = Lbl_PT301.Text
                Lbl_PT302.Text = My.Resources.msg091 '開閉栓⑥アラーム
                LoadResString3(286) = Lbl_PT302.Text
                Lbl_PT303.Text = My.Resources.msg091 '開閉栓⑦アラーム
                LoadResString3(287) = Lbl_PT303.Text
                Lbl_PT304.Text = My.Resources.msg091 '開閉栓⑧アラーム
                LoadResString3(288) = Lbl_PT304.Text
                Lbl_PT305.Text = My.Resources.msg091 '【新程タンク】
                ' Eighth block head: Lbl_PT305 in slot 289. This block ends at Lbl_PT317 in slot
                ' 301, so its only later-filled member is offset 1, Lbl_PT306 in slot 290.
                LoadResString3(289) = Lbl_PT305.Text
                Lbl_PT307.Text = My.Resources.msg091 '閉鎖下限
                LoadResString3(291) = Lbl_PT307.Text
                Lbl_PT308.Text = My.Resources.msg091 '入口閉止下限
                LoadResString3(292) = Lbl_PT308.Text
                Lbl_PT309.Text = My.Resources.msg091 '軸位置ア-ム＜閉鎖限
                LoadResString3(293) = Lbl_PT309.Text
                Lbl_PT310.Text = My.Resources.msg091 '入口閉止アラーム≦閉鎖限
                LoadResString3(294) = Lbl_PT310.Text
                Lbl_PT311.Text = My.Resources.msg091 '信号制御-入口閉止指令
                LoadResString3(295) = Lbl_PT311.Text
                Lbl_PT312.Text = My.Resources.msg091 '手動-入口閉止指令
                LoadResString3(296) = Lbl_PT312.Text
                Lbl_PT313.Text = My.Resources.msg091 '通信-入口閉止指令
                LoadResString3(297) = Lbl_PT313.Text
                Lbl_PT314.Text = My.Resources.msg091 '開閉栓アラーム
                LoadResString3(298) = Lbl_PT314.Text
                Lbl_PT315.Text = My.Resources.msg091 '入口閉止①アラーム≦閉止限
                LoadResString3(299) = Lbl_PT315.Text
                Lbl_PT316.Text = My.Resources.msg091 '入口閉止①アラーム＜上限
                LoadResString3(300) = Lbl_PT316.Text
                Lbl_PT317.Text = My.Resources.msg091 '信号制御-入口閉止指令②
                ' Slot 301 is the highest Lbl_PT slot. Slot 302 begins the Lbl_B range, so the two
                ' ranges meet without overlapping.
                LoadResString3(301) = Lbl_PT317.Text
                '----------------------------------------------------------

                '---------------------------圧力・流量----------------------------
            Case 17 To 33
                ' Same labels, same slots and same order as the previous branch, with msg092 in
                ' place of msg091. setdata(21) values 17 through 33 inclusive land here: 17 and 33
                ' both do, 34 does not. Because the branches are identical label for label, a
                ' change of range swaps every caption at once.
                Label1.Text = My.Resources.msg092
                Label23.Text = My.Resources.msg092

                ' Each copy still reads from the label just assigned, so on this path slot 1 ends
                ' up holding msg092.
                Lbl_T001.Text = My.Resources.msg092 '開閉栓<切替位置1>
                LoadResString3(1) = Lbl_T001.Text

                Lbl_T002.Text = My.Resources.msg092
                LoadResString3(2) = Lbl_T002.Text
                Lbl_T003.Text = My.Resources.msg092
                LoadResString3(3) = Lbl_T003.Text
                Lbl_T004.Text = My.Resources.msg092
                LoadResString3(4) = Lbl_T004.Text

                Lbl_T005.Text = My.Resources.msg092 '開閉栓<切替位置5>
                LoadResString3(5) = Lbl_T005.Text
                Lbl_T006.Text = My.Resources.msg092 '流動産度
                LoadResString3(6) = Lbl_T006.Text
                Lbl_T007.Text = My.Resources.msg092 '開閉栓<切替位置7>
                LoadResString3(7) = Lbl_T007.Text
                Lbl_T008.Text = My.Resources.msg092 '開閉栓<切替位置8>
                LoadResString3(8) = Lbl_T008.Text

                Lbl_T009.Text = My.Resources.msg092 '開閉栓<切替位置9>
                LoadResString3(9) = Lbl_T009.Text
                Lbl_T010.Text = My.Resources.msg092 '開閉栓<切替位置10>
                LoadResString3(10) = Lbl_T010.Text
                Lbl_T011.Text = My.Resources.msg092 '開閉栓<切替位置11>
                LoadResString3(11) = Lbl_T011.Text

                Lbl_T013.Text = My.Resources.msg092 '圧力1
                LoadResString3(13) = Lbl_T013.Text
                Lbl_T014.Text = My.Resources.msg092 '教示-高値/p高値(m3/min)
                LoadResString3(14) = Lbl_T014.Text

                Lbl_T022.Text = My.Resources.msg092 '排出調整
                LoadResString3(22) = Lbl_T022.Text
                Lbl_T023.Text = My.Resources.msg092 '開閉栓(面板表示) 'added 2007/09/28
                LoadResString3(23) = Lbl_T023.Text

                Lbl_T026.Text = My.Resources.msg092 '入口閉止①
                LoadResString3(26) = Lbl_T026.Text
                Lbl_T031.Text = My.Resources.msg092 '入口閉止②
                LoadResString3(31) = Lbl_T031.Text

                Lbl_T035.Text = My.Resources.msg092 '開閉栓設定
                LoadResString3(35) = Lbl_T035.Text
                Lbl_T036.Text = My.Resources.msg092
                LoadResString3(36) = Lbl_T036.Text

                Lbl_T049.Text = My.Resources.msg092
                LoadResString3(49) = Lbl_T049.Text
                Lbl_T052.Text = My.Resources.msg092
                LoadResString3(52) = Lbl_T052.Text
                Lbl_T055.Text = My.Resources.msg092
                LoadResString3(55) = Lbl_T055.Text
                Lbl_T058.Text = My.Resources.msg092
                LoadResString3(58) = Lbl_T058.Text
                Lbl_T061.Text = My.Resources.msg092
                LoadResString3(61) = Lbl_T061.Text

                Lbl_T072.Text = My.Resources.msg092
                LoadResString3(72) = Lbl_T072.Text
                Lbl_T079.Text = My.Resources.msg092
                LoadResString3(79) = Lbl_T079.Text
                Lbl_T081.Text = My.Resources.msg092 'm3/min
                LoadResString3(81) = Lbl_T081.Text
                Lbl_T082.Text = My.Resources.msg092 'm3/min
                LoadResString3(82) = Lbl_T082.Text
                Lbl_T083.Text = My.Resources.msg092
                LoadResString3(83) = Lbl_T083.Text

                ' As in the first branch, Lbl_T089 and Lbl_T090 are the exception here: they
                ' receive msg096, where the 0 to 16 path gives msg095.
                Lbl_T089.Text = My.Resources.msg096
                LoadResString3(89) = Lbl_T089.Text
                Lbl_T090.Text = My.Resources.msg096
                LoadResString3(90) = Lbl_T090.Text

                Lbl_T094.Text = My.Resources.msg092
                LoadResString3(94) = Lbl_T094.Text

                ' Lbl_B318 and Lbl_B319 both take msg092 here. In this branch the odd member of
                ' each Lbl_B pair matches the even one; the "%" split appears only in Case Else.
                Lbl_B318.Text = My.Resources.msg092
                LoadResString3(302) = Lbl_B318.Text
                Lbl_B319.Text = My.Resources.msg092
                LoadResString3(303) = Lbl_B319.Text
                Lbl_B326.Text = My.Resources.msg092
                LoadResString3(310) = Lbl_B326.Text
                Lbl_B327.Text = My.Resources.msg092
                LoadResString3(311) = Lbl_B327.Text
                Lbl_B334.Text = My.Resources.msg092
                LoadResString3(318) = Lbl_B334.Text
                Lbl_B335.Text = My.Resources.msg092
                LoadResString3(319) = Lbl_B335.Text
                Lbl_B342.Text = My.Resources.msg092
                LoadResString3(326) = Lbl_B342.Text
                Lbl_B343.Text = My.Resources.msg092
                LoadResString3(327) = Lbl_B343.Text
                Lbl_B350.Text = My.Resources.msg092
                LoadResString3(334) = Lbl_B350.Text
                Lbl_B351.Text = My.Resources.msg092
                LoadResString3(335) = Lbl_B351.Text

                '------- ↓警報・表示履歴の内容削除 addes 2007/07/11-------
                Lbl_PT123.Text = My.Resources.msg092 '----【開閉栓関連】----
                ' First Lbl_PT block again, from slot 107. The same offset 1 and 14 skip applies,
                ' so slots 108 and 121 are not written by this branch either.
                LoadResString3(107) = Lbl_PT123.Text
                Lbl_PT125.Text = My.Resources.msg092 '閉鎖下限
                LoadResString3(109) = Lbl_PT125.Text
                Lbl_PT126.Text = My.Resources.msg092 '入口閉止下限
                LoadResString3(110) = Lbl_PT126.Text
                Lbl_PT127.Text = My.Resources.msg092 '軸位置ア-ム＜閉鎖限
                LoadResString3(111) = Lbl_PT127.Text
                Lbl_PT128.Text = My.Resources.msg092 '入口閉止アラーム≦閉鎖限
                LoadResString3(112) = Lbl_PT128.Text
                Lbl_PT129.Text = My.Resources.msg092 '信号制御-入口閉止指令
                LoadResString3(113) = Lbl_PT129.Text
                Lbl_PT130.Text = My.Resources.msg092 '手動-入口閉止指令
                LoadResString3(114) = Lbl_PT130.Text
                Lbl_PT131.Text = My.Resources.msg092 '通信-入口閉止指令
                LoadResString3(115) = Lbl_PT131.Text
                Lbl_PT132.Text = My.Resources.msg092 '開閉栓アラーム
                LoadResString3(116) = Lbl_PT132.Text
                Lbl_PT133.Text = My.Resources.msg092 '入口閉止①アラーム≦閉止限
                LoadResString3(117) = Lbl_PT133.Text
                Lbl_PT134.Text = My.Resources.msg092 '入口閉止①アラーム＜上限
                LoadResString3(118) = Lbl_PT134.Text
                Lbl_PT135.Text = My.Resources.msg092 '信号制御-入口閉止指令②
                LoadResString3(119) = Lbl_PT135.Text
                Lbl_PT136.Text = My.Resources.msg092 '入口閉止②アラーム≦閉止限
                LoadResString3(120) = Lbl_PT136.Text
                Lbl_PT138.Text = My.Resources.msg092 '入口閉止②アラーム＜上限
                ' Slot 122 again follows 120, leaving slot 121 to the setdata(77) block.
                LoadResString3(122) = Lbl_PT138.Text
                Lbl_PT139.Text = My.Resources.msg092 '入口閉止非常時(3)
                LoadResString3(123) = Lbl_PT139.Text
                Lbl_PT140.Text = My.Resources.msg092 '信号制御-開閉栓の自動操作禁止
                LoadResString3(124) = Lbl_PT140.Text
                Lbl_PT141.Text = My.Resources.msg092 '設定-開閉栓操作禁止
                LoadResString3(125) = Lbl_PT141.Text
                Lbl_PT142.Text = My.Resources.msg092 '信号制御-開閉栓操作禁止
                LoadResString3(126) = Lbl_PT142.Text
                Lbl_PT143.Text = My.Resources.msg092 '手動-開閉栓操作禁止
                LoadResString3(127) = Lbl_PT143.Text
                Lbl_PT144.Text = My.Resources.msg092 '開閉栓④アラーム
                LoadResString3(128) = Lbl_PT144.Text
                Lbl_PT145.Text = My.Resources.msg092 '開閉栓⑤アラーム
                LoadResString3(129) = Lbl_PT145.Text
                Lbl_PT146.Text = My.Resources.msg092 '開閉栓⑥アラーム
                LoadResString3(130) = Lbl_PT146.Text
                Lbl_PT147.Text = My.Resources.msg092 '開閉栓⑦アラーム
                LoadResString3(131) = Lbl_PT147.Text
                Lbl_PT148.Text = My.Resources.msg092 '開閉栓⑧アラーム
                LoadResString3(132) = Lbl_PT148.Text
                Lbl_PT149.Text = My.Resources.msg092 '----【サブユニット】----
                ' Second block head, slot 133. Offsets 1 and 14 (slots 134 and 147) are again
                ' skipped.
                LoadResString3(133) = Lbl_PT149.Text
                Lbl_PT151.Text = My.Resources.msg092 '閉鎖下限
                LoadResString3(135) = Lbl_PT151.Text
                Lbl_PT152.Text = My.Resources.msg092 '入口閉止下限
                LoadResString3(136) = Lbl_PT152.Text
                Lbl_PT153.Text = My.Resources.msg092 '軸位置ア-ム＜閉鎖限
                LoadResString3(137) = Lbl_PT153.Text
                Lbl_PT154.Text = My.Resources.msg092 '入口閉止アラーム≦閉鎖限
                LoadResString3(138) = Lbl_PT154.Text
                Lbl_PT155.Text = My.Resources.msg092 '信号制御-入口閉止指令
                LoadResString3(139) = Lbl_PT155.Text
                Lbl_PT156.Text = My.Resources.msg092 '手動-入口閉止指令
                LoadResString3(140) = Lbl_PT156.Text
                Lbl_PT157.Text = My.Resources.msg092 '通信-入口閉止指令
                LoadResString3(141) = Lbl_PT157.Text
                Lbl_PT158.Text = My.Resources.msg092 '開閉栓アラーム
                LoadResString3(142) = Lbl_PT158.Text
                Lbl_PT159.Text = My.Resources.msg092 '入口閉止①アラーム≦閉止限
                LoadResString3(143) = Lbl_PT159.Text
                Lbl_PT160.Text = My.Resources.msg092 '入口閉止①アラーム＜上限
                LoadResString3(144) = Lbl_PT160.Text
                Lbl_PT161.Text = My.Resources.msg092 '信号制御-入口閉止指令②
                LoadResString3(145) = Lbl_PT161.Text
                Lbl_PT162.Text = My.Resources.msg092 '入口閉止②アラーム≦閉止限
                LoadResString3(146) = Lbl_PT162.Text
                Lbl_PT164.Text = My.Resources.msg092 '入口閉止②アラーム＜上限
                LoadResString3(148) = Lbl_PT164.Text
                Lbl_PT165.Text = My.Resources.msg092 '入口閉止非常時(3)
                LoadResString3(149) = Lbl_PT165.Text
                Lbl_PT166.Text = My.Resources.msg092 '信号制御-開閉栓の自動操作禁止
                LoadResString3(150) = Lbl_PT166.Text
                Lbl_PT167.Text = My.Resources.msg092 '設定-開閉栓操作禁止
                LoadResString3(151) = Lbl_PT167.Text
                Lbl_PT168.Text = My.Resources.msg092 '信号制御-開閉栓操作禁止
                LoadResString3(152) = Lbl_PT168.Text
                Lbl_PT169.Text = My.Resources.msg092 '手動-開閉栓操作禁止
                LoadResString3(153) = Lbl_PT169.Text
                Lbl_PT170.Text = My.Resources.msg092 '開閉栓④アラーム
                LoadResString3(154) = Lbl_PT170.Text
                Lbl_PT171.Text = My.Resources.msg092 '開閉栓⑤アラーム
                LoadResString3(155) = Lbl_PT171.Text
                Lbl_PT172.Text = My.Resources.msg092 '開閉栓⑥アラーム
                LoadResString3(156) = Lbl_PT172.Text
                Lbl_PT173.Text = My.Resources.msg092 '開閉栓⑦アラーム
                LoadResString3(157) = Lbl_PT173.Text
                Lbl_PT174.Text = My.Resources.msg092 '開閉栓⑧アラーム
                LoadResString3(158) = Lbl_PT174.Text
                Lbl_PT175.Text = My.Resources.msg092 '【ポンプ極性】
                ' Third block head, slot 159 = 133 + 26.
                LoadResString3(159) = Lbl_PT175.Text
                Lbl_PT177.Text = My.Resources.msg092 '閉鎖下限
                LoadResString3(161) = Lbl_PT177.Text
                Lbl_PT178.Text = My.Resources.msg092 '入口閉止下限
                LoadResString3(162) = Lbl_PT178.Text
                Lbl_PT179.Text = My.Resources.msg092 '軸位置ア-ム＜閉鎖限
                LoadResString3(163) = Lbl_PT179.Text
                Lbl_PT180.Text = My.Resources.msg092 '入口閉止アラーム≦閉鎖限
                LoadResString3(164) = Lbl_PT180.Text
                Lbl_PT181.Text = My.Resources.msg092 '信号制御-入口閉止指令
                LoadResString3(165) = Lbl_PT181.Text
                Lbl_PT182.Text = My.Resources.msg092 '手動-入口閉止指令
                LoadResString3(166) = Lbl_PT182.Text
                Lbl_PT183.Text = My.Resources.msg092 '通信-入口閉止指令
                LoadResString3(167) = Lbl_PT183.Text
                Lbl_PT184.Text = My.Resources.msg092 '開閉栓アラーム
                LoadResString3(168) = Lbl_PT184.Text
                Lbl_PT185.Text = My.Resources.msg092 '入口閉止①アラーム≦閉止限
                LoadResString3(169) = Lbl_PT185.Text
                Lbl_PT186.Text = My.Resources.msg092 '入口閉止①アラーム＜上限
                LoadResString3(170) = Lbl_PT186.Text
                Lbl_PT187.Text = My.Resources.msg092 '信号制御-入口閉止指令②
                LoadResString3(171) = Lbl_PT187.Text
                Lbl_PT188.Text = My.Resources.msg092 '入口閉止②アラーム≦閉止限
                LoadResString3(172) = Lbl_PT188.Text
                Lbl_PT190.Text = My.Resources.msg092 '入口閉止②アラーム＜上限
                LoadResString3(174) = Lbl_PT190.Text
                Lbl_PT191.Text = My.Resources.msg092 '入口閉止非常時(36)
                LoadResString3(175) = Lbl_PT191.Text
                Lbl_PT192.Text = My.Resources.msg092 '信号制御-開閉栓の自動操作禁止
                LoadResString3(176) = Lbl_PT192.Text
                Lbl_PT193.Text = My.Resources.msg092 '設定-開閉栓操作禁止
                LoadResString3(177) = Lbl_PT193.Text
                Lbl_PT194.Text = My.Resources.msg092 '信号制御-開閉栓操作禁止
                LoadResString3(178) = Lbl_PT194.Text
                Lbl_PT195.Text = My.Resources.msg092 '手動-開閉栓操作禁止
                LoadResString3(179) = Lbl_PT195.Text
                Lbl_PT196.Text = My.Resources.msg092 '開閉栓④アラーム
                LoadResString3(180) = Lbl_PT196.Text
                Lbl_PT197.Text = My.Resources.msg092 '開閉栓⑤アラーム
                LoadResString3(181) = Lbl_PT197.Text
                Lbl_PT198.Text = My.Resources.msg092 '開閉栓⑥アラーム
                LoadResString3(182) = Lbl_PT198.Text
                Lbl_PT199.Text = My.Resources.msg092 '開閉栓⑦アラーム
                LoadResString3(183) = Lbl_PT199.Text
                Lbl_PT200.Text = My.Resources.msg092 '開閉栓⑧アラーム
                LoadResString3(184) = Lbl_PT200.Text
                Lbl_PT201.Text = My.Resources.msg092 '【湧水排水】
                ' Fourth block head, slot 185.
                LoadResString3(185) = Lbl_PT201.Text
                Lbl_PT203.Text = My.Resources.msg092 '閉鎖下限
                LoadResString3(187) = Lbl_PT203.Text
                Lbl_PT204.Text = My.Resources.msg092 '入口閉止下限
                LoadResString3(188) = Lbl_PT204.Text
                Lbl_PT205.Text = My.Resources.msg092 '軸位置ア-ム＜閉鎖限
                LoadResString3(189) = Lbl_PT205.Text
                Lbl_PT206.Text = My.Resources.msg092 '入口閉止アラーム≦閉鎖限
                LoadResString3(190) = Lbl_PT206.Text
                Lbl_PT207.Text = My.Resources.msg092 '信号制御-入口閉止指令
                LoadResString3(191) = Lbl_PT207.Text
                Lbl_PT208.Text = My.Resources.msg092 '手動-入口閉止指令
                LoadResString3(192) = Lbl_PT208.Text
                Lbl_PT209.Text = My.Resources.msg092 '通信-入口閉止指令
                LoadResString3(193) = Lbl_PT209.Text
                Lbl_PT210.Text = My.Resources.msg092 '開閉栓アラーム
                LoadResString3(194) = Lbl_PT210.Text
                Lbl_PT211.Text = My.Resources.msg092 '入口閉止①アラーム≦閉止限
                LoadResString3(195) = Lbl_PT211.Text
                Lbl_PT212.Text = My.Resources.msg092 '入口閉止①アラーム＜上限
                LoadResString3(196) = Lbl_PT212.Text
                Lbl_PT213.Text = My.Resources.msg092 '信号制御-入口閉止指令②
                LoadResString3(197) = Lbl_PT213.Text
                Lbl_PT214.Text = My.Resources.msg092 '入口閉止②アラーム≦閉止限
                LoadResString3(198) = Lbl_PT214.Text
                Lbl_PT216.Text = My.Resources.msg092 '入口閉止②アラーム＜上限
                LoadResString3(200) = Lbl_PT216.Text
                Lbl_PT217.Text = My.Resources.msg092 '入口閉止非常時(39)
                LoadResString3(201) = Lbl_PT217.Text
                Lbl_PT218.Text = My.Resources.msg092 '信号制御-開閉栓の自動操作禁止
                LoadResString3(202) = Lbl_PT218.Text
                Lbl_PT219.Text = My.Resources.msg092 '設定-開閉栓操作禁止
                LoadResString3(203) = Lbl_PT219.Text
                Lbl_PT220.Text = My.Resources.msg092 '信号制御-開閉栓操作禁止
                LoadResString3(204) = Lbl_PT220.Text
                Lbl_PT221.Text = My.Resources.msg092 '手動-開閉栓操作禁止
                LoadResString3(205) = Lbl_PT221.Text
                Lbl_PT222.Text = My.Resources.msg092 '開閉栓④アラーム
                LoadResString3(206) = Lbl_PT222.Text
                Lbl_PT223.Text = My.Resources.msg092 '開閉栓⑤アラーム
                LoadResString3(207) = Lbl_PT223.Text
                Lbl_PT224.Text = My.Resources.msg092 '開閉栓⑥アラーム
                LoadResString3(208) = Lbl_PT224.Text
                Lbl_PT225.Text = My.Resources.msg092 '開閉栓⑦アラーム
                LoadResString3(209) = Lbl_PT225.Text
                Lbl_PT226.Text = My.Resources.msg092 '開閉栓⑧アラーム
                LoadResString3(210) = Lbl_PT226.Text
                Lbl_PT227.Text = My.Resources.msg092 '【生アフター】
                ' Fifth block head, slot 211.
                LoadResString3(211) = Lbl_PT227.Text
                Lbl_PT229.Text = My.Resources.msg092 '閉鎖下限
                LoadResString3(213) = Lbl_PT229.Text
                Lbl_PT230.Text = My.Resources.msg092 '入口閉止下限
                LoadResString3(214) = Lbl_PT230.Text
                Lbl_PT231.Text = My.Resources.msg092 '軸位置ア-ム＜閉鎖限
                LoadResString3(215) = Lbl_PT231.Text
                Lbl_PT232.Text = My.Resources.msg092 '入口閉止アラーム≦閉鎖限
                LoadResString3(216) = Lbl_PT232.Text
                Lbl_PT233.Text = My.Resources.msg092 '信号制御-入口閉止指令
                LoadResString3(217) = Lbl_PT233.Text
                Lbl_PT234.Text = My.Resources.msg092 '手動-入口閉止指令
                LoadResString3(218) = Lbl_PT234.Text
                Lbl_PT235.Text = My.Resources.msg092 '通信-入口閉止指令
                LoadResString3(219) = Lbl_PT235.Text
                Lbl_PT236.Text = My.Resources.msg092 '開閉栓アラーム
                LoadResString3(220) = Lbl_PT236.Text
                Lbl_PT237.Text = My.Resources.msg092 '入口閉止①アラーム≦閉止限
                LoadResString3(221) = Lbl_PT237.Text
                Lbl_PT238.Text = My.Resources.msg092 '入口閉止①アラーム＜上限
                LoadResString3(222) = Lbl_PT238.Text
                Lbl_PT239.Text = My.Resources.msg092 '信号制御-入口閉止指令②
                LoadResString3(223) = Lbl_PT239.Text
                Lbl_PT240.Text = My.Resources.msg092 '入口閉止②アラーム≦閉止限
                LoadResString3(224) = Lbl_PT240.Text
                Lbl_PT242.Text = My.Resources.msg092 '入口閉止②アラーム＜上限
                LoadResString3(226) = Lbl_PT242.Text
                Lbl_PT243.Text = My.Resources.msg092 '入口閉止非常時(42)
                LoadResString3(227) = Lbl_PT243.Text
                Lbl_PT244.Text = My.Resources.msg092 '信号制御-開閉栓の自動操作禁止
                LoadResString3(228) = Lbl_PT244.Text
                Lbl_PT245.Text = My.Resources.msg092 '設定-開閉栓操作禁止
                LoadResString3(229) = Lbl_PT245.Text
                Lbl_PT246.Text = My.Resources.msg092 '信号制御-開閉栓操作禁止
                LoadResString3(230) = Lbl_PT246.Text
                Lbl_PT247.Text = My.Resources.msg092 '手動-開閉栓操作禁止
                LoadResString3(231) = Lbl_PT247.Text
                Lbl_PT248.Text = My.Resources.msg092 '開閉栓④アラーム
                LoadResString3(232) = Lbl_PT248.Text
                Lbl_PT249.Text = My.Resources.msg092 '開閉栓⑤アラーム
                LoadResString3(233) = Lbl_PT249.Text
                Lbl_PT250.Text = My.Resources.msg092 '開閉栓⑥アラーム
                LoadResString3(234) = Lbl_PT250.Text
                Lbl_PT251.Text = My.Resources.msg092 '開閉栓⑦アラーム
                LoadResString3(235) = Lbl_PT251.Text
                Lbl_PT252.Text = My.Resources.msg092 '開閉栓⑧アラーム
                LoadResString3(236) = Lbl_PT252.Text
                Lbl_PT253.Text = My.Resources.msg092 '【醗酵排出】
                ' Sixth block head, slot 237.
                LoadResString3(237) = Lbl_PT253.Text
                Lbl_PT255.Text = My.Resources.msg092 '閉鎖下限
                LoadResString3(239) = Lbl_PT255.Text
                Lbl_PT256.Text = My.Resources.msg092 '入口閉止下限
                LoadResString3(240) = Lbl_PT256.Text
                Lbl_PT257.Text = My.Resources.msg092 '軸位置ア-ム＜閉鎖限
                LoadResString3(241) = Lbl_PT257.Text
                Lbl_PT258.Text = My.Resources.msg092 '入口閉止アラーム≦閉鎖限
                LoadResString3(242) = Lbl_PT258.Text
                Lbl_PT259.Text = My.Resources.msg092 '信号制御-入口閉止指令
                LoadResString3(243) = Lbl_PT259.Text
                Lbl_PT260.Text = My.Resources.msg092 '手動-入口閉止指令
                LoadResString3(244) = Lbl_PT260.Text
                Lbl_PT261.Text = My.Resources.msg092 '通信-入口閉止指令
                LoadResString3(245) = Lbl_PT261.Text
                Lbl_PT262.Text = My.Resources.msg092 '開閉栓アラーム
                LoadResString3(246) = Lbl_PT262.Text
                Lbl_PT263.Text = My.Resources.msg092 '入口閉止①アラーム≦閉止限
                LoadResString3(247) = Lbl_PT263.Text
                Lbl_PT264.Text = My.Resources.msg092 '入口閉止①アラーム＜上限
                LoadResString3(248) = Lbl_PT264.Text
                Lbl_PT265.Text = My.Resources.msg092 '信号制御-入口閉止指令②
                LoadResString3(249) = Lbl_PT265.Text
                Lbl_PT266.Text = My.Resources.msg092 '入口閉止②アラーム≦閉止限
                LoadResString3(250) = Lbl_PT266.Text
                Lbl_PT268.Text = My.Resources.msg092 '入口閉止②アラーム＜上限
                LoadResString3(252) = Lbl_PT268.Text
                Lbl_PT269.Text = My.Resources.msg092 '入口閉止非常時(45)
                LoadResString3(253) = Lbl_PT269.Text
                Lbl_PT270.Text = My.Resources.msg092 '信号制御-開閉栓の自動操作禁止
                LoadResString3(254) = Lbl_PT270.Text
                Lbl_PT271.Text = My.Resources.msg092 '設定-開閉栓操作禁止
                LoadResString3(255) = Lbl_PT271.Text
                Lbl_PT272.Text = My.Resources.msg092 '信号制御-開閉栓操作禁止
                LoadResString3(256) = Lbl_PT272.Text
                Lbl_PT273.Text = My.Resources.msg092 '手動-開閉栓操作禁止
                LoadResString3(257) = Lbl_PT273.Text
                Lbl_PT274.Text = My.Resources.msg092 '開閉栓④アラーム
                LoadResString3(258) = Lbl_PT274.Text
                Lbl_PT275.Text = My.Resources.msg092 '開閉栓⑤アラーム
                LoadResString3(259) = Lbl_PT275.Text
                Lbl_PT276.Text = My.Resources.msg092 '開閉栓⑥アラーム
                LoadResString3(260) = Lbl_PT276.Text
                Lbl_PT277.Text = My.Resources.msg092 '開閉栓⑦アラーム
                LoadResString3(261) = Lbl_PT277.Text
                Lbl_PT278.Text = My.Resources.msg092 '開閉栓⑧アラーム
                LoadResString3(262) = Lbl_PT278.Text
                Lbl_PT279.Text = My.Resources.msg092 '【反応液・中画回収】
                ' Seventh block head, slot 263.
                LoadResString3(263) = Lbl_PT279.Text
                Lbl_PT281.Text = My.Resources.msg092 '閉鎖下限
                LoadResString3(265) = Lbl_PT281.Text
                Lbl_PT282.Text = My.Resources.msg092 '入口閉止下限
                LoadResString3(266) = Lbl_PT282.Text
                Lbl_PT283.Text = My.Resources.msg092 '軸位置ア-ム＜閉鎖限
                LoadResString3(267) = Lbl_PT283.Text
                Lbl_PT284.Text = My.Resources.msg092 '入口閉止アラーム≦閉鎖限
                LoadResString3(268) = Lbl_PT284.Text
                Lbl_PT285.Text = My.Resources.msg092 '信号制御-入口閉止指令
                LoadResString3(269) = Lbl_PT285.Text
                Lbl_PT286.Text = My.Resources.msg092 '手動-入口閉止指令
                LoadResString3(270) = Lbl_PT286.Text
                Lbl_PT287.Text = My.Resources.msg092 '通信-入口閉止指令
                LoadResString3(271) = Lbl_PT287.Text
                Lbl_PT288.Text = My.Resources.msg092 '開閉栓アラーム
                LoadResString3(272) = Lbl_PT288.Text
                Lbl_PT289.Text = My.Resources.msg092 '入口閉止①アラーム≦閉止限
                LoadResString3(273) = Lbl_PT289.Text
                Lbl_PT290.Text = My.Resources.msg092 '入口閉止①アラーム＜上限
                LoadResString3(274) = Lbl_PT290.Text
                Lbl_PT291.Text = My.Resources.msg092 '信号制御-入口閉止指令②
                LoadResString3(275) = Lbl_PT291.Text
                Lbl_PT292.Text = My.Resources.msg092 '入口閉止②アラーム≦閉止限
                LoadResString3(276) = Lbl_PT292.Text
                Lbl_PT294.Text = My.Resources.msg092 '入口閉止②アラーム＜上限
                LoadResString3(278) = Lbl_PT294.Text
                Lbl_PT295.Text = My.Resources.msg092 '入口閉止非常時(48)
                LoadResString3(279) = Lbl_PT295.Text
                Lbl_PT296.Text = My.Resources.msg092 '信号制御-開閉栓の自動操作禁止
                LoadResString3(280) = Lbl_PT296.Text
                Lbl_PT297.Text = My.Resources.msg092 '設定-開閉栓操作禁止
                LoadResString3(281) = Lbl_PT297.Text
                Lbl_PT298.Text = My.Resources.msg092 '信号制御-開閉栓操作禁止
                LoadResString3(282) = Lbl_PT298.Text
                Lbl_PT299.Text = My.Resources.msg092 '手動-開閉栓操作禁止
                LoadResString3(283) = Lbl_PT299.Text
                Lbl_PT300.Text = My.Resources.msg092 '開閉栓④アラーム
                LoadResString3(284) = Lbl_PT300.Text
                Lbl_PT301.Text = My.Resources.msg092 '開閉栓⑤アラーム
                LoadResString3(285) = Lbl_PT301.Text
                Lbl_PT302.Text = My.Resources.msg092 '開閉栓⑥アラーム
                LoadResString3(286) = Lbl_PT302.Text
                Lbl_PT303.Text = My.Resources.msg092 '開閉栓⑦アラーム
                LoadResString3(287) = Lbl_PT303.Text
                Lbl_PT304.Text = My.Resources.msg092 '開閉栓⑧アラーム
                LoadResString3(288) = Lbl_PT304.Text
                Lbl_PT305.Text = My.Resources.msg092 '【新程タンク】
                ' Eighth block head, slot 289. This block runs up to slot 301.
                LoadResString3(289) = Lbl_PT305.Text
                Lbl_PT307.Text = My.Resources.msg092 '閉鎖下限
                LoadResString3(291) = Lbl_PT307.Text
                Lbl_PT308.Text = My.Resources.msg092 '入口閉止下限
                LoadResString3(292) = Lbl_PT308.Text
                Lbl_PT309.Text = My.Resources.msg092 '軸位置ア-ム＜閉鎖限
                LoadResString3(293) = Lbl_PT309.Text
                Lbl_PT310.Text = My.Resources.msg092 '入口閉止アラーム≦閉鎖限
                LoadResString3(294) = Lbl_PT310.Text
                Lbl_PT311.Text = My.Resources.msg092 '信号制御-入口閉止指令
                LoadResString3(295) = Lbl_PT311.Text
                Lbl_PT312.Text = My.Resources.msg092 '手動-入口閉止指令
                LoadResString3(296) = Lbl_PT312.Text
                Lbl_PT313.Text = My.Resources.msg092 '通信-入口閉止指令
                LoadResString3(297) = Lbl_PT313.Text
                Lbl_PT314.Text = My.Resources.msg092 '開閉栓アラーム
                LoadResString3(298) = Lbl_PT314.Text
                Lbl_PT315.Text = My.Resources.msg092 '入口閉止①アラーム≦閉止限
                LoadResString3(299) = Lbl_PT315.Text
                Lbl_PT316.Text = My.Resources.msg092 '入口閉止①アラーム＜上限
                LoadResString3(300) = Lbl_PT316.Text
                Lbl_PT317.Text = My.Resources.msg092 '信号制御-入口閉止指令②
                ' Last write on this path: slot 301. The two range branches write exactly the same
                ' set of slots, and Case Else writes that set plus 85 and 86. Keeping them in step
                ' means adding any new label to all three.
                LoadResString3(301) = Lbl_PT317.Text
                '----------------------------------------------------------

            Case Else
                ' Reached for any setdata(21) outside 0 to 33, such as -1 or 34. Most captions
                ' become empty strings, and these are also copied into their slots, so the table
                ' does not keep text from an earlier call for these entries.
                Label1.Text = ""
                Label23.Text = ""

                Lbl_T001.Text = "" '開閉栓<切替位置1>
                LoadResString3(1) = Lbl_T001.Text

                Lbl_T002.Text = ""
                LoadResString3(2) = Lbl_T002.Text
                Lbl_T003.Text = ""
                LoadResString3(3) = Lbl_T003.Text
                Lbl_T004.Text = ""
                LoadResString3(4) = Lbl_T004.Text

                Lbl_T005.Text = "" '開閉栓<切替位置5>
                LoadResString3(5) = Lbl_T005.Text
                Lbl_T006.Text = "" '流動産度
                LoadResString3(6) = Lbl_T006.Text
                Lbl_T007.Text = "" '開閉栓<切替位置7>
                LoadResString3(7) = Lbl_T007.Text
                Lbl_T008.Text = "" '開閉栓<切替位置8>
                LoadResString3(8) = Lbl_T008.Text

                Lbl_T009.Text = "" '開閉栓<切替位置9>
                LoadResString3(9) = Lbl_T009.Text
                Lbl_T010.Text = "" '開閉栓<切替位置10>
                LoadResString3(10) = Lbl_T010.Text
                Lbl_T011.Text = "" '開閉栓<切替位置11>
                LoadResString3(11) = Lbl_T011.Text

                Lbl_T013.Text = "" '圧力1
                LoadResString3(13) = Lbl_T013.Text
                ' Lbl_T014 is one of six labels that get a literal "%" on this path instead of an
                ' empty string. The other five are Lbl_B319, B327, B335, B343 and B351, one per
                ' Lbl_B group, each in the second position of the slot-13 layout.
                Lbl_T014.Text = "%" '教示-高値/p高値(m3/min)
                LoadResString3(14) = Lbl_T014.Text

                Lbl_T022.Text = "" '排出調整
                LoadResString3(22) = Lbl_T022.Text
                Lbl_T023.Text = "" '開閉栓(面板表示) 'added 2007/09/28
                LoadResString3(23) = Lbl_T023.Text

                Lbl_T026.Text = "" '入口閉止①
                LoadResString3(26) = Lbl_T026.Text
                Lbl_T031.Text = "" '入口閉止②
                LoadResString3(31) = Lbl_T031.Text

                Lbl_T035.Text = "" '開閉栓設定
                LoadResString3(35) = Lbl_T035.Text
                Lbl_T036.Text = ""
                LoadResString3(36) = Lbl_T036.Text

                Lbl_T049.Text = ""
                LoadResString3(49) = Lbl_T049.Text
                Lbl_T052.Text = ""
                LoadResString3(52) = Lbl_T052.Text
                Lbl_T055.Text = ""
                LoadResString3(55) = Lbl_T055.Text
                Lbl_T058.Text = ""
                LoadResString3(58) = Lbl_T058.Text
                Lbl_T061.Text = ""
                LoadResString3(61) = Lbl_T061.Text

                Lbl_T072.Text = ""
                LoadResString3(72) = Lbl_T072.Text
                Lbl_T079.Text = ""
                LoadResString3(79) = Lbl_T079.Text
                Lbl_T081.Text = "" 'm3/min
                LoadResString3(81) = Lbl_T081.Text
                Lbl_T082.Text = "" 'm3/min
                LoadResString3(82) = Lbl_T082.Text
                Lbl_T083.Text = ""
                LoadResString3(83) = Lbl_T083.Text

                ' Only this branch of the Select assigns Lbl_T085 and Lbl_T086. The setdata(84)
                ' block at the end sets both labels on every path and copies them to slots 85 and
                ' 86 again, so that block decides what they hold when the method returns.
                Lbl_T085.Text = "" 'm3/min
                LoadResString3(85) = Lbl_T085.Text
                Lbl_T086.Text = "" 'm3/min
                LoadResString3(86) = Lbl_T086.Text
                ' Lbl_T089 and Lbl_T090 get msg086, so on this path they carry a resource caption
                ' while most neighbouring labels are blank.
                Lbl_T089.Text = My.Resources.msg086
                LoadResString3(89) = Lbl_T089.Text
                Lbl_T090.Text = My.Resources.msg086
                LoadResString3(90) = Lbl_T090.Text

                Lbl_T094.Text = ""
                LoadResString3(94) = Lbl_T094.Text

                ' Each Lbl_B group here pairs an empty first member with a "%" second member, in
                ' slots 302/303, 310/311, 318/319, 326/327 and 334/335.
                Lbl_B318.Text = ""
                LoadResString3(302) = Lbl_B318.Text
                Lbl_B319.Text = "%"
                LoadResString3(303) = Lbl_B319.Text
                Lbl_B326.Text = ""
                LoadResString3(310) = Lbl_B326.Text
                Lbl_B327.Text = "%"
                LoadResString3(311) = Lbl_B327.Text
                Lbl_B334.Text = ""
                LoadResString3(318) = Lbl_B334.Text
                Lbl_B335.Text = "%"
                LoadResString3(319) = Lbl_B335.Text
                Lbl_B342.Text = ""
                LoadResString3(326) = Lbl_B342.Text
                Lbl_B343.Text = "%"
                LoadResString3(327) = Lbl_B343.Text
                Lbl_B350.Text = ""
                LoadResString3(334) = Lbl_B350.Text
                Lbl_B351.Text = "%"
                LoadResString3(335) = Lbl_B351.Text

                '------- ↓警報・表示履歴の内容削除 addes 2007/07/11-------
                Lbl_PT123.Text = "" '----【開閉栓関連】----
                ' The Lbl_PT blocks are blanked slot by slot with the same layout. Offsets 1 and
                ' 14 are still left to the setdata(77) block, so slots 108, 121 and the like
                ' receive msg273 or msg274 even when everything around them is empty.
                LoadResString3(107) = Lbl_PT123.Text
                Lbl_PT125.Text = "" '閉鎖下限
                LoadResString3(109) = Lbl_PT125.Text
                Lbl_PT126.Text = "" '入口閉止下限
                LoadResString3(110) = Lbl_PT126.Text
                Lbl_PT127.Text = "" '軸位置ア-ム＜閉鎖限
                LoadResString3(111) = Lbl_PT127.Text
                Lbl_PT128.Text = "" '入口閉止アラーム≦閉鎖限
                LoadResString3(112) = Lbl_PT128.Text
                Lbl_PT129.Text = "" '信号制御-入口閉止指令
                LoadResString3(113) = Lbl_PT129.Text
                Lbl_PT130.Text = "" '手動-入口閉止指令
                LoadResString3(114) = Lbl_PT130.Text
                Lbl_PT131.Text = "" '通信-入口閉止指令
                LoadResString3(115) = Lbl_PT131.Text
                Lbl_PT132.Text = "" '開閉栓アラーム
                LoadResString3(116) = Lbl_PT132.Text
                Lbl_PT133.Text = "" '入口閉止①アラーム≦閉止限
                LoadResString3(117) = Lbl_PT133.Text
                Lbl_PT134.Text = "" '入口閉止①アラーム＜上限
                LoadResString3(118) = Lbl_PT134.Text
                Lbl_PT135.Text = "" '信号制御-入口閉止指令②
                LoadResString3(119) = Lbl_PT135.Text
                Lbl_PT136.Text = "" '入口閉止②アラーム≦閉止限
                LoadResString3(120) = Lbl_PT136.Text
                Lbl_PT138.Text = "" '入口閉止②アラーム＜上限
                ' Slot 122 follows slot 120 on this path as well; slot 121 is filled after the
                ' Select.
                LoadResString3(122) = Lbl_PT138.Text
                Lbl_PT139.Text = "" '入口閉止非常時(3)
                LoadResString3(123) = Lbl_PT139.Text
                Lbl_PT140.Text = "" '信号制御-開閉栓の自動操作禁止
                LoadResString3(124) = Lbl_PT140.Text
                Lbl_PT141.Text = "" '設定-開閉栓操作禁止
                LoadResString3(125) = Lbl_PT141.Text
                Lbl_PT142.Text = "" '信号制御-開閉栓操作禁止
                LoadResString3(126) = Lbl_PT142.Text
                Lbl_PT143.Text = "" '手動-開閉栓操作禁止
                LoadResString3(127) = Lbl_PT143.Text
                Lbl_PT144.Text = "" '開閉栓④アラーム
                LoadResString3(128) = Lbl_PT144.Text
                Lbl_PT145.Text = "" '開閉栓⑤アラーム
                LoadResString3(129) = Lbl_PT145.Text
                Lbl_PT146.Text = "" '開閉栓⑥アラーム
                LoadResString3(130) = Lbl_PT146.Text
                Lbl_PT147.Text = "" '開閉栓⑦アラーム
                LoadResString3(131) = Lbl_PT147.Text
                Lbl_PT148.Text = "" '開閉栓⑧アラーム
                LoadResString3(132) = Lbl_PT148.Text
                Lbl_PT149.Text = "" '----【サブユニット】----
                ' Second block head blanked at slot 133. Its offsets 1 and 14 at slots 134 and 147
                ' are filled later.
                LoadResString3(133) = Lbl_PT149.Text
                Lbl_PT151.Text = "" '閉鎖下限
                LoadResString3(135) = Lbl_PT151.Text
                Lbl_PT152.Text = "" '入口閉止下限
                LoadResString3(136) = Lbl_PT152.Text
                Lbl_PT153.Text = "" '軸位置ア-ム＜閉鎖限
                LoadResString3(137) = Lbl_PT153.Text
                Lbl_PT154.Text = "" '入口閉止アラーム≦閉鎖限
                LoadResString3(138) = Lbl_PT154.Text
                Lbl_PT155.Text = "" '信号制御-入口閉止指令
                LoadResString3(139) = Lbl_PT155.Text
                Lbl_PT156.Text = "" '手動-入口閉止指令
                LoadResString3(140) = Lbl_PT156.Text
                Lbl_PT157.Text = "" '通信-入口閉止指令
                LoadResString3(141) = Lbl_PT157.Text
                Lbl_PT158.Text = "" '開閉栓アラーム
                LoadResString3(142) = Lbl_PT158.Text
                Lbl_PT159.Text = "" '入口閉止①アラーム≦閉止限
                LoadResString3(143) = Lbl_PT159.Text
                Lbl_PT160.Text = "" '入口閉止①アラーム＜上限
                LoadResString3(144) = Lbl_PT160.Text
                Lbl_PT161.Text = "" '信号制御-入口閉止指令②
                LoadResString3(145) = Lbl_PT161.Text
                Lbl_PT162.Text = "" '入口閉止②アラーム≦閉止限
                LoadResString3(146) = Lbl_PT162.Text
                Lbl_PT164.Text = "" '入口閉止②アラーム＜上限
                ' Slot 148 follows 146, leaving 147 for Lbl_PT163.
                LoadResString3(148) = Lbl_PT164.Text
                Lbl_PT165.Text = "" '入口閉止非常時(3)
                LoadResString3(149) = Lbl_PT165.Text
                Lbl_PT166.Text = "" '信号制御-開閉栓の自動操作禁止
                LoadResString3(150) = Lbl_PT166.Text
                Lbl_PT167.Text = "" '設定-開閉栓操作禁止
                LoadResString3(151) = Lbl_PT167.Text
                Lbl_PT168.Text = "" '信号制御-開閉栓操作禁止
                LoadResString3(152) = Lbl_PT168.Text
                Lbl_PT169.Text = "" '手動-開閉栓操作禁止
                LoadResString3(153) = Lbl_PT169.Text
                Lbl_PT170.Text = "" '開閉栓④アラーム
                LoadResString3(154) = Lbl_PT170.Text
                Lbl_PT171.Text = "" '開閉栓⑤アラーム
                LoadResString3(155) = Lbl_PT171.Text
                Lbl_PT172.Text = "" '開閉栓⑥アラーム
                LoadResString3(156) = Lbl_PT172.Text
                Lbl_PT173.Text = "" '開閉栓⑦アラーム
                LoadResString3(157) = Lbl_PT173.Text
                Lbl_PT174.Text = "" '開閉栓⑧アラーム
                LoadResString3(158) = Lbl_PT174.Text
                Lbl_PT175.Text = "" '【ポンプ極性】
                ' Third block head blanked at slot 159.
                LoadResString3(159) = Lbl_PT175.Text
                Lbl_PT177.Text = "" '閉鎖下限
                LoadResString3(161) = Lbl_PT177.Text
                Lbl_PT178.Text = "" '入口閉止下限
                LoadResString3(162) = Lbl_PT178.Text
                Lbl_PT179.Text = "" '軸位置ア-ム＜閉鎖限
                LoadResString3(163) = Lbl_PT179.Text
                Lbl_PT180.Text = "" '入口閉止アラーム≦閉鎖限
                LoadResString3(164) = Lbl_PT180.Text
                Lbl_PT181.Text = "" '信号制御-入口閉止指令
                LoadResString3(165) = Lbl_PT181.Text
                Lbl_PT182.Text = "" '手動-入口閉止指令
                LoadResString3(166) = Lbl_PT182.Text
                Lbl_PT183.Text = "" '通信-入口閉止指令
                LoadResString3(167) = Lbl_PT183.Text
                Lbl_PT184.Text = "" '開閉栓アラーム
                LoadResString3(168) = Lbl_PT184.Text
                Lbl_PT185.Text = "" '入口閉止①アラーム≦閉止限
                LoadResString3(169) = Lbl_PT185.Text
                Lbl_PT186.Text = "" '入口閉止①アラーム＜上限
                LoadResString3(170) = Lbl_PT186.Text
                Lbl_PT187.Text = "" '信号制御-入口閉止指令②
                LoadResString3(171) = Lbl_PT187.Text
                Lbl_PT188.Text = "" '入口閉止②アラーム≦閉止限
                LoadResString3(172) = Lbl_PT188.Text
                Lbl_PT190.Text = "" '入口閉止②アラーム＜上限
                LoadResString3(174) = Lbl_PT190.Text
                Lbl_PT191.Text = "" '入口閉止非常時(36)
                LoadResString3(175) = Lbl_PT191.Text
                Lbl_PT192.Text = "" '信号制御-開閉栓の自動操作禁止
                LoadResString3(176) = Lbl_PT192.Text
                Lbl_PT193.Text = "" '設定-開閉栓操作禁止
                LoadResString3(177) = Lbl_PT193.Text
                Lbl_PT194.Text = "" '信号制御-開閉栓操作禁止
                LoadResString3(178) = Lbl_PT194.Text
                Lbl_PT195.Text = "" '手動-開閉栓操作禁止
                LoadResString3(179) = Lbl_PT195.Text
                Lbl_PT196.Text = "" '開閉栓④アラーム
                LoadResString3(180) = Lbl_PT196.Text
                Lbl_PT197.Text = "" '開閉栓⑤アラーム
                LoadResString3(181) = Lbl_PT197.Text
                Lbl_PT198.Text = "" '開閉栓⑥アラーム
                LoadResString3(182) = Lbl_PT198.Text
                Lbl_PT199.Text = "" '開閉栓⑦アラーム
                LoadResString3(183) = Lbl_PT199.Text
                Lbl_PT200.Text = "" '開閉栓⑧アラーム
                LoadResString3(184) = Lbl_PT200.Text
                Lbl_PT201.Text = "" '【湧水排水】
                ' Fourth block head blanked at slot 185.
                LoadResString3(185) = Lbl_PT201.Text
                Lbl_PT203.Text = "" '閉鎖下限
                LoadResString3(187) = Lbl_PT203.Text
                Lbl_PT204.Text = "" '入口閉止下限
                LoadResString3(188) = Lbl_PT204.Text
                Lbl_PT205.Text = "" '軸位置ア-ム＜閉鎖限
                LoadResString3(189) = Lbl_PT205.Text
                Lbl_PT206.Text = "" '入口閉止アラーム≦閉鎖限
                LoadResString3(190) = Lbl_PT206.Text
                Lbl_PT207.Text = "" '信号制御-入口閉止指令
                LoadResString3(191) = Lbl_PT207.Text
                Lbl_PT208.Text = "" '手動-入口閉止指令
                LoadResString3(192) = Lbl_PT208.Text
                Lbl_PT209.Text = "" '通信-入口閉止指令
                LoadResString3(193) = Lbl_PT209.Text
                Lbl_PT210.Text = "" '開閉栓アラーム
                LoadResString3(194) = Lbl_PT210.Text
                Lbl_PT211.Text = "" '入口閉止①アラーム≦閉止限
                LoadResString3(195) = Lbl_PT211.Text
                Lbl_PT212.Text = "" '入口閉止①アラーム＜上限
                LoadResString3(196) = Lbl_PT212.Text
                Lbl_PT213.Text = "" '信号制御-入口閉止指令②
                LoadResString3(197) = Lbl_PT213.Text
                Lbl_PT214.Text = "" '入口閉止②アラーム≦閉止限
                LoadResString3(198) = Lbl_PT214.Text
                Lbl_PT216.Text = "" '入口閉止②アラーム＜上限
                LoadResString3(200) = Lbl_PT216.Text
                Lbl_PT217.Text = "" '入口閉止非常時(39)
                LoadResString3(201) = Lbl_PT217.Text
                Lbl_PT218.Text = "" '信号制御-開閉栓の自動操作禁止
                LoadResString3(202) = Lbl_PT218.Text
                Lbl_PT219.Text = "" '設定-開閉栓操作禁止
                LoadResString3(203) = Lbl_PT219.Text
                Lbl_PT220.Text = "" '信号制御-開閉栓操作禁止
                LoadResString3(204) = Lbl_PT220.Text
                Lbl_PT221.Text = "" '手動-開閉栓操作禁止
                LoadResString3(205) = Lbl_PT221.Text
                Lbl_PT222.Text = "" '開閉栓④アラーム
                LoadResString3(206) = Lbl_PT222.Text
                Lbl_PT223.Text = "" '開閉栓⑤アラーム
                LoadResString3(207) = Lbl_PT223.Text
                Lbl_PT224.Text = "" '開閉栓⑥アラーム
                LoadResString3(208) = Lbl_PT224.Text
                Lbl_PT225.Text = "" '開閉栓⑦アラーム
                LoadResString3(209) = Lbl_PT225.Text
                Lbl_PT226.Text = "" '開閉栓⑧アラーム
                LoadResString3(210) = Lbl_PT226.Text
                Lbl_PT227.Text = "" '【生アフター】
                ' Fifth block head blanked at slot 211.
                LoadResString3(211) = Lbl_PT227.Text
                Lbl_PT229.Text = "" '閉鎖下限
                LoadResString3(213) = Lbl_PT229.Text
                Lbl_PT230.Text = "" '入口閉止下限
                LoadResString3(214) = Lbl_PT230.Text
                Lbl_PT231.Text = "" '軸位置ア-ム＜閉鎖限
                LoadResString3(215) = Lbl_PT231.Text
                Lbl_PT232.Text = "" '入口閉止アラーム≦閉鎖限
                LoadResString3(216) = Lbl_PT232.Text
                Lbl_PT233.Text = "" '信号制御-入口閉止指令
                LoadResString3(217) = Lbl_PT233.Text
                Lbl_PT234.Text = "" '手動-入口閉止指令
                LoadResString3(218) = Lbl_PT234.Text
                Lbl_PT235.Text = "" '通信-入口閉止指令
                LoadResString3(219) = Lbl_PT235.Text
                Lbl_PT236.Text = "" '開閉栓アラーム
                LoadResString3(220) = Lbl_PT236.Text
                Lbl_PT237.Text = "" '入口閉止①アラーム≦閉止限
                LoadResString3(221) = Lbl_PT237.Text
                Lbl_PT238.Text = "" '入口閉止①アラーム＜上限
                LoadResString3(222) = Lbl_PT238.Text
                Lbl_PT239.Text = "" '信号制御-入口閉止指令②
                LoadResString3(223) = Lbl_PT239.Text
                Lbl_PT240.Text = "" '入口閉止②アラーム≦閉止限
                LoadResString3(224) = Lbl_PT240.Text
                Lbl_PT242.Text = "" '入口閉止②アラーム＜上限
                LoadResString3(226) = Lbl_PT242.Text
                Lbl_PT243.Text = "" '入口閉止非常時(42)
                LoadResString3(227) = Lbl_PT243.Text
                Lbl_PT244.Text = "" '信号制御-開閉栓の自動操作禁止
                LoadResString3(228) = Lbl_PT244.Text
                Lbl_PT245.Text = "" '設定-開閉栓操作禁止
                LoadResString3(229) = Lbl_PT245.Text
                Lbl_PT246.Text = "" '信号制御-開閉栓操作禁止
                LoadResString3(230) = Lbl_PT246.Text
                Lbl_PT247.Text = "" '手動-開閉栓操作禁止
                LoadResString3(231) = Lbl_PT247.Text
                Lbl_PT248.Text = "" '開閉栓④アラーム
                LoadResString3(232) = Lbl_PT248.Text
                Lbl_PT249.Text = "" '開閉栓⑤アラーム
                LoadResString3(233) = Lbl_PT249.Text
                Lbl_PT250.Text = "" '開閉栓⑥アラーム
                LoadResString3(234) = Lbl_PT250.Text
                Lbl_PT251.Text = "" '開閉栓⑦アラーム
                LoadResString3(235) = Lbl_PT251.Text
                Lbl_PT252.Text = "" '開閉栓⑧アラーム
                LoadResString3(236) = Lbl_PT252.Text
                Lbl_PT253.Text = "" '【醗酵排出】
                ' Sixth block head blanked at slot 237.
                LoadResString3(237) = Lbl_PT253.Text
                Lbl_PT255.Text = "" '閉鎖下限
                LoadResString3(239) = Lbl_PT255.Text
                Lbl_PT256.Text = "" '入口閉止下限
                LoadResString3(240) = Lbl_PT256.Text
                Lbl_PT257.Text = "" '軸位置ア-ム＜閉鎖限
                LoadResString3(241) = Lbl_PT257.Text
                Lbl_PT258.Text = "" '入口閉止アラーム≦閉鎖限
                LoadResString3(242) = Lbl_PT258.Text
                Lbl_PT259.Text = "" '信号制御-入口閉止指令
                LoadResString3(243) = Lbl_PT259.Text
                Lbl_PT260.Text = "" '手動-入口閉止指令
                LoadResString3(244) = Lbl_PT260.Text
                Lbl_PT261.Text = "" '通信-入口閉止指令
                LoadResString3(245) = Lbl_PT261.Text
                Lbl_PT262.Text = "" '開閉栓アラーム
                LoadResString3(246) = Lbl_PT262.Text
                Lbl_PT263.Text = "" '入口閉止①アラーム≦閉止限
                LoadResString3(247) = Lbl_PT263.Text
                Lbl_PT264.Text = "" '入口閉止①アラーム＜上限
                LoadResString3(248) = Lbl_PT264.Text
                Lbl_PT265.Text = "" '信号制御-入口閉止指令②
                LoadResString3(249) = Lbl_PT265.Text
                Lbl_PT266.Text = "" '入口閉止②アラーム≦閉止限
                LoadResString3(250) = Lbl_PT266.Text
                Lbl_PT268.Text = "" '入口閉止②アラーム＜上限
                LoadResString3(252) = Lbl_PT268.Text
                Lbl_PT269.Text = "" '入口閉止非常時(45)
                LoadResString3(253) = Lbl_PT269.Text
                Lbl_PT270.Text = "" '信号制御-開閉栓の自動操作禁止
                LoadResString3(254) = Lbl_PT270.Text
                Lbl_PT271.Text = "" '設定-開閉栓操作禁止
                LoadResString3(255) = Lbl_PT271.Text
                Lbl_PT272.Text = "" '信号制御-開閉栓操作禁止
                LoadResString3(256) = Lbl_PT272.Text
                Lbl_PT273.Text = "" '手動-開閉栓操作禁止
                LoadResString3(257) = Lbl_PT273.Text
                Lbl_PT274.Text = "" '開閉栓④アラーム
                LoadResString3(258) = Lbl_PT274.Text
                Lbl_PT275.Text = "" '開閉栓⑤アラーム
                LoadResString3(259) = Lbl_PT275.Text
                Lbl_PT276.Text = "" '開閉栓⑥アラーム
                LoadResString3(260) = Lbl_PT276.Text
                Lbl_PT277.Text = "" '開閉栓⑦アラーム
                LoadResString3(261) = Lbl_PT277.Text
                Lbl_PT278.Text = "" '開閉栓⑧アラーム
                LoadResString3(262) = Lbl_PT278.Text
                Lbl_PT279.Text = "" '【反応液・中画回収】
                ' Seventh block head blanked at slot 263.
                LoadResString3(263) = Lbl_PT279.Text
                Lbl_PT281.Text = "" '閉鎖下限
                LoadResString3(265) = Lbl_PT281.Text
                Lbl_PT282.Text = "" '入口閉止下限
                LoadResString3(266) = Lbl_PT282.Text
                Lbl_PT283.Text = "" '軸位置ア-ム＜閉鎖限
                LoadResString3(267) = Lbl_PT283.Text
                Lbl_PT284.Text = "" '入口閉止アラーム≦閉鎖限
                LoadResString3(268) = Lbl_PT284.Text
                Lbl_PT285.Text = "" '信号制御-入口閉止指令
                LoadResString3(269) = Lbl_PT285.Text
                Lbl_PT286.Text = "" '手動-入口閉止指令
                LoadResString3(270) = Lbl_PT286.Text
                Lbl_PT287.Text = "" '通信-入口閉止指令
                LoadResString3(271) = Lbl_PT287.Text
                Lbl_PT288.Text = "" '開閉栓アラーム
                LoadResString3(272) = Lbl_PT288.Text
                Lbl_PT289.Text = "" '入口閉止①アラーム≦閉止限
                LoadResString3(273) = Lbl_PT289.Text
                Lbl_PT290.Text = "" '入口閉止①アラーム＜上限
                LoadResString3(274) = Lbl_PT290.Text
                Lbl_PT291.Text = "" '信号制御-入口閉止指令②
                LoadResString3(275) = Lbl_PT291.Text
                Lbl_PT292.Text = "" '入口閉止②アラーム≦閉止限
                LoadResString3(276) = Lbl_PT292.Text
                Lbl_PT294.Text = "" '入口閉止②アラーム＜上限
                LoadResString3(278) = Lbl_PT294.Text
                Lbl_PT295.Text = "" '入口閉止非常時(48)
                LoadResString3(279) = Lbl_PT295.Text
                Lbl_PT296.Text = "" '信号制御-開閉栓の自動操作禁止
                LoadResString3(280) = Lbl_PT296.Text
                Lbl_PT297.Text = "" '設定-開閉栓操作禁止
                LoadResString3(281) = Lbl_PT297.Text
                Lbl_PT298.Text = "" '信号制御-開閉栓操作禁止
                LoadResString3(282) = Lbl_PT298.Text
                Lbl_PT299.Text = "" '手動-開閉栓操作禁止
                LoadResString3(283) = Lbl_PT299.Text
                Lbl_PT300.Text = "" '開閉栓④アラーム
                LoadResString3(284) = Lbl_PT300.Text
                Lbl_PT301.Text = "" '開閉栓⑤アラーム
                LoadResString3(285) = Lbl_PT301.Text
                Lbl_PT302.Text = "" '開閉栓⑥アラーム
                LoadResString3(286) = Lbl_PT302.Text
                Lbl_PT303.Text = "" '開閉栓⑦アラーム
                LoadResString3(287) = Lbl_PT303.Text
                Lbl_PT304.Text = "" '開閉栓⑧アラーム
                LoadResString3(288) = Lbl_PT304.Text
                Lbl_PT305.Text = "" '【新程タンク】
                ' Eighth block head blanked at slot 289. Of this block only slot 290 is filled
                ' later.
                LoadResString3(289) = Lbl_PT305.Text
                Lbl_PT307.Text = "" '閉鎖下限
                LoadResString3(291) = Lbl_PT307.Text
                Lbl_PT308.Text = "" '入口閉止下限
                LoadResString3(292) = Lbl_PT308.Text
                Lbl_PT309.Text = "" '軸位置ア-ム＜閉鎖限
                LoadResString3(293) = Lbl_PT309.Text
                Lbl_PT310.Text = "" '入口閉止アラーム≦閉鎖限
                LoadResString3(294) = Lbl_PT310.Text
                Lbl_PT311.Text = "" '信号制御-入口閉止指令
                LoadResString3(295) = Lbl_PT311.Text
                Lbl_PT312.Text = "" '手動-入口閉止指令
                LoadResString3(296) = Lbl_PT312.Text
                Lbl_PT313.Text = "" '通信-入口閉止指令
                LoadResString3(297) = Lbl_PT313.Text
                Lbl_PT314.Text = "" '開閉栓アラーム
                LoadResString3(298) = Lbl_PT314.Text
                Lbl_PT315.Text = "" '入口閉止①アラーム≦閉止限
                LoadResString3(299) = Lbl_PT315.Text
                Lbl_PT316.Text = "" '入口閉止①アラーム＜上限
                LoadResString3(300) = Lbl_PT316.Text
                Lbl_PT317.Text = "" '信号制御-入口閉止指令②
                ' Last blank slot, 301. After the Select, captions no longer depend on
                ' setdata(21); they depend on other setdata entries or on nothing at all.
                LoadResString3(301) = Lbl_PT317.Text
                '----------------------------------------------------------
        End Select
        '-------------------------------------------------------------

        Lbl_T015.Text = My.Resources.msg093 '教示-低値/p低値(m3/min)
        ' msg093 goes to the third position of every slot-13-style layout regardless of any
        ' setdata value. That covers Lbl_T015 and Lbl_B320, B328, B336, B344 and B352, which are 8
        ' label numbers apart.
        Lbl_B320.Text = My.Resources.msg093
        Lbl_B328.Text = My.Resources.msg093
        Lbl_B336.Text = My.Resources.msg093
        Lbl_B344.Text = My.Resources.msg093
        Lbl_B352.Text = My.Resources.msg093
        ' These copies come after all six assignments. Order within the copy group does not matter
        ' because each slot reads only its own label. The slots are 15, then 304 through 336 in
        ' steps of 8.
        LoadResString3(15) = Lbl_T015.Text
        LoadResString3(304) = Lbl_B320.Text
        LoadResString3(312) = Lbl_B328.Text
        LoadResString3(320) = Lbl_B336.Text
        LoadResString3(328) = Lbl_B344.Text
        LoadResString3(336) = Lbl_B352.Text

        '----------------------------------------------
        '開閉栓関連
        '----------------------------------------------
        Lbl_T016.Text = My.Resources.msg274 '「CPP1」
        ' msg274 is assigned unconditionally to this set of labels. They are the fourth and fifth
        ' positions of each layout (Lbl_T016/T017 and Lbl_B321/B322 onward), Lbl_T025, T027 and
        ' T028, the partners of the step-by-three labels, and Lbl_T106/T107.
        Lbl_T017.Text = My.Resources.msg274 '「CPP2」
        Lbl_T025.Text = My.Resources.msg274 '「CPP1」
        Lbl_T027.Text = My.Resources.msg274 '「CPP1」
        Lbl_T028.Text = My.Resources.msg274 '「CPP2」
        ' Lbl_T050 sits one above Lbl_T049, whose caption followed setdata(21). The same holds for
        ' T053, T056, T059 and T062.
        Lbl_T050.Text = My.Resources.msg274
        Lbl_T053.Text = My.Resources.msg274
        Lbl_T056.Text = My.Resources.msg274
        Lbl_T059.Text = My.Resources.msg274
        Lbl_T062.Text = My.Resources.msg274
        ' Lbl_T106 and Lbl_T107 are the only Lbl_T labels whose slot differs from their number:
        ' they are copied to slots 105 and 106 further down.
        Lbl_T106.Text = My.Resources.msg274
        Lbl_T107.Text = My.Resources.msg274
        ' Lbl_B321/B322 and their counterparts eight numbers on (B329/B330, B337/B338, B345/B346,
        ' B353/B354) mirror Lbl_T016/T017 in each Lbl_B group.
        Lbl_B321.Text = My.Resources.msg274
        Lbl_B322.Text = My.Resources.msg274
        Lbl_B329.Text = My.Resources.msg274
        Lbl_B330.Text = My.Resources.msg274
        Lbl_B337.Text = My.Resources.msg274
        Lbl_B338.Text = My.Resources.msg274
        Lbl_B345.Text = My.Resources.msg274
        Lbl_B346.Text = My.Resources.msg274
        Lbl_B353.Text = My.Resources.msg274
        Lbl_B354.Text = My.Resources.msg274

        ' These copies run only after every label in the group has been set. Reordering the copy
        ' list is harmless, but moving a copy above its assignment would store stale text.
        LoadResString3(16) = Lbl_T016.Text
        LoadResString3(17) = Lbl_T017.Text
        LoadResString3(25) = Lbl_T025.Text
        LoadResString3(27) = Lbl_T027.Text
        LoadResString3(28) = Lbl_T028.Text

        ' Slots 50, 53, 56, 59 and 62 sit directly after the setdata(21)-dependent slots 49, 52,
        ' 55, 58 and 61.
        LoadResString3(50) = Lbl_T050.Text
        LoadResString3(53) = Lbl_T053.Text
        LoadResString3(56) = Lbl_T056.Text
        LoadResString3(59) = Lbl_T059.Text
        LoadResString3(62) = Lbl_T062.Text
        ' Slot 105 for Lbl_T106 and slot 106 for Lbl_T107, one below each label number and
        ' directly below 107, where the Lbl_PT range begins.
        LoadResString3(105) = Lbl_T106.Text
        LoadResString3(106) = Lbl_T107.Text
        ' Lbl_B slots again use the label number minus 16: 321 goes to 305, 322 to 306, and so on
        ' up to 354 to 338.
        LoadResString3(305) = Lbl_B321.Text
        LoadResString3(306) = Lbl_B322.Text
        LoadResString3(313) = Lbl_B329.Text
        LoadResString3(314) = Lbl_B330.Text
        LoadResString3(321) = Lbl_B337.Text
        LoadResString3(322) = Lbl_B338.Text
        LoadResString3(329) = Lbl_B345.Text
        LoadResString3(330) = Lbl_B346.Text
        LoadResString3(337) = Lbl_B353.Text
        LoadResString3(338) = Lbl_B354.Text

        '校正中
        Lbl_T020.Text = My.Resources.msg094
        ' msg094 fills the last position of each layout: Lbl_T020 at slot 20, and Lbl_B325, B333,
        ' B341, B349 and B357 at slots 309, 317, 325, 333 and 341. Slot 341 is the highest slot
        ' the method writes.
        Lbl_B325.Text = My.Resources.msg094
        Lbl_B333.Text = My.Resources.msg094
        Lbl_B341.Text = My.Resources.msg094
        Lbl_B349.Text = My.Resources.msg094
        Lbl_B357.Text = My.Resources.msg094
        ' Slot 20 for Lbl_T020. The Lbl_B slots are each 8 apart, starting at 309.
        LoadResString3(20) = Lbl_T020.Text
        LoadResString3(309) = Lbl_B325.Text
        LoadResString3(317) = Lbl_B333.Text
        LoadResString3(325) = Lbl_B341.Text
        LoadResString3(333) = Lbl_B349.Text
        LoadResString3(341) = Lbl_B357.Text


        '測定状態
        If setdata(65) = 0 Then
            ' setdata(65) equal to 0 gives msg273 to both Lbl_T066 and Lbl_T067. Any other value,
            ' including a negative one, gives msg274. The two labels get the same text on both
            ' paths.
            Lbl_T066.Text = My.Resources.msg273 '測定中
            Lbl_T067.Text = My.Resources.msg273
        Else
            ' Taken for every nonzero setdata(65), e.g. 1 or -1.
            Lbl_T066.Text = My.Resources.msg274 '測定開始
            Lbl_T067.Text = My.Resources.msg274
        End If
        ' Copied after the If, so slots 66 and 67 receive whichever branch ran.
        LoadResString3(66) = Lbl_T066.Text
        LoadResString3(67) = Lbl_T067.Text

        '再測定
        Lbl_T071.Text = My.Resources.msg273
        ' Lbl_T071 and Lbl_T095 get msg273 on every call, unlike Lbl_T066/T067, whose msg273
        ' depends on setdata(65).
        Lbl_T095.Text = My.Resources.msg273
        LoadResString3(71) = Lbl_T071.Text
        LoadResString3(95) = Lbl_T095.Text

        '開閉完了
        If setdata(77) = 0 Then
            ' setdata(77) equal to 0 gives msg279 to Lbl_T074/T075 and msg273 to fifteen Lbl_PT
            ' labels. Any other value gives msg280 and msg274; for example, setdata(77) = 2 takes
            ' the Else path just as 1 does.
            Lbl_T074.Text = My.Resources.msg279 '開
            Lbl_T075.Text = My.Resources.msg279

            'added 2007/07/11
            Lbl_PT124.Text = My.Resources.msg273
            Lbl_PT137.Text = My.Resources.msg273
            Lbl_PT150.Text = My.Resources.msg273
            Lbl_PT163.Text = My.Resources.msg273
            Lbl_PT176.Text = My.Resources.msg273
            Lbl_PT189.Text = My.Resources.msg273
            Lbl_PT202.Text = My.Resources.msg273
            Lbl_PT215.Text = My.Resources.msg273
            Lbl_PT228.Text = My.Resources.msg273
            Lbl_PT241.Text = My.Resources.msg273
            Lbl_PT254.Text = My.Resources.msg273
            Lbl_PT267.Text = My.Resources.msg273
            Lbl_PT280.Text = My.Resources.msg273
            Lbl_PT293.Text = My.Resources.msg273
            Lbl_PT306.Text = My.Resources.msg273
            'end added 2007/07/11
        Else
            '閉
            Lbl_T074.Text = My.Resources.msg280
            ' The Else path also covers any nonzero setdata(77), negative values included.
            Lbl_T075.Text = My.Resources.msg280

            'added 2007/07/11
            Lbl_PT124.Text = My.Resources.msg274
            Lbl_PT137.Text = My.Resources.msg274
            Lbl_PT150.Text = My.Resources.msg274
            Lbl_PT163.Text = My.Resources.msg274
            Lbl_PT176.Text = My.Resources.msg274
            Lbl_PT189.Text = My.Resources.msg274
            Lbl_PT202.Text = My.Resources.msg274
            Lbl_PT215.Text = My.Resources.msg274
            Lbl_PT228.Text = My.Resources.msg274
            Lbl_PT241.Text = My.Resources.msg274
            Lbl_PT254.Text = My.Resources.msg274
            Lbl_PT267.Text = My.Resources.msg274
            Lbl_PT280.Text = My.Resources.msg274
            Lbl_PT293.Text = My.Resources.msg274
            Lbl_PT306.Text = My.Resources.msg274
            'end added 2007/07/11
        End If
        ' Slots 74 and 75 are copied after the If/Else, so they receive the branch result.
        LoadResString3(74) = Lbl_T074.Text
        LoadResString3(75) = Lbl_T075.Text

        '------ added 2007/07/11 -------
        LoadResString3(108) = Lbl_PT124.Text
        ' The offset-14 slots are 121, 147, 173, 199, 225, 251 and 277, each thirteen above its
        ' block's offset-1 slot, e.g. 108 + 13 = 121.
        LoadResString3(121) = Lbl_PT137.Text
        LoadResString3(134) = Lbl_PT150.Text
        LoadResString3(147) = Lbl_PT163.Text
        LoadResString3(160) = Lbl_PT176.Text
        LoadResString3(173) = Lbl_PT189.Text
        LoadResString3(186) = Lbl_PT202.Text
        LoadResString3(199) = Lbl_PT215.Text
        LoadResString3(212) = Lbl_PT228.Text
        LoadResString3(225) = Lbl_PT241.Text
        LoadResString3(238) = Lbl_PT254.Text
        LoadResString3(251) = Lbl_PT267.Text
        LoadResString3(264) = Lbl_PT280.Text
        LoadResString3(277) = Lbl_PT293.Text
        ' Slot 290 is the only slot of the last block that is filled here.
        LoadResString3(290) = Lbl_PT306.Text

        '--------------------------------------------
        '設定データのラベル
        '--------------------------------------------
        Select Case setdata(84)
            ' setdata(84) values 0, 1 and 3 make Lbl_T085/T086 follow setdata(21) with the same
            ' ranges as the main Select; any other value, such as 2 or 4, shows a literal "%". For
            ' example, setdata(84) = 1 with setdata(21) = 20 gives msg092. setdata(84) = 3 with
            ' setdata(21) = 40 gives an empty string. setdata(84) = 2 gives "%" whatever
            ' setdata(21) holds.
            Case 0, 1, 3
                ' This nested Select runs after the main Select, so it decides the final text of
                ' Lbl_T085 and Lbl_T086. If it were moved above, the main Select's Case Else would
                ' have the last word.
                Select Case setdata(21)

                    '体積濃度？
                    Case 0 To 16
                        ' setdata(21) from 0 to 16 gives msg091, the same caption the main Select
                        ' used for that range.
                        Lbl_T085.Text = My.Resources.msg091
                        Lbl_T086.Text = My.Resources.msg091

                        '圧力・流量
                    Case 17 To 33
                        ' setdata(21) from 17 to 33 gives msg092.
                        Lbl_T085.Text = My.Resources.msg092
                        Lbl_T086.Text = My.Resources.msg092

                    Case Else
                        ' setdata(21) outside 0 to 33 leaves both labels empty, matching what the
                        ' main Case Else already wrote.
                        Lbl_T085.Text = ""
                        Lbl_T086.Text = ""

                End Select

            Case Else
                ' Any setdata(84) other than 0, 1 or 3 ignores setdata(21) and shows "%".
                Lbl_T085.Text = "%"
                Lbl_T086.Text = "%"

        End Select
        ' Slots 85 and 86 are copied last, after both labels have been set on every path. The
        ' table therefore ends the call holding the same text the labels show.
        LoadResString3(85) = Lbl_T085.Text
        LoadResString3(86) = Lbl_T086.Text

    End Sub
#End Region




End Class
