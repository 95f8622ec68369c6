' Toggles visibility across four parallel families of controls on the form: Cmd_PSet buttons,
' Lbl_P labels and Lbl_PT labels numbered 123 to 317, plus ACx_INT.VisibleSet slots numbered 16
' lower, 107 to 301, with Zone_Display also handling slots 302 to 341. Del4Display shows one
' member per block of 13, Del5Display hides the whole numbered range, and Zone_Display tests two
' ACx_INT.setdata values to pick the visible slots and a resource message. Del4Display and
' Zone_Display's non-zero branches only set True, so whatever they skip keeps its prior state, and
' the order of calls decides what ends up shown.
Partial Public Class MainDisp
    Inherits Form


    ''' <summary>
    ''' Turns on the first member of each 13-wide block in every family: 15 buttons, 15 VisibleSet
    ''' slots, 15 Lbl_P labels and 15 Lbl_PT labels. Nothing is hidden here, so the other twelve
    ''' members of each block keep their current state; only when Del5Display has run first are
    ''' exactly these 15 positions left showing within the 123–317 range.
    ''' </summary>
    Public Sub Del4Display()
        ' Button numbers follow 123 + 13k for k = 0 to 14. The last one is 305 = 123 + 13 × 14,
        ' which is the start of the fifteenth block; 318 would fall outside the range that
        ' Del5Display clears.
        Cmd_PSet123.Visible = True
        Cmd_PSet136.Visible = True
        Cmd_PSet149.Visible = True
        Cmd_PSet162.Visible = True
        Cmd_PSet175.Visible = True
        Cmd_PSet188.Visible = True
        Cmd_PSet201.Visible = True
        Cmd_PSet214.Visible = True
        Cmd_PSet227.Visible = True
        Cmd_PSet240.Visible = True
        Cmd_PSet253.Visible = True
        Cmd_PSet266.Visible = True
        Cmd_PSet279.Visible = True
        Cmd_PSet292.Visible = True
        Cmd_PSet305.Visible = True

        ' Each VisibleSet index is the button number minus 16, so slot 107 pairs with Cmd_PSet123
        ' and slot 289 with Cmd_PSet305. Keeping the same step of 13 keeps every slot aligned with
        ' its button. These slots are also the first slot of each three-slot group that
        ' Zone_Display turns on.
        ACx_INT.VisibleSet(107) = True
        ACx_INT.VisibleSet(120) = True
        ACx_INT.VisibleSet(133) = True
        ACx_INT.VisibleSet(146) = True
        ACx_INT.VisibleSet(159) = True
        ACx_INT.VisibleSet(172) = True
        ACx_INT.VisibleSet(185) = True
        ACx_INT.VisibleSet(198) = True
        ACx_INT.VisibleSet(211) = True
        ACx_INT.VisibleSet(224) = True
        ACx_INT.VisibleSet(237) = True
        ACx_INT.VisibleSet(250) = True
        ACx_INT.VisibleSet(263) = True
        ACx_INT.VisibleSet(276) = True
        ACx_INT.VisibleSet(289) = True

        ' Lbl_P labels use exactly the button numbers, one label for each button shown above.
        Lbl_P123.Visible = True
        Lbl_P136.Visible = True
        Lbl_P149.Visible = True
        Lbl_P162.Visible = True
        Lbl_P175.Visible = True
        Lbl_P188.Visible = True
        Lbl_P201.Visible = True
        Lbl_P214.Visible = True
        Lbl_P227.Visible = True
        Lbl_P240.Visible = True
        Lbl_P253.Visible = True
        Lbl_P266.Visible = True
        Lbl_P279.Visible = True
        Lbl_P292.Visible = True
        Lbl_P305.Visible = True

        ' Lbl_PT labels repeat the same numbers again, so each shown position gets a button, a
        ' VisibleSet slot and two labels.
        Lbl_PT123.Visible = True
        Lbl_PT136.Visible = True
        Lbl_PT149.Visible = True
        Lbl_PT162.Visible = True
        Lbl_PT175.Visible = True
        Lbl_PT188.Visible = True
        Lbl_PT201.Visible = True
        Lbl_PT214.Visible = True
        Lbl_PT227.Visible = True
        Lbl_PT240.Visible = True
        Lbl_PT253.Visible = True
        Lbl_PT266.Visible = True
        Lbl_PT279.Visible = True
        Lbl_PT292.Visible = True
        Lbl_PT305.Visible = True

    End Sub


    ''' <summary>
    ''' Hides every member of all four families across the full numbered range, not just the 15 that
    ''' Del4Display shows, so the area is cleared no matter what earlier made it visible. It only
    ''' sets False and touches no VisibleSet slot above 301, so slots 302–341, which Zone_Display
    ''' governs through setdata(88), keep whatever state they had.
    ''' </summary>
    Public Sub Del5Display()
        ' Buttons 123 to 305 here and 306 to 317 below add up to 195 buttons, which is 15 full
        ' blocks of 13 with the last block running from 305 to 317.
        Cmd_PSet123.Visible = False
        Cmd_PSet124.Visible = False
        Cmd_PSet125.Visible = False
        Cmd_PSet126.Visible = False
        Cmd_PSet127.Visible = False
        Cmd_PSet128.Visible = False
        Cmd_PSet129.Visible = False
        Cmd_PSet130.Visible = False
        Cmd_PSet131.Visible = False
        Cmd_PSet132.Visible = False
        Cmd_PSet133.Visible = False
        Cmd_PSet134.Visible = False
        Cmd_PSet135.Visible = False
        Cmd_PSet136.Visible = False
        Cmd_PSet137.Visible = False
        Cmd_PSet138.Visible = False
        Cmd_PSet139.Visible = False
        Cmd_PSet140.Visible = False
        Cmd_PSet141.Visible = False
        Cmd_PSet142.Visible = False
        Cmd_PSet143.Visible = False
        Cmd_PSet144.Visible = False
        Cmd_PSet145.Visible = False
        Cmd_PSet146.Visible = False
        Cmd_PSet147.Visible = False
        Cmd_PSet148.Visible = False
        Cmd_PSet149.Visible = False
        Cmd_PSet150.Visible = False
        Cmd_PSet151.Visible = False
        Cmd_PSet152.Visible = False
        Cmd_PSet153.Visible = False
        Cmd_PSet154.Visible = False
        Cmd_PSet155.Visible = False
        Cmd_PSet156.Visible = False
        Cmd_PSet157.Visible = False
        Cmd_PSet158.Visible = False
        Cmd_PSet159.Visible = False
        Cmd_PSet160.Visible = False
        Cmd_PSet161.Visible = False
        Cmd_PSet162.Visible = False
        Cmd_PSet163.Visible = False
        Cmd_PSet164.Visible = False
        Cmd_PSet165.Visible = False
        Cmd_PSet166.Visible = False
        Cmd_PSet167.Visible = False
        Cmd_PSet168.Visible = False
        Cmd_PSet169.Visible = False
        Cmd_PSet170.Visible = False
        Cmd_PSet171.Visible = False
        Cmd_PSet172.Visible = False
        Cmd_PSet173.Visible = False
        Cmd_PSet174.Visible = False
        Cmd_PSet175.Visible = False
        Cmd_PSet176.Visible = False
        Cmd_PSet177.Visible = False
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
        Cmd_PSet203.Visible = False
        Cmd_PSet204.Visible = False
        Cmd_PSet205.Visible = False
        Cmd_PSet206.Visible = False
        Cmd_PSet207.Visible = False
        Cmd_PSet208.Visible = False
        Cmd_PSet209.Visible = False
        Cmd_PSet210.Visible = False
        Cmd_PSet211.Visible = False
        Cmd_PSet212.Visible = False
        Cmd_PSet213.Visible = False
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

        ' These twelve buttons finish the fifteenth block that starts at 305. Del4Display never
        ' shows them, but without these lines they would keep any visibility they got elsewhere.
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

        ' 195 slots from 107 to 301 are the button range 123–317 shifted down by 16, so every slot
        ' that matches a hidden button is hidden too. A Short counter holds 301 with room to
        ' spare.
        For i As Short = 107 To 301
            ' The loop reaches every slot in the range, including the 45 that Zone_Display's
            ' non-zero branch turns on and the 15 that Del4Display turns on.
            ACx_INT.VisibleSet(i) = False
        Next i

        ' Lbl_P labels are hidden over the full 123–317 range, including the 306–317 labels that
        ' Del4Display never shows.
        Lbl_P123.Visible = False
        Lbl_P124.Visible = False
        Lbl_P125.Visible = False
        Lbl_P126.Visible = False
        Lbl_P127.Visible = False
        Lbl_P128.Visible = False
        Lbl_P129.Visible = False
        Lbl_P130.Visible = False
        Lbl_P131.Visible = False
        Lbl_P132.Visible = False
        Lbl_P133.Visible = False
        Lbl_P134.Visible = False
        Lbl_P135.Visible = False
        Lbl_P136.Visible = False
        Lbl_P137.Visible = False
        Lbl_P138.Visible = False
        Lbl_P139.Visible = False
        Lbl_P140.Visible = False
        Lbl_P141.Visible = False
        Lbl_P142.Visible = False
        Lbl_P143.Visible = False
        Lbl_P144.Visible = False
        Lbl_P145.Visible = False
        Lbl_P146.Visible = False
        Lbl_P147.Visible = False
        Lbl_P148.Visible = False
        Lbl_P149.Visible = False
        Lbl_P150.Visible = False
        Lbl_P151.Visible = False
        Lbl_P152.Visible = False
        Lbl_P153.Visible = False
        Lbl_P154.Visible = False
        Lbl_P155.Visible = False
        Lbl_P156.Visible = False
        Lbl_P157.Visible = False
        Lbl_P158.Visible = False
        Lbl_P159.Visible = False
        Lbl_P160.Visible = False
        Lbl_P161.Visible = False
        Lbl_P162.Visible = False
        Lbl_P163.Visible = False
        Lbl_P164.Visible = False
        Lbl_P165.Visible = False
        Lbl_P166.Visible = False
        Lbl_P167.Visible = False
        Lbl_P168.Visible = False
        Lbl_P169.Visible = False
        Lbl_P170.Visible = False
        Lbl_P171.Visible = False
        Lbl_P172.Visible = False
        Lbl_P173.Visible = False
        Lbl_P174.Visible = False
        Lbl_P175.Visible = False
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
        Lbl_P317.Visible = False

        ' Lbl_PT labels get the same full sweep, which keeps them in step with the buttons and the
        ' Lbl_P labels.
        Lbl_PT123.Visible = False
        Lbl_PT124.Visible = False
        Lbl_PT125.Visible = False
        Lbl_PT126.Visible = False
        Lbl_PT127.Visible = False
        Lbl_PT128.Visible = False
        Lbl_PT129.Visible = False
        Lbl_PT130.Visible = False
        Lbl_PT131.Visible = False
        Lbl_PT132.Visible = False
        Lbl_PT133.Visible = False
        Lbl_PT134.Visible = False
        Lbl_PT135.Visible = False
        Lbl_PT136.Visible = False
        Lbl_PT137.Visible = False
        Lbl_PT138.Visible = False
        Lbl_PT139.Visible = False
        Lbl_PT140.Visible = False
        Lbl_PT141.Visible = False
        Lbl_PT142.Visible = False
        Lbl_PT143.Visible = False
        Lbl_PT144.Visible = False
        Lbl_PT145.Visible = False
        Lbl_PT146.Visible = False
        Lbl_PT147.Visible = False
        Lbl_PT148.Visible = False
        Lbl_PT149.Visible = False
        Lbl_PT150.Visible = False
        Lbl_PT151.Visible = False
        Lbl_PT152.Visible = False
        Lbl_PT153.Visible = False
        Lbl_PT154.Visible = False
        Lbl_PT155.Visible = False
        Lbl_PT156.Visible = False
        Lbl_PT157.Visible = False
        Lbl_PT158.Visible = False
        Lbl_PT159.Visible = False
        Lbl_PT160.Visible = False
        Lbl_PT161.Visible = False
        Lbl_PT162.Visible = False
        Lbl_PT163.Visible = False
        Lbl_PT164.Visible = False
        Lbl_PT165.Visible = False
        Lbl_PT166.Visible = False
        Lbl_PT167.Visible = False
        Lbl_PT168.Visible = False
        Lbl_PT169.Visible = False
        Lbl_PT170.Visible = False
        Lbl_PT171.Visible = False
        Lbl_PT172.Visible = False
        Lbl_PT173.Visible = False
        Lbl_PT174.Visible = False
        Lbl_PT175.Visible = False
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
        Lbl_PT317.Visible = False
    End Sub


    ''' <summary>
    ''' Sets VisibleSet slots and one ACx_INT message from two ACx_INT.setdata values, each tested
    ''' only as zero or non-zero. setdata(88) governs slots 302–341, and setdata(76) governs slots
    ''' 107–301 and LoadResString1(98). Each zero branch hides its whole range. Each non-zero branch
    ''' only shows a subset, so for only that subset to be visible, the rest must already be hidden;
    ''' for slots 107–301, Del5Display does that.
    ''' </summary>
    Public Sub Zone_Display()
        ' One Short counter is reused by all four loops, and each loop resets it to its own start
        ' value, so no value carries over between them.
        Dim i As Short

        ' A zero setdata(88) hides all 40 slots from 302 to 341. Any non-zero value takes the Else
        ' branch instead.
        If ACx_INT.setdata(88) = 0 Then
            For i = 302 To 341
                ACx_INT.VisibleSet(i) = False
            Next i
        Else
            ' Slots 302–341 form five groups of eight, and the third slot of each group (offset 2
            ' from the group start) is skipped. Example: 312 − 302 = 10 and 10 mod 8 = 2, so 312
            ' is skipped, while 313 gives 11 mod 8 = 3 and is shown. In all, 35 of the 40 slots
            ' are set True.
            For i = 302 To 341
                Select Case i
                    ' The empty Case leaves these five slots at whatever visibility they already
                    ' had. It does not force them hidden, so a slot hidden by the zero branch on
                    ' an earlier call stays hidden.
                    Case 304, 312, 320, 328, 336
                    ' Every other slot in 302–341 is set True, even when it is already visible.
                    Case Else
                        ACx_INT.VisibleSet(i) = True
                End Select
            Next i
        End If

        ' A zero setdata(76) selects msg490 and hides the same 195 slots that Del5Display hides.
        ' It does not touch the buttons or the labels.
        If ACx_INT.setdata(76) = 0 Then
            ' Index 98 of LoadResString1 is written in both branches, so after this method it
            ' always holds one of the two resources, chosen by the same test that picks the slot
            ' pattern.
            ACx_INT.LoadResString1(98) = My.Resources.msg490
            For i = 107 To 301
                ACx_INT.VisibleSet(i) = False
            Next i
        Else
            ' The non-zero case shows msg491 instead, and only in this branch does the slot
            ' pattern below run.
            ACx_INT.LoadResString1(98) = My.Resources.msg491

            ' This loop walks the same 195 slots as the zero branch, but it only ever turns slots
            ' on.
            For i = 107 To 301
                ' Testing the offset i − 107 lines the cases up with the 13-wide blocks used by
                ' Del4Display, whose blocks start at offsets 0, 13, 26 and so on up to 182.
                Select Case i - 107
                    ' The listed offsets are the first three of each block of 13 across all 15
                    ' blocks, that is, offsets where offset mod 13 is 0, 1 or 2, giving 45 slots.
                    ' Example: i = 120 gives offset 13 and is shown; i = 123 gives offset 16, and
                    ' 16 mod 13 = 3, so it falls through untouched; i = 291 gives 184, the last
                    ' listed offset.
                    Case 0, 1, 2, 13, 14, 15, 26, 27, 28, 39, 40, 41, 52, 53, 54, 65, 66, 67, 78, 79, 80, _
                         91, 92, 93, 104, 105, 106, 117, 118, 119, 130, 131, 132, 143, 144, 145, 156, 157, 158, _
                         169, 170, 171, 182, 183, 184
                        ' Only True is ever set, and offsets missing from the list match no Case,
                        ' so a slot that was shown before stays shown. The first slot of each
                        ' group is the same slot Del4Display shows, so running both methods leaves
                        ' it visible either way.
                        ACx_INT.VisibleSet(i) = True
                End Select
            Next i

        End If


    End Sub


End Class
