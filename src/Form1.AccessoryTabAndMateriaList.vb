' Edits accessory and materia records held in the two-dimensional arrays Accessory and Materia,
' which are indexed as (field, record). Selecting an entry in AccessoryList or MateriaList copies
' that record's fields into the controls, unpacking bit flags and 255 "empty" values. Each edit
' handler writes one field back into the record at the list's current SelectedIndex. The
' write-back handlers rely on each control's AccessibleDescription, which holds a field offset,
' bit number or code, or on control names ending in a digit. Option Strict Off lets handlers use
' late-bound calls on sender and turns masked integers into Booleans.
Option Strict Off

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Record fields read here: 0 and 1 are stat choices, 2 and 3 their increments, 4 the elemental
    ''' defense mode, 5 the special effect, 6 and 7 element bits, 8 to 11 status bits, 12 and 13
    ''' equip bits, 14 inverted use flags.
    ''' </summary>
    Private Sub AccessoryList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccessoryList.SelectedIndexChanged
        ' Skips the load until FormLoaded is checked, because selection changes can fire before
        ' the arrays and controls are ready.
        If FormLoaded.Checked = False Then Exit Sub

        ' Math.Min clamps stored values beyond the list to its last item. For example, 255 with 20
        ' items selects index 19, and AccessoryStat_SelectedIndexChanged writes the last item back
        ' as &HFF.
        AccessoryStat0.SelectedIndex = Math.Min(Accessory(0, AccessoryList.SelectedIndex), AccessoryStat0.Items.Count - 1)
        AccessoryStat1.SelectedIndex = Math.Min(Accessory(1, AccessoryList.SelectedIndex), AccessoryStat1.Items.Count - 1)
        AccessoryStatInc0.Text = Accessory(2, AccessoryList.SelectedIndex)
        AccessoryStatInc1.Text = Accessory(3, AccessoryList.SelectedIndex)

        '''LOAD DEFENSE'''
        AccessoryElemDefAbsorb.Checked = True
        ' Checking and then unchecking Absorb clears any previous choice in this group before the
        ' Select Case picks one. A value matching no case leaves no option checked.
        AccessoryElemDefAbsorb.Checked = False
        ' These codes must match the AccessibleDescription values that AccessoryElemDef_Click
        ' stores back into field 4.
        Select Case Accessory(4, AccessoryList.SelectedIndex)
            Case 0 : AccessoryElemDefAbsorb.Checked = True
            Case 1 : AccessoryElemDefNullify.Checked = True
            Case 2 : AccessoryElemDefHalve.Checked = True
            Case 255 : AccessoryElemDefNone.Checked = True
        End Select

        ' This uses the same clamp as the stat lists, so an out-of-range special value shows as
        ' the last item and is saved as &HFF.
        AccessorySpecial.SelectedIndex = Math.Min(Accessory(5, AccessoryList.SelectedIndex), AccessorySpecial.Items.Count - 1)

        '''LOAD ELEMENTS'''
        AccessoryElemFire.Checked = Accessory(6, AccessoryList.SelectedIndex) And 1
        ' Any nonzero masked result checks the box. Field 6 holds eight elements in bits 0 to 7,
        ' and field 7 holds the next eight. For example, field 6 = 5 checks Fire and Bolt only.
        AccessoryElemIce.Checked = Accessory(6, AccessoryList.SelectedIndex) And 2
        AccessoryElemBolt.Checked = Accessory(6, AccessoryList.SelectedIndex) And 4
        AccessoryElemEarth.Checked = Accessory(6, AccessoryList.SelectedIndex) And 8
        AccessoryElemPoison.Checked = Accessory(6, AccessoryList.SelectedIndex) And 16
        AccessoryElemGravity.Checked = Accessory(6, AccessoryList.SelectedIndex) And 32
        AccessoryElemWater.Checked = Accessory(6, AccessoryList.SelectedIndex) And 64
        AccessoryElemWind.Checked = Accessory(6, AccessoryList.SelectedIndex) And 128

        AccessoryElemHoly.Checked = Accessory(7, AccessoryList.SelectedIndex) And 1
        AccessoryElemHealth.Checked = Accessory(7, AccessoryList.SelectedIndex) And 2
        AccessoryElemCut.Checked = Accessory(7, AccessoryList.SelectedIndex) And 4
        AccessoryElemHit.Checked = Accessory(7, AccessoryList.SelectedIndex) And 8
        AccessoryElemPunch.Checked = Accessory(7, AccessoryList.SelectedIndex) And 16
        AccessoryElemShoot.Checked = Accessory(7, AccessoryList.SelectedIndex) And 32
        AccessoryElemShout.Checked = Accessory(7, AccessoryList.SelectedIndex) And 64
        AccessoryElemHidden.Checked = Accessory(7, AccessoryList.SelectedIndex) And 128

        ' Status flags span fields 8 to 11, eight bits each, 32 flags in total.
        ' AccessoryStatus_Click addresses them by a single bit number from 0 to 31.
        AccessoryStatusDeath.Checked = Accessory(8, AccessoryList.SelectedIndex) And 1
        AccessoryStatusNearDeath.Checked = Accessory(8, AccessoryList.SelectedIndex) And 2
        AccessoryStatusSleep.Checked = Accessory(8, AccessoryList.SelectedIndex) And 4
        AccessoryStatusPoison.Checked = Accessory(8, AccessoryList.SelectedIndex) And 8
        AccessoryStatusSadness.Checked = Accessory(8, AccessoryList.SelectedIndex) And 16
        AccessoryStatusFury.Checked = Accessory(8, AccessoryList.SelectedIndex) And 32
        AccessoryStatusConfusion.Checked = Accessory(8, AccessoryList.SelectedIndex) And 64
        AccessoryStatusSilence.Checked = Accessory(8, AccessoryList.SelectedIndex) And 128
        AccessoryStatusHaste.Checked = Accessory(9, AccessoryList.SelectedIndex) And 1
        AccessoryStatusSlow.Checked = Accessory(9, AccessoryList.SelectedIndex) And 2
        AccessoryStatusStop.Checked = Accessory(9, AccessoryList.SelectedIndex) And 4
        AccessoryStatusFrog.Checked = Accessory(9, AccessoryList.SelectedIndex) And 8
        AccessoryStatusMini.Checked = Accessory(9, AccessoryList.SelectedIndex) And 16
        AccessoryStatusSlowNumb.Checked = Accessory(9, AccessoryList.SelectedIndex) And 32
        AccessoryStatusPetrify.Checked = Accessory(9, AccessoryList.SelectedIndex) And 64
        AccessoryStatusRegen.Checked = Accessory(9, AccessoryList.SelectedIndex) And 128
        AccessoryStatusBarrier.Checked = Accessory(10, AccessoryList.SelectedIndex) And 1
        AccessoryStatusMBarrier.Checked = Accessory(10, AccessoryList.SelectedIndex) And 2
        AccessoryStatusReflect.Checked = Accessory(10, AccessoryList.SelectedIndex) And 4
        AccessoryStatusDual.Checked = Accessory(10, AccessoryList.SelectedIndex) And 8
        AccessoryStatusShield.Checked = Accessory(10, AccessoryList.SelectedIndex) And 16
        AccessoryStatusDSentence.Checked = Accessory(10, AccessoryList.SelectedIndex) And 32
        AccessoryStatusManip.Checked = Accessory(10, AccessoryList.SelectedIndex) And 64
        AccessoryStatusBerserk.Checked = Accessory(10, AccessoryList.SelectedIndex) And 128
        AccessoryStatusPeerless.Checked = Accessory(11, AccessoryList.SelectedIndex) And 1
        AccessoryStatusParalysis.Checked = Accessory(11, AccessoryList.SelectedIndex) And 2
        AccessoryStatusDarkness.Checked = Accessory(11, AccessoryList.SelectedIndex) And 4
        AccessoryStatusDualDrain.Checked = Accessory(11, AccessoryList.SelectedIndex) And 8
        AccessoryStatusDeathForce.Checked = Accessory(11, AccessoryList.SelectedIndex) And 16
        AccessoryStatusResist.Checked = Accessory(11, AccessoryList.SelectedIndex) And 32
        AccessoryStatusLuckyGirl.Checked = Accessory(11, AccessoryList.SelectedIndex) And 64
        AccessoryStatusImprisoned.Checked = Accessory(11, AccessoryList.SelectedIndex) And 128

        '''LOAD EQUIP PERMS'''
        AccessoryEquipCloud.Checked = Accessory(12, AccessoryList.SelectedIndex) And 1
        ' Equip permissions use all eight bits of field 12 and bits 0 to 2 of field 13.
        AccessoryEquipBarret.Checked = Accessory(12, AccessoryList.SelectedIndex) And 2
        AccessoryEquipTifa.Checked = Accessory(12, AccessoryList.SelectedIndex) And 4
        AccessoryEquipAeris.Checked = Accessory(12, AccessoryList.SelectedIndex) And 8
        AccessoryEquipRed.Checked = Accessory(12, AccessoryList.SelectedIndex) And 16
        AccessoryEquipYuffie.Checked = Accessory(12, AccessoryList.SelectedIndex) And 32
        AccessoryEquipCait.Checked = Accessory(12, AccessoryList.SelectedIndex) And 64
        AccessoryEquipVincent.Checked = Accessory(12, AccessoryList.SelectedIndex) And 128
        AccessoryEquipCid.Checked = Accessory(13, AccessoryList.SelectedIndex) And 1
        AccessoryEquipYoungCloud.Checked = Accessory(13, AccessoryList.SelectedIndex) And 2
        AccessoryEquipSephiroth.Checked = Accessory(13, AccessoryList.SelectedIndex) And 4

        '''LOAD USE PERMS'''
        AccessoryUseItem.Checked = Not Accessory(14, AccessoryList.SelectedIndex) And 4
        ' Not binds tighter than And, so the box is checked when the bit is clear: field 14 stores
        ' restrictions. For example, field 14 = 2 leaves Battle unchecked and Item and Shops
        ' checked.
        AccessoryUseBattle.Checked = Not Accessory(14, AccessoryList.SelectedIndex) And 2
        AccessoryUseShops.Checked = Not Accessory(14, AccessoryList.SelectedIndex) And 1
        ' The label text is the record's description, looked up in AccessoryDesc with the same
        ' list index.
        Label10.Text = AccessoryDesc(AccessoryList.SelectedIndex)
        Label62.Text = "Accessory ID:  " & AccessoryList.SelectedIndex
    End Sub

    ''' <summary>
    ''' Shared by both stat lists. AccessibleDescription holds the field offset (0 or 1). The last
    ''' list item stands for "none" and is stored as &amp;HFF.
    ''' </summary>
    Private Sub AccessoryStat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccessoryStat0.SelectedIndexChanged, AccessoryStat1.SelectedIndexChanged
        ' Only user changes on a focused list are saved. The loader's programmatic SelectedIndex
        ' assignments would otherwise rewrite the record, turning a clamped value into &HFF.
        If Not sender.focused Then Exit Sub
        If sender.selectedindex < (sender.items.count - 1) Then
            Accessory(Val(sender.accessibledescription), AccessoryList.SelectedIndex) = sender.selectedindex
        Else
            Accessory(Val(sender.accessibledescription), AccessoryList.SelectedIndex) = &HFF
        End If

    End Sub

    Private Sub AccessoryStatInc_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccessoryStatInc0.Validated, AccessoryStatInc1.Validated
        ' The last character of the control name (0 or 1) plus 2 gives field 2 or 3. For example,
        ' AccessoryStatInc1 writes field 3. Val returns 0 for non-numeric text.
        Accessory(2 + Val(sender.name.ToString.Chars(sender.name.ToString.Length - 1)), AccessoryList.SelectedIndex) = Val(sender.text)
    End Sub

    Private Sub AccessoryElemDef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccessoryElemDefAbsorb.Click, AccessoryElemDefHalve.Click, AccessoryElemDefNone.Click, AccessoryElemDefNullify.Click
        ' AccessibleDescription holds the code 0, 1, 2 or 255, read back by the Select Case in
        ' AccessoryList_SelectedIndexChanged.
        Accessory(4, AccessoryList.SelectedIndex) = Val(sender.accessibledescription)
    End Sub

    Private Sub AccessorySpecial_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccessorySpecial.SelectedIndexChanged
        ' This focus guard works like the one in AccessoryStat_SelectedIndexChanged, so loading a
        ' record does not write field 5.
        If Not AccessorySpecial.Focused Then Exit Sub

        If AccessorySpecial.SelectedIndex < AccessorySpecial.Items.Count - 1 Then
            Accessory(5, AccessoryList.SelectedIndex) = AccessorySpecial.SelectedIndex
        Else
            Accessory(5, AccessoryList.SelectedIndex) = &HFF
        End If
    End Sub

    Private Sub AccessoryElem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccessoryElemFire.Click, AccessoryElemIce.Click, AccessoryElemBolt.Click, AccessoryElemEarth.Click, AccessoryElemPoison.Click, AccessoryElemGravity.Click, AccessoryElemWater.Click, AccessoryElemWind.Click, AccessoryElemHoly.Click, AccessoryElemHealth.Click, AccessoryElemCut.Click, AccessoryElemHit.Click, AccessoryElemPunch.Click, AccessoryElemShoot.Click, AccessoryElemShout.Click, AccessoryElemHidden.Click
        ' AccessibleDescription is a bit number across fields 6 and 7: shifting right by 3 picks
        ' the field and And 7 picks the bit. For example, 11 gives field 7, bit 3, the mask 8 the
        ' loader reads for Hit. SetFlag receives the current byte, the bit and the checked state,
        ' and its result replaces the byte.
        Accessory(6 + (Val(sender.accessibledescription) >> 3), AccessoryList.SelectedIndex) = SetFlag(Accessory(6 + (Val(sender.accessibledescription) >> 3), AccessoryList.SelectedIndex), Val(sender.accessibledescription) And 7, sender.checked)
    End Sub

    Private Sub AccessoryStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccessoryStatusDeath.Click, AccessoryStatusNearDeath.Click, AccessoryStatusSleep.Click, AccessoryStatusPoison.Click, AccessoryStatusSadness.Click, AccessoryStatusFury.Click, AccessoryStatusConfusion.Click, AccessoryStatusSilence.Click, AccessoryStatusHaste.Click, AccessoryStatusSlow.Click, AccessoryStatusStop.Click, AccessoryStatusFrog.Click, AccessoryStatusMini.Click, AccessoryStatusSlowNumb.Click, AccessoryStatusPetrify.Click, AccessoryStatusRegen.Click, AccessoryStatusBarrier.Click, AccessoryStatusMBarrier.Click, AccessoryStatusReflect.Click, AccessoryStatusDual.Click, AccessoryStatusShield.Click, AccessoryStatusDSentence.Click, AccessoryStatusManip.Click, AccessoryStatusBerserk.Click, AccessoryStatusPeerless.Click, AccessoryStatusParalysis.Click, AccessoryStatusDarkness.Click, AccessoryStatusDualDrain.Click, AccessoryStatusDeathForce.Click, AccessoryStatusResist.Click, AccessoryStatusLuckyGirl.Click, AccessoryStatusImprisoned.Click
        ' This uses the same decoding from base field 8, with bit numbers 0 to 31. For example, 26
        ' gives field 11, bit 2, the mask 4 the loader reads for Darkness.
        Accessory(8 + (Val(sender.accessibledescription) >> 3), AccessoryList.SelectedIndex) = SetFlag(Accessory(8 + (Val(sender.accessibledescription) >> 3), AccessoryList.SelectedIndex), Val(sender.accessibledescription) And 7, sender.checked)
    End Sub

    Private Sub AccessoryEquip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccessoryEquipSephiroth.Click, AccessoryEquipYoungCloud.Click, AccessoryEquipCid.Click, AccessoryEquipVincent.Click, AccessoryEquipCloud.Click, AccessoryEquipCait.Click, AccessoryEquipYuffie.Click, AccessoryEquipRed.Click, AccessoryEquipAeris.Click, AccessoryEquipTifa.Click, AccessoryEquipBarret.Click
        ' This uses the same decoding from base field 12. For example, 9 gives field 13, bit 1,
        ' the mask 2 the loader reads for YoungCloud.
        Accessory(12 + (Val(sender.accessibledescription) >> 3), AccessoryList.SelectedIndex) = SetFlag(Accessory(12 + (Val(sender.accessibledescription) >> 3), AccessoryList.SelectedIndex), Val(sender.accessibledescription) And 7, sender.checked)
    End Sub

    Private Sub AccessoryUse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccessoryUseShops.Click, AccessoryUseBattle.Click, AccessoryUseItem.Click
        ' The bit number is used directly within field 14, and Not sender.checked is passed
        ' because the field stores restrictions, matching the inverted read in the loader. Item
        ' uses bit 2, Battle bit 1 and Shops bit 0.
        Accessory(14, AccessoryList.SelectedIndex) = SetFlag(Accessory(14, AccessoryList.SelectedIndex), Val(sender.accessibledescription), Not sender.checked)
    End Sub

    ''' <summary>
    ''' Materia fields read here: 0 to 7 are four AP thresholds, 8 the equip effect, 9 to 11 status
    ''' bits, 12 the element, 13 the type code, and 14 to 19 six modifiers.
    ''' </summary>
    Private Sub MateriaList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MateriaList.SelectedIndexChanged
        If FormLoaded.Checked = False Then Exit Sub

        '''MATERIA APS'''
        If Materia(0, MateriaList.SelectedIndex) <> 255 And Materia(1, MateriaList.SelectedIndex) <> 255 Then
            ' Each AP threshold is a little-endian 16-bit pair: the low byte is the even field and
            ' the high byte the next. For example, low 244 and high 1 give 1*256+244 = 500. If
            ' either byte is 255, the box is blank.
            MateriaAPLevel2.Text = Materia(1, MateriaList.SelectedIndex) * 256 + Materia(0, MateriaList.SelectedIndex)
        Else
            MateriaAPLevel2.Text = ""
        End If
        If Materia(2, MateriaList.SelectedIndex) <> 255 And Materia(3, MateriaList.SelectedIndex) <> 255 Then
            MateriaAPLevel3.Text = Materia(3, MateriaList.SelectedIndex) * 256 + Materia(2, MateriaList.SelectedIndex)
        Else
            MateriaAPLevel3.Text = ""
        End If
        If Materia(4, MateriaList.SelectedIndex) <> 255 And Materia(5, MateriaList.SelectedIndex) <> 255 Then
            MateriaAPLevel4.Text = Materia(5, MateriaList.SelectedIndex) * 256 + Materia(4, MateriaList.SelectedIndex)
        Else
            MateriaAPLevel4.Text = ""
        End If
        If Materia(6, MateriaList.SelectedIndex) <> 255 And Materia(7, MateriaList.SelectedIndex) <> 255 Then
            MateriaAPLevel5.Text = Materia(7, MateriaList.SelectedIndex) * 256 + Materia(6, MateriaList.SelectedIndex)
        Else
            MateriaAPLevel5.Text = ""
        End If

        ' Field 8 is used directly as the list index, without the clamp applied to the other
        ' lists.
        MateriaEquipEffect.SelectedIndex = Materia(8, MateriaList.SelectedIndex)

        '''LOAD STATUS BITS'''
        MateriaStatusDeath.Checked = Materia(9, MateriaList.SelectedIndex) And 1
        ' The status bits in fields 9 to 11 use the same order as the first 24 accessory status
        ' flags.
        MateriaStatusNearDeath.Checked = Materia(9, MateriaList.SelectedIndex) And 2
        MateriaStatusSleep.Checked = Materia(9, MateriaList.SelectedIndex) And 4
        MateriaStatusPoison.Checked = Materia(9, MateriaList.SelectedIndex) And 8
        MateriaStatusSadness.Checked = Materia(9, MateriaList.SelectedIndex) And 16
        MateriaStatusFury.Checked = Materia(9, MateriaList.SelectedIndex) And 32
        MateriaStatusConfusion.Checked = Materia(9, MateriaList.SelectedIndex) And 64
        MateriaStatusSilence.Checked = Materia(9, MateriaList.SelectedIndex) And 128
        MateriaStatusHaste.Checked = Materia(10, MateriaList.SelectedIndex) And 1
        MateriaStatusSlow.Checked = Materia(10, MateriaList.SelectedIndex) And 2
        MateriaStatusStop.Checked = Materia(10, MateriaList.SelectedIndex) And 4
        MateriaStatusFrog.Checked = Materia(10, MateriaList.SelectedIndex) And 8
        MateriaStatusMini.Checked = Materia(10, MateriaList.SelectedIndex) And 16
        MateriaStatusSlowNumb.Checked = Materia(10, MateriaList.SelectedIndex) And 32
        MateriaStatusPetrify.Checked = Materia(10, MateriaList.SelectedIndex) And 64
        MateriaStatusRegen.Checked = Materia(10, MateriaList.SelectedIndex) And 128
        MateriaStatusBarrier.Checked = Materia(11, MateriaList.SelectedIndex) And 1
        MateriaStatusMBarrier.Checked = Materia(11, MateriaList.SelectedIndex) And 2
        MateriaStatusReflect.Checked = Materia(11, MateriaList.SelectedIndex) And 4
        MateriaStatusDual.Checked = Materia(11, MateriaList.SelectedIndex) And 8
        MateriaStatusShield.Checked = Materia(11, MateriaList.SelectedIndex) And 16
        MateriaStatusDSentence.Checked = Materia(11, MateriaList.SelectedIndex) And 32
        MateriaStatusManip.Checked = Materia(11, MateriaList.SelectedIndex) And 64
        MateriaStatusBerserk.Checked = Materia(11, MateriaList.SelectedIndex) And 128

        '''LOAD ELEMENT'''
        MateriaElement.SelectedIndex = Math.Min(Materia(12, MateriaList.SelectedIndex), MateriaElement.Items.Count - 1)

        '''LOAD MATERIA TYPE'''
        MateriaType.SelectedIndex = MateriaType.Items.Count - 1
        ' Each MateriaType item, except the last, begins with two hex digits that are parsed and
        ' compared with field 13. The last item, selected just before the loop, is the fallback
        ' when no prefix matches.
        For LoadMatLoop As Byte = 0 To MateriaType.Items.Count - 2
            If Materia(13, MateriaList.SelectedIndex) = Val("&H" & MateriaType.Items(LoadMatLoop).ToString.Substring(0, 2)) Then
                MateriaType.SelectedIndex = LoadMatLoop
                Exit For
            End If
        Next

        '''LOAD TEXTBOX MODIFIERS'''
        If Materia(14, MateriaList.SelectedIndex) < 255 Then
            ' Modifier fields 14 to 19 show 255 as an empty box and any other value as its number.
            MateriaMod0.Text = Materia(14, MateriaList.SelectedIndex)
        Else
            MateriaMod0.Text = ""
        End If
        If Materia(15, MateriaList.SelectedIndex) < 255 Then
            MateriaMod1.Text = Materia(15, MateriaList.SelectedIndex)
        Else
            MateriaMod1.Text = ""
        End If
        If Materia(16, MateriaList.SelectedIndex) < 255 Then
            MateriaMod2.Text = Materia(16, MateriaList.SelectedIndex)
        Else
            MateriaMod2.Text = ""
        End If
        If Materia(17, MateriaList.SelectedIndex) < 255 Then
            MateriaMod3.Text = Materia(17, MateriaList.SelectedIndex)
        Else
            MateriaMod3.Text = ""
        End If
        If Materia(18, MateriaList.SelectedIndex) < 255 Then
            MateriaMod4.Text = Materia(18, MateriaList.SelectedIndex)
        Else
            MateriaMod4.Text = ""
        End If
        If Materia(19, MateriaList.SelectedIndex) < 255 Then
            MateriaMod5.Text = Materia(19, MateriaList.SelectedIndex)
        Else
            MateriaMod5.Text = ""
        End If

        ' The ID shown is the list index, which is also the record's column in Materia.
        Label73.Text = "Materia ID:  " & MateriaList.SelectedIndex
        Label11.Text = MateriaDesc(MateriaList.SelectedIndex)
    End Sub

    ''' <summary>
    ''' The last digit of the name (2 to 5) minus 2 gives the level slot 0 to 3, and shifting left
    ''' by 1 gives its low field 0, 2, 4 or 6. For example, MateriaAPLevel4 with text 500 stores 244
    ''' in field 4 and 1 in field 5.
    ''' </summary>
    Private Sub MateriaAPLevel_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MateriaAPLevel2.Validated, MateriaAPLevel3.Validated, MateriaAPLevel4.Validated, MateriaAPLevel5.Validated
        ' A blank box leaves both stored bytes as they were, so clearing the text does not write
        ' zeros.
        If sender.text.length = 0 Then Exit Sub

        Dim LevelIndex As Byte = Val(sender.name.ToString.Chars(sender.name.ToString.Length - 1)) - 2
        Materia(LevelIndex << 1, MateriaList.SelectedIndex) = Val(sender.text) And &HFF
        Materia((LevelIndex << 1) + 1, MateriaList.SelectedIndex) = Val(sender.text) >> 8
    End Sub
End Class
