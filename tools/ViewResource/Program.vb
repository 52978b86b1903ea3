''' <summary>
''' Writes the page's literal markup as a Win32 resource file (type 0xEBB, name 101), the string
''' resource the page renders its slots from. In the markup source each "<!--@ offset -->" line
''' starts the slot at that offset; each slot is padded with spaces up to the next one.
''' Usage: ViewResource source.html output.res
''' </summary>
Module Program

    Function Main(ByVal args As String()) As Integer
        Dim parts As String() = System.Text.RegularExpressions.Regex.Split(System.IO.File.ReadAllText(args(0)).Replace(vbCrLf, vbLf), "^<!--@ (\d+) -->\n", System.Text.RegularExpressions.RegexOptions.Multiline)
        Dim view As New System.IO.MemoryStream()
        For i As Integer = 1 To parts.Length - 3 Step 2
            Dim offset As Integer = CInt(parts(i)), size As Integer = CInt(parts(i + 2)) - offset
            Dim slot As String = parts(i + 1)
            If slot.EndsWith(vbLf) Then slot = slot.Substring(0, slot.Length - 1)
            Dim length As Integer = System.Text.Encoding.UTF8.GetByteCount(slot)
            If view.Length <> offset OrElse length > size Then
                Console.Error.WriteLine("View slot " & offset & " holds " & length & " bytes, more than its " & size)
                Return 1
            End If
            ' Spaces go before the slot's last line break, or first when it has none, never next to what the page writes after it.
            Dim cut As Integer = slot.LastIndexOf(vbLf)
            slot = slot.Insert(Math.Max(cut, 0), New String(" "c, size - length))
            Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(slot)
            view.Write(bytes, 0, bytes.Length)
        Next
        Using res As New System.IO.BinaryWriter(System.IO.File.Create(args(1)))
            For Each header As Integer() In {New Integer() {0, 32, &HFFFF, &HFFFF, 0, 0, 0, 0}, New Integer() {CInt(view.Length), 32, &HEBBFFFF, &H65FFFF, 0, &H30, 0, 0}}
                For Each value As Integer In header
                    res.Write(value)
                Next
            Next
            res.Write(view.ToArray())
            res.Write(New Byte((3 - (view.Length + 3) Mod 4) Mod 4 - 1) {})
        End Using
        Return 0
    End Function

End Module
