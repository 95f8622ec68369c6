Imports ShinkoComm_V100

Partial Public Class MainDisp
    Inherits Form

    ''' <summary>
    ''' Four-row layout. Rows go in steps of 13 from 123, so the rows shown are 123, 136, 149 and
    ''' 162. Everything from 175 to 317 is hidden, including the numbers that fall between row
    ''' steps, so anything in that span that was visible before this call ends hidden. Numbers
    ''' between 123 and 162 that are not row steps (124 to 135 and so on) are not written here and
    ''' keep whatever visibility they had. Del3Display sets these same groups the other way. Each
    ''' method writes every number the other one turns on, so switching between the two layouts in
    ''' either order leaves no extra rows showing.
    ''' </summary>
    Public Sub Del2Display()
        '------------------------------------------------------------------------------------------------------------------------------------------
        'Cmd_PSetプロパティ
        '------------------------------------------------------------------------------------------------------------------------------------------
        Cmd_PSet123.Visible = True
        ' Cmd_PSet136 is the second row step, 123 + 13. Like the other three True lines here, it
        ' is written unconditionally, so calling Del2Display twice in a row leaves the same four
        ' buttons showing.
        Cmd_PSet136.Visible = True
        ' 149 is 123 + 2 * 13 and 162 is 123 + 3 * 13. The numbers 150 to 161 between them are
        ' neither in the shown set nor in the hidden span, so neither method in this class writes
        ' them.
        Cmd_PSet149.Visible = True
        Cmd_PSet162.Visible = True

        ' The ACx_INT indexes run 16 below the Cmd_PSet numbers: 123 - 16 = 107 and 162 - 16 =
        ' 146. A row added to or removed from the buttons needs the matching index, at this
        ' offset, added or removed here. Otherwise the visible buttons and the visible ACx_INT
        ' entries no longer belong to the same row steps.
        ACx_INT.VisibleSet(107) = True
        ' 120 is the ACx_INT index for Cmd_PSet136 (136 - 16), 133 is the index for 149 and 146 is
        ' the index for 162. The indexes between them, such as 108 to 119, are written neither
        ' here nor in Del3Display.
        ACx_INT.VisibleSet(120) = True
        ACx_INT.VisibleSet(133) = True
        ACx_INT.VisibleSet(146) = True

        ' The hidden span starts at the fifth row step, 123 + 4 * 13 = 175, and ends at 317.
        ' Moving either end means moving it in four places: the ACx_INT loop below, the Lbl_P
        ' block and the Lbl_PT block. Each of those uses the same bounds.
        Cmd_PSet175.Visible = False
        ' Cmd_PSet175 is the fifth row step and the first number hidden here, and Del3Display
        ' turns it back on as its fifth row. Its ACx_INT entry is 175 - 16 = 159, which is the
        ' first index the loop below clears.
        Cmd_PSet176.Visible = False
        Cmd_PSet177.Visible = False
        ' Cmd_PSet176 to Cmd_PSet187 sit between the fifth and sixth row steps. Their ACx_INT
        ' counterparts are 160 to 171, which the loop below clears and which Del3Display's loop,
        ' starting at 211, does not reach.
        Cmd_PSet178.Visible = False
        Cmd_PSet179.Visible = False
        Cmd_PSet180.Visible = False
        Cmd_PSet181.Visible = False
        Cmd_PSet182.Visible = False
        Cmd_PSet183.Visible = False
        Cmd_PSet184.Visible = False
        Cmd_PSet185.Visible = False
        Cmd_PSet186.Visible = False
        Cmd_PSet187.Visible = False
        Cmd_PSet188.Visible = False
        Cmd_PSet189.Visible = False
        ' 188 is 123 + 5 * 13, the sixth row step, and its ACx_INT index is 172. It belongs to one
        ' of the four rows that only Del3Display's layout shows.
        Cmd_PSet190.Visible = False
        Cmd_PSet191.Visible = False
        Cmd_PSet192.Visible = False
        Cmd_PSet193.Visible = False
        Cmd_PSet194.Visible = False
        Cmd_PSet195.Visible = False
        Cmd_PSet196.Visible = False
        Cmd_PSet197.Visible = False
        Cmd_PSet198.Visible = False
        Cmd_PSet199.Visible = False
        Cmd_PSet200.Visible = False
        Cmd_PSet201.Visible = False
        Cmd_PSet202.Visible = False
        ' 201 is 123 + 6 * 13, the seventh row step, and its ACx_INT index is 185. That entry is
        ' cleared by this method's loop and set True again by Del3Display.
        Cmd_PSet203.Visible = False
        Cmd_PSet204.Visible = False
        Cmd_PSet205.Visible = False
        Cmd_PSet206.Visible = False
        Cmd_PSet207.Visible = False
        Cmd_PSet208.Visible = False
        Cmd_PSet209.Visible = False


        ' Cmd_PSet210 corresponds to ACx_INT index 194. The offset of 16 holds for every number in
        ' the span, not only for row steps, which is what lets a single contiguous loop mirror
        ' these lines.
        Cmd_PSet210.Visible = False
        Cmd_PSet211.Visible = False
        Cmd_PSet212.Visible = False
        Cmd_PSet213.Visible = False
        ' 214 is 123 + 7 * 13, the eighth row step and the last one Del3Display shows. Its ACx_INT
        ' index is 198.
        Cmd_PSet214.Visible = False
        Cmd_PSet215.Visible = False
        Cmd_PSet216.Visible = False
        Cmd_PSet217.Visible = False
        Cmd_PSet218.Visible = False
        Cmd_PSet219.Visible = False
        Cmd_PSet220.Visible = False
        Cmd_PSet221.Visible = False
        Cmd_PSet222.Visible = False
        Cmd_PSet223.Visible = False
        Cmd_PSet224.Visible = False
        Cmd_PSet225.Visible = False
        Cmd_PSet226.Visible = False
        ' 227 is 123 + 8 * 13, the ninth row step and the first number that both layouts hide.
        ' From here to 317 the buttons end hidden whichever of the two methods ran last.
        Cmd_PSet227.Visible = False
        Cmd_PSet228.Visible = False
        Cmd_PSet229.Visible = False


        Cmd_PSet230.Visible = False
        Cmd_PSet231.Visible = False
        Cmd_PSet232.Visible = False
        Cmd_PSet233.Visible = False
        Cmd_PSet234.Visible = False
        Cmd_PSet235.Visible = False
        Cmd_PSet236.Visible = False
        Cmd_PSet237.Visible = False
        ' 240 is the tenth row step (123 + 9 * 13). The later steps in this span are 253, 266,
        ' 279, 292 and 305, and neither layout shows any of them.
        Cmd_PSet238.Visible = False
        Cmd_PSet239.Visible = False
        Cmd_PSet240.Visible = False
        Cmd_PSet241.Visible = False
        Cmd_PSet242.Visible = False
        Cmd_PSet243.Visible = False
        Cmd_PSet244.Visible = False
        Cmd_PSet245.Visible = False
        Cmd_PSet246.Visible = False
        Cmd_PSet247.Visible = False
        Cmd_PSet248.Visible = False
        Cmd_PSet249.Visible = False
        Cmd_PSet250.Visible = False
        Cmd_PSet251.Visible = False
        Cmd_PSet252.Visible = False
        Cmd_PSet253.Visible = False
        Cmd_PSet254.Visible = False
        Cmd_PSet255.Visible = False
        Cmd_PSet256.Visible = False
        Cmd_PSet257.Visible = False
        Cmd_PSet258.Visible = False
        Cmd_PSet259.Visible = False
        Cmd_PSet260.Visible = False
        Cmd_PSet261.Visible = False
        Cmd_PSet262.Visible = False
        Cmd_PSet263.Visible = False
        Cmd_PSet264.Visible = False
        Cmd_PSet265.Visible = False
        Cmd_PSet266.Visible = False
        Cmd_PSet267.Visible = False
        Cmd_PSet268.Visible = False
        Cmd_PSet269.Visible = False
        Cmd_PSet270.Visible = False
        Cmd_PSet271.Visible = False
        Cmd_PSet272.Visible = False
        Cmd_PSet273.Visible = False
        Cmd_PSet274.Visible = False
        Cmd_PSet275.Visible = False
        Cmd_PSet276.Visible = False
        Cmd_PSet277.Visible = False
        Cmd_PSet278.Visible = False
        Cmd_PSet279.Visible = False
        ' Cmd_PSet279 just above is the thirteenth row step, 123 + 12 * 13, with ACx_INT index
        ' 263. The numbers 280 to 291 that follow are hidden by both methods.
        Cmd_PSet280.Visible = False
        Cmd_PSet281.Visible = False
        Cmd_PSet282.Visible = False
        Cmd_PSet283.Visible = False
        Cmd_PSet284.Visible = False
        Cmd_PSet285.Visible = False
        Cmd_PSet286.Visible = False
        Cmd_PSet287.Visible = False
        Cmd_PSet288.Visible = False
        Cmd_PSet289.Visible = False
        Cmd_PSet290.Visible = False
        Cmd_PSet291.Visible = False
        Cmd_PSet292.Visible = False
        Cmd_PSet293.Visible = False
        Cmd_PSet294.Visible = False
        Cmd_PSet295.Visible = False
        Cmd_PSet296.Visible = False
        Cmd_PSet297.Visible = False
        Cmd_PSet298.Visible = False
        Cmd_PSet299.Visible = False


        Cmd_PSet300.Visible = False
        ' 305 is 123 + 14 * 13, the fifteenth and last row step not above 317. 317 is 305 + 12,
        ' one below where a sixteenth step (318) would fall, so the span holds whole blocks of 13:
        ' 11 * 13 = 143 numbers.
        Cmd_PSet301.Visible = False
        Cmd_PSet302.Visible = False
        Cmd_PSet303.Visible = False
        Cmd_PSet304.Visible = False
        Cmd_PSet305.Visible = False
        Cmd_PSet306.Visible = False
        Cmd_PSet307.Visible = False
        Cmd_PSet308.Visible = False
        Cmd_PSet309.Visible = False
        Cmd_PSet310.Visible = False
        Cmd_PSet311.Visible = False
        Cmd_PSet312.Visible = False
        Cmd_PSet313.Visible = False
        Cmd_PSet314.Visible = False
        Cmd_PSet315.Visible = False
        Cmd_PSet316.Visible = False
        ' 317 is the upper bound shared by every hide block in both methods. Its ACx_INT index,
        ' 317 - 16 = 301, is where both loops stop.
        Cmd_PSet317.Visible = False

        ' 159 is 175 - 16 and 301 is 317 - 16, so this loop hides the same span as the Cmd_PSet
        ' lines above, 143 entries each. Every index in the span is cleared, not only the row
        ' steps. A Short holds values up to 32767, so the bounds are well within range.
        For i As Short = 159 To 301
            ' Each pass writes one entry and reads nothing, so the outcome does not depend on
            ' earlier values. After the loop, entries 159 through 301 are all False, including
            ' 159, 172, 185 and 198, which Del3Display sets True again.
            ACx_INT.VisibleSet(i) = False
        Next i


        '------------------------------------------------------------------------------------------------------------------------------------------
        'Lbl_Pプロパティ
        '------------------------------------------------------------------------------------------------------------------------------------------
        Lbl_P123.Visible = True
        ' The labels use the same numbers as the buttons, so the visible set is again 123, 136,
        ' 149 and 162.
        Lbl_P136.Visible = True
        ' Lbl_P149 and Lbl_P162 are the third and fourth row steps. Lbl_P150 to Lbl_P161 are
        ' written by neither method in this class.
        Lbl_P149.Visible = True
        Lbl_P162.Visible = True

        ' This must be the same 175 to 317 span as the buttons. If the two spans differ, labels
        ' and buttons for the same number end up with different visibility.
        Lbl_P175.Visible = False
        ' Lbl_P175 is hidden here and shown by Del3Display, the same pairing as Cmd_PSet175, so a
        ' label and its button change together when the layout switches.
        Lbl_P176.Visible = False
        Lbl_P177.Visible = False
        Lbl_P178.Visible = False
        Lbl_P179.Visible = False
        Lbl_P180.Visible = False
        Lbl_P181.Visible = False
        Lbl_P182.Visible = False
        Lbl_P183.Visible = False
        Lbl_P184.Visible = False
        Lbl_P185.Visible = False
        Lbl_P186.Visible = False
        Lbl_P187.Visible = False
        Lbl_P188.Visible = False
        ' Lbl_P189 to Lbl_P200 follow the sixth row step. Del3Display does not write them, so
        ' after it runs they still hold the False set here.
        Lbl_P189.Visible = False
        Lbl_P190.Visible = False
        Lbl_P191.Visible = False
        Lbl_P192.Visible = False
        Lbl_P193.Visible = False
        Lbl_P194.Visible = False
        Lbl_P195.Visible = False
        Lbl_P196.Visible = False
        Lbl_P197.Visible = False
        Lbl_P198.Visible = False
        Lbl_P199.Visible = False
        Lbl_P200.Visible = False
        Lbl_P201.Visible = False
        Lbl_P202.Visible = False
        Lbl_P203.Visible = False
        Lbl_P204.Visible = False
        Lbl_P205.Visible = False
        Lbl_P206.Visible = False
        Lbl_P207.Visible = False
        Lbl_P208.Visible = False
        Lbl_P209.Visible = False


        ' The labels from Lbl_P210 onward track the button lines one for one. No number in the
        ' span is skipped, so the Lbl_P hide block and the Cmd_PSet hide block each have 143
        ' lines.
        Lbl_P210.Visible = False
        Lbl_P211.Visible = False
        Lbl_P212.Visible = False
        Lbl_P213.Visible = False
        Lbl_P214.Visible = False
        Lbl_P215.Visible = False
        Lbl_P216.Visible = False
        Lbl_P217.Visible = False
        Lbl_P218.Visible = False
        Lbl_P219.Visible = False
        Lbl_P220.Visible = False
        Lbl_P221.Visible = False
        Lbl_P222.Visible = False
        Lbl_P223.Visible = False
        Lbl_P224.Visible = False
        Lbl_P225.Visible = False
        Lbl_P226.Visible = False
        Lbl_P227.Visible = False
        Lbl_P228.Visible = False
        Lbl_P229.Visible = False


        ' Lbl_P230 lies in the part of the span that Del3Display also hides, which starts at 227.
        ' For these labels the two layouts agree, and only the order of calls decides nothing
        ' here.
        Lbl_P230.Visible = False
        Lbl_P231.Visible = False
        Lbl_P232.Visible = False
        Lbl_P233.Visible = False
        Lbl_P234.Visible = False
        Lbl_P235.Visible = False
        Lbl_P236.Visible = False
        Lbl_P237.Visible = False
        Lbl_P238.Visible = False
        Lbl_P239.Visible = False
        Lbl_P240.Visible = False
        Lbl_P241.Visible = False
        Lbl_P242.Visible = False
        Lbl_P243.Visible = False
        Lbl_P244.Visible = False
        Lbl_P245.Visible = False
        Lbl_P246.Visible = False
        Lbl_P247.Visible = False
        Lbl_P248.Visible = False
        Lbl_P249.Visible = False
        Lbl_P250.Visible = False
        Lbl_P251.Visible = False
        Lbl_P252.Visible = False
        Lbl_P253.Visible = False
        Lbl_P254.Visible = False
        Lbl_P255.Visible = False
        Lbl_P256.Visible = False
        Lbl_P257.Visible = False
        Lbl_P258.Visible = False
        Lbl_P259.Visible = False
        Lbl_P260.Visible = False
        Lbl_P261.Visible = False
        Lbl_P262.Visible = False
        Lbl_P263.Visible = False
        Lbl_P264.Visible = False
        Lbl_P265.Visible = False
        Lbl_P266.Visible = False
        Lbl_P267.Visible = False
        Lbl_P268.Visible = False
        Lbl_P269.Visible = False
        Lbl_P270.Visible = False
        Lbl_P271.Visible = False
        Lbl_P272.Visible = False
        Lbl_P273.Visible = False
        Lbl_P274.Visible = False
        Lbl_P275.Visible = False
        Lbl_P276.Visible = False
        Lbl_P277.Visible = False
        Lbl_P278.Visible = False
        ' Lbl_P279 is the thirteenth row step, 123 + 12 * 13. Like every row step from 227 on, no
        ' method in this class shows it.
        Lbl_P279.Visible = False


        Lbl_P280.Visible = False
        Lbl_P281.Visible = False
        Lbl_P282.Visible = False
        Lbl_P283.Visible = False
        Lbl_P284.Visible = False
        Lbl_P285.Visible = False
        Lbl_P286.Visible = False
        Lbl_P287.Visible = False
        Lbl_P288.Visible = False
        Lbl_P289.Visible = False
        Lbl_P290.Visible = False
        Lbl_P291.Visible = False
        Lbl_P292.Visible = False
        Lbl_P293.Visible = False
        Lbl_P294.Visible = False
        Lbl_P295.Visible = False
        Lbl_P296.Visible = False
        Lbl_P297.Visible = False
        Lbl_P298.Visible = False
        Lbl_P299.Visible = False


        Lbl_P300.Visible = False
        Lbl_P301.Visible = False
        Lbl_P302.Visible = False
        Lbl_P303.Visible = False
        Lbl_P304.Visible = False
        ' Lbl_P305 is the last row step in the span. The twelve labels after it, 306 to 317, close
        ' the final block of 13.
        Lbl_P305.Visible = False
        Lbl_P306.Visible = False
        Lbl_P307.Visible = False
        Lbl_P308.Visible = False
        Lbl_P309.Visible = False
        Lbl_P310.Visible = False
        Lbl_P311.Visible = False
        Lbl_P312.Visible = False
        Lbl_P313.Visible = False
        Lbl_P314.Visible = False
        Lbl_P315.Visible = False
        Lbl_P316.Visible = False
        ' Lbl_P317 ends the Lbl_P block. From here the method touches only Lbl_PT, so the label
        ' and button writes above are final for this call.
        Lbl_P317.Visible = False

        '------------------------------------------------------------------------------------------------------------------------------------------
        'Lbl_PTプロパティ
        '------------------------------------------------------------------------------------------------------------------------------------------
        Lbl_PT123.Visible = True
        ' Lbl_PT uses the same numbering and the same visible row steps as Lbl_P and Cmd_PSet.
        Lbl_PT136.Visible = True
        ' Lbl_PT149 is 123 + 2 * 13 and Lbl_PT162 is 123 + 3 * 13. The VisibleSet writes sit after
        ' the button block only, but the same offset of 16 ties them to these numbers as well.
        Lbl_PT149.Visible = True
        Lbl_PT162.Visible = True

        ' Same 175 to 317 span as the buttons and the Lbl_P labels.
        Lbl_PT175.Visible = False
        ' Lbl_PT175 is the first hidden title label. As with Lbl_P175, Del3Display turns it back
        ' on.
        Lbl_PT176.Visible = False
        Lbl_PT177.Visible = False
        Lbl_PT178.Visible = False
        Lbl_PT179.Visible = False
        Lbl_PT180.Visible = False
        Lbl_PT181.Visible = False
        Lbl_PT182.Visible = False
        Lbl_PT183.Visible = False
        Lbl_PT184.Visible = False
        Lbl_PT185.Visible = False
        Lbl_PT186.Visible = False
        Lbl_PT187.Visible = False
        Lbl_PT188.Visible = False
        ' Lbl_PT188 is the sixth row step and is hidden here. Lbl_PT189 to Lbl_PT200 that follow
        ' are hidden by this method only.
        Lbl_PT189.Visible = False
        Lbl_PT190.Visible = False
        Lbl_PT191.Visible = False
        Lbl_PT192.Visible = False
        Lbl_PT193.Visible = False
        Lbl_PT194.Visible = False
        Lbl_PT195.Visible = False
        Lbl_PT196.Visible = False
        Lbl_PT197.Visible = False
        Lbl_PT198.Visible = False
        Lbl_PT199.Visible = False
        Lbl_PT200.Visible = False
        Lbl_PT201.Visible = False
        Lbl_PT202.Visible = False
        Lbl_PT203.Visible = False
        Lbl_PT204.Visible = False
        Lbl_PT205.Visible = False
        Lbl_PT206.Visible = False
        Lbl_PT207.Visible = False
        Lbl_PT208.Visible = False
        Lbl_PT209.Visible = False


        Lbl_PT210.Visible = False
        Lbl_PT211.Visible = False
        Lbl_PT212.Visible = False
        Lbl_PT213.Visible = False
        Lbl_PT214.Visible = False
        Lbl_PT215.Visible = False
        Lbl_PT216.Visible = False
        Lbl_PT217.Visible = False
        Lbl_PT218.Visible = False
        Lbl_PT219.Visible = False
        Lbl_PT220.Visible = False
        Lbl_PT221.Visible = False
        Lbl_PT222.Visible = False
        Lbl_PT223.Visible = False
        Lbl_PT224.Visible = False
        Lbl_PT225.Visible = False
        Lbl_PT226.Visible = False
        Lbl_PT227.Visible = False
        Lbl_PT228.Visible = False
        Lbl_PT229.Visible = False


        ' Lbl_PT230 is in the range 227 to 317, which Del3Display hides as well.
        Lbl_PT230.Visible = False
        Lbl_PT231.Visible = False
        Lbl_PT232.Visible = False
        Lbl_PT233.Visible = False
        Lbl_PT234.Visible = False
        Lbl_PT235.Visible = False
        Lbl_PT236.Visible = False
        Lbl_PT237.Visible = False
        Lbl_PT238.Visible = False
        Lbl_PT239.Visible = False
        Lbl_PT240.Visible = False
        Lbl_PT241.Visible = False
        Lbl_PT242.Visible = False
        Lbl_PT243.Visible = False
        Lbl_PT244.Visible = False
        Lbl_PT245.Visible = False
        Lbl_PT246.Visible = False
        Lbl_PT247.Visible = False
        Lbl_PT248.Visible = False
        Lbl_PT249.Visible = False
        Lbl_PT250.Visible = False
        Lbl_PT251.Visible = False
        Lbl_PT252.Visible = False
        Lbl_PT253.Visible = False
        Lbl_PT254.Visible = False
        Lbl_PT255.Visible = False
        Lbl_PT256.Visible = False
        Lbl_PT257.Visible = False
        Lbl_PT258.Visible = False
        Lbl_PT259.Visible = False
        Lbl_PT260.Visible = False
        Lbl_PT261.Visible = False
        Lbl_PT262.Visible = False
        Lbl_PT263.Visible = False
        Lbl_PT264.Visible = False
        Lbl_PT265.Visible = False
        Lbl_PT266.Visible = False
        Lbl_PT267.Visible = False
        Lbl_PT268.Visible = False
        Lbl_PT269.Visible = False
        Lbl_PT270.Visible = False
        Lbl_PT271.Visible = False
        Lbl_PT272.Visible = False
        Lbl_PT273.Visible = False
        Lbl_PT274.Visible = False
        Lbl_PT275.Visible = False
        Lbl_PT276.Visible = False
        Lbl_PT277.Visible = False
        Lbl_PT278.Visible = False
        Lbl_PT279.Visible = False


        ' Lbl_PT292 further down is the fourteenth row step, 123 + 13 * 13. Its block runs to
        ' Lbl_PT304, just before the last step at 305.
        Lbl_PT280.Visible = False
        Lbl_PT281.Visible = False
        Lbl_PT282.Visible = False
        Lbl_PT283.Visible = False
        Lbl_PT284.Visible = False
        Lbl_PT285.Visible = False
        Lbl_PT286.Visible = False
        Lbl_PT287.Visible = False
        Lbl_PT288.Visible = False
        Lbl_PT289.Visible = False
        Lbl_PT290.Visible = False
        Lbl_PT291.Visible = False
        Lbl_PT292.Visible = False
        Lbl_PT293.Visible = False
        Lbl_PT294.Visible = False
        Lbl_PT295.Visible = False
        Lbl_PT296.Visible = False
        Lbl_PT297.Visible = False
        Lbl_PT298.Visible = False
        Lbl_PT299.Visible = False


        Lbl_PT300.Visible = False
        Lbl_PT301.Visible = False
        Lbl_PT302.Visible = False
        Lbl_PT303.Visible = False
        Lbl_PT304.Visible = False
        Lbl_PT305.Visible = False
        Lbl_PT306.Visible = False
        Lbl_PT307.Visible = False
        Lbl_PT308.Visible = False
        Lbl_PT309.Visible = False
        Lbl_PT310.Visible = False
        Lbl_PT311.Visible = False
        Lbl_PT312.Visible = False
        Lbl_PT313.Visible = False
        Lbl_PT314.Visible = False
        Lbl_PT315.Visible = False
        Lbl_PT316.Visible = False
        ' With this line the method has written 4 + 143 = 147 controls in each of the three
        ' families, and 4 + 143 = 147 ACx_INT entries.
        Lbl_PT317.Visible = False

    End Sub

    ''' <summary>
    ''' Eight-row layout. It shows the four row steps from Del2Display plus the next four: 175, 188,
    ''' 201 and 214. Hiding starts at the ninth step, 123 + 8 * 13 = 227, and runs to 317. Numbers
    ''' below 227 that are not row steps (176 to 187, 189 to 200 and so on) are not written here.
    ''' After Del2Display they stay hidden, because Del2Display hides them. Otherwise they keep
    ''' whatever visibility they had.
    ''' </summary>
    Public Sub Del3Display()
        '------------------------------------------------------------------------------------------------------------------------------------------
        'Cmd_PSetプロパティ
        '------------------------------------------------------------------------------------------------------------------------------------------
        Cmd_PSet123.Visible = True
        ' Del3Display writes the first four row steps again, so these four show whether or not
        ' Del2Display ran before.
        Cmd_PSet136.Visible = True
        Cmd_PSet149.Visible = True
        Cmd_PSet162.Visible = True
        ' Rows five to eight. These must be set True here because Del2Display sets them False.
        Cmd_PSet175.Visible = True
        ' 188, 201 and 214 continue the steps of 13 from 175. The numbers between them are not
        ' written in this method.
        Cmd_PSet188.Visible = True
        Cmd_PSet201.Visible = True
        Cmd_PSet214.Visible = True

        ' Same offset of 16 as the first four rows: 175 - 16 = 159 and 214 - 16 = 198.
        ' Del2Display's loop starts at 159, so each of these four is hidden there and must be
        ' turned back on here.
        ACx_INT.VisibleSet(107) = True
        ' The first four indexes match Del2Display's. Writing them again keeps rows one to four
        ' independent of which layout came before.
        ACx_INT.VisibleSet(120) = True
        ACx_INT.VisibleSet(133) = True
        ACx_INT.VisibleSet(146) = True
        ' 159 is the first index Del2Display's loop clears, and 172, 185 and 198 also fall inside
        ' it. For rows five to eight only these four entries return to True; 160 to 171, 173 to
        ' 184 and 186 to 197 stay as that loop left them.
        ACx_INT.VisibleSet(159) = True
        ACx_INT.VisibleSet(172) = True
        ACx_INT.VisibleSet(185) = True
        ACx_INT.VisibleSet(198) = True

        ' The hidden span is 227 to 317, 91 numbers, and again covers every number rather than
        ' only row steps.
        Cmd_PSet227.Visible = False
        ' 91 = 7 * 13, so this span covers exactly the seven steps 227, 240, 253, 266, 279, 292
        ' and 305, together with the twelve numbers after each.
        Cmd_PSet228.Visible = False
        Cmd_PSet229.Visible = False
        Cmd_PSet230.Visible = False
        Cmd_PSet231.Visible = False
        Cmd_PSet232.Visible = False
        Cmd_PSet233.Visible = False
        Cmd_PSet234.Visible = False
        Cmd_PSet235.Visible = False
        Cmd_PSet236.Visible = False
        Cmd_PSet237.Visible = False
        Cmd_PSet238.Visible = False
        Cmd_PSet239.Visible = False
        Cmd_PSet240.Visible = False
        ' 240 is the tenth row step. Its ACx_INT index is 224, inside the loop below.
        Cmd_PSet241.Visible = False
        Cmd_PSet242.Visible = False
        Cmd_PSet243.Visible = False
        Cmd_PSet244.Visible = False
        Cmd_PSet245.Visible = False
        Cmd_PSet246.Visible = False
        Cmd_PSet247.Visible = False
        Cmd_PSet248.Visible = False
        Cmd_PSet249.Visible = False
        Cmd_PSet250.Visible = False
        Cmd_PSet251.Visible = False
        Cmd_PSet252.Visible = False
        Cmd_PSet253.Visible = False
        Cmd_PSet254.Visible = False
        Cmd_PSet255.Visible = False
        Cmd_PSet256.Visible = False
        Cmd_PSet257.Visible = False
        Cmd_PSet258.Visible = False
        Cmd_PSet259.Visible = False
        Cmd_PSet260.Visible = False
        Cmd_PSet261.Visible = False
        Cmd_PSet262.Visible = False
        Cmd_PSet263.Visible = False
        Cmd_PSet264.Visible = False
        Cmd_PSet265.Visible = False
        Cmd_PSet266.Visible = False
        Cmd_PSet267.Visible = False
        Cmd_PSet268.Visible = False
        Cmd_PSet269.Visible = False
        Cmd_PSet270.Visible = False
        Cmd_PSet271.Visible = False
        Cmd_PSet272.Visible = False
        Cmd_PSet273.Visible = False
        Cmd_PSet274.Visible = False
        Cmd_PSet275.Visible = False
        Cmd_PSet276.Visible = False
        Cmd_PSet277.Visible = False
        Cmd_PSet278.Visible = False
        Cmd_PSet279.Visible = False
        Cmd_PSet280.Visible = False
        Cmd_PSet281.Visible = False
        Cmd_PSet282.Visible = False
        Cmd_PSet283.Visible = False
        Cmd_PSet284.Visible = False
        Cmd_PSet285.Visible = False
        Cmd_PSet286.Visible = False
        Cmd_PSet287.Visible = False
        Cmd_PSet288.Visible = False
        Cmd_PSet289.Visible = False
        Cmd_PSet290.Visible = False
        Cmd_PSet291.Visible = False
        Cmd_PSet292.Visible = False
        Cmd_PSet293.Visible = False
        Cmd_PSet294.Visible = False
        Cmd_PSet295.Visible = False
        Cmd_PSet296.Visible = False
        Cmd_PSet297.Visible = False
        Cmd_PSet298.Visible = False
        Cmd_PSet299.Visible = False
        Cmd_PSet300.Visible = False
        Cmd_PSet301.Visible = False
        Cmd_PSet302.Visible = False
        Cmd_PSet303.Visible = False
        Cmd_PSet304.Visible = False
        Cmd_PSet305.Visible = False
        ' Cmd_PSet305 is the last row step hidden here. Its ACx_INT index is 289.
        Cmd_PSet306.Visible = False
        Cmd_PSet307.Visible = False
        Cmd_PSet308.Visible = False
        Cmd_PSet309.Visible = False
        Cmd_PSet310.Visible = False
        Cmd_PSet311.Visible = False
        Cmd_PSet312.Visible = False
        Cmd_PSet313.Visible = False
        Cmd_PSet314.Visible = False
        Cmd_PSet315.Visible = False
        Cmd_PSet316.Visible = False
        Cmd_PSet317.Visible = False

        ' 211 is 227 - 16 and 301 is 317 - 16, so this loop matches the Cmd_PSet span above, 91
        ' entries. The upper bound is the same 301 used in Del2Display.
        For i As Short = 211 To 301
            ' Indexes 199 to 210 lie between the eighth row's entry (198) and this loop's start.
            ' They match Cmd_PSet215 to Cmd_PSet226; Del2Display clears them and this method does
            ' not write them, so they keep whatever value was last set.
            ACx_INT.VisibleSet(i) = False
        Next i


        '------------------------------------------------------------------------------------------------------------------------------------------
        'Lbl_Pプロパティ
        '------------------------------------------------------------------------------------------------------------------------------------------
        Lbl_P123.Visible = True
        ' Lbl_P123 to Lbl_P162 are written here with the same values as in Del2Display.
        Lbl_P136.Visible = True
        Lbl_P149.Visible = True
        Lbl_P162.Visible = True
        ' Rows five to eight use the same numbers as the buttons. Del2Display hides these four
        ' labels, so they have to be turned on here.
        Lbl_P175.Visible = True
        ' Lbl_P188, Lbl_P201 and Lbl_P214 are rows six to eight, the same numbers as Cmd_PSet188,
        ' Cmd_PSet201 and Cmd_PSet214 above.
        Lbl_P188.Visible = True
        Lbl_P201.Visible = True
        Lbl_P214.Visible = True

        ' Same 227 to 317 span as the buttons.
        Lbl_P227.Visible = False
        ' Lbl_P227 is the first label that both layouts hide.
        Lbl_P228.Visible = False
        Lbl_P229.Visible = False
        Lbl_P230.Visible = False
        Lbl_P231.Visible = False
        Lbl_P232.Visible = False
        Lbl_P233.Visible = False
        Lbl_P234.Visible = False
        Lbl_P235.Visible = False
        Lbl_P236.Visible = False
        Lbl_P237.Visible = False
        Lbl_P238.Visible = False
        Lbl_P239.Visible = False
        Lbl_P240.Visible = False
        Lbl_P241.Visible = False
        Lbl_P242.Visible = False
        Lbl_P243.Visible = False
        Lbl_P244.Visible = False
        Lbl_P245.Visible = False
        Lbl_P246.Visible = False
        Lbl_P247.Visible = False
        Lbl_P248.Visible = False
        Lbl_P249.Visible = False
        Lbl_P250.Visible = False
        Lbl_P251.Visible = False
        Lbl_P252.Visible = False
        Lbl_P253.Visible = False
        Lbl_P254.Visible = False
        Lbl_P255.Visible = False
        Lbl_P256.Visible = False
        Lbl_P257.Visible = False
        Lbl_P258.Visible = False
        Lbl_P259.Visible = False
        Lbl_P260.Visible = False
        Lbl_P261.Visible = False
        Lbl_P262.Visible = False
        Lbl_P263.Visible = False
        Lbl_P264.Visible = False
        Lbl_P265.Visible = False
        Lbl_P266.Visible = False
        Lbl_P267.Visible = False
        Lbl_P268.Visible = False
        Lbl_P269.Visible = False
        Lbl_P270.Visible = False
        Lbl_P271.Visible = False
        Lbl_P272.Visible = False
        Lbl_P273.Visible = False
        Lbl_P274.Visible = False
        Lbl_P275.Visible = False
        Lbl_P276.Visible = False
        Lbl_P277.Visible = False
        Lbl_P278.Visible = False
        Lbl_P279.Visible = False
        Lbl_P280.Visible = False
        Lbl_P281.Visible = False
        Lbl_P282.Visible = False
        Lbl_P283.Visible = False
        Lbl_P284.Visible = False
        Lbl_P285.Visible = False
        Lbl_P286.Visible = False
        Lbl_P287.Visible = False
        Lbl_P288.Visible = False
        Lbl_P289.Visible = False
        Lbl_P290.Visible = False
        Lbl_P291.Visible = False
        Lbl_P292.Visible = False
        Lbl_P293.Visible = False
        Lbl_P294.Visible = False
        Lbl_P295.Visible = False
        Lbl_P296.Visible = False
        Lbl_P297.Visible = False
        Lbl_P298.Visible = False
        Lbl_P299.Visible = False
        Lbl_P300.Visible = False
        Lbl_P301.Visible = False
        Lbl_P302.Visible = False
        Lbl_P303.Visible = False
        Lbl_P304.Visible = False
        Lbl_P305.Visible = False
        Lbl_P306.Visible = False
        Lbl_P307.Visible = False
        Lbl_P308.Visible = False
        Lbl_P309.Visible = False
        Lbl_P310.Visible = False
        Lbl_P311.Visible = False
        Lbl_P312.Visible = False
        Lbl_P313.Visible = False
        Lbl_P314.Visible = False
        Lbl_P315.Visible = False
        Lbl_P316.Visible = False
        ' This Lbl_P block has 8 True lines and 91 False lines, against 4 and 143 in Del2Display.
        ' The 48 numbers from 176 to 226 that are not row steps make up the difference, and this
        ' method leaves them alone.
        Lbl_P317.Visible = False

        '------------------------------------------------------------------------------------------------------------------------------------------
        'Lbl_PTプロパティ
        '------------------------------------------------------------------------------------------------------------------------------------------
        Lbl_PT123.Visible = True
        ' Lbl_PT rows one to four use the same numbers as the buttons and the Lbl_P labels.
        Lbl_PT136.Visible = True
        Lbl_PT149.Visible = True
        Lbl_PT162.Visible = True
        ' Rows five to eight, as for Lbl_P. Del2Display hides these four as well.
        Lbl_PT175.Visible = True
        ' Lbl_PT175 returns from Del2Display's hidden span, matching Lbl_P175 and Cmd_PSet175.
        Lbl_PT188.Visible = True
        Lbl_PT201.Visible = True
        Lbl_PT214.Visible = True

        ' Same 227 to 317 span as the buttons and the Lbl_P labels.
        Lbl_PT227.Visible = False
        ' Lbl_PT227 starts the same 91-number span that the buttons and Lbl_P use in this method.
        Lbl_PT228.Visible = False
        Lbl_PT229.Visible = False
        Lbl_PT230.Visible = False
        Lbl_PT231.Visible = False
        Lbl_PT232.Visible = False
        Lbl_PT233.Visible = False
        Lbl_PT234.Visible = False
        Lbl_PT235.Visible = False
        Lbl_PT236.Visible = False
        Lbl_PT237.Visible = False
        Lbl_PT238.Visible = False
        Lbl_PT239.Visible = False
        Lbl_PT240.Visible = False
        Lbl_PT241.Visible = False
        Lbl_PT242.Visible = False
        Lbl_PT243.Visible = False
        Lbl_PT244.Visible = False
        Lbl_PT245.Visible = False
        Lbl_PT246.Visible = False
        Lbl_PT247.Visible = False
        Lbl_PT248.Visible = False
        Lbl_PT249.Visible = False
        Lbl_PT250.Visible = False
        Lbl_PT251.Visible = False
        Lbl_PT252.Visible = False
        Lbl_PT253.Visible = False
        Lbl_PT254.Visible = False
        Lbl_PT255.Visible = False
        Lbl_PT256.Visible = False
        Lbl_PT257.Visible = False
        Lbl_PT258.Visible = False
        Lbl_PT259.Visible = False
        Lbl_PT260.Visible = False
        Lbl_PT261.Visible = False
        Lbl_PT262.Visible = False
        Lbl_PT263.Visible = False
        Lbl_PT264.Visible = False
        Lbl_PT265.Visible = False
        Lbl_PT266.Visible = False
        Lbl_PT267.Visible = False
        Lbl_PT268.Visible = False
        Lbl_PT269.Visible = False
        Lbl_PT270.Visible = False
        Lbl_PT271.Visible = False
        Lbl_PT272.Visible = False
        Lbl_PT273.Visible = False
        Lbl_PT274.Visible = False
        Lbl_PT275.Visible = False
        Lbl_PT276.Visible = False
        Lbl_PT277.Visible = False
        Lbl_PT278.Visible = False
        Lbl_PT279.Visible = False
        Lbl_PT280.Visible = False
        Lbl_PT281.Visible = False
        Lbl_PT282.Visible = False
        Lbl_PT283.Visible = False
        Lbl_PT284.Visible = False
        Lbl_PT285.Visible = False
        Lbl_PT286.Visible = False
        Lbl_PT287.Visible = False
        Lbl_PT288.Visible = False
        Lbl_PT289.Visible = False
        Lbl_PT290.Visible = False
        Lbl_PT291.Visible = False
        Lbl_PT292.Visible = False
        Lbl_PT293.Visible = False
        Lbl_PT294.Visible = False
        Lbl_PT295.Visible = False
        Lbl_PT296.Visible = False
        Lbl_PT297.Visible = False
        Lbl_PT298.Visible = False
        Lbl_PT299.Visible = False
        Lbl_PT300.Visible = False
        Lbl_PT301.Visible = False
        Lbl_PT302.Visible = False
        Lbl_PT303.Visible = False
        Lbl_PT304.Visible = False
        Lbl_PT305.Visible = False
        Lbl_PT306.Visible = False
        Lbl_PT307.Visible = False
        Lbl_PT308.Visible = False
        Lbl_PT309.Visible = False
        Lbl_PT310.Visible = False
        Lbl_PT311.Visible = False
        Lbl_PT312.Visible = False
        Lbl_PT313.Visible = False
        Lbl_PT314.Visible = False
        Lbl_PT315.Visible = False
        Lbl_PT316.Visible = False
        ' After this line the method has written 8 + 91 = 99 controls in each family and 8 + 91 =
        ' 99 ACx_INT entries.
        Lbl_PT317.Visible = False

    End Sub

End Class
