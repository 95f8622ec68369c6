Option Strict Off
Option Explicit On
Imports ShinkoComm_V100
Partial Public Class MainDisp
	Inherits System.Windows.Forms.Form
#Region "設定値画面表示"

	'==============================================================================
	'   処 理 名 : EVT3表示処理
	'   関 数 名 : EVT3Display
	'   引    数 : 
	'   機能説明 : EVT3の設定内容毎にパラメータ表示を行う
	'   備    考 : 
	'============================================================================== 
	Public Sub EVT3Display()
		' Every path sets each control of this group explicitly, so the result depends only on
		' MonOPUSE and setdata(46), not on what an earlier call left visible. That lets the method
		' be rerun whenever either one changes. A control added to the group has to go into all
		' four blocks: the &H4000 hide block, the event type hide block, the show path and the
		' final hide block.
		Dim LMod As Short
		'イベント(EVT3)
		If (ACx_INT.MonOPUSE And &H4000) = &H4000 Then
			' Bit &H4000 is tested before &H4 and overrides it. When both bits are set, the whole
			' group stays hidden, including the event type button 046 that the &H4 path would
			' show.
			Cmd_Set046.Visible = False
			' The three settings 055, 056 and 057 share one state throughout this method. No path
			' shows or hides one of them without doing the same to the other two.
			Cmd_Set055.Visible = False
			Cmd_Set056.Visible = False
			Cmd_Set057.Visible = False
			' VisibleSet is kept in step with the Visible flag of the matching button. An index
			' changed here has to be changed the same way in every other branch.
			ACx_INT.VisibleSet(46) = False
			' For the Cmd_Set entries the VisibleSet slot equals the number in the button name:
			' 046 uses slot 46, 055 uses slot 55, 006 uses slot 6 and 007 uses slot 7. Only the
			' step buttons use the offset rule.
			ACx_INT.VisibleSet(55) = False
			ACx_INT.VisibleSet(56) = False
			ACx_INT.VisibleSet(57) = False

			' Entries 006, 007, 055 and 056 each have a second Lbl_T label. Entries 046 and 057
			' have only their Lbl_ label. Every block therefore has to name exactly this label
			' set, or a label would keep its state from an earlier call.
			Lbl_046.Visible = False
			Lbl_055.Visible = False
			Lbl_056.Visible = False
			Lbl_057.Visible = False
			Lbl_T055.Visible = False
			Lbl_T056.Visible = False

			' Entry 006 is switched under exactly the same conditions as 055 to 057, so in every
			' outcome of this method 006 and 055 are either both visible or both hidden.
			Cmd_Set006.Visible = False
			ACx_INT.VisibleSet(6) = False
			Lbl_006.Visible = False
			Lbl_T006.Visible = False

			' The fifteen step buttons of this group go up in steps of 13, from 130 to 312. Each
			' one's VisibleSet index is its number minus 16, for example Cmd_PSet130 with
			' VisibleSet(114) and Cmd_PSet312 with VisibleSet(296).
			Cmd_PSet130.Visible = False
			Cmd_PSet143.Visible = False
			Cmd_PSet156.Visible = False
			Cmd_PSet169.Visible = False
			Cmd_PSet182.Visible = False
			Cmd_PSet195.Visible = False
			Cmd_PSet208.Visible = False
			Cmd_PSet221.Visible = False
			Cmd_PSet234.Visible = False
			Cmd_PSet247.Visible = False
			Cmd_PSet260.Visible = False
			Cmd_PSet273.Visible = False
			Cmd_PSet286.Visible = False
			Cmd_PSet299.Visible = False
			Cmd_PSet312.Visible = False
			' Applying the index rule to this run, Cmd_PSet143 maps to 143 - 16 = 127 and
			' Cmd_PSet221 to 221 - 16 = 205. The slots below are listed in the same order as the
			' buttons above.
			ACx_INT.VisibleSet(114) = False
			ACx_INT.VisibleSet(127) = False
			ACx_INT.VisibleSet(140) = False
			ACx_INT.VisibleSet(153) = False
			ACx_INT.VisibleSet(166) = False
			ACx_INT.VisibleSet(179) = False
			ACx_INT.VisibleSet(192) = False
			ACx_INT.VisibleSet(205) = False
			ACx_INT.VisibleSet(218) = False
			ACx_INT.VisibleSet(231) = False
			ACx_INT.VisibleSet(244) = False
			ACx_INT.VisibleSet(257) = False
			ACx_INT.VisibleSet(270) = False
			ACx_INT.VisibleSet(283) = False
			ACx_INT.VisibleSet(296) = False
			' Each step has two labels, Lbl_P and Lbl_PT, with the same number as its button. One
			' step is therefore three controls plus one VisibleSet slot, and hiding a whole step
			' group takes sixty assignments.
			Lbl_P130.Visible = False
			Lbl_P143.Visible = False
			Lbl_P156.Visible = False
			Lbl_P169.Visible = False
			Lbl_P182.Visible = False
			Lbl_P195.Visible = False
			Lbl_P208.Visible = False
			Lbl_P221.Visible = False
			Lbl_P234.Visible = False
			Lbl_P247.Visible = False
			Lbl_P260.Visible = False
			Lbl_P273.Visible = False
			Lbl_P286.Visible = False
			Lbl_P299.Visible = False
			Lbl_P312.Visible = False
			Lbl_PT130.Visible = False
			Lbl_PT143.Visible = False
			Lbl_PT156.Visible = False
			Lbl_PT169.Visible = False
			Lbl_PT182.Visible = False
			Lbl_PT195.Visible = False
			Lbl_PT208.Visible = False
			Lbl_PT221.Visible = False
			Lbl_PT234.Visible = False
			Lbl_PT247.Visible = False
			Lbl_PT260.Visible = False
			Lbl_PT273.Visible = False
			Lbl_PT286.Visible = False
			Lbl_PT299.Visible = False
			Lbl_PT312.Visible = False

			' Entry 007 always shares its state with the second step group, just as 006 always
			' shares its state with the first group. This 007 part is the only part of the group
			' whose visibility depends on event types 4, 6 and 12.
			Cmd_Set007.Visible = False
			ACx_INT.VisibleSet(7) = False
			Lbl_007.Visible = False
			Lbl_T007.Visible = False

			' The second step group follows the same rule, buttons 131 to 313 with VisibleSet 115
			' to 297, so Cmd_PSet131 pairs with VisibleSet(115).
			Cmd_PSet131.Visible = False
			Cmd_PSet144.Visible = False
			Cmd_PSet157.Visible = False
			Cmd_PSet170.Visible = False
			Cmd_PSet183.Visible = False
			Cmd_PSet196.Visible = False
			Cmd_PSet209.Visible = False
			Cmd_PSet222.Visible = False
			Cmd_PSet235.Visible = False
			Cmd_PSet248.Visible = False
			Cmd_PSet261.Visible = False
			Cmd_PSet274.Visible = False
			Cmd_PSet287.Visible = False
			Cmd_PSet300.Visible = False
			Cmd_PSet313.Visible = False
			' Here Cmd_PSet144 maps to 144 - 16 = 128 and Cmd_PSet313 to 313 - 16 = 297. Each slot
			' sits one above its counterpart in the first group, because each button number is one
			' higher too.
			ACx_INT.VisibleSet(115) = False
			ACx_INT.VisibleSet(128) = False
			ACx_INT.VisibleSet(141) = False
			ACx_INT.VisibleSet(154) = False
			ACx_INT.VisibleSet(167) = False
			ACx_INT.VisibleSet(180) = False
			ACx_INT.VisibleSet(193) = False
			ACx_INT.VisibleSet(206) = False
			ACx_INT.VisibleSet(219) = False
			ACx_INT.VisibleSet(232) = False
			ACx_INT.VisibleSet(245) = False
			ACx_INT.VisibleSet(258) = False
			ACx_INT.VisibleSet(271) = False
			ACx_INT.VisibleSet(284) = False
			ACx_INT.VisibleSet(297) = False

			' In every block the labels are switched together with their button, so a step never
			' shows a label without its button or a button without its labels.
			Lbl_P131.Visible = False
			Lbl_P144.Visible = False
			Lbl_P157.Visible = False
			Lbl_P170.Visible = False
			Lbl_P183.Visible = False
			Lbl_P196.Visible = False
			Lbl_P209.Visible = False
			Lbl_P222.Visible = False
			Lbl_P235.Visible = False
			Lbl_P248.Visible = False
			Lbl_P261.Visible = False
			Lbl_P274.Visible = False
			Lbl_P287.Visible = False
			Lbl_P300.Visible = False
			Lbl_P313.Visible = False
			Lbl_PT131.Visible = False
			Lbl_PT144.Visible = False
			Lbl_PT157.Visible = False
			Lbl_PT170.Visible = False
			Lbl_PT183.Visible = False
			Lbl_PT196.Visible = False
			Lbl_PT209.Visible = False
			Lbl_PT222.Visible = False
			Lbl_PT235.Visible = False
			Lbl_PT248.Visible = False
			Lbl_PT261.Visible = False
			Lbl_PT274.Visible = False
			Lbl_PT287.Visible = False
			Lbl_PT300.Visible = False
			Lbl_PT313.Visible = False
			' Returning here skips the &H4 test, so no setting in this group can be shown while
			' &H4000 is set.
			Exit Sub
		End If
		' This test is reached only with bit &H4000 clear. The mask keeps just bit &H4, so values
		' such as &H4, &H5 or &H3FFF take this path, while &H3 or 0 go to the final Else.
		If (ACx_INT.MonOPUSE And &H4) = &H4 Then
			' The event type button is shown as soon as bit &H4 is set, whatever value it
			' currently holds. Its value then decides which of the dependent entries below also
			' appear.
			Cmd_Set046.Visible = True
			' Slot 46 is marked before the event type is read, so it stays marked in both outcomes
			' of the range check below.
			ACx_INT.VisibleSet(46) = True
			Lbl_046.Visible = True

			' LMod is used only by the range check. The 4, 6, 12 test further down reads
			' setdata(46) again rather than LMod, so both reads have to see the same value for the
			' two checks to agree.
			LMod = ACx_INT.setdata(46)
			' The check is true when LMod is 0 or lies in 13 to 19 inclusive, and then only the
			' event type entry 046 stays visible. Examples: 0, 13, 16 and 19 hide the rest; 12, 20
			' and -1 fall through and show it.
			If LMod = 0 Or (LMod >= 13 And LMod <= 19) Then
				' This block is the &H4000 block without 046. It clears every dependent control
				' and slot, so changing from a shown type such as 4 to a hidden type such as 0
				' removes everything the earlier call displayed.
				Cmd_Set055.Visible = False
				Cmd_Set056.Visible = False
				Cmd_Set057.Visible = False
				ACx_INT.VisibleSet(55) = False
				ACx_INT.VisibleSet(56) = False
				ACx_INT.VisibleSet(57) = False

				Lbl_055.Visible = False
				Lbl_056.Visible = False
				Lbl_057.Visible = False
				Lbl_T055.Visible = False
				Lbl_T056.Visible = False

				Cmd_Set006.Visible = False
				ACx_INT.VisibleSet(6) = False
				Lbl_006.Visible = False
				Lbl_T006.Visible = False

				Cmd_PSet130.Visible = False
				Cmd_PSet143.Visible = False
				Cmd_PSet156.Visible = False
				Cmd_PSet169.Visible = False
				Cmd_PSet182.Visible = False
				Cmd_PSet195.Visible = False
				Cmd_PSet208.Visible = False
				Cmd_PSet221.Visible = False
				Cmd_PSet234.Visible = False
				Cmd_PSet247.Visible = False
				Cmd_PSet260.Visible = False
				Cmd_PSet273.Visible = False
				Cmd_PSet286.Visible = False
				Cmd_PSet299.Visible = False
				Cmd_PSet312.Visible = False
				ACx_INT.VisibleSet(114) = False
				ACx_INT.VisibleSet(127) = False
				ACx_INT.VisibleSet(140) = False
				ACx_INT.VisibleSet(153) = False
				ACx_INT.VisibleSet(166) = False
				ACx_INT.VisibleSet(179) = False
				ACx_INT.VisibleSet(192) = False
				ACx_INT.VisibleSet(205) = False
				ACx_INT.VisibleSet(218) = False
				ACx_INT.VisibleSet(231) = False
				ACx_INT.VisibleSet(244) = False
				ACx_INT.VisibleSet(257) = False
				ACx_INT.VisibleSet(270) = False
				ACx_INT.VisibleSet(283) = False
				ACx_INT.VisibleSet(296) = False
				Lbl_P130.Visible = False
				Lbl_P143.Visible = False
				Lbl_P156.Visible = False
				Lbl_P169.Visible = False
				Lbl_P182.Visible = False
				Lbl_P195.Visible = False
				Lbl_P208.Visible = False
				Lbl_P221.Visible = False
				Lbl_P234.Visible = False
				Lbl_P247.Visible = False
				Lbl_P260.Visible = False
				Lbl_P273.Visible = False
				Lbl_P286.Visible = False
				Lbl_P299.Visible = False
				Lbl_P312.Visible = False
				Lbl_PT130.Visible = False
				Lbl_PT143.Visible = False
				Lbl_PT156.Visible = False
				Lbl_PT169.Visible = False
				Lbl_PT182.Visible = False
				Lbl_PT195.Visible = False
				Lbl_PT208.Visible = False
				Lbl_PT221.Visible = False
				Lbl_PT234.Visible = False
				Lbl_PT247.Visible = False
				Lbl_PT260.Visible = False
				Lbl_PT273.Visible = False
				Lbl_PT286.Visible = False
				Lbl_PT299.Visible = False
				Lbl_PT312.Visible = False

				' With 006 and 055 to 057 hidden, 007 and its step group are hidden as well. For
				' types 0 and 13 to 19, none of the extras for types 4, 6 and 12 can survive from
				' a previous call.
				Cmd_Set007.Visible = False
				ACx_INT.VisibleSet(7) = False
				Lbl_007.Visible = False
				Lbl_T007.Visible = False

				Cmd_PSet131.Visible = False
				Cmd_PSet144.Visible = False
				Cmd_PSet157.Visible = False
				Cmd_PSet170.Visible = False
				Cmd_PSet183.Visible = False
				Cmd_PSet196.Visible = False
				Cmd_PSet209.Visible = False
				Cmd_PSet222.Visible = False
				Cmd_PSet235.Visible = False
				Cmd_PSet248.Visible = False
				Cmd_PSet261.Visible = False
				Cmd_PSet274.Visible = False
				Cmd_PSet287.Visible = False
				Cmd_PSet300.Visible = False
				Cmd_PSet313.Visible = False
				ACx_INT.VisibleSet(115) = False
				ACx_INT.VisibleSet(128) = False
				ACx_INT.VisibleSet(141) = False
				ACx_INT.VisibleSet(154) = False
				ACx_INT.VisibleSet(167) = False
				ACx_INT.VisibleSet(180) = False
				ACx_INT.VisibleSet(193) = False
				ACx_INT.VisibleSet(206) = False
				ACx_INT.VisibleSet(219) = False
				ACx_INT.VisibleSet(232) = False
				ACx_INT.VisibleSet(245) = False
				ACx_INT.VisibleSet(258) = False
				ACx_INT.VisibleSet(271) = False
				ACx_INT.VisibleSet(284) = False
				ACx_INT.VisibleSet(297) = False

				Lbl_P131.Visible = False
				Lbl_P144.Visible = False
				Lbl_P157.Visible = False
				Lbl_P170.Visible = False
				Lbl_P183.Visible = False
				Lbl_P196.Visible = False
				Lbl_P209.Visible = False
				Lbl_P222.Visible = False
				Lbl_P235.Visible = False
				Lbl_P248.Visible = False
				Lbl_P261.Visible = False
				Lbl_P274.Visible = False
				Lbl_P287.Visible = False
				Lbl_P300.Visible = False
				Lbl_P313.Visible = False
				Lbl_PT131.Visible = False
				Lbl_PT144.Visible = False
				Lbl_PT157.Visible = False
				Lbl_PT170.Visible = False
				Lbl_PT183.Visible = False
				Lbl_PT196.Visible = False
				Lbl_PT209.Visible = False
				Lbl_PT222.Visible = False
				Lbl_PT235.Visible = False
				Lbl_PT248.Visible = False
				Lbl_PT261.Visible = False
				Lbl_PT274.Visible = False
				Lbl_PT287.Visible = False
				Lbl_PT300.Visible = False
				Lbl_PT313.Visible = False
				' The exit keeps the show path below from running. 046 stays visible so the event
				' type can still be changed to a value that brings the other entries back.
				Exit Sub
			End If

			' Any nonzero type outside 13 to 19 reaches this point, negative values included. From
			' here on 055 to 057, 006 and the first step group are always shown, and only the 007
			' part still depends on the type.
			Cmd_Set055.Visible = True
			Cmd_Set056.Visible = True
			Cmd_Set057.Visible = True
			ACx_INT.VisibleSet(55) = True
			ACx_INT.VisibleSet(56) = True
			ACx_INT.VisibleSet(57) = True

			Lbl_055.Visible = True
			Lbl_056.Visible = True
			Lbl_057.Visible = True
			Lbl_T055.Visible = True
			Lbl_T056.Visible = True

			Cmd_Set006.Visible = True
			ACx_INT.VisibleSet(6) = True
			Lbl_006.Visible = True
			Lbl_T006.Visible = True

			Cmd_PSet130.Visible = True
			Cmd_PSet143.Visible = True
			Cmd_PSet156.Visible = True
			Cmd_PSet169.Visible = True
			Cmd_PSet182.Visible = True
			Cmd_PSet195.Visible = True
			Cmd_PSet208.Visible = True
			Cmd_PSet221.Visible = True
			Cmd_PSet234.Visible = True
			Cmd_PSet247.Visible = True
			Cmd_PSet260.Visible = True
			Cmd_PSet273.Visible = True
			Cmd_PSet286.Visible = True
			Cmd_PSet299.Visible = True
			Cmd_PSet312.Visible = True
			' Because each slot is the button number minus 16, a new step button in the first
			' group needs its slot added here at that index, and also in all three hide blocks for
			' that group.
			ACx_INT.VisibleSet(114) = True
			ACx_INT.VisibleSet(127) = True
			ACx_INT.VisibleSet(140) = True
			ACx_INT.VisibleSet(153) = True
			ACx_INT.VisibleSet(166) = True
			ACx_INT.VisibleSet(179) = True
			ACx_INT.VisibleSet(192) = True
			ACx_INT.VisibleSet(205) = True
			ACx_INT.VisibleSet(218) = True
			ACx_INT.VisibleSet(231) = True
			ACx_INT.VisibleSet(244) = True
			ACx_INT.VisibleSet(257) = True
			ACx_INT.VisibleSet(270) = True
			ACx_INT.VisibleSet(283) = True
			ACx_INT.VisibleSet(296) = True
			' Both label rows of the first group are shown with their buttons, which keeps the
			' three-controls-per-step rule that the hide blocks follow.
			Lbl_P130.Visible = True
			Lbl_P143.Visible = True
			Lbl_P156.Visible = True
			Lbl_P169.Visible = True
			Lbl_P182.Visible = True
			Lbl_P195.Visible = True
			Lbl_P208.Visible = True
			Lbl_P221.Visible = True
			Lbl_P234.Visible = True
			Lbl_P247.Visible = True
			Lbl_P260.Visible = True
			Lbl_P273.Visible = True
			Lbl_P286.Visible = True
			Lbl_P299.Visible = True
			Lbl_P312.Visible = True
			Lbl_PT130.Visible = True
			Lbl_PT143.Visible = True
			Lbl_PT156.Visible = True
			Lbl_PT169.Visible = True
			Lbl_PT182.Visible = True
			Lbl_PT195.Visible = True
			Lbl_PT208.Visible = True
			Lbl_PT221.Visible = True
			Lbl_PT234.Visible = True
			Lbl_PT247.Visible = True
			Lbl_PT260.Visible = True
			Lbl_PT273.Visible = True
			Lbl_PT286.Visible = True
			Lbl_PT299.Visible = True
			Lbl_PT312.Visible = True

			' Only event types 4, 6 and 12 add the 007 entry and its second step group. All three
			' already passed the 13 to 19 check above, so every other type that reaches this point
			' hides them.
			If ACx_INT.setdata(46) = 4 Or ACx_INT.setdata(46) = 6 Or ACx_INT.setdata(46) = 12 Then
				' The 007 button is shown together with slot 7, the same pairing of button and
				' same-numbered slot that 046 and 006 use.
				Cmd_Set007.Visible = True
				ACx_INT.VisibleSet(7) = True

				Lbl_007.Visible = True
				Lbl_T007.Visible = True

				' The second step group appears only together with 007. Types 4, 6 and 12
				' therefore show thirty step buttons in total, fifteen from each group.
				Cmd_PSet131.Visible = True
				Cmd_PSet144.Visible = True
				Cmd_PSet157.Visible = True
				Cmd_PSet170.Visible = True
				Cmd_PSet183.Visible = True
				Cmd_PSet196.Visible = True
				Cmd_PSet209.Visible = True
				Cmd_PSet222.Visible = True
				Cmd_PSet235.Visible = True
				Cmd_PSet248.Visible = True
				Cmd_PSet261.Visible = True
				Cmd_PSet274.Visible = True
				Cmd_PSet287.Visible = True
				Cmd_PSet300.Visible = True
				Cmd_PSet313.Visible = True
				ACx_INT.VisibleSet(115) = True
				ACx_INT.VisibleSet(128) = True
				ACx_INT.VisibleSet(141) = True
				ACx_INT.VisibleSet(154) = True
				ACx_INT.VisibleSet(167) = True
				ACx_INT.VisibleSet(180) = True
				ACx_INT.VisibleSet(193) = True
				ACx_INT.VisibleSet(206) = True
				ACx_INT.VisibleSet(219) = True
				ACx_INT.VisibleSet(232) = True
				ACx_INT.VisibleSet(245) = True
				ACx_INT.VisibleSet(258) = True
				ACx_INT.VisibleSet(271) = True
				ACx_INT.VisibleSet(284) = True
				ACx_INT.VisibleSet(297) = True

				' These labels follow the same rule as the buttons: each label keeps its button's
				' number, and both the Lbl_P and Lbl_PT rows are shown.
				Lbl_P131.Visible = True
				Lbl_P144.Visible = True
				Lbl_P157.Visible = True
				Lbl_P170.Visible = True
				Lbl_P183.Visible = True
				Lbl_P196.Visible = True
				Lbl_P209.Visible = True
				Lbl_P222.Visible = True
				Lbl_P235.Visible = True
				Lbl_P248.Visible = True
				Lbl_P261.Visible = True
				Lbl_P274.Visible = True
				Lbl_P287.Visible = True
				Lbl_P300.Visible = True
				Lbl_P313.Visible = True
				Lbl_PT131.Visible = True
				Lbl_PT144.Visible = True
				Lbl_PT157.Visible = True
				Lbl_PT170.Visible = True
				Lbl_PT183.Visible = True
				Lbl_PT196.Visible = True
				Lbl_PT209.Visible = True
				Lbl_PT222.Visible = True
				Lbl_PT235.Visible = True
				Lbl_PT248.Visible = True
				Lbl_PT261.Visible = True
				Lbl_PT274.Visible = True
				Lbl_PT287.Visible = True
				Lbl_PT300.Visible = True
				Lbl_PT313.Visible = True
			Else
				' These have to be hidden explicitly, because an earlier call with type 4, 6 or 12
				' may have left them visible.
				Cmd_Set007.Visible = False
				ACx_INT.VisibleSet(7) = False
				Lbl_007.Visible = False
				Lbl_T007.Visible = False

				Cmd_PSet131.Visible = False
				Cmd_PSet144.Visible = False
				Cmd_PSet157.Visible = False
				Cmd_PSet170.Visible = False
				Cmd_PSet183.Visible = False
				Cmd_PSet196.Visible = False
				Cmd_PSet209.Visible = False
				Cmd_PSet222.Visible = False
				Cmd_PSet235.Visible = False
				Cmd_PSet248.Visible = False
				Cmd_PSet261.Visible = False
				Cmd_PSet274.Visible = False
				Cmd_PSet287.Visible = False
				Cmd_PSet300.Visible = False
				Cmd_PSet313.Visible = False
				' Slots 115 to 297 are cleared in the same order as the buttons above, one slot
				' per button, so the stored marks match the hidden controls.
				ACx_INT.VisibleSet(115) = False
				ACx_INT.VisibleSet(128) = False
				ACx_INT.VisibleSet(141) = False
				ACx_INT.VisibleSet(154) = False
				ACx_INT.VisibleSet(167) = False
				ACx_INT.VisibleSet(180) = False
				ACx_INT.VisibleSet(193) = False
				ACx_INT.VisibleSet(206) = False
				ACx_INT.VisibleSet(219) = False
				ACx_INT.VisibleSet(232) = False
				ACx_INT.VisibleSet(245) = False
				ACx_INT.VisibleSet(258) = False
				ACx_INT.VisibleSet(271) = False
				ACx_INT.VisibleSet(284) = False
				ACx_INT.VisibleSet(297) = False

				Lbl_P131.Visible = False
				Lbl_P144.Visible = False
				Lbl_P157.Visible = False
				Lbl_P170.Visible = False
				Lbl_P183.Visible = False
				Lbl_P196.Visible = False
				Lbl_P209.Visible = False
				Lbl_P222.Visible = False
				Lbl_P235.Visible = False
				Lbl_P248.Visible = False
				Lbl_P261.Visible = False
				Lbl_P274.Visible = False
				Lbl_P287.Visible = False
				Lbl_P300.Visible = False
				Lbl_P313.Visible = False
				Lbl_PT131.Visible = False
				Lbl_PT144.Visible = False
				Lbl_PT157.Visible = False
				Lbl_PT170.Visible = False
				Lbl_PT183.Visible = False
				Lbl_PT196.Visible = False
				Lbl_PT209.Visible = False
				Lbl_PT222.Visible = False
				Lbl_PT235.Visible = False
				Lbl_PT248.Visible = False
				Lbl_PT261.Visible = False
				Lbl_PT274.Visible = False
				Lbl_PT287.Visible = False
				Lbl_PT300.Visible = False
				Lbl_PT313.Visible = False
			End If
		Else
			' Both option bits are clear here. Unlike the event type hide block, this one also
			' hides 046 itself, so nothing of this group stays visible or marked in VisibleSet.
			Cmd_Set006.Visible = False
			Cmd_Set046.Visible = False
			Cmd_Set055.Visible = False
			Cmd_Set056.Visible = False
			Cmd_Set057.Visible = False
			ACx_INT.VisibleSet(6) = False
			' Slot 46 is cleared here. It is the one slot that the event type hide block leaves
			' set.
			ACx_INT.VisibleSet(46) = False
			ACx_INT.VisibleSet(55) = False
			ACx_INT.VisibleSet(56) = False
			ACx_INT.VisibleSet(57) = False

			Lbl_006.Visible = False
			Lbl_046.Visible = False
			Lbl_055.Visible = False
			Lbl_056.Visible = False
			Lbl_057.Visible = False
			Lbl_T006.Visible = False
			Lbl_T055.Visible = False
			Lbl_T056.Visible = False

			Cmd_PSet130.Visible = False
			Cmd_PSet143.Visible = False
			Cmd_PSet156.Visible = False
			Cmd_PSet169.Visible = False
			Cmd_PSet182.Visible = False
			Cmd_PSet195.Visible = False
			Cmd_PSet208.Visible = False
			Cmd_PSet221.Visible = False
			Cmd_PSet234.Visible = False
			Cmd_PSet247.Visible = False
			Cmd_PSet260.Visible = False
			Cmd_PSet273.Visible = False
			Cmd_PSet286.Visible = False
			Cmd_PSet299.Visible = False
			Cmd_PSet312.Visible = False
			ACx_INT.VisibleSet(114) = False
			ACx_INT.VisibleSet(127) = False
			ACx_INT.VisibleSet(140) = False
			ACx_INT.VisibleSet(153) = False
			ACx_INT.VisibleSet(166) = False
			ACx_INT.VisibleSet(179) = False
			ACx_INT.VisibleSet(192) = False
			ACx_INT.VisibleSet(205) = False
			ACx_INT.VisibleSet(218) = False
			ACx_INT.VisibleSet(231) = False
			ACx_INT.VisibleSet(244) = False
			ACx_INT.VisibleSet(257) = False
			ACx_INT.VisibleSet(270) = False
			ACx_INT.VisibleSet(283) = False
			ACx_INT.VisibleSet(296) = False
			Lbl_P130.Visible = False
			Lbl_P143.Visible = False
			Lbl_P156.Visible = False
			Lbl_P169.Visible = False
			Lbl_P182.Visible = False
			Lbl_P195.Visible = False
			Lbl_P208.Visible = False
			Lbl_P221.Visible = False
			Lbl_P234.Visible = False
			Lbl_P247.Visible = False
			Lbl_P260.Visible = False
			Lbl_P273.Visible = False
			Lbl_P286.Visible = False
			Lbl_P299.Visible = False
			Lbl_P312.Visible = False
			Lbl_PT130.Visible = False
			Lbl_PT143.Visible = False
			Lbl_PT156.Visible = False
			Lbl_PT169.Visible = False
			Lbl_PT182.Visible = False
			Lbl_PT195.Visible = False
			Lbl_PT208.Visible = False
			Lbl_PT221.Visible = False
			Lbl_PT234.Visible = False
			Lbl_PT247.Visible = False
			Lbl_PT260.Visible = False
			Lbl_PT273.Visible = False
			Lbl_PT286.Visible = False
			Lbl_PT299.Visible = False
			Lbl_PT312.Visible = False

			' 007 and its step group are cleared here even though only types 4, 6 and 12 ever show
			' them, because a previous call made with bit &H4 set may have turned them on.
			Cmd_Set007.Visible = False
			ACx_INT.VisibleSet(7) = False
			Lbl_007.Visible = False
			Lbl_T007.Visible = False

			Cmd_PSet131.Visible = False
			Cmd_PSet144.Visible = False
			Cmd_PSet157.Visible = False
			Cmd_PSet170.Visible = False
			Cmd_PSet183.Visible = False
			Cmd_PSet196.Visible = False
			Cmd_PSet209.Visible = False
			Cmd_PSet222.Visible = False
			Cmd_PSet235.Visible = False
			Cmd_PSet248.Visible = False
			Cmd_PSet261.Visible = False
			Cmd_PSet274.Visible = False
			Cmd_PSet287.Visible = False
			Cmd_PSet300.Visible = False
			Cmd_PSet313.Visible = False
			ACx_INT.VisibleSet(115) = False
			ACx_INT.VisibleSet(128) = False
			ACx_INT.VisibleSet(141) = False
			ACx_INT.VisibleSet(154) = False
			ACx_INT.VisibleSet(167) = False
			ACx_INT.VisibleSet(180) = False
			ACx_INT.VisibleSet(193) = False
			ACx_INT.VisibleSet(206) = False
			ACx_INT.VisibleSet(219) = False
			ACx_INT.VisibleSet(232) = False
			ACx_INT.VisibleSet(245) = False
			ACx_INT.VisibleSet(258) = False
			ACx_INT.VisibleSet(271) = False
			ACx_INT.VisibleSet(284) = False
			ACx_INT.VisibleSet(297) = False
			' This last hide run has to name the same fifteen labels in each row as the show path
			' does, so that clearing bit &H4 leaves no label of the second step group on screen.
			Lbl_P131.Visible = False
			Lbl_P144.Visible = False
			Lbl_P157.Visible = False
			Lbl_P170.Visible = False
			Lbl_P183.Visible = False
			Lbl_P196.Visible = False
			Lbl_P209.Visible = False
			Lbl_P222.Visible = False
			Lbl_P235.Visible = False
			Lbl_P248.Visible = False
			Lbl_P261.Visible = False
			Lbl_P274.Visible = False
			Lbl_P287.Visible = False
			Lbl_P300.Visible = False
			Lbl_P313.Visible = False
			Lbl_PT131.Visible = False
			Lbl_PT144.Visible = False
			Lbl_PT157.Visible = False
			Lbl_PT170.Visible = False
			Lbl_PT183.Visible = False
			Lbl_PT196.Visible = False
			Lbl_PT209.Visible = False
			Lbl_PT222.Visible = False
			Lbl_PT235.Visible = False
			Lbl_PT248.Visible = False
			Lbl_PT261.Visible = False
			Lbl_PT274.Visible = False
			Lbl_PT287.Visible = False
			Lbl_PT300.Visible = False
			Lbl_PT313.Visible = False
		End If
	End Sub

#End Region

End Class
