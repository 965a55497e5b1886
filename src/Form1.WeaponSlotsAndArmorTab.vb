' Edits the weapon and armor records held in the two-dimensional Weapon and Armor arrays, where
' the first index is a byte offset within a record and the second is the item selected in
' WeaponList or ArmorList. ArmorList_SelectedIndexChanged decodes every field of the chosen armor
' into the tab's controls. The remaining handlers write single edits back into the same arrays at
' the same selected index, using each control's AccessibleDescription or the last digit of its
' name to pick the byte and bit. Combo box handlers ignore changes made while the loader fills
' them, because they act only when focused.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub WeaponMateriaPicture_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles WeaponMateria0.Click, WeaponMateria1.Click, _
        WeaponMateria2.Click, WeaponMateria3.Click, WeaponMateria4.Click, _
        WeaponMateria5.Click, WeaponMateria6.Click, WeaponMateria7.Click

        ' Each click advances the slot's value kept in AccessibleDescription, wrapping with And 7
        ' and skipping 4, so it cycles 0,1,2,3,5,6,7,0; from 3 the sum is 4 and becomes 5, and
        ' from 7 it gives 8 And 7 = 0.
        Dim current As Integer = (Val(sender.AccessibleDescription) + 1) And 7
        If current = 4 Then
            current = current + 1
        End If

        ' The value is stored back on the control so the next click continues from it, and it also
        ' picks the image from MateriaLinks.
        sender.AccessibleDescription = current
        ' Only an empty slot, value 0, keeps the sunken Fixed3D border.
        If current > 0 Then
            sender.BorderStyle = BorderStyle.None
        Else
            sender.BorderStyle = BorderStyle.Fixed3D
        End If
        sender.Image = MateriaLinks.Images(current)
        ' The slot number is the last character of the control's name, so WeaponMateria3 writes
        ' byte 31; names must keep ending in their single slot digit for this offset to hold.
        Weapon(28 + Val(sender.name.chars(sender.name.ToString.Length - 1)), _
               WeaponList.SelectedIndex) = Val(sender.accessibledescription)
    End Sub

    Private Sub WeaponSoundHit_Validated(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles WeaponSoundHit.Validated
        ' Prefixing "&H" makes Val read the text as hexadecimal, so "1A" stores 26.
        Weapon(36, WeaponList.SelectedIndex) = Val("&H" & WeaponSoundHit.Text)
    End Sub

    Private Sub WeaponSoundCritical_Validated(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles WeaponSoundCritical.Validated
        Weapon(37, WeaponList.SelectedIndex) = _
            Val("&H" & WeaponSoundCritical.Text)
    End Sub

    Private Sub WeaponSoundMiss_Validated(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles WeaponSoundMiss.Validated
        Weapon(38, WeaponList.SelectedIndex) = Val("&H" & WeaponSoundMiss.Text)
    End Sub

    Private Sub WeaponAttackTex_Validated(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles WeaponAttackTex.Validated
        Weapon(39, WeaponList.SelectedIndex) = Val("&H" & WeaponAttackTex.Text)
    End Sub

    Private Sub WeaponProp_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles WeaponPropMP.Click, WeaponProp0002.Click, WeaponPropUnused1.Click, WeaponPropUnused2.Click, WeaponPropDrain.Click, WeaponPropDrainMP.Click, WeaponPropBBeam.Click, WeaponPropIgnoreStat.Click, WeaponPropMiss.Click, WeaponPropReflect.Click, WeaponPropDefIgnore.Click, WeaponPropNoReTarget.Click, WeaponPropUnused3.Click, WeaponPropCritical.Click, WeaponPropUnused4.Click, WeaponPropUnused5.Click

        ' AccessibleDescription holds a bit number from 0 to 15: shifting right by 3 picks byte 40
        ' or 41 and And 7 picks the bit within it, so 13 means byte 41, bit 5. The byte is read,
        ' passed through SetFlag with the negated checkbox state, and written back.
        Weapon(40 + (Val(sender.accessibledescription) >> 3), _
               WeaponList.SelectedIndex) = _
            SetFlag(Weapon(40 + (Val(sender.accessibledescription) >> 3), _
                           WeaponList.SelectedIndex), _
                    Val(sender.accessibledescription) And 7, _
                    Not sender.checked)
    End Sub

    Private Sub WeaponUse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WeaponSellable.Click, WeaponUseBattle.Click, WeaponUseItem.Click
        ' Here the description is the bit number itself within byte 42. As with the property
        ' flags, the state passed to SetFlag is the inverse of the checkbox.
        Weapon(42, WeaponList.SelectedIndex) = _
            SetFlag(Weapon(42, WeaponList.SelectedIndex), _
                    Val(sender.accessibledescription), Not sender.checked)
    End Sub

    Private Sub ArmorList_SelectedIndexChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles ArmorList.SelectedIndexChanged

        ' FormLoaded acts as a flag, so selection changes made before the form is filled are
        ' ignored.
        If Not FormLoaded.Checked Then
            Exit Sub
        End If

        ' Checking None and then unchecking it clears every radio button in the group, so a byte 1
        ' value other than 0, 1, 2 or 255 leaves none of them selected.
        ArmorElemDefNone.Checked = True
        ArmorElemDefNone.Checked = False


        Select Case Armor(1, ArmorList.SelectedIndex)
            Case 0
                ArmorElemDefAbsorb.Checked = True
            Case 1
                ArmorElemDefNullify.Checked = True
            Case 2
                ArmorElemDefHalve.Checked = True
            Case 255
                ArmorElemDefNone.Checked = True
        End Select

        ArmorDefense.Text = Armor(2, ArmorList.SelectedIndex)
        ArmorMDefense.Text = Armor(3, ArmorList.SelectedIndex)
        ArmorDefenseMiss.Text = Armor(4, ArmorList.SelectedIndex)
        ArmorMDefenseMiss.Text = Armor(5, ArmorList.SelectedIndex)
        ' Out-of-range values are clamped to the last list entry: byte 6 holding 255 selects the
        ' final item, which ArmorStatusDef_SelectedIndexChanged maps back to 255.
        ArmorStatusDef.SelectedIndex = _
            Math.Min(Armor(6, ArmorList.SelectedIndex), ArmorStatusDef.Items.Count - 1)

        ' Each of the eight slots reads bytes 9 to 16. A value of 8 or more only resets the border
        ' and keeps the image and description left by the previous armor. Unlike the click cycle,
        ' this path can show value 4.
        ArmorMateria0.BorderStyle = BorderStyle.Fixed3D
        If Armor(9, ArmorList.SelectedIndex) < 8 Then
            If Armor(9, ArmorList.SelectedIndex) > 0 Then
                ArmorMateria0.BorderStyle = BorderStyle.None
            End If
            ArmorMateria0.AccessibleDescription = _
                Armor(9, ArmorList.SelectedIndex)
            ArmorMateria0.Image = MateriaLinks.Images(Armor(9, ArmorList.SelectedIndex))
        End If
        ArmorMateria1.BorderStyle = BorderStyle.Fixed3D
        If Armor(10, ArmorList.SelectedIndex) < 8 Then
            If Armor(10, ArmorList.SelectedIndex) > 0 Then
                ArmorMateria1.BorderStyle = BorderStyle.None
            End If
            ArmorMateria1.AccessibleDescription = Armor(10, ArmorList.SelectedIndex)
            ArmorMateria1.Image = MateriaLinks.Images(Armor(10, ArmorList.SelectedIndex))
        End If
        ArmorMateria2.BorderStyle = BorderStyle.Fixed3D
        If Armor(11, ArmorList.SelectedIndex) < 8 Then
            If Armor(11, ArmorList.SelectedIndex) > 0 Then
                ArmorMateria2.BorderStyle = BorderStyle.None
            End If
            ArmorMateria2.AccessibleDescription = Armor(11, ArmorList.SelectedIndex)
            ArmorMateria2.Image = MateriaLinks.Images(Armor(11, ArmorList.SelectedIndex))
        End If
        ArmorMateria3.BorderStyle = BorderStyle.Fixed3D
        If Armor(12, ArmorList.SelectedIndex) < 8 Then
            If Armor(12, ArmorList.SelectedIndex) > 0 Then
                ArmorMateria3.BorderStyle = BorderStyle.None
            End If
            ArmorMateria3.AccessibleDescription = Armor(12, ArmorList.SelectedIndex)
            ArmorMateria3.Image = MateriaLinks.Images(Armor(12, ArmorList.SelectedIndex))
        End If
        ArmorMateria4.BorderStyle = BorderStyle.Fixed3D
        If Armor(13, ArmorList.SelectedIndex) < 8 Then
            If Armor(13, ArmorList.SelectedIndex) > 0 Then
                ArmorMateria4.BorderStyle = BorderStyle.None
            End If
            ArmorMateria4.AccessibleDescription = Armor(13, ArmorList.SelectedIndex)
            ArmorMateria4.Image = MateriaLinks.Images(Armor(13, ArmorList.SelectedIndex))
        End If
        ArmorMateria5.BorderStyle = BorderStyle.Fixed3D
        If Armor(14, ArmorList.SelectedIndex) < 8 Then
            If Armor(14, ArmorList.SelectedIndex) > 0 Then
                ArmorMateria5.BorderStyle = BorderStyle.None
            End If
            ArmorMateria5.AccessibleDescription = Armor(14, ArmorList.SelectedIndex)
            ArmorMateria5.Image = MateriaLinks.Images(Armor(14, ArmorList.SelectedIndex))
        End If
        ArmorMateria6.BorderStyle = BorderStyle.Fixed3D
        If Armor(15, ArmorList.SelectedIndex) < 8 Then
            If Armor(15, ArmorList.SelectedIndex) > 0 Then
                ArmorMateria6.BorderStyle = BorderStyle.None
            End If
            ArmorMateria6.AccessibleDescription = Armor(15, ArmorList.SelectedIndex)
            ArmorMateria6.Image = MateriaLinks.Images(Armor(15, ArmorList.SelectedIndex))
        End If
        ArmorMateria7.BorderStyle = BorderStyle.Fixed3D
        If Armor(16, ArmorList.SelectedIndex) < 8 Then
            If Armor(16, ArmorList.SelectedIndex) > 0 Then
                ArmorMateria7.BorderStyle = BorderStyle.None
            End If
            ArmorMateria7.AccessibleDescription = Armor(16, ArmorList.SelectedIndex)
            ArmorMateria7.Image = MateriaLinks.Images(Armor(16, ArmorList.SelectedIndex))
        End If

        ' Growth values of 4 or more fall back to the first entry.
        ArmorMateriaGrowth.SelectedIndex = 0
        If Armor(17, ArmorList.SelectedIndex) < 4 Then
            ArmorMateriaGrowth.SelectedIndex = _
                Armor(17, ArmorList.SelectedIndex)
        End If

        ' Byte 18 holds one equip bit per character, lowest bit first, so a value of 5 checks
        ' Cloud and Tifa.
        ArmorEquipCloud.Checked = _
            (Armor(18, ArmorList.SelectedIndex) And 1) <> 0
        ArmorEquipBarret.Checked = _
            (Armor(18, ArmorList.SelectedIndex) And 2) <> 0
        ArmorEquipTifa.Checked = _
            (Armor(18, ArmorList.SelectedIndex) And 4) <> 0
        ArmorEquipAeris.Checked = _
            (Armor(18, ArmorList.SelectedIndex) And 8) <> 0
        ArmorEquipRed.Checked = _
            (Armor(18, ArmorList.SelectedIndex) And 16) <> 0
        ArmorEquipYuffie.Checked = _
            (Armor(18, ArmorList.SelectedIndex) And 32) <> 0
        ArmorEquipCait.Checked = _
            (Armor(18, ArmorList.SelectedIndex) And 64) <> 0
        ArmorEquipVincent.Checked = _
            (Armor(18, ArmorList.SelectedIndex) And 128) <> 0

        ' Only the low three bits of byte 19 are shown.
        ArmorEquipCid.Checked = _
            (Armor(19, ArmorList.SelectedIndex) And 1) <> 0
        ArmorEquipYoungCloud.Checked = _
            (Armor(19, ArmorList.SelectedIndex) And 2) <> 0
        ArmorEquipSephiroth.Checked = _
            (Armor(19, ArmorList.SelectedIndex) And 4) <> 0

        ' Bytes 20 and 21 form a 16-bit element mask, with bit n of the mask held in byte 20 + (n
        ' >> 3), matching the decoding in ArmorElem_Click.
        ArmorElemFire.Checked = _
            (Armor(20, ArmorList.SelectedIndex) And 1) <> 0
        ArmorElemIce.Checked = _
            (Armor(20, ArmorList.SelectedIndex) And 2) <> 0
        ArmorElemBolt.Checked = _
            (Armor(20, ArmorList.SelectedIndex) And 4) <> 0
        ArmorElemEarth.Checked = _
            (Armor(20, ArmorList.SelectedIndex) And 8) <> 0
        ArmorElemPoison.Checked = _
            (Armor(20, ArmorList.SelectedIndex) And 16) <> 0
        ArmorElemGravity.Checked = _
            (Armor(20, ArmorList.SelectedIndex) And 32) <> 0
        ArmorElemWater.Checked = _
            (Armor(20, ArmorList.SelectedIndex) And 64) <> 0
        ArmorElemWind.Checked = _
            (Armor(20, ArmorList.SelectedIndex) And 128) <> 0

        ArmorElemHoly.Checked = (Armor(21, ArmorList.SelectedIndex) And 1) <> 0
        ArmorElemHealth.Checked = _
            (Armor(21, ArmorList.SelectedIndex) And 2) <> 0
        ArmorElemCut.Checked = (Armor(21, ArmorList.SelectedIndex) And 4) <> 0
        ArmorElemHit.Checked = (Armor(21, ArmorList.SelectedIndex) And 8) <> 0
        ArmorElemPunch.Checked = _
            (Armor(21, ArmorList.SelectedIndex) And 16) <> 0
        ArmorElemShoot.Checked = _
            (Armor(21, ArmorList.SelectedIndex) And 32) <> 0
        ArmorElemShout.Checked = _
            (Armor(21, ArmorList.SelectedIndex) And 64) <> 0
        ArmorElemHidden.Checked = _
            (Armor(21, ArmorList.SelectedIndex) And 128) <> 0

        ' Bytes 24 to 27 select the stat for each bonus, and bytes 28 to 31 below hold the
        ' matching amounts; both use the same clamping to the last item as the status list.
        ArmorStat1.SelectedIndex = _
            Math.Min(Armor(24, ArmorList.SelectedIndex), ArmorStat1.Items.Count - 1)
        ArmorStat2.SelectedIndex = _
            Math.Min(Armor(25, ArmorList.SelectedIndex), ArmorStat2.Items.Count - 1)
        ArmorStat3.SelectedIndex = _
            Math.Min(Armor(26, ArmorList.SelectedIndex), ArmorStat3.Items.Count - 1)
        ArmorStat4.SelectedIndex = _
            Math.Min(Armor(27, ArmorList.SelectedIndex), ArmorStat4.Items.Count - 1)

        ArmorStatInc0.Text = Armor(28, ArmorList.SelectedIndex)
        ArmorStatInc1.Text = Armor(29, ArmorList.SelectedIndex)
        ArmorStatInc2.Text = Armor(30, ArmorList.SelectedIndex)
        ArmorStatInc3.Text = Armor(31, ArmorList.SelectedIndex)

        ' Use flags are stored inverted, so a box is checked when its bit is clear: byte 32 = 5
        ' leaves Item and Shops unchecked and Battle checked.
        ArmorUseItem.Checked = (Not (Armor(32, ArmorList.SelectedIndex) And 4) And 4) <> 0
        ArmorUseBattle.Checked = (Not (Armor(32, ArmorList.SelectedIndex) And 2) And 2) <> 0
        ArmorUseShops.Checked = (Not (Armor(32, ArmorList.SelectedIndex) And 1) And 1) <> 0

        ' ArmorDesc is indexed by the same selected index as the Armor array.
        Label9.Text = ArmorDesc(ArmorList.SelectedIndex)
        Label66.Text = "Armor ID:  " & ArmorList.SelectedIndex
    End Sub

    Private Sub ArmorElemDef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmorElemDefAbsorb.Click, ArmorElemDefNullify.Click, ArmorElemDefHalve.Click, ArmorElemDefNone.Click

        ' The loader maps byte 1 values 0, 1, 2 and 255 to these four buttons, so each button's
        ' description must hold its matching value.
        Armor(1, ArmorList.SelectedIndex) = Val(sender.accessibledescription)
    End Sub

    Private Sub ArmorDefense_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmorDefense.Validated
        ' Val stops at the first character it cannot read as a number, so non-numeric text stores
        ' 0.
        Armor(2, ArmorList.SelectedIndex) = Val(ArmorDefense.Text)
    End Sub

    Private Sub ArmorMDefense_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmorMDefense.Validated
        Armor(3, ArmorList.SelectedIndex) = Val(ArmorMDefense.Text)
    End Sub

    Private Sub ArmorDefenseMiss_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmorDefenseMiss.Validated
        Armor(4, ArmorList.SelectedIndex) = Val(ArmorDefenseMiss.Text)
    End Sub

    Private Sub ArmorMDefenseMiss_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmorMDefenseMiss.Validated
        Armor(5, ArmorList.SelectedIndex) = Val(ArmorMDefenseMiss.Text)
    End Sub

    Private Sub ArmorStatusDef_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmorStatusDef.SelectedIndexChanged
        ' The focus check skips changes made by the loader. Without it, a loaded value such as
        ' 200, clamped to the last item, would be rewritten as 255.
        If Not ArmorStatusDef.Focused Then
            Exit Sub
        End If
        ' The last list entry stands for 255 rather than its own index.
        If ArmorStatusDef.SelectedIndex < ArmorStatusDef.Items.Count - 1 Then
            Armor(6, ArmorList.SelectedIndex) = ArmorStatusDef.SelectedIndex
        Else
            Armor(6, ArmorList.SelectedIndex) = 255
        End If
    End Sub

    Private Sub ArmorMateriaPicture_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles ArmorMateria0.Click, ArmorMateria1.Click, _
        ArmorMateria2.Click, ArmorMateria3.Click, ArmorMateria4.Click, _
        ArmorMateria5.Click, ArmorMateria6.Click, ArmorMateria7.Click

        ' Same 0,1,2,3,5,6,7 cycle as the weapon slots, writing Armor bytes 9 to 16 selected by
        ' the last digit of the control name.
        Dim current As Integer = (Val(sender.AccessibleDescription) + 1) And 7
        If current = 4 Then
            current = current + 1
        End If

        sender.AccessibleDescription = current
        If current > 0 Then
            sender.BorderStyle = BorderStyle.None
        Else
            sender.BorderStyle = BorderStyle.Fixed3D
        End If
        sender.Image = MateriaLinks.Images(current)
        Armor(9 + Val(sender.name.chars(sender.name.ToString.Length - 1)), _
               ArmorList.SelectedIndex) = Val(sender.accessibledescription)
    End Sub

    Private Sub ArmorMateriaGrowth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmorMateriaGrowth.SelectedIndexChanged
        ' Only user changes are saved, for the same reason as in the status handler.
        If Not ArmorMateriaGrowth.Focused Then
            Exit Sub
        End If
        Armor(17, ArmorList.SelectedIndex) = ArmorMateriaGrowth.SelectedIndex
    End Sub

    Private Sub ArmorEquip_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles ArmorEquipCloud.Click, ArmorEquipBarret.Click, ArmorEquipTifa.Click, ArmorEquipAeris.Click, ArmorEquipRed.Click, ArmorEquipYuffie.Click, ArmorEquipCait.Click, ArmorEquipVincent.Click, ArmorEquipCid.Click, ArmorEquipYoungCloud.Click, ArmorEquipSephiroth.Click

        ' The description is a bit number: values 0 to 7 go to byte 18 and 8 to 10 to byte 19, so
        ' 9 means byte 19, bit 1. Unlike the weapon and use flags, the checkbox state is passed to
        ' SetFlag uninverted.
        Armor(18 + (Val(sender.accessibledescription) >> 3), _
               ArmorList.SelectedIndex) = _
            SetFlag(Armor(18 + (Val(sender.accessibledescription) >> 3), _
                           ArmorList.SelectedIndex), _
                    Val(sender.accessibledescription) And 7, _
                    sender.checked)
    End Sub

    Private Sub ArmorElem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles ArmorElemFire.Click, ArmorElemIce.Click, _
        ArmorElemBolt.Click, ArmorElemEarth.Click, ArmorElemPoison.Click, _
        ArmorElemGravity.Click, ArmorElemWater.Click, ArmorElemWind.Click, _
        ArmorElemHoly.Click, ArmorElemHealth.Click, ArmorElemCut.Click, _
        ArmorElemHit.Click, ArmorElemPunch.Click, ArmorElemShoot.Click, _
        ArmorElemShout.Click, ArmorElemHidden.Click

        ' Same bit-number decoding over bytes 20 and 21, so description 12 is byte 21, bit 4,
        ' matching the order the loader reads them in.
        Armor(20 + (Val(sender.accessibledescription) >> 3), _
               ArmorList.SelectedIndex) = _
            SetFlag(Armor(20 + (Val(sender.accessibledescription) >> 3), _
                           ArmorList.SelectedIndex), _
                    Val(sender.accessibledescription) And 7, _
                    sender.checked)
    End Sub

    Private Sub ArmorStat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmorStat1.SelectedIndexChanged, ArmorStat2.SelectedIndexChanged, ArmorStat3.SelectedIndexChanged, ArmorStat4.SelectedIndexChanged
        ' Late binding reads the sender's focus, index and item count, so all four stat lists
        ' share this handler. Each list's AccessibleDescription, 0 to 3, is added to 24 to pick
        ' its byte.
        If sender.focused Then
            If sender.selectedindex < sender.items.count - 1 Then
                Armor(24 + sender.accessibledescription, _
                        ArmorList.SelectedIndex) = _
                    sender.selectedindex
            Else
                ' As in the loader's clamping, the final entry is stored as 255.
                Armor(24 + sender.accessibledescription, _
                        ArmorList.SelectedIndex) = 255
            End If
        End If
    End Sub

    Private Sub ArmorStatInc_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmorStatInc0.Validated, ArmorStatInc1.Validated, ArmorStatInc2.Validated, ArmorStatInc3.Validated
        ' The last digit of the box's name picks byte 28 to 31, so ArmorStatInc2 writes byte 30.
        Armor(28 + Val(sender.name.chars(sender.name.length - 1)), ArmorList.SelectedIndex) = Val(sender.text)
    End Sub

    Private Sub ArmorUse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmorUseItem.Click, ArmorUseBattle.Click, ArmorUseShops.Click
        ' Byte 32 keeps the inverted sense used when loading, so checking a box passes a false
        ' state to SetFlag for that bit.
        Armor(32, ArmorList.SelectedIndex) = _
            SetFlag(Armor(32, ArmorList.SelectedIndex), _
                    Val(sender.accessibledescription), Not sender.checked)
    End Sub

End Class
