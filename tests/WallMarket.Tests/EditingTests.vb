''' <summary>
''' Editing a table: each tab's controls, raised as the user's action raises them, write the
''' table, and the edit shows again after picking another entry and coming back. Then the rules
''' the editing rests on: bit numbering, inverted bits, the "None" entries, the boxes' key filters
''' and limits, and the packing of the starting items and materia.
''' </summary>
Public Class EditingTests

    ' The user picks entry index of a list, or chooses it in a combo box.
    Private Shared Sub Pick(list As ListControl, index As Integer)
        ' Focus goes to the list first, so the pick happens while the list holds focus, as it does
        ' when a user picks. The assertion stops the test here, naming the control, if focus never
        ' arrives; later asserts would otherwise fail for a less clear reason.
        Harness.FocusOn(list)
        Assert.True(list.Focused, list.Name & " did not take the focus")
        list.SelectedIndex = index
        ' Setting SelectedIndex raises the selection events. DoEvents then lets any queued window
        ' messages run before the caller reads the table or the controls back.
        Application.DoEvents()
    End Sub

    ' The user picks another entry and comes back to index.
    Private Shared Sub Revisit(list As ListControl, index As Integer)
        ' Moving to index + 1 and back makes the form load that entry again from the table, so the
        ' following asserts check stored values rather than whatever the controls still held. The
        ' list needs at least index + 2 entries.
        Pick(list, index + 1)
        Pick(list, index)
    End Sub

    Private Shared Sub Click(control As Control)
        Harness.FocusOn(control)
        Harness.Click(control)
    End Sub

    ' The user clicks row index of a grid: it becomes the current and only selected row.
    Private Shared Sub ClickRow(grid As DataGridView, index As Integer)
        ' Each row click focuses the grid before moving the current cell, the same order Pick uses
        ' for lists.
        Harness.FocusOn(grid)
        ' Making the first cell of the row current selects that row, and the form's handlers fill
        ' the item or materia controls from it.
        grid.CurrentCell = grid.Rows(index).Cells(0)
        Application.DoEvents()
    End Sub

    ' Opens the Initial data tab as the user does: its Click fills the lists.
    Private Shared Sub OpenInitialData(form As Global.WallMarket.Form1)
        form.TabControl1.SelectedTab = form.InitialDataTab
        Harness.Click(form.TabControl1)
    End Sub

    ' ---------------------------------------------------------------- Each tab's editing

    <Fact>
    Public Sub CommandTargetMenuAndCamera()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            ' The command's target byte is read before the click so the test works whatever the
            ' sample holds; only the one bit must flip. This holds for every toggled flag below.
            Pick(form.CommandList, 3)
            Dim targets = form.Command(1, 3)
            Click(form.CommandTargetRandom)
            ' Clicking the Random box toggles bit &H80 of byte 1 and leaves the other target bits
            ' unchanged.
            Assert.Equal(targets Xor &H80, CInt(form.Command(1, 3)))
            Pick(form.CommandMenu, 5)
            Assert.Equal(5, CInt(form.Command(0, 3)))
            Harness.Edit(form.CommandCameraSingle, "12AB")
            ' "12AB" is read as the hex value &H12AB and stored low byte first: &HAB in byte 4,
            ' &H12 in byte 5.
            Assert.Equal({&HAB, &H12}, {CInt(form.Command(4, 3)), CInt(form.Command(5, 3))})

            Revisit(form.CommandList, 3)
            ' After the toggle the box is checked exactly when the original bit was clear, that
            ' is, when the bit is now set.
            Assert.Equal((targets And &H80) = 0, form.CommandTargetRandom.Checked)
            Assert.Equal(5, form.CommandMenu.SelectedIndex)
            Assert.Equal("12AB", form.CommandCameraSingle.Text)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub AttackStatusMPCostAndDamage()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            Pick(form.AttackList, 10)
            Dim statuses = form.Attack(20, 10)
            Click(form.AttackStatusSleep)
            Assert.Equal(statuses Xor 4, CInt(form.Attack(20, 10)))
            Harness.Edit(form.AttackMPCost, "300")
            ' 300 is &H012C, so the two-byte MP cost stores 44 (&H2C) in byte 4 and 1 in byte 5.
            Assert.Equal({44, 1}, {CInt(form.Attack(4, 10)), CInt(form.Attack(5, 10))})
            ' Entry 31 of the damage combo stores &HB1, the hex number at the start of its text,
            ' not its index. The revisit must still map the stored &HB1 back to entry 31.
            Assert.StartsWith("B1 ", form.AttackDamage.Items(31).ToString())
            Pick(form.AttackDamage, 31)
            Assert.Equal(&HB1, CInt(form.Attack(14, 10)))

            Revisit(form.AttackList, 10)
            Assert.Equal((statuses And 4) = 0, form.AttackStatusSleep.Checked)
            Assert.Equal("300", form.AttackMPCost.Text)
            Assert.Equal(31, form.AttackDamage.SelectedIndex)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub ItemTargetStrengthAndRestore()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            Pick(form.ItemList, 6)
            Dim targets = form.Item(12, 6)
            Click(form.ItemTargetMultiple)
            ' The Multiple target box is bit 4 (the third bit) of byte 12. The strength box writes
            ' byte 15 as a plain number, and the restore combo writes its index to byte 16.
            Assert.Equal(targets Xor 4, CInt(form.Item(12, 6)))
            Harness.Edit(form.ItemStrength, "77")
            Assert.Equal(77, CInt(form.Item(15, 6)))
            Pick(form.ItemRestore, 2)
            Assert.Equal(2, CInt(form.Item(16, 6)))

            Revisit(form.ItemList, 6)
            Assert.Equal((targets And 4) = 0, form.ItemTargetMultiple.Checked)
            Assert.Equal("77", form.ItemStrength.Text)
            Assert.Equal(2, form.ItemRestore.SelectedIndex)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub WeaponAttackEquipAndMateriaSlotCycle()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            Pick(form.WeaponList, 9)
            Harness.Edit(form.WeaponAttack, "123")
            Assert.Equal(123, CInt(form.Weapon(4, 9)))
            ' Only bit 1 of equip byte 15 belongs to this box; the other characters' bits are left
            ' as they were.
            Dim equip = form.Weapon(15, 9)
            Click(form.WeaponEquipCid)
            Assert.Equal(equip Xor 1, CInt(form.Weapon(15, 9)))

            ' Each click moves the slot on through 0, 1, 2, 3, 5, 6, 7 and round again.
            Dim cycle = {0, 1, 2, 3, 5, 6, 7}
            ' The sample's slot byte must be one of the seven cycle values, or IndexOf returns -1
            ' and the test stops at the next assert.
            Dim start = Array.IndexOf(cycle, CInt(form.Weapon(30, 9)))
            Assert.True(start >= 0, "sample slot value")
            ' Eight clicks go once round the seven values and one step on, so the wrap from 7 back
            ' to 0 is exercised whatever the start.
            For n = 1 To 8
                Click(form.WeaponMateria2)
                ' With start 2, for example, the clicks give 3, 5, 6, 7, 0, 1, 2, 3; the value 4
                ' is never stored.
                Assert.Equal(cycle((start + n) Mod 7), CInt(form.Weapon(30, 9)))
            Next

            Revisit(form.WeaponList, 9)
            Assert.Equal("123", form.WeaponAttack.Text)
            Assert.Equal((equip And 1) = 0, form.WeaponEquipCid.Checked)
            ' The last click left the slot at cycle((start + 8) Mod 7), which equals cycle((start
            ' + 1) Mod 7). After reloading, the button's AccessibleDescription carries that number
            ' as text.
            Assert.Equal(CStr(cycle((start + 1) Mod 7)), form.WeaponMateria2.AccessibleDescription)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub ArmorElementDefenceMDefenseGrowthAndEquip()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            Pick(form.ArmorList, 5)
            ' The element defence boxes write a single mode value to byte 1 rather than toggling a
            ' bit; Halve writes 2.
            Click(form.ArmorElemDefHalve)
            Assert.Equal(2, CInt(form.Armor(1, 5)))
            Harness.Edit(form.ArmorMDefense, "88")
            Assert.Equal(88, CInt(form.Armor(3, 5)))
            Pick(form.ArmorMateriaGrowth, 2)
            Assert.Equal(2, CInt(form.Armor(17, 5)))
            Dim equip = form.Armor(19, 5)
            Click(form.ArmorEquipSephiroth)
            Assert.Equal(equip Xor 4, CInt(form.Armor(19, 5)))

            ' Armor 4 is read in between, so the Absorb box being checked there and Halve being
            ' checked again for armor 5 shows the mode is reloaded per entry, not left over from
            ' the last click.
            Pick(form.ArmorList, 4)
            Assert.True(form.ArmorElemDefAbsorb.Checked, "armor 4 absorbs")
            Pick(form.ArmorList, 5)
            Assert.True(form.ArmorElemDefHalve.Checked)
            Assert.Equal("88", form.ArmorMDefense.Text)
            Assert.Equal(2, form.ArmorMateriaGrowth.SelectedIndex)
            Assert.Equal((equip And 4) = 0, form.ArmorEquipSephiroth.Checked)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub AccessoryStatDefenceAndEquip()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            Pick(form.AccessoryList, 4)
            ' The stat combo stores its index, 3, in byte 1; entry 3 is not the "None" entry,
            ' which the 255 rule below covers.
            Pick(form.AccessoryStat1, 3)
            Assert.Equal(3, CInt(form.Accessory(1, 4)))
            Harness.Edit(form.AccessoryStatInc0, "50")
            Assert.Equal(50, CInt(form.Accessory(2, 4)))
            Click(form.AccessoryElemDefHalve)
            ' The accessory Halve box stores the same mode value 2 as the armor one, here in byte
            ' 4.
            Assert.Equal(2, CInt(form.Accessory(4, 4)))
            Dim equip = form.Accessory(13, 4)
            Click(form.AccessoryEquipCid)
            Assert.Equal(equip Xor 1, CInt(form.Accessory(13, 4)))

            Revisit(form.AccessoryList, 4)
            Assert.Equal(3, form.AccessoryStat1.SelectedIndex)
            Assert.Equal("50", form.AccessoryStatInc0.Text)
            Assert.True(form.AccessoryElemDefHalve.Checked)
            Assert.Equal((equip And 1) = 0, form.AccessoryEquipCid.Checked)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub MateriaAPLevelEquipEffectAndStatus()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            Pick(form.MateriaList, 7)
            Harness.Edit(form.MateriaAPLevel3, "40000")
            ' 40000 is &H9C40, so the AP level is stored low byte first: &H40 in byte 2 and &H9C
            ' in byte 3.
            Assert.Equal({&H40, &H9C}, {CInt(form.Materia(2, 7)), CInt(form.Materia(3, 7))})
            Pick(form.MateriaEquipEffect, 2)
            Assert.Equal(2, CInt(form.Materia(8, 7)))
            ' Choosing equip effect 2 also fills the read-only STR, Mag and MHP labels with that
            ' effect's changes; they must show again after reloading.
            Assert.Equal({"-4", "+4", "-10%"}, {form.MateriaEffectSTR.Text, form.MateriaEffectMag.Text, form.MateriaEffectMHP.Text})
            Dim statuses = form.Materia(11, 7)
            Click(form.MateriaStatusBerserk)
            ' Berserk is bit &H80 of status byte 11, checked the same way as the other flags.
            Assert.Equal(statuses Xor &H80, CInt(form.Materia(11, 7)))

            Revisit(form.MateriaList, 7)
            Assert.Equal("40000", form.MateriaAPLevel3.Text)
            Assert.Equal(2, form.MateriaEquipEffect.SelectedIndex)
            Assert.Equal("-4", form.MateriaEffectSTR.Text)
            Assert.Equal((statuses And &H80) = 0, form.MateriaStatusBerserk.Checked)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub InitialCharacterStatLimitAndName()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            ' The initial-data lists are empty until the tab's Click runs, so every test on this
            ' tab opens it first.
            OpenInitialData(form)
            Pick(form.InitialCharacterNames, 2)
            Harness.Edit(form.InitialCharacterBaseMagic, "99")
            ' Base magic is byte 4 of character 2's record in InitialCharData.
            Assert.Equal(99, CInt(form.InitialCharData(2, 4)))
            Dim limits = form.InitialCharData(2, 35)
            Click(form.InitialLimit42)
            ' Bit 4 of byte 35 is the limit box named 42; the other limit bits stay.
            Assert.Equal(limits Xor 4, CInt(form.InitialCharData(2, 35)))
            ' The longest name, twelve letters, fills bytes 16 to 27 with no end marker.
            Harness.Edit(form.InitialCharacterName, "Zed the Bold")
            ' Each letter is stored as its character code minus &H20. In "Zed the Bold", Z is at
            ' byte 16, e at 17, B (letter nine) at 24 and the last d at 27, so all twelve bytes
            ' are used.
            Assert.Equal({&H5A - &H20, &H65 - &H20, &H42 - &H20, &H64 - &H20},
                         {CInt(form.InitialCharData(2, 16)), CInt(form.InitialCharData(2, 17)), CInt(form.InitialCharData(2, 24)), CInt(form.InitialCharData(2, 27))})
            ' Storing the name also renames the entry in the character list.
            Assert.Equal("Zed the Bold", form.InitialCharacterNames.Items(2).ToString())

            Revisit(form.InitialCharacterNames, 2)
            Assert.Equal("99", form.InitialCharacterBaseMagic.Text)
            Assert.Equal((limits And 4) = 0, form.InitialLimit42.Checked)
            Assert.Equal("Zed the Bold", form.InitialCharacterName.Text)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub PartyDataAddsAndRemovesStartingItemsAndMateria()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            OpenInitialData(form)
            ' These rows check the sample's starting lists before any edit, so the row numbers
            ' used below are known.
            Assert.Equal("Item 5", form.ItemGrid.Rows(2).Cells(0).Value)
            Assert.Equal("Materia 20", form.MateriaGrid.Rows(2).Cells(0).Value)

            ' Entry 200 of the item list is weapon 72; it goes into the first empty row, 6.
            ClickRow(form.ItemGrid, 0)
            Pick(form.StartingItem, 200)
            form.StartingItemCount.Value = 7
            Harness.Click(form.AddStartingItem)
            ' The packed entry is (7 << 9) + 200 = 3584 + 200 = 3784.
            Assert.Equal((7 << 9) + 200, CInt(form.InitialItems(6)))
            ' The grid row shows the item's display name and the count as separate cells.
            Assert.Equal({"Sword 72", "7"}, {CStr(form.ItemGrid.Rows(6).Cells(0).Value), CStr(form.ItemGrid.Rows(6).Cells(1).Value)})
            ClickRow(form.ItemGrid, 2)
            Harness.Click(form.RemoveStartingItem)
            ' Removing a row writes the empty marker &HFFFF into its two-byte entry, and the grid
            ' row's name cell becomes empty.
            Assert.Equal(&HFFFF, CInt(form.InitialItems(2)))
            Assert.Equal("", form.ItemGrid.Rows(2).Cells(0).Value)

            ClickRow(form.MateriaGrid, 0)
            Pick(form.StartingMateria, 30)
            form.StartingMateriaAP.Value = 1234
            Harness.Click(form.AddStartingMateria)
            ' The materia entry packs as (1234 << 8) + 30 = 315904 + 30 = 315934. It lands in row
            ' 5, the first empty materia row.
            Assert.Equal((1234UI << 8) + 30UI, form.InitialMateria(5))
            Assert.Equal({"Materia 30", "1234"}, {CStr(form.MateriaGrid.Rows(5).Cells(0).Value), CStr(form.MateriaGrid.Rows(5).Cells(1).Value)})

            ' Clicking another row and back shows each entry again.
            ClickRow(form.ItemGrid, 1)
            ' Row 1 of the sample holds item 1 with count 5; clicking it fills the item combo and
            ' the count box from that entry.
            Assert.Equal({1, 5}, {form.StartingItem.SelectedIndex, form.StartingItemCount.Value})
            ClickRow(form.ItemGrid, 6)
            Assert.Equal({200, 7}, {form.StartingItem.SelectedIndex, form.StartingItemCount.Value})
            ClickRow(form.MateriaGrid, 1)
            ClickRow(form.MateriaGrid, 5)
            Assert.Equal({30, 1234}, {form.StartingMateria.SelectedIndex, form.StartingMateriaAP.Value})
            ' So does picking another item in the list and coming back.
            Pick(form.StartingItem, 1)
            ' Picking an item in the combo finds the grid row that already holds it, selects that
            ' row and shows its count.
            Pick(form.StartingItem, 200)
            Assert.Equal(7, form.StartingItemCount.Value)
            Assert.Equal(6, form.ItemGrid.SelectedRows(0).Index)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub KeyItemBattleTextAndSummonNamesStoreOnEnter()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            Pick(form.KeyItemNameList, 5)
            form.KeyItemName.Text = "Pass card"
            ' A name or text is stored only when Enter is released in its box; it is written into
            ' the list entry the user picked.
            Harness.KeyUp(form.KeyItemName, Keys.Enter)
            form.KeyItemDesc.Text = "Opens a door."
            Harness.KeyUp(form.KeyItemDesc, Keys.Enter)
            form.KeyItemName.Text = "Not entered"
            ' A KeyUp other than Enter stores nothing, so the typed "Not entered" never reaches
            ' the list, as the next assert shows.
            Harness.KeyUp(form.KeyItemName, Keys.A)
            Assert.Equal("Pass card", form.KeyItemNameList.Items(5).ToString())
            ' The description goes to the matching entry of the separate KeyItemList, while the
            ' name goes to KeyItemNameList.
            Assert.Equal("Opens a door.", form.KeyItemList.Items(5).ToString())
            Revisit(form.KeyItemNameList, 5)
            Assert.Equal({"Pass card", "Opens a door."}, {form.KeyItemName.Text, form.KeyItemDesc.Text})

            Pick(form.BattleTextList, 7)
            form.BattleText.Text = "Watch out!"
            Harness.KeyUp(form.BattleText, Keys.Enter)
            ' Battle texts and summon attack names follow the same Enter rule, each in its own
            ' list.
            Assert.Equal("Watch out!", form.BattleTextList.Items(7).ToString())
            Revisit(form.BattleTextList, 7)
            Assert.Equal("Watch out!", form.BattleText.Text)

            Pick(form.SummonAttackNamesList, 14)
            form.SummonAttackName.Text = "Big Bang"
            Harness.KeyUp(form.SummonAttackName, Keys.Enter)
            Assert.Equal("Big Bang", form.SummonAttackNamesList.Items(14).ToString())
            Revisit(form.SummonAttackNamesList, 14)
            Assert.Equal("Big Bang", form.SummonAttackName.Text)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    ' ---------------------------------------------------------------- The rules beneath

    ' A flag number counts on across the bytes of its field: element 9 is bit 1 of the second
    ' byte, status 30 bit 6 of the fourth. The other bytes and bits stay; a second click clears it.
    <Fact>
    Public Sub FlagNumbersCountAcrossTheBytesOfAField()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            Pick(form.ItemList, 6)
            ' The two element bytes are kept so the test can check that only bit 1 of byte 25
            ' changes and byte 24 stays.
            Dim elements = {CInt(form.Item(24, 6)), CInt(form.Item(25, 6))}
            Click(form.ItemElemHealth)
            Assert.Equal({elements(0), elements(1) Xor 2}, {CInt(form.Item(24, 6)), CInt(form.Item(25, 6))})
            ' A second click must restore both bytes exactly, so the toggle is an XOR and not a
            ' set.
            Click(form.ItemElemHealth)
            Assert.Equal(elements, {CInt(form.Item(24, 6)), CInt(form.Item(25, 6))})

            Pick(form.AccessoryList, 4)
            ' The accessory's status field is bytes 8 to 11; all four are read so the assert shows
            ' only byte 11 changes.
            Dim statuses = Enumerable.Range(8, 4).Select(Function(b) CInt(form.Accessory(b, 4))).ToArray()
            Click(form.AccessoryStatusLuckyGirl)
            Assert.Equal({statuses(0), statuses(1), statuses(2), statuses(3) Xor &H40},
                         Enumerable.Range(8, 4).Select(Function(b) CInt(form.Accessory(b, 4))).ToArray())
            Revisit(form.AccessoryList, 4)
            ' The box is reloaded from the stored bit after the revisit before the second click
            ' clears it again.
            Assert.Equal((statuses(3) And &H40) = 0, form.AccessoryStatusLuckyGirl.Checked)
            Click(form.AccessoryStatusLuckyGirl)
            Assert.Equal(statuses, Enumerable.Range(8, 4).Select(Function(b) CInt(form.Accessory(b, 4))).ToArray())
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    ' Use and property bits are stored inverted: a box shows checked while its bit is clear, and
    ' checking it clears the bit.
    <Fact>
    Public Sub UseAndPropertyBoxesAreCheckedWhileTheirBitIsClear()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            Pick(form.ItemList, 6)
            ' The other bits of byte 10 are kept aside to show that only bit 2 ever changes.
            Dim others = form.Item(10, 6) And Not 2
            ' Pass 0 checks the sample as loaded, pass 1 one click and pass 2 a second click. The
            ' checked state must track the clear bit each time.
            For n = 0 To 2
                If n > 0 Then Click(form.ItemUseBattle)
                Assert.Equal((form.Item(10, 6) And 2) = 0, form.ItemUseBattle.Checked)
                Assert.Equal(others, form.Item(10, 6) And Not 2)
            Next

            Pick(form.WeaponList, 9)
            ' The property flags span bytes 40 and 41; Critical is bit &H20 of byte 41, and byte
            ' 40 must not move.
            Dim lowByte = form.Weapon(40, 9)
            For n = 0 To 2
                If n > 0 Then Click(form.WeaponPropCritical)
                Assert.Equal((form.Weapon(41, 9) And &H20) = 0, form.WeaponPropCritical.Checked)
                Assert.Equal(lowByte, form.Weapon(40, 9))
            Next
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    ' The last entry, "None", of a stat combo stands for 255: choosing it stores 255, and a stored
    ' 255 shows it. Any other entry stores its index.
    <Fact>
    Public Sub LastNoneEntryOfAStatComboStandsFor255()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            ' Each case is the entry list to pick in, the stat combo and a function that reads the
            ' byte that combo writes. All cases use entry 9.
            Dim cases As New List(Of Tuple(Of ListBox, ComboBox, Func(Of Integer)))
            Dim weaponStats = {form.WeaponStat1, form.WeaponStat2, form.WeaponStat3, form.WeaponStat4}
            Dim armorStats = {form.ArmorStat1, form.ArmorStat2, form.ArmorStat3, form.ArmorStat4}
            For Each slot In {0, 1, 2, 3}
                ' Copying the loop value gives each lambda its own slot number rather than the
                ' loop variable.
                Dim s = slot
                cases.Add(Tuple.Create(form.WeaponList, weaponStats(s), New Func(Of Integer)(Function() form.Weapon(20 + s, 9))))
                ' Armor stat combos write bytes 24 to 27 of the armor entry, and weapon ones bytes
                ' 20 to 23.
                cases.Add(Tuple.Create(form.ArmorList, armorStats(s), New Func(Of Integer)(Function() form.Armor(24 + s, 9))))
            Next
            cases.Add(Tuple.Create(form.WeaponList, form.WeaponStatusAttack, New Func(Of Integer)(Function() form.Weapon(5, 9))))
            cases.Add(Tuple.Create(form.ArmorList, form.ArmorStatusDef, New Func(Of Integer)(Function() form.Armor(6, 9))))
            cases.Add(Tuple.Create(form.AccessoryList, form.AccessoryStat0, New Func(Of Integer)(Function() form.Accessory(0, 9))))
            cases.Add(Tuple.Create(form.AccessoryList, form.AccessoryStat1, New Func(Of Integer)(Function() form.Accessory(1, 9))))
            cases.Add(Tuple.Create(form.AccessoryList, form.AccessorySpecial, New Func(Of Integer)(Function() form.Accessory(5, 9))))

            For Each c In cases
                ' none is the last index of the combo, so the rule holds for combos of any length.
                Dim list = c.Item1, combo = c.Item2, stored = c.Item3, none = combo.Items.Count - 1
                Pick(list, 9)
                Pick(combo, 1)
                ' Assert.True with a message is used so a failure names the combo and the value
                ' actually stored.
                Assert.True(1 = stored(), $"{combo.Name}: entry 1 stored {stored()}")
                Revisit(list, 9)
                Assert.True(1 = combo.SelectedIndex, $"{combo.Name}: shows {combo.SelectedIndex} for 1")
                ' Choosing the last entry must store 255, not its index. Reloading must then turn
                ' the stored 255 back into that last index.
                Pick(combo, none)
                Assert.True(255 = stored(), $"{combo.Name}: None stored {stored()}")
                Revisit(list, 9)
                Assert.True(none = combo.SelectedIndex, $"{combo.Name}: shows {combo.SelectedIndex} for 255")
            Next
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    ' NONE, the last entry of a character's weapon and armor, stores &HFF and shows again.
    <Fact>
    Public Sub InitialWeaponAndArmorNoneStoresFF()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            OpenInitialData(form)
            Pick(form.InitialCharacterNames, 1)
            Pick(form.InitialCharacterWeapon, form.InitialCharacterWeapon.Items.Count - 1)
            Pick(form.InitialCharacterArmor, form.InitialCharacterArmor.Items.Count - 1)
            ' Bytes 28 and 29 of character 1's record hold the weapon and armor; NONE writes &HFF
            ' to each.
            Assert.Equal({&HFF, &HFF}, {CInt(form.InitialCharData(1, 28)), CInt(form.InitialCharData(1, 29))})
            For i = 1 To 8        ' no slots: none shows the old weapon's or armor's
                ' With no weapon or armor there are no slots to draw, so each of the eight slot
                ' images must be cleared.
                Assert.Null(form.GroupBox21.Controls("InitialCharacterWeaponMateria" & i).BackgroundImage)
                Assert.Null(form.GroupBox21.Controls("InitialCharacterArmorMateria" & i).BackgroundImage)
            Next
            Revisit(form.InitialCharacterNames, 1)
            Assert.Equal(form.InitialCharacterWeapon.Items.Count - 1, form.InitialCharacterWeapon.SelectedIndex)
            Assert.Equal(form.InitialCharacterArmor.Items.Count - 1, form.InitialCharacterArmor.SelectedIndex)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    ' A decimal box takes digits and Backspace only, and clamps to the maximum in its
    ' AccessibleDescription before the value is stored.
    <Fact>
    Public Sub DecimalBoxesTakeDigitsAndClampToTheirMaximum()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            ' The keys are a letter, two punctuation marks, a digit and Backspace (ChrW(8)).
            For Each key In {"a"c, "-"c, "."c, "7"c, ChrW(8)}
                Dim e As New KeyPressEventArgs(key)
                Harness.Raise(form.AttackMPCost, "OnKeyPress", e)
                ' A rejected key has its KeyChar set to ChrW(0), which drops it. Here 'a', '-' and
                ' '.' are dropped, and '7' and Backspace pass unchanged.
                Assert.Equal(If(Char.IsLetter(key) OrElse Char.IsPunctuation(key), ChrW(0), key), e.KeyChar)
            Next

            Pick(form.AttackList, 10)
            ' The MP cost box allows at most 65535, so 70000 is shown as 65535 and stored as
            ' &HFFFF, that is, 255 in both bytes.
            Harness.Edit(form.AttackMPCost, "70000")
            Assert.Equal("65535", form.AttackMPCost.Text)
            Assert.Equal({255, 255}, {CInt(form.Attack(4, 10)), CInt(form.Attack(5, 10))})
            ' The chance shares its byte with the toggle and cure bits, which must stay.
            Dim flags = form.Attack(17, 10) And &HC0
            ' The chance takes the low six bits of byte 17, so it is clamped to 63. The top two
            ' bits, masked with &HC0, must come back unchanged.
            Harness.Edit(form.AttackStatusChance, "99")
            Assert.Equal("63", form.AttackStatusChance.Text)
            Assert.Equal(flags Or 63, CInt(form.Attack(17, 10)))
            ' Pasted text passes no key filter; its leading digits count.
            Harness.Edit(form.AttackEffectMod, "12a")
            ' Edit sets the text directly, so the letter is not filtered; only the leading "12" is
            ' stored.
            Assert.Equal(12, CInt(form.Attack(19, 10)))

            Pick(form.ArmorList, 5)
            Harness.Edit(form.ArmorDefense, "300")
            ' The armor defence box allows at most 255, one byte, so 300 is clamped to 255.
            Assert.Equal("255", form.ArmorDefense.Text)
            Assert.Equal(255, CInt(form.Armor(2, 5)))
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    ' A hex box takes hex digits (made upper case) and Backspace only, and pads with zeros to its
    ' MaxLength before the value is stored; the padded text shows again.
    <Fact>
    Public Sub HexBoxesTakeHexDigitsAndPadToMaxLength()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            For Each key In {"a"c, "F"c, "9"c, "g"c, " "c, ChrW(8)}
                Dim e As New KeyPressEventArgs(key)
                Harness.Raise(form.CommandCameraSingle, "OnKeyPress", e)
                ' Lower-case hex digits come back upper case ('a' becomes 'A'); 'F', '9' and
                ' Backspace pass unchanged, and 'g' and the space are dropped.
                Assert.Equal(If("gG ".Contains(key), ChrW(0), Char.ToUpper(key)), e.KeyChar)
            Next

            Pick(form.CommandList, 3)
            Harness.Edit(form.CommandCameraSingle, "A")
            ' MaxLength 4 pads "A" to "000A"; the value &H000A is stored low byte first, &HA in
            ' byte 4 and 0 in byte 5.
            Assert.Equal("000A", form.CommandCameraSingle.Text)
            Assert.Equal({&HA, 0}, {CInt(form.Command(4, 3)), CInt(form.Command(5, 3))})

            Pick(form.WeaponList, 9)
            Harness.Edit(form.WeaponSoundHit, "7")
            Assert.Equal("07", form.WeaponSoundHit.Text)
            Assert.Equal(7, CInt(form.Weapon(36, 9)))
            Harness.Edit(form.WeaponModel, "1234")
            ' The model box has a MaxLength of 6, so "1234" is padded to "001234".
            Assert.Equal("001234", form.WeaponModel.Text)
            Revisit(form.WeaponList, 9)
            Assert.Equal("07", form.WeaponSoundHit.Text)
            Assert.Equal("001234", form.WeaponModel.Text)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    ' Starting items pack as count << 9 + index and starting materia as AP << 8 + id, the AP bar at
    ' its maximum meaning mastered (&HFFFFFF); removed entries take the empty markers, and the
    ' initial data section is written from the packed values. Every AP the bar offers packs.
    <Fact>
    Public Sub StartingItemsAndMateriaPackIntoTheirEntries()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            OpenInitialData(form)
            ClickRow(form.ItemGrid, 3)
            form.StartingItemCount.Value = 99
            ' Changing the count on a selected row repacks that entry at once, with no Add click.
            ' Row 3 holds item 12, so 99 gives (99 << 9) + 12 = 50700.
            Assert.Equal((99 << 9) + 12, CInt(form.InitialItems(3)))
            Pick(form.StartingItem, 319)
            form.StartingItemCount.Value = 127
            Harness.Click(form.AddStartingItem)
            ' Index 319 fits in the nine low bits (below 512). Count 127 shifted left 9 is 65024,
            ' so (127 << 9) + 319 = 65343 (&HFF3F) still fits in two bytes.
            Assert.Equal((127 << 9) + 319, CInt(form.InitialItems(6)))

            ClickRow(form.MateriaGrid, 4)
            Harness.Click(form.RemoveStartingMateria)
            ' A removed materia entry takes the four-byte empty marker &HFFFFFFFF.
            Assert.Equal(&HFFFFFFFFUI, form.InitialMateria(4))
            Pick(form.StartingMateria, 95)
            form.StartingMateriaAP.Value = form.StartingMateriaAP.Maximum
            Harness.Click(form.AddStartingMateria)
            ' The bar at its maximum stores &HFFFFFF in the top three bytes, with id 95 (&H5F) in
            ' the low byte, giving &HFFFFFF5F. The grid shows "Mastered" instead of a number.
            Assert.Equal(&HFFFFFF5FUI, form.InitialMateria(4))
            Assert.Equal("Mastered", form.MateriaGrid.Rows(4).Cells(1).Value)
            ClickRow(form.MateriaGrid, 0)
            ClickRow(form.MateriaGrid, 4)
            Assert.Equal(form.StartingMateriaAP.Maximum, form.StartingMateriaAP.Value)

            ' CreateInitkernelfile is private, so it is called through the harness, which returns
            ' the whole initial-data section as a byte array.
            Dim section = DirectCast(Harness.CallPrivate(form, "CreateInitkernelfile"), Byte())
            ' Item rows 3, 6 and 7 from &H4A8, two bytes each; materia rows 4 and 9 from &H728, four each.
            Assert.Equal({12, 99 << 1, &H3F, &HFF, &HFF, &HFF}, {6, 7, 12, 13, 14, 15}.Select(Function(o) CInt(section(&H4A8 + o))).ToArray())
            ' Row 4 starts at &H728 + 16 = &H738 and holds &HFFFFFF5F low byte first. Row 9 starts
            ' at &H728 + 36 = &H74C and stays empty.
            Assert.Equal({&H5F, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}, section.Skip(&H738).Take(4).Concat(section.Skip(&H74C).Take(4)).Select(Function(b) CInt(b)).ToArray())

            ClickRow(form.MateriaGrid, 5)
            Pick(form.StartingMateria, 7)
            form.StartingMateriaAP.Value = form.StartingMateriaAP.Maximum - 1
            Harness.Click(form.AddStartingMateria)
            ' One below the maximum is stored as the number itself, &HFFFFFE, so with id 7 the
            ' entry is &HFFFFFE07. Only the maximum itself means mastered.
            Assert.Equal(&HFFFFFE07UI, form.InitialMateria(5))
        Finally
            Harness.CloseAll()
        End Try
    End Sub

    ' A mastered starting materia (AP &HFFFFFF) is listed again when the saved file is opened.
    <Fact>
    Public Sub MasteredStartingMateriaIsListedAfterSavingAndOpening()
        Dim form = Harness.Start(Harness.NewSample())
        Try
            OpenInitialData(form)
            ClickRow(form.MateriaGrid, 5)
            Pick(form.StartingMateria, 30)
            form.StartingMateriaAP.Value = form.StartingMateriaAP.Maximum
            Harness.Click(form.AddStartingMateria)
            ' The file is created, the harness answers the modal dialogs, and the file is opened
            ' again. Opening the tab again refills the grids from the loaded data.
            form.CreateKERNELBINToolStripMenuItem.PerformClick()
            Harness.AnswerModals(form.KERNELLOC, "Open")
            form.OpenKERNELBINToolStripMenuItem.PerformClick()
            OpenInitialData(form)
            ' &HFFFFFF1E is mastered AP with id 30 (&H1E); the row must still list the materia
            ' after the reload.
            Assert.Equal(&HFFFFFF1EUI, form.InitialMateria(5))
            Assert.Equal("Materia 30", form.MateriaGrid.Rows(5).Cells(0).Value)
        Finally
            Harness.CloseAll()
        End Try
    End Sub

End Class
