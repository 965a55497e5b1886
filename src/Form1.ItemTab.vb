' Shows and edits one item record at a time from the two-dimensional Item array, where the first
' index is a field (byte) position and the second is the item chosen in ItemList. Choosing an item
' copies fields 8 through 27 into text boxes, check boxes and combo boxes, and each edit handler
' writes only its own field back into Item for the currently selected item. Most bit-flag check
' boxes share a few Click handlers that take the bit position from the control's
' AccessibleDescription and pass it to SetFlag. The flags in fields 10, 26 and 27 are shown
' inverted, so a checked box stands for a cleared bit, both when loading and when saving.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every item control from the selected item's fields, but only once the FormLoaded check
    ''' box is set. Selection changes before that leave the controls untouched.
    ''' </summary>
    Private Sub ItemList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemList.SelectedIndexChanged

        Dim ItemListIndex As Byte
        Dim Counter As Byte
        'If the form has finished loading, do the following
        If FormLoaded.Checked = True Then
            'Retrieve the Item List Index (the item #)
            'Force Conversion to Byte in case Data Gets Corrupted
            ItemListIndex = ItemList.SelectedIndex
            ' Fields 8 and 9 form one 16-bit value with field 9 as the high byte. For example,
            ' field 9 = &H12 and field 8 = &H34 give &H1234. ItemCamera_Validated splits the text
            ' back the same way.
            ItemCamera.Text = Lead0Hex(Item(9, ItemListIndex) * 256 + Item(8, ItemListIndex), 4)
            ' Inverted flag: the box is checked only when the bit is clear. With bit 4 set, (x And
            ' 4) = 4, Not 4 clears bit 4, and And 4 gives 0, so the box is False. ItemUse_Click
            ' writes it back with Not sender.checked to match.
            ItemUseItem.Checked = CBool(Not (Item(10, ItemListIndex) And 4) And 4)
            ItemUseBattle.Checked = CBool(Not (Item(10, ItemListIndex) And 2) And 2)
            ItemSellable.Checked = CBool(Not (Item(10, ItemListIndex) And 1) And 1)
            'Does not affect disabled, instead, unused
            ItemTargetEnabled.Checked = CBool(Item(12, ItemListIndex) And 1)
            ItemTargetEnemies.Checked = CBool(Item(12, ItemListIndex) And 2)
            ItemTargetMultiple.Checked = CBool(Item(12, ItemListIndex) And 4)
            ItemTargetToggle.Checked = CBool(Item(12, ItemListIndex) And 8)
            ItemTargetOneRow.Checked = CBool(Item(12, ItemListIndex) And 16)
            ItemTargetRange.Checked = CBool(Item(12, ItemListIndex) And 32)
            ItemTargetAllRows.Checked = CBool(Item(12, ItemListIndex) And 64)
            ItemTargetRandom.Checked = CBool(Item(12, ItemListIndex) And 128)
            ItemAnimID.Text = Lead0Hex(Item(13, ItemListIndex), 2)
            ' Starts on the last entry, so a field value that matches no entry's first two
            ' characters leaves the last entry selected. Setting SelectedIndex here raises
            ' ItemDropDowns_SelectedIndexChange, but that handler only writes when the combo box
            ' has focus, so this load does not change Item.
            ItemDamage.SelectedIndex = ItemDamage.Items.Count - 1
            For Counter = 0 To ItemDamage.Items.Count - 1
                ' Each combo entry's text is expected to begin with its value as two hex
                ' characters. The field is formatted to two places so it can be compared with that
                ' prefix.
                If Lead0Hex(Item(14, ItemListIndex), 2) = ItemDamage.Items(Counter).ToString.Substring(0, 2) Then
                    ItemDamage.SelectedIndex = Counter
                    Exit For
                End If
            Next Counter
            ItemStrength.Text = CStr(Item(15, ItemListIndex))
            ItemRestore.SelectedIndex = ItemRestore.Items.Count - 1
            For Counter = 0 To ItemRestore.Items.Count - 1
                If Lead0Hex(Item(16, ItemListIndex), 2) = ItemRestore.Items(Counter).ToString.Substring(0, 2) Then
                    ItemRestore.SelectedIndex = Counter
                    Exit For
                End If
            Next Counter
            ' Field 17 is packed: bit 7 is the toggle flag, bit 6 is the cure flag, and the low
            ' six bits (And 63) are the chance. For example, &HC5 gives both boxes checked and a
            ' chance of 5.
            ItemStatusToggle.Checked = CBool(Item(17, ItemListIndex) And 128)
            ItemStatusCure.Checked = CBool(Item(17, ItemListIndex) And 64)
            ItemStatusChance.Text = CStr(Item(17, ItemListIndex) And 63)
            ItemEffects.SelectedIndex = ItemEffects.Items.Count - 1
            For Counter = 0 To ItemEffects.Items.Count - 1
                If Lead0Hex(Item(18, ItemListIndex), 2) = ItemEffects.Items(Counter).ToString.Substring(0, 2) Then
                    ItemEffects.SelectedIndex = Counter
                    Exit For
                End If
            Next Counter
            ItemEffectMod.Text = CStr(Item(19, ItemListIndex))
            ' Fields 20 to 23 hold 32 status flags, eight per byte, from bit 1 up to bit 128.
            ' ItemStatus_Click maps them back using the same field and bit order.
            ItemStatusDeath.Checked = CBool(Item(20, ItemListIndex) And 1)
            ItemStatusNearDeath.Checked = CBool(Item(20, ItemListIndex) And 2)
            ItemStatusSleep.Checked = CBool(Item(20, ItemListIndex) And 4)
            ItemStatusPoison.Checked = CBool(Item(20, ItemListIndex) And 8)
            ItemStatusSadness.Checked = CBool(Item(20, ItemListIndex) And 16)
            ItemStatusFury.Checked = CBool(Item(20, ItemListIndex) And 32)
            ItemStatusConfusion.Checked = CBool(Item(20, ItemListIndex) And 64)
            ItemStatusSilence.Checked = CBool(Item(20, ItemListIndex) And 128)
            ItemStatusHaste.Checked = CBool(Item(21, ItemListIndex) And 1)
            ItemStatusSlow.Checked = CBool(Item(21, ItemListIndex) And 2)
            ItemStatusStop.Checked = CBool(Item(21, ItemListIndex) And 4)
            ItemStatusFrog.Checked = CBool(Item(21, ItemListIndex) And 8)
            ItemStatusMini.Checked = CBool(Item(21, ItemListIndex) And 16)
            ItemStatusSlowNumb.Checked = CBool(Item(21, ItemListIndex) And 32)
            ItemStatusPetrify.Checked = CBool(Item(21, ItemListIndex) And 64)
            ItemStatusRegen.Checked = CBool(Item(21, ItemListIndex) And 128)
            ItemStatusBarrier.Checked = CBool(Item(22, ItemListIndex) And 1)
            ItemStatusMBarrier.Checked = CBool(Item(22, ItemListIndex) And 2)
            ItemStatusReflect.Checked = CBool(Item(22, ItemListIndex) And 4)
            ItemStatusDual.Checked = CBool(Item(22, ItemListIndex) And 8)
            ItemStatusShield.Checked = CBool(Item(22, ItemListIndex) And 16)
            ItemStatusDSentence.Checked = CBool(Item(22, ItemListIndex) And 32)
            ItemStatusManip.Checked = CBool(Item(22, ItemListIndex) And 64)
            ItemStatusBerserk.Checked = CBool(Item(22, ItemListIndex) And 128)
            'This element is unused
            ItemStatusPeerless.Checked = CBool(Item(23, ItemListIndex) And 1)
            ItemStatusParalysis.Checked = CBool(Item(23, ItemListIndex) And 2)
            ItemStatusDarkness.Checked = CBool(Item(23, ItemListIndex) And 4)
            ItemStatusDualDrain.Checked = CBool(Item(23, ItemListIndex) And 8)
            ItemStatusDeathForce.Checked = CBool(Item(23, ItemListIndex) And 16)
            ItemStatusResist.Checked = CBool(Item(23, ItemListIndex) And 32)
            ItemStatusLuckyGirl.Checked = CBool(Item(23, ItemListIndex) And 64)
            ItemStatusImprisoned.Checked = CBool(Item(23, ItemListIndex) And 128)
            ' Fields 24 and 25 hold the 16 element flags, shown directly.
            ItemElemFire.Checked = CBool(Item(24, ItemListIndex) And 1)
            ItemElemIce.Checked = CBool(Item(24, ItemListIndex) And 2)
            ItemElemBolt.Checked = CBool(Item(24, ItemListIndex) And 4)
            ItemElemEarth.Checked = CBool(Item(24, ItemListIndex) And 8)
            ItemElemPoison.Checked = CBool(Item(24, ItemListIndex) And 16)
            ItemElemGravity.Checked = CBool(Item(24, ItemListIndex) And 32)
            ItemElemWater.Checked = CBool(Item(24, ItemListIndex) And 64)
            ItemElemWind.Checked = CBool(Item(24, ItemListIndex) And 128)
            ItemElemHoly.Checked = CBool(Item(25, ItemListIndex) And 1)
            ItemElemHealth.Checked = CBool(Item(25, ItemListIndex) And 2)
            ItemElemCut.Checked = CBool(Item(25, ItemListIndex) And 4)
            ItemElemHit.Checked = CBool(Item(25, ItemListIndex) And 8)
            ItemElemPunch.Checked = CBool(Item(25, ItemListIndex) And 16)
            ItemElemShoot.Checked = CBool(Item(25, ItemListIndex) And 32)
            ItemElemShout.Checked = CBool(Item(25, ItemListIndex) And 64)
            ItemElemHidden.Checked = CBool(Item(25, ItemListIndex) And 128)
            ' Fields 26 and 27 hold 16 property flags, shown inverted like field 10: a box is
            ' checked when its bit is clear. ItemProperties_Click passes Not sender.checked to
            ' keep this in step.
            ItemPropAffectMP.Checked = CBool(Not (Item(26, ItemListIndex) And 1) And 1)
            ItemProp0002.Checked = CBool(Not (Item(26, ItemListIndex) And 2) And 2)
            ItemPropUnused1.Checked = CBool(Not (Item(26, ItemListIndex) And 4) And 4)
            ItemPropUnused2.Checked = CBool(Not (Item(26, ItemListIndex) And 8) And 8)
            ItemPropDrain.Checked = CBool(Not (Item(26, ItemListIndex) And 16) And 16)
            ItemPropDrainMP.Checked = CBool(Not (Item(26, ItemListIndex) And 32) And 32)
            ItemPropBBeam.Checked = CBool(Not (Item(26, ItemListIndex) And 64) And 64)
            ItemPropIgnoreStatDef.Checked = CBool(Not (Item(26, ItemListIndex) And 128) And 128)
            ItemPropMiss.Checked = CBool(Not (Item(27, ItemListIndex) And 1) And 1)
            ItemPropReflect.Checked = CBool(Not (Item(27, ItemListIndex) And 2) And 2)
            ItemPropDefIgnore.Checked = CBool(Not (Item(27, ItemListIndex) And 4) And 4)
            ItemPropNoReTarget.Checked = CBool(Not (Item(27, ItemListIndex) And 8) And 8)
            ItemPropUnused3.Checked = CBool(Not (Item(27, ItemListIndex) And 16) And 16)
            ItemPropCritical.Checked = CBool(Not (Item(27, ItemListIndex) And 32) And 32)
            ItemPropUnused4.Checked = CBool(Not (Item(27, ItemListIndex) And 64) And 64)
            ItemPropUnused5.Checked = CBool(Not (Item(27, ItemListIndex) And 128) And 128)
            ' The label shows the zero-based list position as the item ID. The description comes
            ' from ItemDesc at that same position.
            Label37.Text = "Item ID:  " & ItemList.SelectedIndex
            Label8.Text = ItemDesc(ItemList.SelectedIndex)
        End If
    End Sub
    Private Sub ItemCamera_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemCamera.Validated
        ' Assumes the text is at least four characters long, with the high byte first. For "1234",
        ' characters 2 and 3 ("34") go to field 8 and characters 0 and 1 ("12") go to field 9.
        Item(8, ItemList.SelectedIndex) = Val("&H" & ItemCamera.Text.Substring(2, 2))
        Item(9, ItemList.SelectedIndex) = Val("&H" & ItemCamera.Text.Substring(0, 2))
    End Sub
    Private Sub ItemUse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemSellable.Click, ItemUseBattle.Click, ItemUseItem.Click
        ' Shared by the three use/sell boxes. AccessibleDescription holds the bit argument for
        ' SetFlag, and the checked state is negated because field 10 is stored inverted.
        Item(10, ItemList.SelectedIndex) = SetFlag(Item(10, ItemList.SelectedIndex), Val(sender.accessibledescription), Not sender.checked)
    End Sub
    Private Sub ItemTarget_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemTargetRandom.Click, ItemTargetAllRows.Click, ItemTargetRange.Click, ItemTargetOneRow.Click, ItemTargetToggle.Click, ItemTargetMultiple.Click, ItemTargetEnemies.Click, ItemTargetEnabled.Click
        ' Shared by the eight targeting boxes, which write field 12 with the checked state
        ' unchanged.
        Item(12, ItemList.SelectedIndex) = SetFlag(Item(12, ItemList.SelectedIndex), Val(sender.AccessibleDescription), sender.Checked)
    End Sub
    Private Sub ItemAnimID_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemAnimID.Validated
        ' The text is read as hex through the &H prefix. For example, "1F" stores 31.
        Item(13, ItemList.SelectedIndex) = Val("&H" & ItemAnimID.Text)
    End Sub
    ''' <summary>
    ''' Handles three combo boxes at once, with each box's AccessibleDescription giving the field it
    ''' writes. Because of the focus check, only user choices are saved, not the selections made
    ''' while loading an item.
    ''' </summary>
    Private Sub ItemDropDowns_SelectedIndexChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemDamage.SelectedIndexChanged, ItemEffects.SelectedIndexChanged, ItemRestore.SelectedIndexChanged
        'Used for the (major) several combo boxes in the Items section - I did this so if you choose something from the list it sets that one automatically for you.  
        'I'm doing this outside of the Form load so this is the default case (in the case of an unknown value, or just with a messed up WM, etc.)
        If sender.focused And sender.Items(sender.selectedindex).ToString <> "UNKNOWN" Then
            ' Stores the entry's two-character hex prefix. For example, an entry starting "0A"
            ' stores 10.
            Item(Val(sender.AccessibleDescription), ItemList.SelectedIndex) = Val("&H" & sender.Items(sender.selectedindex).ToString.Substring(0, 2))
        End If
    End Sub
    Private Sub ItemStrength_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemStrength.Validated
        ' Unlike the hex fields, strength is read as a decimal number.
        Item(15, ItemList.SelectedIndex) = Val(ItemStrength.Text)
    End Sub
    ''' <summary>
    ''' Rebuilds the whole of field 17 from all three controls whenever any one of them changes, so
    ''' the two flags and the chance are always stored together.
    ''' </summary>
    Private Sub ItemStatusChance_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemStatusCure.Click, ItemStatusToggle.Click, ItemStatusChance.Validated
        ' A checked Boolean is -1 in VB, so (Checked And 1) gives 1 before the shift. Toggle lands
        ' on 128 and cure on 64. The chance is ORed into the low bits, so it needs to stay within
        ' 0 to 63 to keep clear of the flag bits.
        Item(17, ItemList.SelectedIndex) = CByte((ItemStatusToggle.Checked And 1) << 7 Or (ItemStatusCure.Checked And 1) << 6 Or Val(ItemStatusChance.Text))
    End Sub
    Private Sub ItemEffectMod_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemEffectMod.Validated
        ' Like strength, the effect modifier is read as a decimal number.
        Item(19, ItemList.SelectedIndex) = Val(ItemEffectMod.Text)
    End Sub
    Private Sub ItemStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemStatusBarrier.Click, ItemStatusBerserk.Click, ItemStatusConfusion.Click, ItemStatusDarkness.Click, ItemStatusDeath.Click, ItemStatusDeathForce.Click, ItemStatusDSentence.Click, ItemStatusDual.Click, ItemStatusDualDrain.Click, ItemStatusFrog.Click, ItemStatusFury.Click, ItemStatusHaste.Click, ItemStatusImprisoned.Click, ItemStatusLuckyGirl.Click, ItemStatusMBarrier.Click, ItemStatusManip.Click, ItemStatusMini.Click, ItemStatusNearDeath.Click, ItemStatusParalysis.Click, ItemStatusPeerless.Click, ItemStatusPetrify.Click, ItemStatusPoison.Click, ItemStatusReflect.Click, ItemStatusRegen.Click, ItemStatusResist.Click, ItemStatusSadness.Click, ItemStatusShield.Click, ItemStatusSilence.Click, ItemStatusSleep.Click, ItemStatusSlow.Click, ItemStatusSlowNumb.Click, ItemStatusStop.Click
        ' AccessibleDescription holds a status number from 0 to 31. Shifting it right by 3 picks
        ' the byte (field 20 to 23), and And 7 gives the position within that byte passed to
        ' SetFlag. For example, "10" selects field 21 with 2 as the position.
        Item(20 + (Val(sender.accessibledescription) >> 3), ItemList.SelectedIndex) = SetFlag(Item(20 + (Val(sender.accessibledescription) >> 3), ItemList.SelectedIndex), Val(sender.accessibledescription) And 7, sender.checked)

    End Sub
    Private Sub ItemElement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemElemBolt.Click, ItemElemCut.Click, ItemElemEarth.Click, ItemElemFire.Click, ItemElemGravity.Click, ItemElemHealth.Click, ItemElemHidden.Click, ItemElemHit.Click, ItemElemHoly.Click, ItemElemIce.Click, ItemElemPoison.Click, ItemElemPunch.Click, ItemElemShoot.Click, ItemElemShout.Click, ItemElemWater.Click, ItemElemWind.Click
        ' Same split as the status handler, over fields 24 and 25, so the element descriptions
        ' range from 0 to 15.
        Item(24 + (Val(sender.AccessibleDescription) >> 3), ItemList.SelectedIndex) = SetFlag(Item(24 + (Val(sender.AccessibleDescription) >> 3), ItemList.SelectedIndex), Val(sender.AccessibleDescription) And 7, sender.checked)
    End Sub
    Private Sub ItemProperties_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemPropAffectMP.Click, ItemProp0002.Click, ItemPropBBeam.Click, ItemPropCritical.Click, ItemPropDefIgnore.Click, ItemPropDrain.Click, ItemPropDrainMP.Click, ItemPropIgnoreStatDef.Click, ItemPropMiss.Click, ItemPropNoReTarget.Click, ItemPropReflect.Click, ItemPropUnused1.Click, ItemPropUnused2.Click, ItemPropUnused3.Click, ItemPropUnused4.Click, ItemPropUnused5.Click
        ' Same split over fields 26 and 27, but with the checked state negated because the
        ' property flags are stored inverted.
        Item(26 + (Val(sender.accessibledescription) >> 3), ItemList.SelectedIndex) = SetFlag(Item(26 + (Val(sender.accessibledescription) >> 3), ItemList.SelectedIndex), Val(sender.accessibledescription) And 7, Not sender.checked)
    End Sub
#Region " Windows Form Designer generated code "
#End Region

End Class
