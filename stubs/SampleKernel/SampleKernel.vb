' Stand-in for the game's own KERNEL.BIN: writes a sample file in the same format for trying and
' testing the editor.
' Record values repeat every 8 records, so that every section shrinks under compression (the
' editor refuses a section that does not).
Public Module SampleKernel

    ' Entry counts of the text tables, sections 9 to 26.
    Private ReadOnly TextCounts() As Integer = {32, 256, 128, 128, 32, 32, 96, 64,
                                                32, 256, 128, 128, 32, 32, 96, 64, 128, 16}
    Private ReadOnly Kinds() As String = {"command", "attack", "item", "weapon", "armor", "accessory", "materia", "key item"}
    Private ReadOnly NameWords() As String = {"Command", "Attack", "Item", "Sword", "Armor", "Ring", "Materia", "Key item"}
    ' Allowed materia slot values and element defence values.
    Private ReadOnly SlotValues() As Byte = {0, 1, 2, 3, 5, 6, 7}
    Private ReadOnly ElementValues() As Byte = {0, 1, 2, 255}

    Public Sub Main(args() As String)
        If args.Length < 1 Then
            Console.Error.WriteLine("Usage: SampleKernel.exe <folder>")
            Environment.Exit(1)
        End If
        Write(args(0))
        Console.WriteLine("Wrote " & Path.Combine(args(0), "KERNEL.BIN"))
    End Sub

    ' Writes folder/KERNEL.BIN: 27 sections, each a 6-byte header and gzip data, then two zero bytes.
    Public Sub Write(folder As String)
        Directory.CreateDirectory(folder)
        Using writer As New BinaryWriter(File.Create(Path.Combine(folder, "KERNEL.BIN")))
            For i = 0 To 26
                Dim data = Section(i)
                Dim packed = Gzip(data)
                writer.Write(CUShort(packed.Length))
                writer.Write(CUShort(data.Length))
                writer.Write(CUShort(Math.Min(i, 9)))
                writer.Write(packed)
            Next
            writer.Write(CUShort(0))
        End Using
    End Sub

    ' The uncompressed bytes of section i (0 to 26).
    Public Function Section(i As Integer) As Byte()
        Select Case i
            Case 0 : Return Records(32, 8, Nothing)
            Case 1, 4 : Return Records(128, 28, Nothing)
            Case 2
                Dim data(63) As Byte
                For b = 0 To 63
                    data(b) = CByte(b Mod 16)
                Next
                Return data
            Case 3 : Return InitialData()
            Case 5
                Return Records(128, 44, Sub(data, o, r)
                                            For k = 0 To 7
                                                data(o + 28 + k) = SlotValues((r Mod 8 + k) Mod 7)
                                            Next
                                        End Sub)
            Case 6
                Return Records(32, 36, Sub(data, o, r)
                                           data(o + 1) = ElementValues(r Mod 4)
                                           For k = 0 To 7
                                               data(o + 9 + k) = SlotValues((r Mod 8 + k) Mod 7)
                                           Next
                                       End Sub)
            Case 7 : Return Records(32, 16, Sub(data, o, r) data(o + 4) = ElementValues(r Mod 4))
            Case 8 : Return Records(96, 20, Sub(data, o, r) data(o + 13) = CByte(r Mod 13))
            Case Else : Return TextTable(Texts(i))
        End Select
    End Function

    ' count records of size bytes; field f of record r is ((r Mod 8) * 7 + f * 13 + 1) Mod 100,
    ' then fix (if given) adjusts the record starting at offset o.
    Private Function Records(count As Integer, size As Integer, fix As Action(Of Byte(), Integer, Integer)) As Byte()
        Dim data(count * size - 1) As Byte
        For r = 0 To count - 1
            For f = 0 To size - 1
                data(r * size + f) = CByte(((r Mod 8) * 7 + f * 13 + 1) Mod 100)
            Next
            If fix IsNot Nothing Then fix(data, r * size, r)
        Next
        Return data
    End Function

    ' Section 3, the new-game data (2876 bytes).
    Private Function InitialData() As Byte()
        Dim data(&HB3B) As Byte
        For c = 0 To 8
            Dim o = c * &H84
            data(o) = CByte(c)                          ' portrait
            data(o + 1) = CByte(c * 3 + 1)              ' level
            For s = 0 To 5
                data(o + 2 + s) = CByte(20 + c * 2 + s * 3) ' base stats
                data(o + 8 + s) = CByte(c + s)          ' source stats
            Next
            data(o + 14) = CByte(c Mod 4 + 1)           ' limit level
            data(o + 15) = CByte(c * 25)                ' limit bar
            PutName(data, o + 16, "Hero " & (c + 1))
            data(o + 28) = CByte(c * 5)                 ' weapon
            data(o + 29) = CByte(c * 3)                 ' armor
            data(o + 30) = If(c Mod 3 = 2, CByte(&HFF), CByte(c * 2)) ' accessory
            data(o + 31) = CByte(c Mod 4)               ' flags
            data(o + 32) = CByte(c Mod 2)               ' row
            data(o + 33) = CByte(c * 20)                ' level progress
            data(o + 34) = 1                            ' limits learned
            data(o + 35) = CByte(c Mod 16)
            PutUInt16(data, o + 36, c * 10)             ' kills
            For k = 0 To 2
                PutUInt16(data, o + 38 + k * 2, c + k)  ' limit use counts
            Next
            PutUInt16(data, o + 44, 300 + c * 50)       ' current HP, base max HP
            PutUInt16(data, o + 46, 300 + c * 50)
            PutUInt16(data, o + 48, 50 + c * 5)         ' current MP, base max MP
            PutUInt16(data, o + 50, 50 + c * 5)
            PutUInt16(data, o + 56, 300 + c * 50)       ' max HP, max MP
            PutUInt16(data, o + 58, 50 + c * 5)
            PutUInt32(data, o + 60, c * 1000)           ' EXP
            For s = 0 To 15                             ' materia slots: id, then AP (3 bytes)
                If s < 2 + c Mod 2 Then
                    PutUInt32(data, o + 64 + s * 4, (c * 4 + s) Mod 96 + (s * 100 << 8))
                Else
                    PutUInt32(data, o + 64 + s * 4, -1)
                End If
            Next
            PutUInt32(data, o + 128, c * 1000 + 500)    ' EXP for next level
        Next
        data(&H4A4) = 0 : data(&H4A5) = 1 : data(&H4A6) = 2 : data(&H4A7) = &HFF ' party
        Dim itemIds() As Integer = {0, 1, 5, 12, 40, 130}
        Dim itemCounts() As Integer = {10, 5, 3, 1, 2, 1}
        For k = 0 To 319                                ' items: count << 9 + index
            PutUInt16(data, &H4A8 + k * 2, If(k < itemIds.Length, (itemCounts(k) << 9) + itemIds(k), &HFFFF))
        Next
        Dim materiaIds() As Integer = {0, 10, 20, 49, 73}
        Dim materiaAp() As Integer = {0, 100, 2000, 500, 30000}
        For k = 0 To 199                                ' materia: AP << 8 + id
            PutUInt32(data, &H728 + k * 4, If(k < materiaIds.Length, (materiaAp(k) << 8) + materiaIds(k), -1))
        Next
        For b = &HA48 To &HB27
            data(b) = &HFF
        Next
        PutUInt32(data, &HB28, 12345)                   ' gil
        For b = &HB2C To &HB3B
            data(b) = &HFF
        Next
        Return data
    End Function

    ' The texts of table section i (9 to 26).
    Private Function Texts(i As Integer) As String()
        Dim result(TextCounts(i - 9) - 1) As String
        For e = 0 To result.Length - 1
            Select Case i
                Case 9 To 16 : result(e) = "Describes " & Kinds(i - 9) & " " & e & "."
                Case 17 To 24 : result(e) = NameWords(i - 17) & " " & e
                Case 25 : result(e) = If(e = result.Length - 1, "", "Battle text " & e)
                Case Else : result(e) = "Summon " & e
            End Select
        Next
        Return result
    End Function

    ' A text table: one UInt16 offset per entry, then the texts, each ended by &HFF. An empty text
    ' has no bytes of its own: its offset points at the previous entry's &HFF.
    Private Function TextTable(entries() As String) As Byte()
        Dim body As New List(Of Byte)
        Dim offsets(entries.Length * 2 - 1) As Byte
        For e = 0 To entries.Length - 1
            If entries(e) = "" Then
                PutUInt16(offsets, e * 2, offsets.Length + body.Count - 1)
            Else
                PutUInt16(offsets, e * 2, offsets.Length + body.Count)
                For Each ch In entries(e)
                    body.Add(CByte(AscW(ch) - &H20))
                Next
                body.Add(&HFF)
            End If
        Next
        body.InsertRange(0, offsets)
        Return body.ToArray()
    End Function

    ' A name in the game's codes, padded to 12 bytes with &HFF.
    Private Sub PutName(data() As Byte, o As Integer, name As String)
        For k = 0 To 11
            data(o + k) = If(k < name.Length, CByte(AscW(name(k)) - &H20), CByte(&HFF))
        Next
    End Sub

    Private Sub PutUInt16(data() As Byte, o As Integer, value As Integer)
        data(o) = CByte(value And &HFF)
        data(o + 1) = CByte((value >> 8) And &HFF)
    End Sub

    Private Sub PutUInt32(data() As Byte, o As Integer, value As Integer)
        For k = 0 To 3
            data(o + k) = CByte((value >> (8 * k)) And &HFF)
        Next
    End Sub

    Private Function Gzip(data() As Byte) As Byte()
        Using output As New MemoryStream()
            Using zip As New GZipStream(output, CompressionLevel.Optimal)
                zip.Write(data, 0, data.Length)
            End Using
            Return output.ToArray()
        End Using
    End Function

End Module
