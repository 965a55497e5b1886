''' <summary>Create KERNEL.BIN and the piece files: what the program writes, read back.</summary>
Public Class KernelWriteTests

    ' Text tables: section, entry count.
    Private Shared ReadOnly TextCounts() As Integer = {32, 256, 128, 128, 32, 32, 96, 64, 32, 256, 128, 128, 32, 32, 96, 64, 128, 16}

    ' The 27 sections of a KERNEL.BIN file, unpacked: each a 6-byte header and gzip data.
    Friend Shared Function ReadKernel(file As String) As Byte()()
        ' Walks the sections in order. Each header holds, little-endian, the packed length in
        ' bytes 0 and 1, the unpacked length in bytes 2 and 3, and a type in bytes 4 and 5.
        Dim data = IO.File.ReadAllBytes(file), pos = 0
        Dim sections(26)() As Byte
        For i = 0 To 26
            Dim length = data(pos) + data(pos + 1) * 256
            ' The type must equal the index for sections 0 to 8 and be 9 for every text section
            ' from 9 to 26.
            Assert.True(Math.Min(i, 9) = data(pos + 4) + data(pos + 5) * 256, $"type of section {i}")
            ' The MemoryStream spans only this section's packed bytes, so gzip reads nothing of
            ' the next header.
            Using zip As New Compression.GZipStream(New MemoryStream(data, pos + 6, length), Compression.CompressionMode.Decompress), output As New MemoryStream
                zip.CopyTo(output)
                sections(i) = output.ToArray()
            End Using
            ' Only the low 16 bits of the unpacked length fit the header, so the decoded size is
            ' compared modulo 65536.
            Assert.True((sections(i).Length And &HFFFF) = data(pos + 2) + data(pos + 3) * 256, $"length of section {i}")
            pos += 6 + length
        Next
        Return sections
    End Function

    ' The texts of a text table as FF7Names reads them.
    Friend Shared Function Texts(form As Form, table() As Byte, count As Integer) As String()
        Return Enumerable.Range(0, count).Select(Function(i) CStr(Harness.CallPrivate(form, "FF7Names", table, CByte(i)))).ToArray()
    End Function

    ' Calls one overload of a Private method of the form, the one taking argType ByRef.
    Private Shared Function CallOverload(form As Form, name As String, argType As Type, arg As Object) As Byte()
        ' Both encoders have a String() and a ListBox overload taking their argument ByRef, so the
        ' method is picked by name plus by-ref parameter type.
        Return CType(form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {argType.MakeByRefType()}, Nothing).Invoke(form, {arg}), Byte())
    End Function

    <Fact>
    Public Sub CreateKernelBinWritesEveryEditAndKeepsTheRest()
        Dim kernel = Harness.NewSample()
        Try
            Dim form = Harness.Start(kernel)
            ' Each edit below goes both into the form's table and onto the byte where it must land
            ' in the written section.
            Dim expected = Enumerable.Range(0, 9).Select(Function(i) SampleKernel.SampleKernel.Section(i)).ToArray()
            ' Tables are indexed (field, record), and field f of record r sits at r * record size
            ' + f: Command(4, 3) lands at 3 * 8 + 4 = 28.
            form.Command(4, 3) = &H77 : expected(0)(3 * 8 + 4) = &H77
            form.Attack(5, 10) = &HAB : expected(1)(10 * 28 + 5) = &HAB
            form.Item(8, 6) = &H5A : expected(4)(6 * 28 + 8) = &H5A
            form.Weapon(2, 9) = 250 : expected(5)(9 * 44 + 2) = 250
            form.Armor(2, 5) = 123 : expected(6)(5 * 36 + 2) = 123
            form.Accessory(2, 4) = 77 : expected(7)(4 * 16 + 2) = 77
            form.Materia(0, 7) = &HC8 : expected(8)(7 * 20) = &HC8
            form.InitialCharData(2, 1) = 42 : expected(3)(2 * 132 + 1) = 42
            ' (4 << 9) + 7 = 2055 = &H807, stored little-endian in two-byte slot 6 from &H4A8: 7
            ' at offset 12, then 8 at offset 13.
            form.InitialItems(6) = (4 << 9) + 7 : expected(3)(&H4A8 + 12) = 7 : expected(3)(&H4A8 + 13) = 8
            form.InitialMateria(150) = &H1F403UI : Array.Copy(BitConverter.GetBytes(&H1F403), 0, expected(3), &H728 + 150 * 4, 4)
            ' The gil box reaches the data through Validating and Validated, and the value is
            ' written as 32-bit little-endian at &HB28.
            Harness.Edit(form.InitialGilCount, "98765")
            Array.Copy(BitConverter.GetBytes(98765), 0, expected(3), &HB28, 4)
            ' With PSX and WithText checked, the write also encodes the text tables, so the edited
            ' weapon name and item description must reach sections 20 and 11.
            form.RadioButtonPSX.Checked = True
            form.WithText.Checked = True
            form.WeaponNames(5) = "Blade 5X"
            form.ItemDesc(3) = "Heals a great deal."

            form.CreateKERNELBINToolStripMenuItem.PerformClick()
            Application.DoEvents()

            Dim sections = ReadKernel(kernel)
            For i = 0 To 8
                If i <> 2 Then Assert.True(expected(i).SequenceEqual(sections(i)), $"section {i}")
            Next
            Assert.Equal(SampleKernel.SampleKernel.Section(2), sections(2))
            For s = 9 To 26
                ' Text sections are compared by decoding both sides with FF7Names, so only the
                ' texts must match, not the bytes; entry 0 of section 9 is skipped.
                Dim want = Texts(form, SampleKernel.SampleKernel.Section(s), TextCounts(s - 9))
                If s = 20 Then want(5) = "Blade 5X"
                If s = 11 Then want(3) = "Heals a great deal."
                Dim got = Texts(form, sections(s), TextCounts(s - 9))
                For e = If(s = 9, 1, 0) To want.Length - 1
                    Assert.True(want(e) = got(e), $"section {s}, entry {e}: ""{got(e)}"", expected ""{want(e)}""")
                Next
            Next

            ' Reopening must bring every edit back, while untouched neighbours and the empty last
            ' battle text stay as the sample had them.
            Harness.CloseAll()
            form = Harness.Start(kernel)
            Assert.Equal(CByte(&H77), form.Command(4, 3))
            Assert.Equal(CByte(&HAB), form.Attack(5, 10))
            Assert.Equal(CByte(&H5A), form.Item(8, 6))
            Assert.Equal(CByte(250), form.Weapon(2, 9))
            Assert.Equal(CByte(123), form.Armor(2, 5))
            Assert.Equal(CByte(77), form.Accessory(2, 4))
            Assert.Equal(CByte(&HC8), form.Materia(0, 7))
            Assert.Equal(CByte(42), form.InitialCharData(2, 1))
            Assert.Equal(CUShort((4 << 9) + 7), form.InitialItems(6))
            Assert.Equal(&H1F403UI, form.InitialMateria(150))
            Assert.Equal("98765", form.InitialGilCount.Text)
            Assert.Equal("Blade 5X", form.WeaponList.Items(5))
            Assert.Equal("Heals a great deal.", form.ItemDesc(3))
            Assert.Equal("Sword 6", form.WeaponList.Items(6))
            Assert.Equal("Describes item 4.", form.ItemDesc(4))
            Assert.Equal("", form.BattleTextList.Items(127))
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    ' A value typed into a box and not yet left is written too.
    <Fact>
    Public Sub CreateKernelBinWritesTheEditStillInTheFocusedBox()
        Dim kernel = Harness.NewSample()
        Try
            Dim form = Harness.Start(kernel)
            ' FocusOn selects the enclosing tab pages so the box really takes the focus. The text
            ' is set with no Validating, yet the write must still store it.
            Harness.FocusOn(form.CommandUnknown)
            form.CommandUnknown.Text = "4321"
            form.CreateKERNELBINToolStripMenuItem.PerformClick()
            Application.DoEvents()
            ' The box is read as hex: 4321 becomes &H4321, stored little-endian at bytes 2 and 3
            ' of command 0, so &H21 then &H43.
            Assert.Equal({&H21, &H43}, ReadKernel(kernel)(0).Skip(2).Take(2).Select(Function(b) CInt(b)))
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    ' When gzip refuses a section (64 bytes 00 to 3F do not shrink), nothing is written and the
    ' form is given back as it was.
    <Fact>
    Public Sub CreateKernelBinKeepsTheFileAndTheFormWhenGzipRefusesASection()
        Dim kernel = Harness.NewSample()
        ' Each step skips one section, its 6 header bytes plus its packed length, so start ends at
        ' section 2's header.
        Dim data = File.ReadAllBytes(kernel), start = 0
        start += 6 + data(start) + data(start + 1) * 256
        start += 6 + data(start) + data(start + 1) * 256
        Dim packed As New MemoryStream
        Using zip As New Compression.GZipStream(packed, Compression.CompressionMode.Compress, True)
            zip.Write(Enumerable.Range(0, 64).Select(Function(b) CByte(b)).ToArray(), 0, 64)
        End Using
        Dim header() As Byte = {CByte(packed.Length And &HFF), CByte(packed.Length >> 8), 64, 0, 2, 0}
        ' Splices the new section in place of the old section 2, keeping everything before and
        ' after it.
        File.WriteAllBytes(kernel, data.Take(start).Concat(header).Concat(packed.ToArray()).Concat(data.Skip(start + 6 + data(start) + data(start + 1) * 256)).ToArray())
        Try
            Dim form = Harness.Start(kernel)
            Dim before = File.ReadAllBytes(kernel)
            ' Two modal windows are expected, each closed with OK and nothing typed. The answering
            ' is set up before the click that opens them.
            Harness.AnswerModals(Nothing, "OK", Nothing, "OK")
            form.CreateKERNELBINToolStripMenuItem.PerformClick()
            Application.DoEvents()
            ' The failed write leaves the file identical byte for byte. The form shows its tabs
            ' again, hides the progress bar and enables its menus and edition options.
            Assert.Equal(before, File.ReadAllBytes(kernel))
            Assert.True(form.TabControl1.Visible)
            Assert.False(form.ProgressBar1.Visible)
            Assert.True(form.FileToolStripMenuItem.Enabled And form.AboutToolStripMenuItem.Enabled And form.ExitWallMarket.Enabled)
            Assert.True(form.RadioButtonPSX.Enabled And form.RadioButtonPC.Enabled And form.WithText.Enabled)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub PiecesAreWrittenReadBackAndDeleted()
        Dim kernel = Harness.NewSample()
        Try
            Dim form = Harness.Start(kernel)
            Assert.False(form.DeleteKERNELBINPiecesToolStripMenuItem.Enabled)
            form.Weapon(3, 2) = 99
            form.CreateKERNELBINPiecesToolStripMenuItem.PerformClick()
            Application.DoEvents()
            For i = 0 To 26
                ' Pieces are named by appending the section index, 0 to 26, to the KERNEL.BIN
                ' path.
                Assert.True(File.Exists(kernel & i), $"piece {i}")
            Next
            Dim weapon = SampleKernel.SampleKernel.Section(5)
            weapon(2 * 44 + 3) = 99
            ' Piece 5 holds the weapon section unpacked, with the edit at 2 * 44 + 3.
            Assert.Equal(weapon, File.ReadAllBytes(kernel & "5"))
            Assert.Equal(SampleKernel.SampleKernel.Section(2), File.ReadAllBytes(kernel & "2"))
            Assert.True(form.DeleteKERNELBINPiecesToolStripMenuItem.Enabled)

            weapon(9 * 44 + 2) = 201
            File.WriteAllBytes(kernel & "5", weapon)
            Harness.CloseAll()

            ' Start types nothing and clicks Yes on the question after the file dialog, and then
            ' the values come from the pieces: the byte changed on disk and the earlier edit.
            form = Harness.Start(kernel, Nothing, "Yes")
            Assert.Equal(CByte(201), form.Weapon(2, 9))
            Assert.Equal(CByte(99), form.Weapon(3, 2))
            Assert.Equal("Sword 5", form.WeaponList.Items(5))
            Assert.Equal("Describes weapon 5.", form.WeaponDesc(5))
            Assert.True(form.DeleteKERNELBINPiecesToolStripMenuItem.Enabled)

            form.DeleteKERNELBINPiecesToolStripMenuItem.PerformClick()
            Application.DoEvents()
            For i = 0 To 26
                Assert.False(File.Exists(kernel & i), $"piece {i}")
            Next
            Assert.False(form.DeleteKERNELBINPiecesToolStripMenuItem.Enabled)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub TextEncodersAreReadBackByFF7Names()
        Try
            Dim form = Harness.Start(Harness.NewSample())
            form.ProgressBar1.Maximum = 100000 : form.ProgressBar1.Value = 0

            ' Descriptions, String() version: F9 back-references, a red box, an empty entry.
            Dim descs = {"Restores HP to one ally.", "{BOX:RED}Danger zone", "", "Restores HP to all allies.", "Last"}
            ' The Skip passes over a two-byte-per-entry table at the front, so the &HF9 found lies
            ' in the text data.
            Dim bytes = CallOverload(form, "CreateKernelDescFile", GetType(String()), descs)
            Assert.Contains(CByte(&HF9), bytes.Skip(descs.Length * 2))
            Assert.Equal(descs, Texts(form, bytes, descs.Length))

            ' Descriptions, ListBox version, which also encodes variables.
            Dim list As New ListBox
            list.Items.AddRange({"Use {VAR:Number} potions now.", "Restores HP to one ally.", "", "{BOX:RED}Alert",
                                 "Restores HP to all allies.", "Give {VAR:ItemName} to {VAR:TargetName}.", "Last one"})
            ' The ListBox version must also round-trip {VAR:...} markers, which the String() call
            ' above does not use.
            bytes = CallOverload(form, "CreateKernelDescFile", GetType(ListBox), list)
            Assert.Contains(CByte(&HF9), bytes.Skip(list.Items.Count * 2))
            Assert.Equal(list.Items.Cast(Of String).ToArray(), Texts(form, bytes, list.Items.Count))

            ' Names: a leading red box and empty entries, fresh and the form's own (AttackNames and
            ' SummonAttackNamesList end without the extra FF).
            Dim names = {"Potion", "{BOX:RED}Elixir", "", "Hi-Potion", ""}
            bytes = CallOverload(form, "CreateKernelTextfile", GetType(String()), names)
            Assert.Equal(names, Texts(form, bytes, names.Length))
            ' Edits the form's own 256 attack names, the last included. The encoded table must
            ' still end in &HFF and decode back entry for entry.
            form.AttackNames(0) = "{BOX:RED}Fire" : form.AttackNames(1) = "" : form.AttackNames(255) = "Last attack"
            bytes = CallOverload(form, "CreateKernelTextfile", GetType(String()), form.AttackNames)
            Assert.Equal(CByte(&HFF), bytes.Last())
            Assert.Equal(form.AttackNames, Texts(form, bytes, 256))

            list = New ListBox
            list.Items.AddRange({"Bolt", "{BOX:RED}Quake", "", "Ice 2"})
            bytes = CallOverload(form, "CreateKernelTextfile", GetType(ListBox), list)
            Assert.Equal(list.Items.Cast(Of String).ToArray(), Texts(form, bytes, list.Items.Count))
            ' The summon list keeps its 16 entries; two become a red box text and an empty text.
            form.SummonAttackNamesList.Items(2) = "{BOX:RED}Summon 2"
            form.SummonAttackNamesList.Items(3) = ""
            bytes = CallOverload(form, "CreateKernelTextfile", GetType(ListBox), form.SummonAttackNamesList)
            Assert.Equal(form.SummonAttackNamesList.Items.Cast(Of String).ToArray(), Texts(form, bytes, 16))
        Finally
            Harness.CloseAll()
        End Try
    End Sub

End Class
