' Fills the form's labels with text from MakeTextdata and copies each label's text into the
' LoadResString2 table, so the same strings can be found by index. Display1 always fills several
' fixed label groups. Between them, it picks which SM/Del display routines run, based on bits in
' MonSTATUS2 and MonOPUSE and on how many of the setdata(40) to setdata(43) flags equal 1. It then
' fills one more fixed group, plus an extra group when setdata(88) is 1. SM1Display and SM2Display
' fill the P-label blocks into table slots 107 to 158, which lie between the slot ranges Display1
' writes itself.
Option Strict Off
Option Explicit On
Partial Public Class MainDisp
	Inherits Form
#Region "表示設定"

	''' <summary>
	''' Each label is assigned first and its LoadResString2 slot is then read back from the label.
	''' The slot therefore holds whatever text the label ended up with, not a second MakeTextdata
	''' call.
	''' </summary>
	Public Sub Display1()

		'リセット、停止、手動、自動運転時の表示
		Lbl_001.Text = MakeTextdata(123)
		' Lbl_001 takes text number 123, and Lbl_002 to Lbl_011 take 126 to 135. Lbl_012 and
		' Lbl_013 then go back to numbers 12 and 13, so label numbers and text numbers match only
		' from Lbl_012 on.
		Lbl_002.Text = MakeTextdata(126)
		Lbl_003.Text = MakeTextdata(127)
		Lbl_004.Text = MakeTextdata(128)
		Lbl_005.Text = MakeTextdata(129)
		Lbl_006.Text = MakeTextdata(130)
		Lbl_007.Text = MakeTextdata(131)
		Lbl_008.Text = MakeTextdata(132)
		Lbl_009.Text = MakeTextdata(133)
		Lbl_010.Text = MakeTextdata(134)
		Lbl_011.Text = MakeTextdata(135)
		Lbl_012.Text = MakeTextdata(12)
		Lbl_013.Text = MakeTextdata(13)
		' Lbl_014 to Lbl_020 take numbers 319 to 325, the same numbers that Lbl_319 to Lbl_325 are
		' given after the mode branch below.
		Lbl_014.Text = MakeTextdata(319)
		Lbl_015.Text = MakeTextdata(320)
		Lbl_016.Text = MakeTextdata(321)
		Lbl_017.Text = MakeTextdata(322)
		Lbl_018.Text = MakeTextdata(323)
		Lbl_019.Text = MakeTextdata(324)
		Lbl_020.Text = MakeTextdata(325)
		' Slots 1 to 20 follow the label numbers one to one. The same holds for the TIME, TEMP and
		' PUMP groups below (slots 21 to 80) and for Lbl_081 to Lbl_097.
		LoadResString2(1) = Lbl_001.Text
		LoadResString2(2) = Lbl_002.Text
		LoadResString2(3) = Lbl_003.Text
		LoadResString2(4) = Lbl_004.Text
		LoadResString2(5) = Lbl_005.Text
		LoadResString2(6) = Lbl_006.Text
		LoadResString2(7) = Lbl_007.Text
		LoadResString2(8) = Lbl_008.Text
		LoadResString2(9) = Lbl_009.Text
		LoadResString2(10) = Lbl_010.Text
		LoadResString2(11) = Lbl_011.Text
		LoadResString2(12) = Lbl_012.Text
		LoadResString2(13) = Lbl_013.Text
		LoadResString2(14) = Lbl_014.Text
		LoadResString2(15) = Lbl_015.Text
		LoadResString2(16) = Lbl_016.Text
		LoadResString2(17) = Lbl_017.Text
		LoadResString2(18) = Lbl_018.Text
		LoadResString2(19) = Lbl_019.Text
		LoadResString2(20) = Lbl_020.Text

		'TIME
		Lbl_021.Text = MakeTextdata(21)
		' In this group and the next three, each label, its MakeTextdata number and its
		' LoadResString2 slot share one number, for example Lbl_045, 45 and slot 45.
		Lbl_022.Text = MakeTextdata(22)
		Lbl_023.Text = MakeTextdata(23)
		Lbl_024.Text = MakeTextdata(24)
		Lbl_025.Text = MakeTextdata(25)
		Lbl_026.Text = MakeTextdata(26)
		Lbl_027.Text = MakeTextdata(27)
		Lbl_028.Text = MakeTextdata(28)
		Lbl_029.Text = MakeTextdata(29)
		Lbl_030.Text = MakeTextdata(30)
		Lbl_031.Text = MakeTextdata(31)
		Lbl_032.Text = MakeTextdata(32)
		Lbl_033.Text = MakeTextdata(33)
		Lbl_034.Text = MakeTextdata(34)
		Lbl_035.Text = MakeTextdata(35)
		Lbl_036.Text = MakeTextdata(36)
		Lbl_037.Text = MakeTextdata(37)
		Lbl_038.Text = MakeTextdata(38)
		Lbl_039.Text = MakeTextdata(39)
		Lbl_040.Text = MakeTextdata(40)
		LoadResString2(21) = Lbl_021.Text
		LoadResString2(22) = Lbl_022.Text
		LoadResString2(23) = Lbl_023.Text
		LoadResString2(24) = Lbl_024.Text
		LoadResString2(25) = Lbl_025.Text
		LoadResString2(26) = Lbl_026.Text
		LoadResString2(27) = Lbl_027.Text
		LoadResString2(28) = Lbl_028.Text
		LoadResString2(29) = Lbl_029.Text
		LoadResString2(30) = Lbl_030.Text
		LoadResString2(31) = Lbl_031.Text
		LoadResString2(32) = Lbl_032.Text
		LoadResString2(33) = Lbl_033.Text
		LoadResString2(34) = Lbl_034.Text
		LoadResString2(35) = Lbl_035.Text
		LoadResString2(36) = Lbl_036.Text
		LoadResString2(37) = Lbl_037.Text
		LoadResString2(38) = Lbl_038.Text
		LoadResString2(39) = Lbl_039.Text
		LoadResString2(40) = Lbl_040.Text

		'TEMP LL HH L H
		Lbl_041.Text = MakeTextdata(41)
		Lbl_042.Text = MakeTextdata(42)
		Lbl_043.Text = MakeTextdata(43)
		Lbl_044.Text = MakeTextdata(44)
		Lbl_045.Text = MakeTextdata(45)
		Lbl_046.Text = MakeTextdata(46)
		Lbl_047.Text = MakeTextdata(47)
		Lbl_048.Text = MakeTextdata(48)
		Lbl_049.Text = MakeTextdata(49)
		Lbl_050.Text = MakeTextdata(50)
		Lbl_051.Text = MakeTextdata(51)
		Lbl_052.Text = MakeTextdata(52)
		Lbl_053.Text = MakeTextdata(53)
		Lbl_054.Text = MakeTextdata(54)
		Lbl_055.Text = MakeTextdata(55)
		Lbl_056.Text = MakeTextdata(56)
		Lbl_057.Text = MakeTextdata(57)
		Lbl_058.Text = MakeTextdata(58)
		Lbl_059.Text = MakeTextdata(59)
		Lbl_060.Text = MakeTextdata(60)
		LoadResString2(41) = Lbl_041.Text
		LoadResString2(42) = Lbl_042.Text
		LoadResString2(43) = Lbl_043.Text
		LoadResString2(44) = Lbl_044.Text
		LoadResString2(45) = Lbl_045.Text
		LoadResString2(46) = Lbl_046.Text
		LoadResString2(47) = Lbl_047.Text
		LoadResString2(48) = Lbl_048.Text
		LoadResString2(49) = Lbl_049.Text
		LoadResString2(50) = Lbl_050.Text
		LoadResString2(51) = Lbl_051.Text
		LoadResString2(52) = Lbl_052.Text
		LoadResString2(53) = Lbl_053.Text
		LoadResString2(54) = Lbl_054.Text
		LoadResString2(55) = Lbl_055.Text
		LoadResString2(56) = Lbl_056.Text
		LoadResString2(57) = Lbl_057.Text
		LoadResString2(58) = Lbl_058.Text
		LoadResString2(59) = Lbl_059.Text
		LoadResString2(60) = Lbl_060.Text

		'PUMP+DIR CYC+DUTY BURNER POWER-HIGH
		Lbl_061.Text = MakeTextdata(61)
		Lbl_062.Text = MakeTextdata(62)
		Lbl_063.Text = MakeTextdata(63)
		Lbl_064.Text = MakeTextdata(64)
		Lbl_065.Text = MakeTextdata(65)
		Lbl_066.Text = MakeTextdata(66)
		Lbl_067.Text = MakeTextdata(67)
		Lbl_068.Text = MakeTextdata(68)
		Lbl_069.Text = MakeTextdata(69)
		Lbl_070.Text = MakeTextdata(70)
		Lbl_071.Text = MakeTextdata(71)
		Lbl_072.Text = MakeTextdata(72)
		Lbl_073.Text = MakeTextdata(73)
		Lbl_074.Text = MakeTextdata(74)
		Lbl_075.Text = MakeTextdata(75)
		Lbl_076.Text = MakeTextdata(76)
		Lbl_077.Text = MakeTextdata(77)
		Lbl_078.Text = MakeTextdata(78)
		Lbl_079.Text = MakeTextdata(79)
		Lbl_080.Text = MakeTextdata(80)
		LoadResString2(61) = Lbl_061.Text
		LoadResString2(62) = Lbl_062.Text
		LoadResString2(63) = Lbl_063.Text
		LoadResString2(64) = Lbl_064.Text
		LoadResString2(65) = Lbl_065.Text
		LoadResString2(66) = Lbl_066.Text
		LoadResString2(67) = Lbl_067.Text
		LoadResString2(68) = Lbl_068.Text
		LoadResString2(69) = Lbl_069.Text
		LoadResString2(70) = Lbl_070.Text
		LoadResString2(71) = Lbl_071.Text
		LoadResString2(72) = Lbl_072.Text
		LoadResString2(73) = Lbl_073.Text
		LoadResString2(74) = Lbl_074.Text
		LoadResString2(75) = Lbl_075.Text
		LoadResString2(76) = Lbl_076.Text
		LoadResString2(77) = Lbl_077.Text
		LoadResString2(78) = Lbl_078.Text
		LoadResString2(79) = Lbl_079.Text
		LoadResString2(80) = Lbl_080.Text

		'POWER-LOW  HEATER-ON  HEATER-OFF  COOL FAN
		Lbl_081.Text = MakeTextdata(81)
		Lbl_082.Text = MakeTextdata(82)
		Lbl_083.Text = MakeTextdata(83)
		Lbl_084.Text = MakeTextdata(84)
		Lbl_085.Text = MakeTextdata(85)
		Lbl_086.Text = MakeTextdata(86)
		Lbl_087.Text = MakeTextdata(87)
		Lbl_088.Text = MakeTextdata(88)
		Lbl_089.Text = MakeTextdata(89)
		Lbl_090.Text = MakeTextdata(90)
		Lbl_091.Text = MakeTextdata(91)
		Lbl_092.Text = MakeTextdata(92)
		Lbl_093.Text = MakeTextdata(93)
		Lbl_094.Text = MakeTextdata(94)
		Lbl_095.Text = MakeTextdata(95)
		Lbl_096.Text = MakeTextdata(96)
		Lbl_097.Text = MakeTextdata(97)
		' Lbl_098 is not assigned anywhere in this method, so the group has 19 labels rather than
		' 20.
		Lbl_099.Text = MakeTextdata(99)
		Lbl_100.Text = MakeTextdata(100)
		LoadResString2(81) = Lbl_081.Text
		LoadResString2(82) = Lbl_082.Text
		LoadResString2(83) = Lbl_083.Text
		LoadResString2(84) = Lbl_084.Text
		LoadResString2(85) = Lbl_085.Text
		LoadResString2(86) = Lbl_086.Text
		LoadResString2(87) = Lbl_087.Text
		LoadResString2(88) = Lbl_088.Text
		LoadResString2(89) = Lbl_089.Text
		LoadResString2(90) = Lbl_090.Text
		LoadResString2(91) = Lbl_091.Text
		LoadResString2(92) = Lbl_092.Text
		LoadResString2(93) = Lbl_093.Text
		LoadResString2(94) = Lbl_094.Text
		LoadResString2(95) = Lbl_095.Text
		LoadResString2(96) = Lbl_096.Text
		LoadResString2(97) = Lbl_097.Text
		' From here the slot is the label number minus one: Lbl_099 goes to slot 98 and Lbl_100 to
		' slot 99. This closes the gap left by Lbl_098.
		LoadResString2(98) = Lbl_099.Text
		LoadResString2(99) = Lbl_100.Text

		'(VPF1/VPF2)
		Lbl_101.Text = MakeTextdata(101)
		Lbl_102.Text = MakeTextdata(102)
		Lbl_103.Text = MakeTextdata(103)
		Lbl_104.Text = MakeTextdata(104)
		Lbl_105.Text = MakeTextdata(105)
		Lbl_106.Text = MakeTextdata(106)
		Lbl_107.Text = MakeTextdata(107)

		' Lbl_359 is set in the always-run part, not inside the setdata(88) block below.
		Lbl_359.Text = MakeTextdata(359)
		' The minus-one offset carries on here, so Lbl_101 to Lbl_107 fill slots 100 to 106.
		LoadResString2(100) = Lbl_101.Text
		LoadResString2(101) = Lbl_102.Text
		LoadResString2(102) = Lbl_103.Text
		LoadResString2(103) = Lbl_104.Text
		LoadResString2(104) = Lbl_105.Text
		LoadResString2(105) = Lbl_106.Text
		LoadResString2(106) = Lbl_107.Text

		' Slot 342 sits just past the range 310 to 341 that the setdata(88) block fills. That
		' makes Lbl_359 the only label whose slot is its number minus 17.
		LoadResString2(342) = Lbl_359.Text

		'運転時の表示
		Dim SMsw As Short

		' When bit &H1000 of MonSTATUS2 is set, the whole SM/Del selection is skipped and only
		' AddDisplay runs.
		If (MonSTATUS2 And &H1000) <> &H1000 Then

			' Masking with &H1 yields 0 or 1, so comparing with 1 tests that single bit.
			If (MonOPUSE And &H1) = 1 Then

				' With bit &H80 set, only the two flags setdata(40) and setdata(41) are counted,
				' so SMsw can reach at most 2.
				If (MonOPUSE And &H80) = &H80 Then

					' SMsw is a local, so it starts at 0 on every call. A flag only counts when it
					' equals exactly 1; a flag holding 2 is ignored.
					If setdata(40) = 1 Then SMsw = SMsw + 1
					If setdata(41) = 1 Then SMsw = SMsw + 1

					' When neither flag is 1, no SM or Del routine runs on this path. Whatever
					' those routines last displayed stays as it was.
					If setdata(40) = 1 Or setdata(41) = 1 Then
						If SMsw = 1 Then
							SM1Display()
							Del1Display()
						ElseIf SMsw = 2 Then
							SM1Display()
							SM2Display()
							Del2Display()
						Else
							Del5Display()
						End If
					End If

				Else
					' Only the number of flags equal to 1 matters, not which ones they are. For
					' example, setdata(42)=1 and setdata(43)=1 with the others 0 gives SMsw=2,
					' which runs SM1Display, SM2Display and Del2Display.
					If setdata(40) = 1 Then SMsw = SMsw + 1
					If setdata(41) = 1 Then SMsw = SMsw + 1
					If setdata(42) = 1 Then SMsw = SMsw + 1
					If setdata(43) = 1 Then SMsw = SMsw + 1

					Select Case SMsw
						Case 1
							SM1Display()
							Del1Display()

						Case 2
							SM1Display()
							SM2Display()
							Del2Display()

						Case 3
							SM1Display()
							SM2Display()
							SM3Display()
							Del3Display()

						' The four-flag case calls SM4Display on its own, without SM1Display to
						' SM3Display, unlike cases 1 to 3, which build up from SM1Display.
						Case 4
							SM4Display()
							Del4Display()

						' Reached when SMsw is 0, that is, when none of the four flags equals 1.
						Case Else
							Del5Display()

					End Select

				End If

			Else
				' Bit &H1 of MonOPUSE is clear, so the flag counts are not looked at at all.
				Del5Display()

			End If

		Else
			' AddDisplay takes the place of every SM and Del routine for this status.
			AddDisplay()

		End If

		' This group runs whichever mode branch was taken. Its slots are the label number minus
		' 16: Lbl_318 goes to slot 302 and Lbl_325 to slot 309.
		Lbl_318.Text = MakeTextdata(318)
		Lbl_319.Text = MakeTextdata(319)
		Lbl_320.Text = MakeTextdata(320)
		Lbl_321.Text = MakeTextdata(321)
		Lbl_322.Text = MakeTextdata(322)
		Lbl_323.Text = MakeTextdata(323)
		Lbl_324.Text = MakeTextdata(324)
		Lbl_325.Text = MakeTextdata(325)
		LoadResString2(302) = Lbl_318.Text
		LoadResString2(303) = Lbl_319.Text
		LoadResString2(304) = Lbl_320.Text
		LoadResString2(305) = Lbl_321.Text
		LoadResString2(306) = Lbl_322.Text
		LoadResString2(307) = Lbl_323.Text
		LoadResString2(308) = Lbl_324.Text
		LoadResString2(309) = Lbl_325.Text

		'ADC1。2用の表示
		If setdata(88) = 1 Then

			' Filled only when setdata(88) is 1. Otherwise these labels and slots 310 to 341 are
			' left as an earlier call set them. The offset stays at minus 16, for example Lbl_326
			' to slot 310 and Lbl_357 to slot 341.
			Lbl_326.Text = MakeTextdata(326)
			Lbl_327.Text = MakeTextdata(327)
			Lbl_328.Text = MakeTextdata(328)
			Lbl_329.Text = MakeTextdata(329)
			Lbl_330.Text = MakeTextdata(330)
			Lbl_331.Text = MakeTextdata(331)
			Lbl_332.Text = MakeTextdata(332)
			Lbl_333.Text = MakeTextdata(333)
			Lbl_334.Text = MakeTextdata(334)
			Lbl_335.Text = MakeTextdata(335)
			Lbl_336.Text = MakeTextdata(336)
			Lbl_337.Text = MakeTextdata(337)
			Lbl_338.Text = MakeTextdata(338)
			Lbl_339.Text = MakeTextdata(339)
			Lbl_340.Text = MakeTextdata(340)
			Lbl_341.Text = MakeTextdata(341)
			Lbl_342.Text = MakeTextdata(342)
			Lbl_343.Text = MakeTextdata(343)
			Lbl_344.Text = MakeTextdata(344)
			Lbl_345.Text = MakeTextdata(345)
			Lbl_346.Text = MakeTextdata(346)
			Lbl_347.Text = MakeTextdata(347)
			Lbl_348.Text = MakeTextdata(348)
			Lbl_349.Text = MakeTextdata(349)
			Lbl_350.Text = MakeTextdata(350)
			Lbl_351.Text = MakeTextdata(351)
			Lbl_352.Text = MakeTextdata(352)
			Lbl_353.Text = MakeTextdata(353)
			Lbl_354.Text = MakeTextdata(354)
			Lbl_355.Text = MakeTextdata(355)
			Lbl_356.Text = MakeTextdata(356)
			Lbl_357.Text = MakeTextdata(357)
			LoadResString2(310) = Lbl_326.Text
			LoadResString2(311) = Lbl_327.Text
			LoadResString2(312) = Lbl_328.Text
			LoadResString2(313) = Lbl_329.Text
			LoadResString2(314) = Lbl_330.Text
			LoadResString2(315) = Lbl_331.Text
			LoadResString2(316) = Lbl_332.Text
			LoadResString2(317) = Lbl_333.Text
			LoadResString2(318) = Lbl_334.Text
			LoadResString2(319) = Lbl_335.Text
			LoadResString2(320) = Lbl_336.Text
			LoadResString2(321) = Lbl_337.Text
			LoadResString2(322) = Lbl_338.Text
			LoadResString2(323) = Lbl_339.Text
			LoadResString2(324) = Lbl_340.Text
			LoadResString2(325) = Lbl_341.Text
			LoadResString2(326) = Lbl_342.Text
			LoadResString2(327) = Lbl_343.Text
			LoadResString2(328) = Lbl_344.Text
			LoadResString2(329) = Lbl_345.Text
			LoadResString2(330) = Lbl_346.Text
			LoadResString2(331) = Lbl_347.Text
			LoadResString2(332) = Lbl_348.Text
			LoadResString2(333) = Lbl_349.Text
			LoadResString2(334) = Lbl_350.Text
			LoadResString2(335) = Lbl_351.Text
			LoadResString2(336) = Lbl_352.Text
			LoadResString2(337) = Lbl_353.Text
			LoadResString2(338) = Lbl_354.Text
			LoadResString2(339) = Lbl_355.Text
			LoadResString2(340) = Lbl_356.Text
			LoadResString2(341) = Lbl_357.Text
		End If
	End Sub

	''' <summary>
	''' Display1 calls this for a flag count of 1, 2 or 3, always before SM2Display and SM3Display.
	''' Labels Lbl_P123 to Lbl_P135 take the matching text numbers. Their slots are the number minus
	''' 16, so P123 lands in slot 107, right after the last slot Display1's fixed groups use (106).
	''' </summary>
	Public Sub SM1Display()

		Lbl_P123.Text = MakeTextdata(123)
		Lbl_P124.Text = MakeTextdata(124)
		Lbl_P125.Text = MakeTextdata(125)
		Lbl_P126.Text = MakeTextdata(126)
		Lbl_P127.Text = MakeTextdata(127)
		Lbl_P128.Text = MakeTextdata(128)
		Lbl_P129.Text = MakeTextdata(129)
		Lbl_P130.Text = MakeTextdata(130)
		Lbl_P131.Text = MakeTextdata(131)
		Lbl_P132.Text = MakeTextdata(132)
		Lbl_P133.Text = MakeTextdata(133)
		Lbl_P134.Text = MakeTextdata(134)
		Lbl_P135.Text = MakeTextdata(135)
		LoadResString2(107) = Lbl_P123.Text
		LoadResString2(108) = Lbl_P124.Text
		LoadResString2(109) = Lbl_P125.Text
		LoadResString2(110) = Lbl_P126.Text
		LoadResString2(111) = Lbl_P127.Text
		LoadResString2(112) = Lbl_P128.Text
		LoadResString2(113) = Lbl_P129.Text
		LoadResString2(114) = Lbl_P130.Text
		LoadResString2(115) = Lbl_P131.Text
		LoadResString2(116) = Lbl_P132.Text
		LoadResString2(117) = Lbl_P133.Text
		LoadResString2(118) = Lbl_P134.Text
		LoadResString2(119) = Lbl_P135.Text

		' The second block of 13 keeps the same minus-16 offset, ending with Lbl_P148 in slot 132.
		Lbl_P136.Text = MakeTextdata(136)
		Lbl_P137.Text = MakeTextdata(137)
		Lbl_P138.Text = MakeTextdata(138)
		Lbl_P139.Text = MakeTextdata(139)
		Lbl_P140.Text = MakeTextdata(140)
		Lbl_P141.Text = MakeTextdata(141)
		Lbl_P142.Text = MakeTextdata(142)
		Lbl_P143.Text = MakeTextdata(143)
		Lbl_P144.Text = MakeTextdata(144)
		Lbl_P145.Text = MakeTextdata(145)
		Lbl_P146.Text = MakeTextdata(146)
		Lbl_P147.Text = MakeTextdata(147)
		Lbl_P148.Text = MakeTextdata(148)
		LoadResString2(120) = Lbl_P136.Text
		LoadResString2(121) = Lbl_P137.Text
		LoadResString2(122) = Lbl_P138.Text
		LoadResString2(123) = Lbl_P139.Text
		LoadResString2(124) = Lbl_P140.Text
		LoadResString2(125) = Lbl_P141.Text
		LoadResString2(126) = Lbl_P142.Text
		LoadResString2(127) = Lbl_P143.Text
		LoadResString2(128) = Lbl_P144.Text
		LoadResString2(129) = Lbl_P145.Text
		LoadResString2(130) = Lbl_P146.Text
		LoadResString2(131) = Lbl_P147.Text
		LoadResString2(132) = Lbl_P148.Text

	End Sub

	''' <summary>
	''' Display1 calls this only after SM1Display, for a flag count of 2 or 3. Slots 133 to 158
	''' carry on directly from where SM1Display stopped, so together the two routines fill 107 to
	''' 158 without a gap.
	''' </summary>
	Public Sub SM2Display()

		Lbl_P149.Text = MakeTextdata(149)
		Lbl_P150.Text = MakeTextdata(150)
		Lbl_P151.Text = MakeTextdata(151)
		Lbl_P152.Text = MakeTextdata(152)
		Lbl_P153.Text = MakeTextdata(153)
		Lbl_P154.Text = MakeTextdata(154)
		Lbl_P155.Text = MakeTextdata(155)
		Lbl_P156.Text = MakeTextdata(156)
		Lbl_P157.Text = MakeTextdata(157)
		Lbl_P158.Text = MakeTextdata(158)
		Lbl_P159.Text = MakeTextdata(159)
		Lbl_P160.Text = MakeTextdata(160)
		Lbl_P161.Text = MakeTextdata(161)
		LoadResString2(133) = Lbl_P149.Text
		LoadResString2(134) = Lbl_P150.Text
		LoadResString2(135) = Lbl_P151.Text
		LoadResString2(136) = Lbl_P152.Text
		LoadResString2(137) = Lbl_P153.Text
		LoadResString2(138) = Lbl_P154.Text
		LoadResString2(139) = Lbl_P155.Text
		LoadResString2(140) = Lbl_P156.Text
		LoadResString2(141) = Lbl_P157.Text
		LoadResString2(142) = Lbl_P158.Text
		LoadResString2(143) = Lbl_P159.Text
		LoadResString2(144) = Lbl_P160.Text
		LoadResString2(145) = Lbl_P161.Text

		' Same pattern as the first block: Lbl_P162 takes text 162 and slot 146, through Lbl_P174
		' at slot 158.
		Lbl_P162.Text = MakeTextdata(162)
		Lbl_P163.Text = MakeTextdata(163)
		Lbl_P164.Text = MakeTextdata(164)
		Lbl_P165.Text = MakeTextdata(165)
		Lbl_P166.Text = MakeTextdata(166)
		Lbl_P167.Text = MakeTextdata(167)
		Lbl_P168.Text = MakeTextdata(168)
		Lbl_P169.Text = MakeTextdata(169)
		Lbl_P170.Text = MakeTextdata(170)
		Lbl_P171.Text = MakeTextdata(171)
		Lbl_P172.Text = MakeTextdata(172)
		Lbl_P173.Text = MakeTextdata(173)
		Lbl_P174.Text = MakeTextdata(174)
		LoadResString2(146) = Lbl_P162.Text
		LoadResString2(147) = Lbl_P163.Text
		LoadResString2(148) = Lbl_P164.Text
		LoadResString2(149) = Lbl_P165.Text
		LoadResString2(150) = Lbl_P166.Text
		LoadResString2(151) = Lbl_P167.Text
		LoadResString2(152) = Lbl_P168.Text
		LoadResString2(153) = Lbl_P169.Text
		LoadResString2(154) = Lbl_P170.Text
		LoadResString2(155) = Lbl_P171.Text
		LoadResString2(156) = Lbl_P172.Text
		LoadResString2(157) = Lbl_P173.Text
		LoadResString2(158) = Lbl_P174.Text

	End Sub

#End Region
End Class
