''' <summary>Opening a KERNEL.BIN: the tables, the lists and the selected entry's values.</summary>
Public Class OpenKernelTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes the class after each test, so its forms are closed and the next Start shows a
    ''' new default Form1.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.CloseAll()
    End Sub

    ' Every cell of table holds the sample's section: record r at r * size, byte f of it at f.
    Private Shared Sub AssertTable(table(,) As Byte, section As Integer, size As Integer)
        ' The first dimension is the field, so it must match the record size; the second counts
        ' the records, all of which are checked.
        Dim data = SampleKernel.SampleKernel.Section(section)
        Assert.Equal(size, table.GetLength(0))
        For r = 0 To table.GetLength(1) - 1
            For f = 0 To size - 1
                Assert.True(data(r * size + f) = table(f, r), $"section {section}, record {r}, byte {f}")
            Next
        Next
    End Sub

    <Fact>
    Public Sub OpeningTheSampleFillsTablesListsAndTheSelectedEntry()
        Dim form = Harness.Start(Harness.NewSample())

        AssertTable(form.Command, 0, 8)
        AssertTable(form.Attack, 1, 28)
        AssertTable(form.Item, 4, 28)
        AssertTable(form.Weapon, 5, 44)
        AssertTable(form.Armor, 6, 36)
        AssertTable(form.Accessory, 7, 16)
        AssertTable(form.Materia, 8, 20)
        Dim initial = SampleKernel.SampleKernel.Section(3)
        ' InitialCharData is indexed (character, byte) instead: nine characters of 132 bytes.
        For c = 0 To 8
            For b = 0 To 131
                Assert.True(initial(c * 132 + b) = form.InitialCharData(c, b), $"character {c}, byte {b}")
            Next
        Next

        Assert.Equal(32, form.CommandList.Items.Count)
        Assert.Equal("Command 3", form.CommandList.Items(3))
        Assert.Equal("Attack 200", form.AttackList.Items(200))
        Assert.Equal("Item 127", form.ItemList.Items(127))
        Assert.Equal("Sword 5", form.WeaponList.Items(5))
        Assert.Equal("Armor 31", form.ArmorList.Items(31))
        Assert.Equal("Ring 4", form.AccessoryList.Items(4))
        Assert.Equal("Materia 95", form.MateriaList.Items(95))
        Assert.Equal("Key item 63", form.KeyItemNameList.Items(63))
        Assert.Equal("Battle text 7", form.BattleTextList.Items(7))
        ' The last battle text is empty, yet it must still be listed as an entry.
        Assert.Equal("", form.BattleTextList.Items(127))
        Assert.Equal("Summon 15", form.SummonAttackNamesList.Items(15))
        Assert.Equal({"Hero 1", "Hero 2", "Hero 3", "Hero 4", "Hero 5", "Hero 6", "Hero 7", "Hero 8", "Hero 9"},
                     form.InitialCharacterNames.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToArray())

        ' The sample's command 3 record, 8 bytes from 3 * 8, is the one the boxes must show once
        ' it is selected.
        Dim command = SampleKernel.SampleKernel.Section(0).Skip(3 * 8).Take(8).ToArray()
        form.CommandList.SelectedIndex = 3
        ' The camera is bytes 4 and 5 as a little-endian value in four hex digits: bytes &H34 and
        ' &H12 would show as "1234".
        Assert.Equal((command(5) * 256 + command(4)).ToString("X4"), form.CommandCameraSingle.Text)
        Dim targets = {form.CommandTargetSelect, form.CommandTargetEnemy, form.CommandTargetMultiple, form.CommandTargetToggle,
                       form.CommandTargetOneRow, form.CommandTargetRange, form.CommandTargetAllRows, form.CommandTargetRandom}
        ' Bit n of byte 1 sets the n-th check box of targets, in that array's order.
        For bit = 0 To 7
            Assert.True(((command(1) >> bit) And 1) = 1 = targets(bit).Checked, $"command target bit {bit}")
        Next
        ' The selected command's description shows in Label5, and the attack's in Label6.
        Assert.Equal("Describes command 3.", form.Label5.Text)

        Dim attack = SampleKernel.SampleKernel.Section(1).Skip(10 * 28).Take(28).ToArray()
        form.AttackList.SelectedIndex = 10
        ' Two-byte little-endian values show in decimal here and for the materia AP, unlike the
        ' camera fields in hex.
        Assert.Equal(CStr(attack(5) * 256 + attack(4)), form.AttackMPCost.Text)
        Assert.Equal("Describes attack 10.", form.Label6.Text)

        Dim item = SampleKernel.SampleKernel.Section(4).Skip(6 * 28).Take(28).ToArray()
        form.ItemList.SelectedIndex = 6
        Assert.Equal((item(9) * 256 + item(8)).ToString("X4"), form.ItemCamera.Text)

        Dim armor = SampleKernel.SampleKernel.Section(6).Skip(5 * 36).Take(36).ToArray()
        form.ArmorList.SelectedIndex = 5
        ' Armor defense and the accessory's first stat increase each show byte 2 of their record
        ' in decimal.
        Assert.Equal(CStr(armor(2)), form.ArmorDefense.Text)

        Dim accessory = SampleKernel.SampleKernel.Section(7).Skip(4 * 16).Take(16).ToArray()
        form.AccessoryList.SelectedIndex = 4
        Assert.Equal(CStr(accessory(2)), form.AccessoryStatInc0.Text)

        Dim materia = SampleKernel.SampleKernel.Section(8).Skip(7 * 20).Take(20).ToArray()
        form.MateriaList.SelectedIndex = 7
        Assert.Equal(CStr(materia(1) * 256 + materia(0)), form.MateriaAPLevel2.Text)
    End Sub

    ' Right after start-up the selected entries show the file's values, and File > Reload brings
    ' the file's values back over edits, the new-game data included.
    <Fact>
    Public Sub SelectedEntriesShowTheFileAndReloadBringsItBack()
        Dim form = Harness.Start(Harness.NewSample())
        Dim command = SampleKernel.SampleKernel.Section(0)
        Dim camera = (command(5) * 256 + command(4)).ToString("X4")
        ' Starting gil is the 32-bit value at &HB28 of section 3.
        Dim gil = BitConverter.ToUInt32(SampleKernel.SampleKernel.Section(3), &HB28).ToString()
        Assert.Equal(camera, form.CommandCameraSingle.Text)
        Assert.Equal(gil, form.InitialGilCount.Text)

        ' Edit raises Validating and Validated, so the edits are committed as a user's would be
        ' before Reload.
        Harness.Edit(form.CommandCameraSingle, "12AB")
        Harness.Edit(form.InitialGilCount, "5")
        form.ReloadToolStripMenuItem.PerformClick()
        Application.DoEvents()

        Assert.Equal(camera, form.CommandCameraSingle.Text)
        ' Reload must restore the table bytes behind the box as well, not only the shown text.
        Assert.Equal({command(4), command(5)}, {form.Command(4, 0), form.Command(5, 0)})
        Assert.Equal(gil, form.InitialGilCount.Text)
    End Sub

End Class
