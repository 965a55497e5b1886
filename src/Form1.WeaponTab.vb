' Backs the weapon tab by copying each weapon's bytes between the shared two-dimensional Weapon
' array, indexed as (byte offset, weapon number), and the tab's controls.
' WeaponList_SelectedIndexChanged loads every field of the selected record into the controls. Each
' other handler writes one field back when the user edits it, keyed by WeaponList.SelectedIndex.
' Many controls carry a bit number, byte offset or digit count in AccessibleDescription, which
' both directions read, so those values must agree with the masks and offsets written into the
' loader. Combo-box handlers write only while their control has focus, so the loader's own
' assignments do not write back.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub WeaponList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponList.SelectedIndexChanged
        ' The whole load is skipped while the FormLoaded check box is clear, so no control or
        ' Weapon element is touched then.
        If FormLoaded.Checked = False Then Exit Sub
        Dim i As Byte


        ' Byte 0 holds eight targeting flags, one per bit from &H1 to &H80. Any nonzero masked
        ' value checks the box.
        WeaponTargetEnable.Checked = CBool(Weapon(0, WeaponList.SelectedIndex) And &H1) : WeaponTargetEnemies.Checked = CBool(Weapon(0, WeaponList.SelectedIndex) And &H2)
        WeaponTargetMultiple.Checked = CBool(Weapon(0, WeaponList.SelectedIndex) And &H4) : WeaponTargetToggle.Checked = CBool(Weapon(0, WeaponList.SelectedIndex) And &H8)
        WeaponTargetOneRow.Checked = CBool(Weapon(0, WeaponList.SelectedIndex) And &H10) : WeaponTargetRange.Checked = CBool(Weapon(0, WeaponList.SelectedIndex) And &H20)
        WeaponTargetAllRows.Checked = CBool(Weapon(0, WeaponList.SelectedIndex) And &H40) : WeaponTargetRandom.Checked = CBool(Weapon(0, WeaponList.SelectedIndex) And &H80)

        ' The last item is the fallback and stays selected when no other item's two-character hex
        ' prefix equals byte 2. For example, an item whose text starts with "1A" matches a byte 2
        ' of 26.
        WeaponDamage.SelectedIndex = WeaponDamage.Items.Count - 1
        For i = 0 To WeaponDamage.Items.Count - 2
            If Weapon(2, WeaponList.SelectedIndex) = Val("&H" & WeaponDamage.Items(i).ToString.Substring(0, 2)) Then WeaponDamage.SelectedIndex = i : Exit For
        Next
        ' Numeric bytes are shown as decimal text, and the matching Validated handlers parse them
        ' back with Val.
        WeaponAttack.Text = Weapon(4, WeaponList.SelectedIndex)
        ' Values past the end of the list select the last item.
        ' WeaponStatusAttack_SelectedIndexChanged writes that item back as 255 when its index is
        ' 32 or more.
        WeaponStatusAttack.SelectedIndex = Math.Min(Weapon(5, WeaponList.SelectedIndex), WeaponStatusAttack.Items.Count - 1)
        ' Only growth values 0 to 3 are shown as such. Any other value displays index 0 without
        ' changing byte 6 until the user picks an item.
        If Weapon(6, WeaponList.SelectedIndex) < 4 Then
            WeaponMateriaGrowth.SelectedIndex = Weapon(6, WeaponList.SelectedIndex)
        Else
            WeaponMateriaGrowth.SelectedIndex = 0
        End If

        WeaponCritHit.Text = Weapon(7, WeaponList.SelectedIndex)
        WeaponHit.Text = Weapon(8, WeaponList.SelectedIndex)
        ' Bytes 11, 10 and 9 are joined in that order, each through Lead0Hex with width 2, giving
        ' the six characters that WeaponModel_Validated splits back into pairs.
        WeaponModel.Text = Lead0Hex(Weapon(11, WeaponList.SelectedIndex), 2) & Lead0Hex(Weapon(10, WeaponList.SelectedIndex), 2) & Lead0Hex(Weapon(9, WeaponList.SelectedIndex), 2)

        ' Each box's AccessibleDescription is a bit number counted from byte 14: shifting right by
        ' 3 gives the byte offset, and And 7 gives the bit. For example, a description of 9 reads
        ' byte 15 with mask 1 << 1 = 2. CLng throws if the description is not numeric.
        WeaponEquipCloud.Checked = CBool(Weapon((14 + (CLng(WeaponEquipCloud.AccessibleDescription) >> 3)), WeaponList.SelectedIndex) And (1 << (CLng(WeaponEquipCloud.AccessibleDescription) And 7)))
        WeaponEquipBarret.Checked = CBool(Weapon((14 + (CLng(WeaponEquipBarret.AccessibleDescription) >> 3)), WeaponList.SelectedIndex) And (1 << (CLng(WeaponEquipBarret.AccessibleDescription) And 7)))
        WeaponEquipTifa.Checked = CBool(Weapon((14 + (CLng(WeaponEquipTifa.AccessibleDescription) >> 3)), WeaponList.SelectedIndex) And (1 << (CLng(WeaponEquipTifa.AccessibleDescription) And 7)))
        WeaponEquipAeris.Checked = CBool(Weapon((14 + (CLng(WeaponEquipAeris.AccessibleDescription) >> 3)), WeaponList.SelectedIndex) And (1 << (CLng(WeaponEquipAeris.AccessibleDescription) And 7)))
        WeaponEquipRed.Checked = CBool(Weapon((14 + (CLng(WeaponEquipRed.AccessibleDescription) >> 3)), WeaponList.SelectedIndex) And (1 << (CLng(WeaponEquipRed.AccessibleDescription) And 7)))
        WeaponEquipYuffie.Checked = CBool(Weapon((14 + (CLng(WeaponEquipYuffie.AccessibleDescription) >> 3)), WeaponList.SelectedIndex) And (1 << (CLng(WeaponEquipYuffie.AccessibleDescription) And 7)))
        WeaponEquipCait.Checked = CBool(Weapon((14 + (CLng(WeaponEquipCait.AccessibleDescription) >> 3)), WeaponList.SelectedIndex) And (1 << (CLng(WeaponEquipCait.AccessibleDescription) And 7)))
        WeaponEquipVincent.Checked = CBool(Weapon((14 + (CLng(WeaponEquipVincent.AccessibleDescription) >> 3)), WeaponList.SelectedIndex) And (1 << (CLng(WeaponEquipVincent.AccessibleDescription) And 7)))
        WeaponEquipCid.Checked = CBool(Weapon((14 + (CLng(WeaponEquipCid.AccessibleDescription) >> 3)), WeaponList.SelectedIndex) And (1 << (CLng(WeaponEquipCid.AccessibleDescription) And 7)))
        WeaponEquipYoungCloud.Checked = CBool(Weapon((14 + (CLng(WeaponEquipYoungCloud.AccessibleDescription) >> 3)), WeaponList.SelectedIndex) And (1 << (CLng(WeaponEquipYoungCloud.AccessibleDescription) And 7)))
        WeaponEquipSephiroth.Checked = CBool(Weapon((14 + (CLng(WeaponEquipSephiroth.AccessibleDescription) >> 3)), WeaponList.SelectedIndex) And (1 << (CLng(WeaponEquipSephiroth.AccessibleDescription) And 7)))

        ' Here the elements use fixed masks in bytes 16 and 17. WeaponElem_Click instead finds its
        ' bit from AccessibleDescription, counted from byte 16, so each box's description must
        ' match its mask below. For example, Cut (&H4 of byte 17) needs 10.
        WeaponElemFire.Checked = CBool(Weapon(16, WeaponList.SelectedIndex) And &H1) : WeaponElemIce.Checked = CBool(Weapon(16, WeaponList.SelectedIndex) And &H2)
        WeaponElemBolt.Checked = CBool(Weapon(16, WeaponList.SelectedIndex) And &H4) : WeaponElemEarth.Checked = CBool(Weapon(16, WeaponList.SelectedIndex) And &H8)
        WeaponElemPoison.Checked = CBool(Weapon(16, WeaponList.SelectedIndex) And &H10) : WeaponElemGravity.Checked = CBool(Weapon(16, WeaponList.SelectedIndex) And &H20)
        WeaponElemWater.Checked = CBool(Weapon(16, WeaponList.SelectedIndex) And &H40) : WeaponElemWind.Checked = CBool(Weapon(16, WeaponList.SelectedIndex) And &H80)
        WeaponElemHoly.Checked = CBool(Weapon(17, WeaponList.SelectedIndex) And &H1) : WeaponElemHealth.Checked = CBool(Weapon(17, WeaponList.SelectedIndex) And &H2)
        WeaponElemCut.Checked = CBool(Weapon(17, WeaponList.SelectedIndex) And &H4) : WeaponElemHit.Checked = CBool(Weapon(17, WeaponList.SelectedIndex) And &H8)
        WeaponElemPunch.Checked = CBool(Weapon(17, WeaponList.SelectedIndex) And &H10) : WeaponElemShoot.Checked = CBool(Weapon(17, WeaponList.SelectedIndex) And &H20)
        WeaponElemShout.Checked = CBool(Weapon(17, WeaponList.SelectedIndex) And &H40) : WeaponElemHidden.Checked = CBool(Weapon(17, WeaponList.SelectedIndex) And &H80)

        ' Stat kinds in bytes 20 to 23 are clamped to the last item, which
        ' WeaponStat_SelectedIndexChanged stores back as 255. The amounts in bytes 24 to 27
        ' follow.
        WeaponStat1.SelectedIndex = Math.Min(Weapon(20, WeaponList.SelectedIndex), WeaponStat1.Items.Count - 1)
        WeaponStat2.SelectedIndex = Math.Min(Weapon(21, WeaponList.SelectedIndex), WeaponStat2.Items.Count - 1)
        WeaponStat3.SelectedIndex = Math.Min(Weapon(22, WeaponList.SelectedIndex), WeaponStat3.Items.Count - 1)
        WeaponStat4.SelectedIndex = Math.Min(Weapon(23, WeaponList.SelectedIndex), WeaponStat4.Items.Count - 1)
        WeaponStatInc1.Text = Weapon(24, WeaponList.SelectedIndex)
        WeaponStatInc2.Text = Weapon(25, WeaponList.SelectedIndex)
        WeaponStatInc3.Text = Weapon(26, WeaponList.SelectedIndex)
        WeaponStatInc4.Text = Weapon(27, WeaponList.SelectedIndex)

        ' Bytes 28 to 35 hold one materia slot each. The border is reset first. A value below 8
        ' picks its image from MateriaLinks by that index and is kept in AccessibleDescription,
        ' and only a value of 1 to 7 removes the border. For 8 or more, only the border reset
        ' happens.
        WeaponMateria0.BorderStyle = BorderStyle.Fixed3D
        If Weapon(28, WeaponList.SelectedIndex) < 8 Then
            If Weapon(28, WeaponList.SelectedIndex) > 0 Then WeaponMateria0.BorderStyle = BorderStyle.None
            WeaponMateria0.AccessibleDescription = Weapon(28, WeaponList.SelectedIndex)
            WeaponMateria0.Image = MateriaLinks.Images(Weapon(28, WeaponList.SelectedIndex))
        End If
        WeaponMateria1.BorderStyle = BorderStyle.Fixed3D
        If Weapon(29, WeaponList.SelectedIndex) < 8 Then
            If Weapon(29, WeaponList.SelectedIndex) > 0 Then WeaponMateria1.BorderStyle = BorderStyle.None
            WeaponMateria1.AccessibleDescription = Weapon(29, WeaponList.SelectedIndex)
            WeaponMateria1.Image = MateriaLinks.Images(Weapon(29, WeaponList.SelectedIndex))
        End If
        WeaponMateria2.BorderStyle = BorderStyle.Fixed3D
        If Weapon(30, WeaponList.SelectedIndex) < 8 Then
            If Weapon(30, WeaponList.SelectedIndex) > 0 Then WeaponMateria2.BorderStyle = BorderStyle.None
            WeaponMateria2.AccessibleDescription = Weapon(30, WeaponList.SelectedIndex)
            WeaponMateria2.Image = MateriaLinks.Images(Weapon(30, WeaponList.SelectedIndex))
        End If
        WeaponMateria3.BorderStyle = BorderStyle.Fixed3D
        If Weapon(31, WeaponList.SelectedIndex) < 8 Then
            If Weapon(31, WeaponList.SelectedIndex) > 0 Then WeaponMateria3.BorderStyle = BorderStyle.None
            WeaponMateria3.AccessibleDescription = Weapon(31, WeaponList.SelectedIndex)
            WeaponMateria3.Image = MateriaLinks.Images(Weapon(31, WeaponList.SelectedIndex))
        End If
        WeaponMateria4.BorderStyle = BorderStyle.Fixed3D
        If Weapon(32, WeaponList.SelectedIndex) < 8 Then
            If Weapon(32, WeaponList.SelectedIndex) > 0 Then WeaponMateria4.BorderStyle = BorderStyle.None
            WeaponMateria4.AccessibleDescription = Weapon(32, WeaponList.SelectedIndex)
            WeaponMateria4.Image = MateriaLinks.Images(Weapon(32, WeaponList.SelectedIndex))
        End If
        WeaponMateria5.BorderStyle = BorderStyle.Fixed3D
        If Weapon(33, WeaponList.SelectedIndex) < 8 Then
            If Weapon(33, WeaponList.SelectedIndex) > 0 Then WeaponMateria5.BorderStyle = BorderStyle.None
            WeaponMateria5.AccessibleDescription = Weapon(33, WeaponList.SelectedIndex)
            WeaponMateria5.Image = MateriaLinks.Images(Weapon(33, WeaponList.SelectedIndex))
        End If
        WeaponMateria6.BorderStyle = BorderStyle.Fixed3D
        If Weapon(34, WeaponList.SelectedIndex) < 8 Then
            If Weapon(34, WeaponList.SelectedIndex) > 0 Then WeaponMateria6.BorderStyle = BorderStyle.None
            WeaponMateria6.AccessibleDescription = Weapon(34, WeaponList.SelectedIndex)
            WeaponMateria6.Image = MateriaLinks.Images(Weapon(34, WeaponList.SelectedIndex))
        End If
        WeaponMateria7.BorderStyle = BorderStyle.Fixed3D
        If Weapon(35, WeaponList.SelectedIndex) < 8 Then
            If Weapon(35, WeaponList.SelectedIndex) > 0 Then WeaponMateria7.BorderStyle = BorderStyle.None
            WeaponMateria7.AccessibleDescription = Weapon(35, WeaponList.SelectedIndex)
            WeaponMateria7.Image = MateriaLinks.Images(Weapon(35, WeaponList.SelectedIndex))
        End If

        ' Bytes 36 to 39 are shown in hex, with a digit count taken from each text box's
        ' AccessibleDescription.
        WeaponSoundHit.Text = Lead0Hex(Weapon(36, WeaponList.SelectedIndex), CShort(WeaponSoundHit.AccessibleDescription))
        WeaponSoundCritical.Text = Lead0Hex(Weapon(37, WeaponList.SelectedIndex), CShort(WeaponSoundCritical.AccessibleDescription))
        WeaponSoundMiss.Text = Lead0Hex(Weapon(38, WeaponList.SelectedIndex), CShort(WeaponSoundMiss.AccessibleDescription))
        WeaponAttackTex.Text = Lead0Hex(Weapon(39, WeaponList.SelectedIndex), CShort(WeaponAttackTex.AccessibleDescription))
        ' These flags are inverted: Not flips the byte, so a box is checked when its bit is clear.
        ' For example, byte 42 = &H5 leaves WeaponUseItem and WeaponSellable unchecked and
        ' WeaponUseBattle checked.
        WeaponUseItem.Checked = CBool((Not CInt(Weapon(42, WeaponList.SelectedIndex)) And &H4) And &H4) : WeaponUseBattle.Checked = CBool((Not CInt(Weapon(42, WeaponList.SelectedIndex)) And &H2) And &H2)
        WeaponSellable.Checked = CBool((Not CInt(Weapon(42, WeaponList.SelectedIndex)) And &H1) And &H1)

        ' Bytes 40 and 41 use the same inverted test on bits &H1 through &H80 of each byte.
        WeaponPropMP.Checked = CBool((Not CInt(Weapon(40, WeaponList.SelectedIndex)) And &H1) And &H1) : WeaponProp0002.Checked = CBool((Not CInt(Weapon(40, WeaponList.SelectedIndex)) And &H2) And &H2)
        WeaponPropUnused1.Checked = CBool((Not CInt(Weapon(40, WeaponList.SelectedIndex)) And &H4) And &H4) : WeaponPropUnused2.Checked = CBool((Not CInt(Weapon(40, WeaponList.SelectedIndex)) And &H8) And &H8)
        WeaponPropDrain.Checked = CBool((Not CInt(Weapon(40, WeaponList.SelectedIndex)) And &H10) And &H10) : WeaponPropDrainMP.Checked = CBool((Not CInt(Weapon(40, WeaponList.SelectedIndex)) And &H20) And &H20)
        WeaponPropBBeam.Checked = CBool((Not CInt(Weapon(40, WeaponList.SelectedIndex)) And &H40) And &H40) : WeaponPropIgnoreStat.Checked = CBool((Not CInt(Weapon(40, WeaponList.SelectedIndex)) And &H80) And &H80)
        WeaponPropMiss.Checked = CBool((Not CInt(Weapon(41, WeaponList.SelectedIndex)) And &H1) And &H1) : WeaponPropReflect.Checked = CBool((Not CInt(Weapon(41, WeaponList.SelectedIndex)) And &H2) And &H2)
        WeaponPropDefIgnore.Checked = CBool((Not CInt(Weapon(41, WeaponList.SelectedIndex)) And &H4) And &H4) : WeaponPropNoReTarget.Checked = CBool((Not CInt(Weapon(41, WeaponList.SelectedIndex)) And &H8) And &H8)
        WeaponPropUnused3.Checked = CBool((Not CInt(Weapon(41, WeaponList.SelectedIndex)) And &H10) And &H10) : WeaponPropCritical.Checked = CBool((Not CInt(Weapon(41, WeaponList.SelectedIndex)) And &H20) And &H20)
        WeaponPropUnused4.Checked = CBool((Not CInt(Weapon(41, WeaponList.SelectedIndex)) And &H40) And &H40) : WeaponPropUnused5.Checked = CBool((Not CInt(Weapon(41, WeaponList.SelectedIndex)) And &H80) And &H80)

        ' WeaponDesc is indexed by the same weapon number as the second dimension of Weapon.
        Label7.Text = WeaponDesc(WeaponList.SelectedIndex)
        Label47.Text = "Weapon ID:  " & WeaponList.SelectedIndex
    End Sub

    Private Sub WeaponTarget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponTargetEnable.Click, WeaponTargetEnemies.Click, WeaponTargetMultiple.Click, WeaponTargetToggle.Click, WeaponTargetOneRow.Click, WeaponTargetRange.Click, WeaponTargetAllRows.Click, WeaponTargetRandom.Click
        ' All eight target boxes share this handler. Each box's AccessibleDescription names its
        ' bit in byte 0 and must agree with the mask the loader tests for it. SetFlag's result for
        ' the new Checked state replaces the byte. sender is late-bound, so these members are
        ' resolved at run time.
        Weapon(0, WeaponList.SelectedIndex) = SetFlag(Weapon(0, WeaponList.SelectedIndex), sender.accessibledescription, sender.checked)
    End Sub

    Private Sub WeaponDamage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponDamage.SelectedIndexChanged
        ' Writes only on a user change, while the control is focused, and never for the last item.
        ' Choosing the fallback entry therefore leaves byte 2 as it was.
        If WeaponDamage.Focused And WeaponDamage.SelectedIndex < WeaponDamage.Items.Count - 1 Then Weapon(2, WeaponList.SelectedIndex) = Val("&H" & WeaponDamage.Items(WeaponDamage.SelectedIndex).ToString.Substring(0, 2))
    End Sub

    Private Sub WeaponAttack_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponAttack.Validated
        ' Val reads the leading number and yields 0 for non-numeric text. CByte rounds and throws
        ' OverflowException outside 0 to 255, for example for 300.
        Weapon(4, WeaponList.SelectedIndex) = CByte(Val(WeaponAttack.Text))
    End Sub

    Private Sub WeaponStatusAttack_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponStatusAttack.SelectedIndexChanged
        If WeaponStatusAttack.Focused = False Then Exit Sub
        ' Indexes 0 to 31 are stored as is, and any later item is stored as 255.
        If WeaponStatusAttack.SelectedIndex < 32 Then Weapon(5, WeaponList.SelectedIndex) = WeaponStatusAttack.SelectedIndex Else Weapon(5, WeaponList.SelectedIndex) = 255
    End Sub

    Private Sub WeaponMateriaGrowth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponMateriaGrowth.SelectedIndexChanged
        ' The selected index is stored unchanged, so the list's item order defines the byte values
        ' 0 to 3 that the loader accepts.
        If WeaponMateriaGrowth.Focused Then Weapon(6, WeaponList.SelectedIndex) = CByte(WeaponMateriaGrowth.SelectedIndex)
    End Sub

    Private Sub WeaponCritHit_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponCritHit.Validated
        ' Same parse and range rule as WeaponAttack_Validated, here for byte 7.
        Weapon(7, WeaponList.SelectedIndex) = CByte(Val(WeaponCritHit.Text))
    End Sub

    Private Sub WeaponHit_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponHit.Validated
        ' Same parse and range rule again, for byte 8.
        Weapon(8, WeaponList.SelectedIndex) = CByte(Val(WeaponHit.Text))
    End Sub

    Private Sub WeaponModel_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponModel.Validated
        ' The text must have at least six characters, or Substring throws
        ' ArgumentOutOfRangeException. Non-hex pairs give 0 through Val. As shown, the first pair
        ' is byte 11 and the last byte 9.
        Weapon(9, WeaponList.SelectedIndex) = CByte(Val("&H" & WeaponModel.Text.Substring(4, 2)))
        Weapon(10, WeaponList.SelectedIndex) = CByte(Val("&H" & WeaponModel.Text.Substring(2, 2)))
        Weapon(11, WeaponList.SelectedIndex) = CByte(Val("&H" & WeaponModel.Text.Substring(0, 2)))
    End Sub

    Private Sub WeaponEquip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponEquipCloud.Click, WeaponEquipBarret.Click, WeaponEquipTifa.Click, WeaponEquipAeris.Click, WeaponEquipRed.Click, WeaponEquipYuffie.Click, WeaponEquipCait.Click, WeaponEquipVincent.Click, WeaponEquipCid.Click, WeaponEquipYoungCloud.Click, WeaponEquipSephiroth.Click
        ' Reverses the loader's mapping: the description's bit number selects byte 14 plus number
        ' >> 3 and the bit number And 7. For example, 10 sets or clears mask 4 of byte 15.
        Weapon(14 + (Val(sender.accessibledescription) >> 3), WeaponList.SelectedIndex) = SetFlag(Weapon(14 + (Val(sender.accessibledescription) >> 3), WeaponList.SelectedIndex), Val(sender.accessibledescription) And 7, sender.checked)
    End Sub

    Private Sub WeaponElem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponElemFire.Click, WeaponElemIce.Click, WeaponElemBolt.Click, WeaponElemEarth.Click, WeaponElemPoison.Click, WeaponElemGravity.Click, WeaponElemWater.Click, WeaponElemWind.Click, WeaponElemHoly.Click, WeaponElemHealth.Click, WeaponElemCut.Click, WeaponElemHit.Click, WeaponElemPunch.Click, WeaponElemShoot.Click, WeaponElemShout.Click, WeaponElemHidden.Click
        ' Descriptions 0 to 7 address byte 16, and 8 to 15 address byte 17. For example, 13 sets
        ' or clears mask &H20 of byte 17.
        Weapon(16 + (Val(sender.accessibledescription) >> 3), WeaponList.SelectedIndex) = SetFlag(Weapon(16 + (Val(sender.accessibledescription) >> 3), WeaponList.SelectedIndex), Val(sender.accessibledescription) And 7, sender.checked)
    End Sub

    Private Sub WeaponStat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponStat1.SelectedIndexChanged, WeaponStat2.SelectedIndexChanged, WeaponStat3.SelectedIndexChanged, WeaponStat4.SelectedIndexChanged
        ' Each stat box's AccessibleDescription is its offset 0 to 3 from byte 20. The last item
        ' stands for 255, matching the loader's clamp.
        If sender.focused Then
            If sender.selectedindex < sender.items.count - 1 Then
                Weapon(20 + Val(sender.accessibledescription), WeaponList.SelectedIndex) = CByte(sender.selectedindex)
            Else
                Weapon(20 + Val(sender.accessibledescription), WeaponList.SelectedIndex) = 255
            End If
        End If
    End Sub

    Private Sub WeaponStatInc_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponStatInc1.Validated, WeaponStatInc2.Validated, WeaponStatInc3.Validated, WeaponStatInc4.Validated
        ' The byte offset comes from the last character of the control's name rather than from
        ' AccessibleDescription: WeaponStatInc1 gives 23 + 1 = 24, and WeaponStatInc4 gives 27.
        ' The value is assigned without the CByte used elsewhere, so its conversion follows
        ' Weapon's element type.
        Weapon(23 + Val(sender.name.chars(sender.name.length - 1)), WeaponList.SelectedIndex) = Val(sender.text)
    End Sub

End Class
