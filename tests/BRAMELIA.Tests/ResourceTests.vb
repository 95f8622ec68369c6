Option Strict Off

''' <summary>The resources: SubDisp_Com's lists and the item names MainDisp_Load reads by name.</summary>
Public Class ResourceTests

    ''' <summary>
    ''' Builds the strings for first to last inclusive, stepping by stp, each formatted with fmt and
    ''' prefixed. For example, Seq(1, 8, 1, "0", "COM") gives COM1 to COM8, and Seq(0, 95, 1, "00")
    ''' gives "00" to "95".
    ''' </summary>
    Private Shared Function Seq(first As Integer, last As Integer, Optional stp As Integer = 1, Optional fmt As String = "0", Optional prefix As String = "") As String()
        Dim r As New Collections.Generic.List(Of String)
        For v As Integer = first To last Step stp
            r.Add(prefix & Format(v, fmt))
        Next
        Return r.ToArray()
    End Function

    <Fact>
    Public Sub SubDispComListsHoldTheValuesItsCodeMaps()
        Using f As New SubDisp_Com
            ' Entry n of this array is compared with ComboBox(n+1), so the order must match the
            ' boxes array below.
            Dim expected As String()() = {
                Seq(1, 8, 1, "0", "COM"),
                Seq(0, 95, 1, "00"),
                New String() {"9600", "19200", "38400"},
                New String() {"8,NONE", "7,NONE", "8,EVEN", "7,EVEN", "8,ODD", "7,ODD"},
                New String() {"1", "2"},
                New String() {"Talvilio", "Modbus A", "Modbus R"},
                "100 200 300 400 500 600 700 800 900 1000 1500 2000 2500 3000 3500 4000".Split(" "c),
                Seq(0, 100)}
            Dim boxes As ComboBox() = {f.ComboBox1, f.ComboBox2, f.ComboBox3, f.ComboBox4, f.ComboBox5, f.ComboBox6, f.ComboBox7, f.ComboBox8}
            For n As Integer = 0 To 7
                ' The upper bound is Count - 1, so an empty box yields a zero-length array rather
                ' than failing.
                Dim items(boxes(n).Items.Count - 1) As String
                boxes(n).Items.CopyTo(items, 0)
                ' Array equality checks length and order, so an extra, missing or reordered item
                ' fails.
                Assert.Equal(expected(n), items)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EveryItemNameTheMainDispLoopReadsHasText()
        For i As Integer = 1 To 342
            Dim n As Integer
            Select Case i
                ' Maps each loop index to a resource number. For example, i = 40 gives 355 and i =
                ' 99 gives 492.
                Case 1 To 39 : n = i + 400
                Case 40 To 48 : n = i + 315
                Case 49 To 98 : n = i + 391
                Case 99 To 309 : n = i + 393
                ' Mod binds tighter than +, so indexes 310 to 341 cycle through 695 to 702: 317
                ' gives 702 and 318 gives 695 again.
                Case 310 To 341 : n = 695 + (i - 310) Mod 8
                Case 342 : n = 191
            End Select
            ' The key is padded to three digits, as in msg191. The failure message shows the
            ' unpadded number.
            Assert.False(String.IsNullOrEmpty(Global.BRAMELIA.My.Resources.ResourceManager.GetString("msg" & Format(n, "000"))), "msg" & n)
        Next
    End Sub
End Class
