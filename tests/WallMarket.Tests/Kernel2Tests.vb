''' <summary>The PC edition's texts in KERNEL2.BIN: written by Create kernel2.bin, read by choosing PC.</summary>
Public Class Kernel2Tests

    ''' <summary>
    ''' Puts "2" in front of the last four characters, so a path ending in KERNEL.BIN becomes the
    ''' same folder's KERNEL2.BIN.
    ''' </summary>
    Private Shared Function Kernel2(kernel As String) As String
        Return kernel.Insert(kernel.Length - 4, "2")
    End Function

    Private Shared Function Items(list As ListBox) As String()
        Return list.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToArray()
    End Function

    ' The sample's texts of section s, as FF7Names reads them.
    Private Shared Function SampleTexts(form As Form, s As Integer, count As Integer) As String()
        ' Decodes section s of the sample with the form's own FF7Names, so the expected texts come
        ' from the same decoder the lists are filled with.
        Return KernelWriteTests.Texts(form, SampleKernel.SampleKernel.Section(s), count)
    End Function

    <Fact>
    Public Sub CreateKernel2binWritesTheEditedTextsAndPCReadsThem()
        Dim kernel = Harness.NewSample()
        Try
            Dim form = Harness.Start(kernel)
            Assert.False(File.Exists(Kernel2(kernel)))
            Assert.False(form.CreateKernel2binToolStripMenuItem.Enabled)
            Harness.Click(form.RadioButtonPC)
            Assert.True(form.RadioButtonPC.Checked)
            Assert.False(form.RadioButtonPC.Enabled)      ' no KERNEL2.BIN yet
            Assert.True(form.CreateKernel2binToolStripMenuItem.Enabled)
            ' With no KERNEL2.BIN to read, choosing PC leaves the lists holding the KERNEL.BIN
            ' texts of sections 25 and 24.
            Assert.Equal(SampleTexts(form, 25, 128), Items(form.BattleTextList))
            Assert.Equal(SampleTexts(form, 24, 64), Items(form.KeyItemNameList))
            Assert.Equal("Battle text 12", form.BattleTextList.Items(12))

            ' Selecting an entry copies it into the edit box, and Enter in that box's KeyUp writes
            ' the box back into the list entry.
            form.BattleTextList.SelectedIndex = 12
            Assert.Equal("Battle text 12", form.BattleText.Text)
            form.BattleText.Text = "The wall opens!"
            Harness.KeyUp(form.BattleText, Keys.Enter)
            form.KeyItemNameList.SelectedIndex = 7
            Assert.Equal("Key item 7", form.KeyItemName.Text)
            form.KeyItemName.Text = "Silver key"
            Harness.KeyUp(form.KeyItemName, Keys.Enter)
            Assert.Equal("The wall opens!", form.BattleTextList.Items(12))
            Assert.Equal("Silver key", form.KeyItemNameList.Items(7))

            form.CreateKernel2binToolStripMenuItem.PerformClick()
            Application.DoEvents()
            Assert.True(File.Exists(Kernel2(kernel)))
            ' Closing and disposing the default Form1 makes the next Start build a new one, so
            ' nothing edited survives in memory.
            Harness.CloseAll()

            form = Harness.Start(kernel)
            ' Set directly, not clicked. Now that KERNEL2.BIN exists the PC choice stays enabled,
            ' and a list with no selection must still have none afterwards.
            form.BattleTextList.SelectedIndex = -1        ' a list with no entry selected stays so
            form.RadioButtonPC.Checked = True
            Application.DoEvents()
            Assert.True(form.RadioButtonPC.Enabled)
            Assert.Equal(-1, form.BattleTextList.SelectedIndex)
            ' The expected texts are the sample's with only the two saved edits applied, and every
            ' other PC list and description table must come back unchanged.
            Dim battle = SampleTexts(form, 25, 128) : battle(12) = "The wall opens!"
            Assert.Equal(battle, Items(form.BattleTextList))
            Dim keyItems = SampleTexts(form, 24, 64) : keyItems(7) = "Silver key"
            Assert.Equal(keyItems, Items(form.KeyItemNameList))
            Assert.Equal(SampleTexts(form, 16, 64), Items(form.KeyItemList))
            Assert.Equal(SampleTexts(form, 17, 32), Items(form.CommandList))
            Assert.Equal(SampleTexts(form, 18, 256), Items(form.AttackList))
            Assert.Equal(SampleTexts(form, 20, 128), Items(form.WeaponList))
            Assert.Equal(SampleTexts(form, 23, 96), Items(form.MateriaList))
            Assert.Equal(SampleTexts(form, 26, 16), Items(form.SummonAttackNamesList))
            ' Entry 0 of the command descriptions is left out, as it is in the KERNEL.BIN round
            ' trip.
            Assert.Equal(SampleTexts(form, 9, 32).Skip(1), form.CommandDesc.Skip(1))
            Assert.Equal(SampleTexts(form, 10, 256), form.AttackDesc)
            Assert.Equal(SampleTexts(form, 11, 128), form.ItemDesc)
            Assert.Equal(SampleTexts(form, 15, 96), form.MateriaDesc)
            form.RadioButtonPSX.Checked = True
            Assert.Equal(-1, form.BattleTextList.SelectedIndex)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub WhatCreateKernel2WritesUnLZSReadsBack()
        Try
            Dim form = Harness.Start(Harness.NewSample())
            ' The stream Create_kernel2 packs: for pieces 9 to 26, UInt32 LE length and the bytes.
            Dim lengths = Enumerable.Range(0, 18).Select(Function(k) 800 + 40 * k).ToArray()
            ' 18 pieces of 800, 840, ... 1480 bytes, each behind a 4-byte length: 20520 plus 72,
            ' so 20592 bytes, under the 30000 checked below.
            Dim stream(lengths.Sum() + 18 * 4 - 1) As Byte, headers As New List(Of Integer), pos = 0
            Dim seed As Long = 20240611
            For k = 0 To 17
                headers.Add(pos)
                Array.Copy(BitConverter.GetBytes(lengths(k)), 0, stream, pos, 4)
                pos += 4
                For b = 0 To lengths(k) - 1
                    ' A linear congruential generator fills the pieces, so bytes seldom repeat and
                    ' the long matches are the planted ones.
                    seed = (seed * 1103515245L + 12345L) And &HFFFFFFFFL
                    stream(pos + b) = CByte((seed >> 16) And &HFF)
                Next
                pos += lengths(k)
            Next
            ' Refuses to plant over any length header (header h covers h to h+3), so each piece
            ' keeps the length written for it.
            Dim plant = Sub(at As Integer, data() As Byte)
                            Assert.DoesNotContain(headers, Function(h) h + 4 > at AndAlso h < at + data.Length)
                            data.CopyTo(stream, at)
                        End Sub
            ' From byte 201 on, the packer can copy from one byte back, overlapping its own
            ' output, up to the longest length of 18.
            plant(200, Enumerable.Repeat(CByte(&H41), 60).ToArray())                  ' a run longer than 18
            plant(400, stream.Take(18).ToArray())                                      ' the first 18 bytes again
            ' Distance 4095 fits the 12-bit field. 4096 would wrap to distance 0, which no
            ' reference may have.
            plant(1000 + 4095, stream.Skip(1000).Take(20).ToArray())                   ' 4095 back: reachable
            plant(6000 + 4096, stream.Skip(6000).Take(20).ToArray())                   ' 4096 back: not reachable
            Assert.True(stream.Length < 30000)

            ' Fills pieces 9 to 26 of the private field with the stream's pieces minus their
            ' headers; Create_kernel2 adds the headers itself, so it packs exactly this stream.
            Dim pieces = CType(form.GetType().GetField("OpenKernelpieces", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), Byte()())
            For k = 0 To 17
                pieces(9 + k) = stream.Skip(headers(k) + 4).Take(lengths(k)).ToArray()
            Next
            Harness.CallPrivate(form, "Create_kernel2")

            Dim file = IO.File.ReadAllBytes(Kernel2(form.KERNELLOC))
            Assert.Equal(file.Length - 4, BitConverter.ToInt32(file, 0))
            ' The references written (output position, distance back, length), parsed as UnLZS reads them.
            Dim refs As New List(Of Tuple(Of Integer, Integer, Integer)), p = 4, u = 0
            ' Each flag byte governs up to eight tokens, bit 0 first. A set bit is one literal
            ' byte. A clear bit is a two-byte reference: offset is the first byte plus the
            ' second's high nibble times 256, and length is its low nibble plus 3, so 3 to 18.
            While p < file.Length
                Dim flags = file(p) : p += 1
                For bit = 0 To 7
                    If p >= file.Length Then Exit For
                    If (flags >> bit And 1) = 1 Then
                        p += 1 : u += 1
                    Else
                        Dim length = (file(p + 1) And 15) + 3
                        ' The offset is a ring position turned into a distance back; e.g. offset
                        ' 4078 at u = 400 gives (400 - 18 - 4078) And 4095 = 400.
                        refs.Add(Tuple.Create(u, (u - 18 - (file(p) + (file(p + 1) >> 4) * 256)) And 4095, length))
                        p += 2 : u += length
                    End If
                Next
            End While
            Assert.Equal(stream.Length, u)
            Assert.DoesNotContain(refs, Function(r) r.Item2 = 0)
            Assert.Contains(refs, Function(r) r.Item1 = 1000 + 4095 AndAlso r.Item2 = 4095 AndAlso r.Item3 = 18)
            Assert.Contains(refs, Function(r) r.Item1 = 400 AndAlso r.Item2 = 400 AndAlso r.Item3 = 18)
            Assert.Contains(refs, Function(r) r.Item1 = 201 AndAlso r.Item2 = 1 AndAlso r.Item3 = 18)
            ' UnLZS takes its output ByRef, and Invoke writes the result back into args(1). The
            ' length check shows it comes back cut to the bytes unpacked.
            Dim args As Object() = {file.Skip(4).ToArray(), New Byte((file.Length - 4) * 9) {}}
            form.GetType().GetMethod("UnLZS", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, args)
            Dim unpacked = CType(args(1), Byte())
            Assert.Equal(stream.Length, unpacked.Length)
            For i = 0 To stream.Length - 1
                Assert.True(stream(i) = unpacked(i), $"byte {i}: {unpacked(i)}, expected {stream(i)}")
            Next
            ' Another packer's last block, one byte short: its flag names eight literals, seven are there.
            args = {New Byte() {&HFF, 1, 2, 3, 4, 5, 6, 7}, New Byte(80) {}}
            ' The flag promises eight literals but only seven follow, and UnLZS stops at the
            ' input's end with just those seven.
            form.GetType().GetMethod("UnLZS", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, args)
            Assert.Equal(New Byte() {1, 2, 3, 4, 5, 6, 7}, CType(args(1), Byte()))
        Finally
            Harness.CloseAll()
        End Try
    End Sub

End Class
