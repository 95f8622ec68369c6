' Fills fifty-two labels, Lbl_P175 through Lbl_P226, with text that ACx_INT.MakeTextdata builds
' from each label's own number. It then stores each label's text into ACx_INT.LoadResString2 at an
' index sixteen lower. The work runs in four blocks of thirteen labels, and each block sets its
' labels before it copies them. Every stored entry therefore holds the text produced for it in the
' same call. After the call, LoadResString2 entries 159 to 210 hold the same text as the labels on
' this form.
Imports BRAMELIA.Comm_INT
Imports BRAMELIA.ACx_INT

Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no parameters and returns nothing; its whole effect lands in the label Text properties
    ''' and in LoadResString2. Each call overwrites the same fifty-two labels and the same fifty-two
    ''' entries, so no text from an earlier call stays behind in any of them.
    ''' </summary>
    Public Sub SM3Display()

        '-- = 001= P175 = -- = 
        Lbl_P175.Text = ACx_INT.MakeTextdata(175)

        '-- = 002= P176 = -- = 
        Lbl_P176.Text = ACx_INT.MakeTextdata(176)

        '-- = 003= P177 = -- = 
        Lbl_P177.Text = ACx_INT.MakeTextdata(177)

        '-- = 004= P178 = -- = 
        Lbl_P178.Text = ACx_INT.MakeTextdata(178)

        '-- = 005= P179 = -- = 
        Lbl_P179.Text = ACx_INT.MakeTextdata(179)

        '-- = 006= P180 = -- = 
        Lbl_P180.Text = ACx_INT.MakeTextdata(180)

        '-- = 007= P181 = -- = 
        Lbl_P181.Text = ACx_INT.MakeTextdata(181)

        '-- = 008= P182 = -- = 
        Lbl_P182.Text = ACx_INT.MakeTextdata(182)

        '-- = 009= P183 = -- = 
        Lbl_P183.Text = ACx_INT.MakeTextdata(183)

        '-- = 010= P184 = -- = 
        Lbl_P184.Text = ACx_INT.MakeTextdata(184)

        '-- = 011= P185 = -- = 
        Lbl_P185.Text = ACx_INT.MakeTextdata(185)

        '-- = 012= P186 = -- = 
        Lbl_P186.Text = ACx_INT.MakeTextdata(186)

        '-- = 013= P187 = -- = 
        Lbl_P187.Text = ACx_INT.MakeTextdata(187)

        ' Copies the first block, P175 to P187, into entries 159 to 171, each index being the
        ' label number minus 16; for example Lbl_P175 goes to 159 and Lbl_P187 to 171. The value
        ' is read back from the label instead of calling MakeTextdata a second time, so label and
        ' entry hold the same string. These lines must stay after the label assignments above, or
        ' they would copy the text left from before.
        ACx_INT.LoadResString2(159) = Lbl_P175.Text
        ACx_INT.LoadResString2(160) = Lbl_P176.Text
        ACx_INT.LoadResString2(161) = Lbl_P177.Text
        ACx_INT.LoadResString2(162) = Lbl_P178.Text
        ACx_INT.LoadResString2(163) = Lbl_P179.Text
        ACx_INT.LoadResString2(164) = Lbl_P180.Text
        ACx_INT.LoadResString2(165) = Lbl_P181.Text
        ACx_INT.LoadResString2(166) = Lbl_P182.Text
        ACx_INT.LoadResString2(167) = Lbl_P183.Text
        ACx_INT.LoadResString2(168) = Lbl_P184.Text
        ACx_INT.LoadResString2(169) = Lbl_P185.Text
        ACx_INT.LoadResString2(170) = Lbl_P186.Text
        ' The first block ends at 171 and the second starts at 172, so the four blocks fill one
        ' unbroken run of indices with no gap and no overlap.
        ACx_INT.LoadResString2(171) = Lbl_P187.Text

        '-- = 001= P188 = -- = 
        Lbl_P188.Text = ACx_INT.MakeTextdata(188)

        '-- = 002= P189 = -- = 
        Lbl_P189.Text = ACx_INT.MakeTextdata(189)

        '-- = 003= P190 = -- = 
        Lbl_P190.Text = ACx_INT.MakeTextdata(190)

        '-- = 004= P191 = -- = 
        Lbl_P191.Text = ACx_INT.MakeTextdata(191)

        '-- = 005= P192 = -- = 
        Lbl_P192.Text = ACx_INT.MakeTextdata(192)

        '-- = 006= P193 = -- = 
        Lbl_P193.Text = ACx_INT.MakeTextdata(193)

        '-- = 007= P194 = -- = 
        Lbl_P194.Text = ACx_INT.MakeTextdata(194)

        '-- = 008= P195 = -- = 
        Lbl_P195.Text = ACx_INT.MakeTextdata(195)

        '-- = 009= P196 = -- = 
        Lbl_P196.Text = ACx_INT.MakeTextdata(196)

        '-- = 010= P197 = -- = 
        Lbl_P197.Text = ACx_INT.MakeTextdata(197)

        '-- = 011= P198 = -- = 
        Lbl_P198.Text = ACx_INT.MakeTextdata(198)

        '-- = 012= P199 = -- = 
        Lbl_P199.Text = ACx_INT.MakeTextdata(199)

        '-- = 013= P200 = -- = 
        Lbl_P200.Text = ACx_INT.MakeTextdata(200)

        ' Second block, P188 to P200, is stored at 172 to 184 with the same offset of 16: 188
        ' minus 16 gives 172, and 200 minus 16 gives 184.
        ACx_INT.LoadResString2(172) = Lbl_P188.Text
        ACx_INT.LoadResString2(173) = Lbl_P189.Text
        ACx_INT.LoadResString2(174) = Lbl_P190.Text
        ACx_INT.LoadResString2(175) = Lbl_P191.Text
        ACx_INT.LoadResString2(176) = Lbl_P192.Text
        ACx_INT.LoadResString2(177) = Lbl_P193.Text
        ACx_INT.LoadResString2(178) = Lbl_P194.Text
        ACx_INT.LoadResString2(179) = Lbl_P195.Text
        ACx_INT.LoadResString2(180) = Lbl_P196.Text
        ACx_INT.LoadResString2(181) = Lbl_P197.Text
        ACx_INT.LoadResString2(182) = Lbl_P198.Text
        ACx_INT.LoadResString2(183) = Lbl_P199.Text
        ACx_INT.LoadResString2(184) = Lbl_P200.Text

        '-- = 001= P201 = -- = 
        Lbl_P201.Text = ACx_INT.MakeTextdata(201)

        '-- = 002= P202 = -- = 
        Lbl_P202.Text = ACx_INT.MakeTextdata(202)

        '-- = 003= P203 = -- = 
        Lbl_P203.Text = ACx_INT.MakeTextdata(203)

        '-- = 004= P204 = -- = 
        Lbl_P204.Text = ACx_INT.MakeTextdata(204)

        '-- = 005= P205 = -- = 
        Lbl_P205.Text = ACx_INT.MakeTextdata(205)

        '-- = 006= P206 = -- = 
        Lbl_P206.Text = ACx_INT.MakeTextdata(206)

        '-- = 007= P207 = -- = 
        Lbl_P207.Text = ACx_INT.MakeTextdata(207)

        '-- = 008= P208 = -- = 
        Lbl_P208.Text = ACx_INT.MakeTextdata(208)

        '-- = 009= P209 = -- = 
        Lbl_P209.Text = ACx_INT.MakeTextdata(209)

        '-- = 010= P210 = -- = 
        Lbl_P210.Text = ACx_INT.MakeTextdata(210)

        '-- = 011= P211 = -- = 
        Lbl_P211.Text = ACx_INT.MakeTextdata(211)

        '-- = 012= P212 = -- = 
        Lbl_P212.Text = ACx_INT.MakeTextdata(212)

        '-- = 013= P213 = -- = 
        Lbl_P213.Text = ACx_INT.MakeTextdata(213)

        ' Third block, P201 to P213, is stored at 185 to 197; for instance Lbl_P205 goes to 205
        ' minus 16, which is 189.
        ACx_INT.LoadResString2(185) = Lbl_P201.Text
        ACx_INT.LoadResString2(186) = Lbl_P202.Text
        ACx_INT.LoadResString2(187) = Lbl_P203.Text
        ACx_INT.LoadResString2(188) = Lbl_P204.Text
        ACx_INT.LoadResString2(189) = Lbl_P205.Text
        ACx_INT.LoadResString2(190) = Lbl_P206.Text
        ACx_INT.LoadResString2(191) = Lbl_P207.Text
        ACx_INT.LoadResString2(192) = Lbl_P208.Text
        ACx_INT.LoadResString2(193) = Lbl_P209.Text
        ACx_INT.LoadResString2(194) = Lbl_P210.Text
        ACx_INT.LoadResString2(195) = Lbl_P211.Text
        ACx_INT.LoadResString2(196) = Lbl_P212.Text
        ACx_INT.LoadResString2(197) = Lbl_P213.Text

        '-- = 001= P214 = -- = 
        Lbl_P214.Text = ACx_INT.MakeTextdata(214)

        '-- = 002= P215 = -- = 
        Lbl_P215.Text = ACx_INT.MakeTextdata(215)

        '-- = 003= P216 = -- = 
        Lbl_P216.Text = ACx_INT.MakeTextdata(216)

        '-- = 004= P217 = -- = 
        Lbl_P217.Text = ACx_INT.MakeTextdata(217)

        '-- = 005= P218 = -- = 
        Lbl_P218.Text = ACx_INT.MakeTextdata(218)

        '-- = 006= P219 = -- = 
        Lbl_P219.Text = ACx_INT.MakeTextdata(219)

        '-- = 007= P220 = -- = 
        Lbl_P220.Text = ACx_INT.MakeTextdata(220)

        '-- = 008= P221 = -- = 
        Lbl_P221.Text = ACx_INT.MakeTextdata(221)

        '-- = 009= P222 = -- = 
        Lbl_P222.Text = ACx_INT.MakeTextdata(222)

        '-- = 010= P223 = -- = 
        Lbl_P223.Text = ACx_INT.MakeTextdata(223)

        '-- = 011= P224 = -- = 
        Lbl_P224.Text = ACx_INT.MakeTextdata(224)

        '-- = 012= P225 = -- = 
        Lbl_P225.Text = ACx_INT.MakeTextdata(225)

        '-- = 013= P226 = -- = 
        Lbl_P226.Text = ACx_INT.MakeTextdata(226)

        ' Fourth block, P214 to P226, is stored at 198 to 210. A renumbered or added label needs
        ' the offset of 16 kept here as well, or its entry will hold another label's text.
        ACx_INT.LoadResString2(198) = Lbl_P214.Text
        ACx_INT.LoadResString2(199) = Lbl_P215.Text
        ACx_INT.LoadResString2(200) = Lbl_P216.Text
        ACx_INT.LoadResString2(201) = Lbl_P217.Text
        ACx_INT.LoadResString2(202) = Lbl_P218.Text
        ACx_INT.LoadResString2(203) = Lbl_P219.Text
        ACx_INT.LoadResString2(204) = Lbl_P220.Text
        ACx_INT.LoadResString2(205) = Lbl_P221.Text
        ACx_INT.LoadResString2(206) = Lbl_P222.Text
        ACx_INT.LoadResString2(207) = Lbl_P223.Text
        ACx_INT.LoadResString2(208) = Lbl_P224.Text
        ACx_INT.LoadResString2(209) = Lbl_P225.Text
        ' Last copy: Lbl_P226 goes to entry 210, the top of the range 159 to 210 that this method
        ' writes.
        ACx_INT.LoadResString2(210) = Lbl_P226.Text
    End Sub

End Class
