' Edits a table of attack records kept in the two-dimensional Attack array, where the first index
' is a byte offset from 0 to 27 within a record and the second is the attack's position in
' AttackList. Selecting an attack copies its bytes into text boxes, drop-downs and check boxes.
' Each control's Validated, Click or SelectedIndexChanged handler then writes its own field back
' into the slot for whatever AttackList.SelectedIndex is at that moment. Two-byte values are
' stored low byte first. The flag handlers turn the number in each control's AccessibleDescription
' into a byte offset and a bit. Entries above 127 are listed but get every editing control
' disabled.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the selected record into the controls, which is the only place the tab reads from
    ''' Attack. The write-back handlers below depend on the layout used here: offset 12 holds target
    ''' flags, 17 status mode and chance, 20 to 23 statuses, 24 and 25 elements, and 26 and 27
    ''' properties.
    ''' </summary>
    Private Sub AttackList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttackList.SelectedIndexChanged
        ' Selection changes raised while the FormLoaded check box is still unchecked are ignored,
        ' so nothing reads Attack or AttackDesc before that point.
        If FormLoaded.Checked = False Then Exit Sub


        'Setting Attack ID text
        AttackIDLabel.Text = "Attack ID:  " & AttackList.SelectedIndex

        'Setting Attack Description
        If AttackList.SelectedIndex = 122 Then
            Label6.Text = "[This is Blade Beam's secondary shockwave]"
        Else
            Label6.Text = AttackDesc(AttackList.SelectedIndex)
        End If

        ' For indexes 128 and up, every editing control is disabled and the handler returns before
        ' reading Attack. The controls keep whatever the previously shown attack left in them.
        If AttackList.SelectedIndex > 127 Then

            AttackAttackPerc.Enabled = False
            AttackImpactAnim.Enabled = False
            AttackTargetAnim.Enabled = False
            AttackMPCost.Enabled = False
            AttackImpactSound.Enabled = False
            AttackCameraSing.Enabled = False
            AttackCameraMult.Enabled = False

            AttackTargetEnable.Enabled = False
            AttackTargetEnemies.Enabled = False
            AttackTargetMultiple.Enabled = False
            AttackTargetToggle.Enabled = False
            AttackTargetOneRow.Enabled = False
            AttackTargetRange.Enabled = False
            AttackTargetAllRows.Enabled = False
            AttackTargetRandom.Enabled = False

            AttackAnimID.Enabled = False
            AttackDamage.Enabled = False
            AttackStrength.Enabled = False
            AttackRestore.Enabled = False

            AttackStatusToggle.Enabled = False
            AttackStatusCure.Enabled = False
            AttackStatusChance.Enabled = False
            AttackEffects.Enabled = False
            AttackEffectMod.Enabled = False

            AttackStatusDeath.Enabled = False
            AttackStatusNearDeath.Enabled = False
            AttackStatusSleep.Enabled = False
            AttackStatusPoison.Enabled = False
            AttackStatusSadness.Enabled = False
            AttackStatusFury.Enabled = False
            AttackStatusConfusion.Enabled = False
            AttackStatusSilence.Enabled = False
            AttackStatusHaste.Enabled = False
            AttackStatusSlow.Enabled = False
            AttackStatusStop.Enabled = False
            AttackStatusFrog.Enabled = False
            AttackStatusMini.Enabled = False
            AttackStatusSlowNumb.Enabled = False
            AttackStatusPetrify.Enabled = False
            AttackStatusRegen.Enabled = False
            AttackStatusBarrier.Enabled = False
            AttackStatusMBarrier.Enabled = False
            AttackStatusReflect.Enabled = False
            AttackStatusDual.Enabled = False
            AttackStatusShield.Enabled = False
            AttackStatusDSentence.Enabled = False
            AttackStatusManip.Enabled = False
            AttackStatusBerserk.Enabled = False
            AttackStatusPeerless.Enabled = False
            AttackStatusParalysis.Enabled = False
            AttackStatusDarkness.Enabled = False
            AttackStatusDualDrain.Enabled = False
            AttackStatusDeathForce.Enabled = False
            AttackStatusResist.Enabled = False
            AttackStatusLuckyGirl.Enabled = False
            AttackStatusImprisoned.Enabled = False

            AttackElemFire.Enabled = False
            AttackElemIce.Enabled = False
            AttackElemBolt.Enabled = False
            AttackElemEarth.Enabled = False
            AttackElemPoison.Enabled = False
            AttackElemGravity.Enabled = False
            AttackElemWater.Enabled = False
            AttackElemWind.Enabled = False
            AttackElemHoly.Enabled = False
            AttackElemHealth.Enabled = False
            AttackElemCut.Enabled = False
            AttackElemHit.Enabled = False
            AttackElemPunch.Enabled = False
            AttackElemShoot.Enabled = False
            AttackElemShout.Enabled = False
            AttackElemHidden.Enabled = False

            AttackPropMP.Enabled = False
            AttackProp0002.Enabled = False
            AttackPropUnused1.Enabled = False
            AttackPropUnused2.Enabled = False
            AttackPropDrain.Enabled = False
            AttackPropDrainMP.Enabled = False
            AttackPropBBeam.Enabled = False
            AttackPropIgnoreStatDef.Enabled = False
            AttackPropMiss.Enabled = False
            AttackPropReflect.Enabled = False
            AttackPropDefIgnore.Enabled = False
            AttackPropNoReTarget.Enabled = False
            AttackPropUnused3.Enabled = False
            AttackPropCritical.Enabled = False
            AttackPropUnused4.Enabled = False
            AttackPropUnused5.Enabled = False

            ' The Exit Sub keeps the byte loop below from running with an index above 127.
            AttackIDLabel.Enabled = False
            Exit Sub
        End If
        ' Everything that the branch above may have disabled is re-enabled before the fields are
        ' filled.
        AttackAttackPerc.Enabled = True
        AttackImpactAnim.Enabled = True
        AttackTargetAnim.Enabled = True
        AttackMPCost.Enabled = True
        AttackImpactSound.Enabled = True
        AttackCameraSing.Enabled = True
        AttackCameraMult.Enabled = True

        AttackTargetEnable.Enabled = True
        AttackTargetEnemies.Enabled = True
        AttackTargetMultiple.Enabled = True
        AttackTargetToggle.Enabled = True
        AttackTargetOneRow.Enabled = True
        AttackTargetRange.Enabled = True
        AttackTargetAllRows.Enabled = True
        AttackTargetRandom.Enabled = True

        AttackAnimID.Enabled = True
        AttackDamage.Enabled = True
        AttackStrength.Enabled = True
        AttackRestore.Enabled = True

        AttackStatusToggle.Enabled = True
        AttackStatusCure.Enabled = True
        AttackStatusChance.Enabled = True
        AttackEffects.Enabled = True
        AttackEffectMod.Enabled = True

        AttackStatusDeath.Enabled = True
        AttackStatusNearDeath.Enabled = True
        AttackStatusSleep.Enabled = True
        AttackStatusPoison.Enabled = True
        AttackStatusSadness.Enabled = True
        AttackStatusFury.Enabled = True
        AttackStatusConfusion.Enabled = True
        AttackStatusSilence.Enabled = True
        AttackStatusHaste.Enabled = True
        AttackStatusSlow.Enabled = True
        AttackStatusStop.Enabled = True
        AttackStatusFrog.Enabled = True
        AttackStatusMini.Enabled = True
        AttackStatusSlowNumb.Enabled = True
        AttackStatusPetrify.Enabled = True
        AttackStatusRegen.Enabled = True
        AttackStatusBarrier.Enabled = True
        AttackStatusMBarrier.Enabled = True
        AttackStatusReflect.Enabled = True
        AttackStatusDual.Enabled = True
        AttackStatusShield.Enabled = True
        AttackStatusDSentence.Enabled = True
        AttackStatusManip.Enabled = True
        AttackStatusBerserk.Enabled = True
        AttackStatusPeerless.Enabled = True
        AttackStatusParalysis.Enabled = True
        AttackStatusDarkness.Enabled = True
        AttackStatusDualDrain.Enabled = True
        AttackStatusDeathForce.Enabled = True
        AttackStatusResist.Enabled = True
        AttackStatusLuckyGirl.Enabled = True
        AttackStatusImprisoned.Enabled = True

        AttackElemFire.Enabled = True
        AttackElemIce.Enabled = True
        AttackElemBolt.Enabled = True
        AttackElemEarth.Enabled = True
        AttackElemPoison.Enabled = True
        AttackElemGravity.Enabled = True
        AttackElemWater.Enabled = True
        AttackElemWind.Enabled = True
        AttackElemHoly.Enabled = True
        AttackElemHealth.Enabled = True
        AttackElemCut.Enabled = True
        AttackElemHit.Enabled = True
        AttackElemPunch.Enabled = True
        AttackElemShoot.Enabled = True
        AttackElemShout.Enabled = True
        AttackElemHidden.Enabled = True

        AttackPropMP.Enabled = True
        AttackProp0002.Enabled = True
        AttackPropUnused1.Enabled = True
        AttackPropUnused2.Enabled = True
        AttackPropDrain.Enabled = True
        AttackPropDrainMP.Enabled = True
        AttackPropBBeam.Enabled = True
        AttackPropIgnoreStatDef.Enabled = True
        AttackPropMiss.Enabled = True
        AttackPropReflect.Enabled = True
        AttackPropDefIgnore.Enabled = True
        AttackPropNoReTarget.Enabled = True
        AttackPropUnused3.Enabled = True
        AttackPropCritical.Enabled = True
        AttackPropUnused4.Enabled = True
        AttackPropUnused5.Enabled = True

        AttackIDLabel.Enabled = True

        Dim i As Byte

        ' Past the check above, the index is at most 127, so it fits in a Byte.
        i = AttackList.SelectedIndex

        ' Offset 0 is shown in decimal. Offset 1 goes through Lead0Hex with width 2, matching the
        ' hex parse in AttackImpactAnim_Validated.
        AttackAttackPerc.Text = Attack(0, i)
        AttackImpactAnim.Text = Lead0Hex(Attack(1, i), 2)
        ' Offsets 2 and 3 form one little-endian word, high byte times 256 plus low byte. For
        ' example, 2B at offset 2 and 1A at offset 3 give 1A2B. The same scheme is used for
        ' offsets 6/7, 8/9 and 10/11.
        AttackTargetAnim.Text = Lead0Hex(Attack(3, i) * 256 + Attack(2, i), 4)
        ' MP cost is the only word shown in decimal; for example, bytes 44 and 1 give 300.
        ' AttackMPCost_Validated splits it back with a mask and a shift rather than a hex
        ' substring.
        AttackMPCost.Text = Attack(5, i) * 256 + Attack(4, i)
        AttackImpactSound.Text = Lead0Hex(Attack(7, i) * 256 + Attack(6, i), 4)
        AttackCameraSing.Text = Lead0Hex(Attack(9, i) * 256 + Attack(8, i), 4)
        AttackCameraMult.Text = Lead0Hex(Attack(11, i) * 256 + Attack(10, i), 4)

        ' Each And yields a masked number that converts implicitly to Boolean, so any nonzero
        ' result checks the box. Bit 0 of offset 12 drives the first box and bit 7 drives the
        ' last.
        AttackTargetEnable.Checked = Attack(12, i) And 1
        AttackTargetEnemies.Checked = Attack(12, i) And 2
        AttackTargetMultiple.Checked = Attack(12, i) And 4
        AttackTargetToggle.Checked = Attack(12, i) And 8
        AttackTargetOneRow.Checked = Attack(12, i) And 16
        AttackTargetRange.Checked = Attack(12, i) And 32
        AttackTargetAllRows.Checked = Attack(12, i) And 64
        AttackTargetRandom.Checked = Attack(12, i) And 128

        AttackAnimID.Text = Lead0Hex(Attack(13, i), 2)
        ' The last item is preselected, so a damage byte that matches no item's two-character
        ' prefix leaves that item showing.
        AttackDamage.SelectedIndex = AttackDamage.Items.Count - 1
        For n As Byte = 0 To AttackDamage.Items.Count - 1
            ' Items are matched on their first two characters against the two-character Lead0Hex
            ' form of the byte. AttackDropDowns_SelectedIndexChange parses that same prefix back
            ' as hex.
            If Lead0Hex(Attack(14, i), 2) = AttackDamage.Items(n).ToString.Substring(0, 2) Then
                AttackDamage.SelectedIndex = n
                Exit For
            End If
        Next
        ' Offset 15 is shown in decimal. Offset 16 is matched against AttackRestore items the same
        ' way as damage, again defaulting to the last item.
        AttackStrength.Text = Attack(15, i)
        AttackRestore.SelectedIndex = AttackRestore.Items.Count - 1
        For n As Byte = 0 To AttackRestore.Items.Count - 1
            If Lead0Hex(Attack(16, i), 2) = AttackRestore.Items(n).ToString.Substring(0, 2) Then
                AttackRestore.SelectedIndex = n
                Exit For
            End If
        Next

        ' Offset 17 packs three fields: bit 7 is the toggle, bit 6 is cure, and the low six bits
        ' are the chance, from 0 to 63. For example, 197 (C5) checks both boxes and shows chance
        ' 5.
        AttackStatusToggle.Checked = Attack(17, i) And 128
        AttackStatusCure.Checked = Attack(17, i) And 64
        AttackStatusChance.Text = Attack(17, i) And 63
        ' Unlike the two lists above, no item is preselected here before the search.
        For n As Byte = 0 To AttackEffects.Items.Count - 1
            If Lead0Hex(Attack(18, i), 2) = AttackEffects.Items(n).ToString.Substring(0, 2) Then
                AttackEffects.SelectedIndex = n
                Exit For
            End If
        Next
        ' Offset 19 is shown in decimal and written back unchanged by AttackEffectMod_Validated.
        AttackEffectMod.Text = Attack(19, i)

        ' Offsets 20 to 23 hold 32 status flags, eight per byte with bit 0 first.
        ' AttackStatus_ClickChanged writes to the same positions using a flat bit number.
        AttackStatusDeath.Checked = Attack(20, i) And 1
        AttackStatusNearDeath.Checked = Attack(20, i) And 2
        AttackStatusSleep.Checked = Attack(20, i) And 4
        AttackStatusPoison.Checked = Attack(20, i) And 8
        AttackStatusSadness.Checked = Attack(20, i) And 16
        AttackStatusFury.Checked = Attack(20, i) And 32
        AttackStatusConfusion.Checked = Attack(20, i) And 64
        AttackStatusSilence.Checked = Attack(20, i) And 128
        AttackStatusHaste.Checked = Attack(21, i) And 1
        AttackStatusSlow.Checked = Attack(21, i) And 2
        AttackStatusStop.Checked = Attack(21, i) And 4
        AttackStatusFrog.Checked = Attack(21, i) And 8
        AttackStatusMini.Checked = Attack(21, i) And 16
        AttackStatusSlowNumb.Checked = Attack(21, i) And 32
        AttackStatusPetrify.Checked = Attack(21, i) And 64
        AttackStatusRegen.Checked = Attack(21, i) And 128
        AttackStatusBarrier.Checked = Attack(22, i) And 1
        AttackStatusMBarrier.Checked = Attack(22, i) And 2
        AttackStatusReflect.Checked = Attack(22, i) And 4
        AttackStatusDual.Checked = Attack(22, i) And 8
        AttackStatusShield.Checked = Attack(22, i) And 16
        AttackStatusDSentence.Checked = Attack(22, i) And 32
        AttackStatusManip.Checked = Attack(22, i) And 64
        AttackStatusBerserk.Checked = Attack(22, i) And 128
        AttackStatusPeerless.Checked = Attack(23, i) And 1
        AttackStatusParalysis.Checked = Attack(23, i) And 2
        AttackStatusDarkness.Checked = Attack(23, i) And 4
        AttackStatusDualDrain.Checked = Attack(23, i) And 8
        AttackStatusDeathForce.Checked = Attack(23, i) And 16
        AttackStatusResist.Checked = Attack(23, i) And 32
        AttackStatusLuckyGirl.Checked = Attack(23, i) And 64
        AttackStatusImprisoned.Checked = Attack(23, i) And 128

        ' Offsets 24 and 25 hold 16 element flags in the same bit order, written back by
        ' AttackElement_Click.
        AttackElemFire.Checked = Attack(24, i) And 1
        AttackElemIce.Checked = Attack(24, i) And 2
        AttackElemBolt.Checked = Attack(24, i) And 4
        AttackElemEarth.Checked = Attack(24, i) And 8
        AttackElemPoison.Checked = Attack(24, i) And 16
        AttackElemGravity.Checked = Attack(24, i) And 32
        AttackElemWater.Checked = Attack(24, i) And 64
        AttackElemWind.Checked = Attack(24, i) And 128
        AttackElemHoly.Checked = Attack(25, i) And 1
        AttackElemHealth.Checked = Attack(25, i) And 2
        AttackElemCut.Checked = Attack(25, i) And 4
        AttackElemHit.Checked = Attack(25, i) And 8
        AttackElemPunch.Checked = Attack(25, i) And 16
        AttackElemShoot.Checked = Attack(25, i) And 32
        AttackElemShout.Checked = Attack(25, i) And 64
        AttackElemHidden.Checked = Attack(25, i) And 128

        ' Property flags are inverted: a box is checked when its bit is clear. With the bit clear,
        ' (x And 1) is 0, Not 0 has every bit set, and And 1 gives 1, which is True. With the bit
        ' set, Not 1 And 1 gives 0. AttackProperties_Click inverts again when writing.
        AttackPropMP.Checked = Not (Attack(26, i) And 1) And 1
        AttackProp0002.Checked = Not (Attack(26, i) And 2) And 2
        AttackPropUnused1.Checked = Not (Attack(26, i) And 4) And 4
        AttackPropUnused2.Checked = Not (Attack(26, i) And 8) And 8
        AttackPropDrain.Checked = Not (Attack(26, i) And 16) And 16
        AttackPropDrainMP.Checked = Not (Attack(26, i) And 32) And 32
        AttackPropBBeam.Checked = Not (Attack(26, i) And 64) And 64
        AttackPropIgnoreStatDef.Checked = Not (Attack(26, i) And 128) And 128
        AttackPropMiss.Checked = Not (Attack(27, i) And 1) And 1
        AttackPropReflect.Checked = Not (Attack(27, i) And 2) And 2
        AttackPropDefIgnore.Checked = Not (Attack(27, i) And 4) And 4
        AttackPropNoReTarget.Checked = Not (Attack(27, i) And 8) And 8
        AttackPropUnused3.Checked = Not (Attack(27, i) And 16) And 16
        AttackPropCritical.Checked = Not (Attack(27, i) And 32) And 32
        AttackPropUnused4.Checked = Not (Attack(27, i) And 64) And 64
        AttackPropUnused5.Checked = Not (Attack(27, i) And 128) And 128
    End Sub

    Private Sub AttackAttackPerc_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackAttackPerc.Validated
        ' Val reads leading decimal digits and gives 0 for text with none.
        Attack(0, AttackList.SelectedIndex) = Val(AttackAttackPerc.Text)
    End Sub
    Private Sub AttackImpactAnim_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackImpactAnim.Validated
        ' A "&H" prefix makes Val parse the box as hexadecimal, reversing the hex display used on
        ' load.
        Attack(1, AttackList.SelectedIndex) = Val("&H" & AttackImpactAnim.Text)
    End Sub
    Private Sub AttackTargetAnim_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackTargetAnim.Validated
        ' The text is expected to be four hex digits. Characters 2 and 3 go to the low byte and
        ' characters 0 and 1 to the high byte, so "1A2B" stores 43 at offset 2 and 26 at offset 3.
        ' Text shorter than four characters makes Substring throw.
        Attack(2, AttackList.SelectedIndex) = Val("&H" & AttackTargetAnim.Text.Substring(2, 2))
        Attack(3, AttackList.SelectedIndex) = Val("&H" & AttackTargetAnim.Text.Substring(0, 2))
    End Sub
    Private Sub AttackMPCost_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackMPCost.Validated
        ' The decimal cost is split into bytes. For example, 300 And FF gives 44 for offset 4, and
        ' 300 shifted right by 8 gives 1 for offset 5. The shift binds tighter than And.
        Attack(4, AttackList.SelectedIndex) = Val(AttackMPCost.Text) And &HFF
        Attack(5, AttackList.SelectedIndex) = Val(AttackMPCost.Text) >> 8 And &HFF
    End Sub
    Private Sub AttackImpactSound_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackImpactSound.Validated
        ' Same four-digit split as AttackTargetAnim_Validated, into offsets 6 and 7.
        Attack(6, AttackList.SelectedIndex) = Val("&H" & AttackImpactSound.Text.Substring(2, 2))
        Attack(7, AttackList.SelectedIndex) = Val("&H" & AttackImpactSound.Text.Substring(0, 2))
    End Sub
    Private Sub AttackCameraSing_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackCameraSing.Validated
        ' Same four-digit split, into offsets 8 and 9.
        Attack(8, AttackList.SelectedIndex) = Val("&H" & AttackCameraSing.Text.Substring(2, 2))
        Attack(9, AttackList.SelectedIndex) = Val("&H" & AttackCameraSing.Text.Substring(0, 2))
    End Sub
    Private Sub AttackCameraMult_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackCameraMult.Validated
        ' Same four-digit split, into offsets 10 and 11.
        Attack(10, AttackList.SelectedIndex) = Val("&H" & AttackCameraMult.Text.Substring(2, 2))
        Attack(11, AttackList.SelectedIndex) = Val("&H" & AttackCameraMult.Text.Substring(0, 2))
    End Sub

    ''' <summary>
    ''' Shared by all eight target boxes. Each box's AccessibleDescription supplies the bit number
    ''' passed to SetFlag along with its new checked state. The result replaces offset 12 of the
    ''' current record.
    ''' </summary>
    Private Sub AttackTarget_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackTargetEnable.Click, AttackTargetEnemies.Click, AttackTargetMultiple.Click, AttackTargetToggle.Click, AttackTargetOneRow.Click, AttackTargetRange.Click, AttackTargetAllRows.Click, AttackTargetRandom.Click
        Attack(12, AttackList.SelectedIndex) = SetFlag(Attack(12, AttackList.SelectedIndex), Val(sender.AccessibleDescription), sender.checked)
    End Sub

    Private Sub AttackAnimID_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackAnimID.Validated
        ' Offset 13 is parsed as hex, matching its two-digit hex display.
        Attack(13, AttackList.SelectedIndex) = Val("&H" & AttackAnimID.Text)
    End Sub
    Private Sub AttackStrength_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackStrength.Validated
        ' Offset 15 is parsed as decimal, matching its decimal display.
        Attack(15, AttackList.SelectedIndex) = Val(AttackStrength.Text)
    End Sub
    ''' <summary>
    ''' One handler serves the damage, restore and effect lists. Each list's AccessibleDescription
    ''' gives the record offset it owns, which the load code shows to be 14, 16 and 18.
    ''' </summary>
    Private Sub AttackDropDowns_SelectedIndexChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackDamage.SelectedIndexChanged, AttackRestore.SelectedIndexChanged, AttackEffects.SelectedIndexChanged
        ' The Focused test means only user-driven changes are written; selections made while
        ' loading a record happen without focus and are skipped. An item reading "UNKNOWN" is
        ' never written, so the stored byte is left as it was.
        If sender.focused And sender.Items(sender.selectedindex) <> "UNKNOWN" Then
            ' The item's first two characters are parsed as hex, the reverse of the prefix match
            ' used on load.
            Attack(Val(sender.AccessibleDescription), AttackList.SelectedIndex) = Val("&H" & sender.Items(sender.selectedindex).ToString.Substring(0, 2))
        End If
    End Sub

    ''' <summary>
    ''' Runs on a click of either status box and on validation of the chance box, rebuilding the
    ''' whole of offset 17 from all three controls at once.
    ''' </summary>
    Private Sub AttackStatusChance_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackStatusToggle.Click, AttackStatusCure.Click, AttackStatusChance.Validated
        ' A checked box is True, which is -1 in Visual Basic, so And 1 gives 1 before the shift.
        ' For example, toggle on, cure off and chance 10 give 128 Or 10, which is 138. A chance
        ' above 63 would overlap bits 6 and 7.
        Attack(17, AttackList.SelectedIndex) = (AttackStatusToggle.Checked And 1) << 7 Or (AttackStatusCure.Checked And 1) << 6 Or Val(AttackStatusChance.Text)
    End Sub
    Private Sub AttackEffectMod_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackEffectMod.Validated
        ' Offset 19 is parsed as decimal.
        Attack(19, AttackList.SelectedIndex) = Val(AttackEffectMod.Text)
    End Sub
    ''' <summary>
    ''' All 32 status boxes share this handler. Each AccessibleDescription holds a flat bit number
    ''' from which both the byte and the bit are derived.
    ''' </summary>
    Private Sub AttackStatus_ClickChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackStatusResist.Click, AttackStatusDeath.Click, AttackStatusNearDeath.Click, AttackStatusBerserk.Click, AttackStatusManip.Click, AttackStatusDSentence.Click, AttackStatusShield.Click, AttackStatusDual.Click, AttackStatusReflect.Click, AttackStatusMBarrier.Click, AttackStatusBarrier.Click, AttackStatusSleep.Click, AttackStatusFury.Click, AttackStatusConfusion.Click, AttackStatusSilence.Click, AttackStatusImprisoned.Click, AttackStatusHaste.Click, AttackStatusSlow.Click, AttackStatusStop.Click, AttackStatusFrog.Click, AttackStatusMini.Click, AttackStatusSlowNumb.Click, AttackStatusPetrify.Click, AttackStatusRegen.Click, AttackStatusSadness.Click, AttackStatusPoison.Click, AttackStatusLuckyGirl.Click, AttackStatusDeathForce.Click, AttackStatusDarkness.Click, AttackStatusParalysis.Click, AttackStatusDualDrain.Click, AttackStatusPeerless.Click
        ' Shifting right by 3 picks the byte and And 7 picks the bit. For example, a description
        ' of 13 addresses offset 20 + 1 = 21, bit 5, the same position the load code reads for
        ' AttackStatusSlowNumb.
        Attack(20 + (Val(sender.AccessibleDescription) >> 3), AttackList.SelectedIndex) = SetFlag(Attack(20 + (Val(sender.AccessibleDescription) >> 3), AttackList.SelectedIndex), Val(sender.AccessibleDescription) And 7, sender.checked)
    End Sub
    Private Sub AttackElement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackElemEarth.Click, AttackElemPoison.Click, AttackElemGravity.Click, AttackElemFire.Click, AttackElemHealth.Click, AttackElemHidden.Click, AttackElemHit.Click, AttackElemIce.Click, AttackElemPunch.Click, AttackElemShoot.Click, AttackElemShout.Click, AttackElemHoly.Click, AttackElemBolt.Click, AttackElemCut.Click, AttackElemWater.Click, AttackElemWind.Click
        ' Same flat bit number scheme as the status handler, based at offset 24, so a description
        ' of 9 addresses offset 25, bit 1.
        Attack(24 + (Val(sender.AccessibleDescription) >> 3), AttackList.SelectedIndex) = SetFlag(Attack(24 + (Val(sender.AccessibleDescription) >> 3), AttackList.SelectedIndex), Val(sender.AccessibleDescription) And 7, sender.checked)
    End Sub
    Private Sub AttackProperties_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttackPropMP.Click, AttackProp0002.Click, AttackPropUnused1.Click, AttackPropUnused2.Click, AttackPropDrain.Click, AttackPropDrainMP.Click, AttackPropNoReTarget.Click, AttackPropBBeam.Click, AttackPropIgnoreStatDef.Click, AttackPropMiss.Click, AttackPropReflect.Click, AttackPropDefIgnore.Click, AttackPropUnused3.Click, AttackPropUnused5.Click, AttackPropUnused4.Click, AttackPropCritical.Click
        ' Based at offset 26, with the checked state negated so a checked box clears its bit. This
        ' keeps the write consistent with the inverted reading done on load.
        Attack(26 + (Val(sender.accessibledescription) >> 3), AttackList.SelectedIndex) = SetFlag(Attack(26 + (Val(sender.accessibledescription) >> 3), AttackList.SelectedIndex), Val(sender.accessibledescription) And 7, Not sender.checked)
    End Sub
End Class
