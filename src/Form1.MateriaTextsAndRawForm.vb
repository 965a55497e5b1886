' Event handlers that copy edits from the materia controls into the shared Materia table, and that
' keep text boxes and their lists in step. Each Materia write uses a field row as the first index
' and MateriaList.SelectedIndex as the second, so a materia must be selected before any edit is
' stored. The combo-box handlers store nothing unless their control has focus, so an index set
' from code while the control lacks focus only refreshes the display. The text lists share one
' pattern: selecting a row copies it into a TextBox, and pressing Enter writes the TextBox back
' into that row. Double-clicking any data list calls Evoke_Raw_Form.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on KeyItemDesc_KeyUp can bind to it.
    ''' </summary>
    Friend WithEvents KeyItemDesc As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Declared WithEvents so that BattleText_KeyUp can handle its KeyUp event.
    ''' </summary>
    Friend WithEvents BattleText As System.Windows.Forms.TextBox
#Region "Varous Form Handlers"

    ''' <summary>
    ''' Fills the eight stat boxes with the signed modifiers for the chosen equip-effect index, then
    ''' stores only the index. For example, index 2 shows STR -4, VIT -2, MAG +4, MDEF +2, MHP -10%
    ''' and MMP -10%, and blanks LUK and DEX.
    ''' </summary>
    Private Sub MateriaEquipEffect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MateriaEquipEffect.SelectedIndexChanged
        ' The strings are display text only. Nothing here parses them back, so changing a table
        ' entry changes what is shown but not what is saved.
        Select Case MateriaEquipEffect.SelectedIndex
            ' Every case assigns all eight boxes, so no value from the previous selection is left
            ' behind.
            Case 1
                MateriaEffectSTR.Text = "-2"
                MateriaEffectVit.Text = "-2"
                MateriaEffectMag.Text = "+2"
                MateriaEffectMDef.Text = "+1"
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = "-5%"
                MateriaEffectMMP.Text = "-5%"
            Case 2
                MateriaEffectSTR.Text = "-4"
                MateriaEffectVit.Text = "-2"
                MateriaEffectMag.Text = "+4"
                MateriaEffectMDef.Text = "+2"
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = "-10%"
                MateriaEffectMMP.Text = "-10%"
            Case 3
                MateriaEffectSTR.Text = ""
                MateriaEffectVit.Text = ""
                MateriaEffectMag.Text = ""
                MateriaEffectMDef.Text = ""
                MateriaEffectLuk.Text = "+2"
                MateriaEffectDex.Text = "-2"
                MateriaEffectMHP.Text = ""
                MateriaEffectMMP.Text = ""
            Case 4
                MateriaEffectSTR.Text = "-1"
                MateriaEffectVit.Text = "-1"
                MateriaEffectMag.Text = "+1"
                MateriaEffectMDef.Text = "+1"
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = ""
                MateriaEffectMMP.Text = ""
            Case 5
                MateriaEffectSTR.Text = "+1"
                MateriaEffectVit.Text = "+1"
                MateriaEffectMag.Text = "-1"
                MateriaEffectMDef.Text = "-1"
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = ""
                MateriaEffectMMP.Text = ""
            Case 6
                MateriaEffectSTR.Text = ""
                MateriaEffectVit.Text = "+1"
                MateriaEffectMag.Text = ""
                MateriaEffectMDef.Text = ""
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = ""
                MateriaEffectMMP.Text = ""
            Case 7
                MateriaEffectSTR.Text = ""
                MateriaEffectVit.Text = ""
                MateriaEffectMag.Text = ""
                MateriaEffectMDef.Text = ""
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = "+1"
                MateriaEffectMHP.Text = ""
                MateriaEffectMMP.Text = ""
            Case 8
                MateriaEffectSTR.Text = ""
                MateriaEffectVit.Text = ""
                MateriaEffectMag.Text = ""
                MateriaEffectMDef.Text = ""
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = "-1"
                MateriaEffectMHP.Text = ""
                MateriaEffectMMP.Text = ""
            Case 9
                MateriaEffectSTR.Text = ""
                MateriaEffectVit.Text = ""
                MateriaEffectMag.Text = ""
                MateriaEffectMDef.Text = ""
                MateriaEffectLuk.Text = "-2"
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = ""
                MateriaEffectMMP.Text = ""
            Case 10
                MateriaEffectSTR.Text = ""
                MateriaEffectVit.Text = ""
                MateriaEffectMag.Text = ""
                MateriaEffectMDef.Text = ""
                MateriaEffectLuk.Text = "+2"
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = ""
                MateriaEffectMMP.Text = ""
            Case 11
                MateriaEffectSTR.Text = "-1"
                MateriaEffectVit.Text = ""
                MateriaEffectMag.Text = "+1"
                MateriaEffectMDef.Text = ""
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = "-2%"
                MateriaEffectMMP.Text = "+2%"
            Case 12
                MateriaEffectSTR.Text = ""
                MateriaEffectVit.Text = ""
                MateriaEffectMag.Text = "+1"
                MateriaEffectMDef.Text = ""
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = "-2%"
                MateriaEffectMMP.Text = "+2%"
            Case 13
                MateriaEffectSTR.Text = ""
                MateriaEffectVit.Text = ""
                MateriaEffectMag.Text = "+1"
                MateriaEffectMDef.Text = "+1"
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = "-5%"
                MateriaEffectMMP.Text = "+5%"
            Case 14
                MateriaEffectSTR.Text = ""
                MateriaEffectVit.Text = ""
                MateriaEffectMag.Text = "+2"
                MateriaEffectMDef.Text = "+2"
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = "-10%"
                MateriaEffectMMP.Text = "+10%"
            Case 15
                MateriaEffectSTR.Text = ""
                MateriaEffectVit.Text = ""
                MateriaEffectMag.Text = "+4"
                MateriaEffectMDef.Text = "+4"
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = "-10%"
                MateriaEffectMMP.Text = "+10%"
            Case 16
                MateriaEffectSTR.Text = ""
                MateriaEffectVit.Text = ""
                MateriaEffectMag.Text = "+8"
                MateriaEffectMDef.Text = "+8"
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = "-10%"
                MateriaEffectMMP.Text = "+20%"
            ' Catches index 0, -1 when nothing is selected, and any index above 16, and clears
            ' every box.
            Case Else
                MateriaEffectSTR.Text = ""
                MateriaEffectVit.Text = ""
                MateriaEffectMag.Text = ""
                MateriaEffectMDef.Text = ""
                MateriaEffectLuk.Text = ""
                MateriaEffectDex.Text = ""
                MateriaEffectMHP.Text = ""
                MateriaEffectMMP.Text = ""
        End Select
        ' The display is refreshed before this check, so loading a materia updates the boxes. Only
        ' a change made while the combo box has focus is written to row 8.
        If Not MateriaEquipEffect.Focused Then Return
        Materia(8, MateriaList.SelectedIndex) = MateriaEquipEffect.SelectedIndex
    End Sub

    Private Sub MateriaStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                        Handles MateriaStatusDeath.Click, MateriaStatusNearDeath.Click, _
                                        MateriaStatusSleep.Click, MateriaStatusPoison.Click, MateriaStatusSadness.Click, _
                                        MateriaStatusFury.Click, MateriaStatusConfusion.Click, MateriaStatusSilence.Click, _
                                        MateriaStatusHaste.Click, MateriaStatusSlow.Click, MateriaStatusStop.Click, _
                                        MateriaStatusFrog.Click, MateriaStatusMini.Click, MateriaStatusSlowNumb.Click, _
                                        MateriaStatusPetrify.Click, MateriaStatusRegen.Click, MateriaStatusBarrier.Click, _
                                        MateriaStatusMBarrier.Click, MateriaStatusReflect.Click, MateriaStatusDual.Click, _
                                        MateriaStatusShield.Click, MateriaStatusDSentence.Click, MateriaStatusManip.Click, _
                                        MateriaStatusBerserk.Click
        ' Each status checkbox keeps a bit number in AccessibleDescription, and the bits are
        ' packed eight to a byte starting at row 9. Shifting right by 3 picks the byte and And 7
        ' picks the bit within it. For example, description 13 gives 13 >> 3 = 1, so row 10, and
        ' 13 And 7 = 5, so bit 5. SetFlag is given that byte, the bit and the checked state, and
        ' its result replaces the byte.
        Materia(9 + (Val(sender.accessibledescription) >> 3), MateriaList.SelectedIndex) = SetFlag(Materia(9 + (Val(sender.accessibledescription) >> 3), MateriaList.SelectedIndex), Val(sender.accessibledescription) And 7, sender.checked)
    End Sub

    Private Sub MateriaElement_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MateriaElement.SelectedIndexChanged
        If Not MateriaElement.Focused Then Return
        ' The element list index is stored unchanged in row 12, so the list order must match the
        ' stored values.
        Materia(12, MateriaList.SelectedIndex) = MateriaElement.SelectedIndex
    End Sub

    Private Sub MateriaType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MateriaType.SelectedIndexChanged
        If Not MateriaType.Focused Then Return
        ' Each MateriaType item begins with two hex digits, which are parsed with the "&H" prefix.
        ' For example, an item beginning "1A" stores 26 in row 13. An item shorter than two
        ' characters would make Substring throw.
        Materia(13, MateriaList.SelectedIndex) = Val("&H" & MateriaType.Items(MateriaType.SelectedIndex).ToString.Substring(0, 2))
    End Sub

    Private Sub MateriaMod_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles MateriaMod0.Validated, MateriaMod5.Validated, MateriaMod4.Validated, _
                                    MateriaMod3.Validated, MateriaMod2.Validated, MateriaMod1.Validated
        ' An empty box is skipped, so clearing it leaves the stored value as it was instead of
        ' writing zero.
        If sender.text.length = 0 Then Return

        ' The last character of the control's name gives the slot number 0 to 5, which maps to
        ' rows 14 to 19. For example, MateriaMod3 writes row 17. This only works while every such
        ' control's name ends in a single digit.
        Dim i As Byte = Val(sender.name.tostring.Chars(sender.name.tostring.Length - 1))
        ' Val reads only a leading number, so text such as "12abc" stores 12 and text with no
        ' leading number stores 0.
        Materia(i + 14, MateriaList.SelectedIndex) = Val(sender.text)
    End Sub

    Private Sub BattleTextList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattleTextList.SelectedIndexChanged
        ' Guards against index -1, which occurs when the list is cleared or nothing is selected.
        If (BattleTextList.SelectedIndex >= 0) Then
            BattleText.Text = BattleTextList.Items(BattleTextList.SelectedIndex).ToString
        End If
    End Sub

    Private Sub BattleText_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BattleText.KeyUp
        ' Only Enter commits the edit. Text typed and then left without pressing Enter is not
        ' copied into the list.
        If (e.KeyCode = Keys.Enter) AndAlso BattleTextList.SelectedIndex >= 0 Then
            BattleTextList.Items(BattleTextList.SelectedIndex) = BattleText.Text
        End If
    End Sub

    Private Sub KeyItemNameList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyItemNameList.SelectedIndexChanged
        ' The name list and the description list are kept index-aligned: selecting in one selects
        ' the same index in the other, and that list's handler assigns the same index back. Both
        ' lists must hold the same number of items, or the mirrored assignment would be out of
        ' range and throw.
        If (KeyItemNameList.SelectedIndex >= 0 And KeyItemList.Items.Count > 0) Then
            KeyItemName.Text = KeyItemNameList.Items(KeyItemNameList.SelectedIndex).ToString
            ' This triggers KeyItemList_SelectedIndexChanged, which fills the description box for
            ' the same index.
            KeyItemList.SelectedIndex = KeyItemNameList.SelectedIndex
        End If
    End Sub

    Private Sub KeyItemName_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeyItemName.KeyUp
        If (e.KeyCode = Keys.Enter) AndAlso KeyItemNameList.SelectedIndex >= 0 Then
            ' Writes the edited name back into its row, leaving the description list unchanged.
            KeyItemNameList.Items(KeyItemNameList.SelectedIndex) = KeyItemName.Text
        End If
    End Sub

    ''' <summary>
    ''' Mirrors KeyItemNameList_SelectedIndexChanged: the description is shown and the name list
    ''' follows this index.
    ''' </summary>
    Private Sub KeyItemList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyItemList.SelectedIndexChanged
        If (KeyItemList.SelectedIndex >= 0 And KeyItemNameList.Items.Count > 0) Then
            KeyItemDesc.Text = KeyItemList.Items(KeyItemList.SelectedIndex).ToString
            KeyItemNameList.SelectedIndex = KeyItemList.SelectedIndex
        End If
    End Sub

    Private Sub KeyItemDesc_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeyItemDesc.KeyUp
        ' Writes the edited description back into its row when Enter is pressed.
        If (e.KeyCode = Keys.Enter) AndAlso KeyItemList.SelectedIndex >= 0 Then
            KeyItemList.Items(KeyItemList.SelectedIndex) = KeyItemDesc.Text
        End If
    End Sub
#End Region

#Region "Custom Summon Attack Names"

    ''' <summary>
    ''' Follows the same pattern as the battle text list: selecting a row loads its name into the
    ''' edit box.
    ''' </summary>
    Private Sub SummonAttackNamesList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SummonAttackNamesList.SelectedIndexChanged
        If (SummonAttackNamesList.SelectedIndex >= 0) Then
            SummonAttackName.Text = SummonAttackNamesList.Items(SummonAttackNamesList.SelectedIndex).ToString
        End If
    End Sub

    Private Sub SummonAttackName_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SummonAttackName.KeyUp
        ' Enter replaces the selected summon attack name. Without a selection the edit is
        ' discarded.
        If (e.KeyCode = Keys.Enter) AndAlso SummonAttackNamesList.SelectedIndex >= 0 Then
            SummonAttackNamesList.Items(SummonAttackNamesList.SelectedIndex) = SummonAttackName.Text
        End If
    End Sub
#End Region

#Region "Raw Form"

    ''' <summary>
    ''' Every data list's double-click calls Evoke_Raw_Form with no argument, so nothing here tells
    ''' it which list was clicked.
    ''' </summary>
    Private Sub CommandList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandList.DoubleClick
        Evoke_Raw_Form()
    End Sub

    Private Sub AttackList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttackList.DoubleClick
        Evoke_Raw_Form()
    End Sub

    Private Sub ItemList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemList.DoubleClick
        Evoke_Raw_Form()
    End Sub

    Private Sub ArmorList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmorList.DoubleClick
        Evoke_Raw_Form()
    End Sub

    Private Sub AccessoryList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccessoryList.DoubleClick
        Evoke_Raw_Form()
    End Sub

    Private Sub MateriaList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MateriaList.DoubleClick
        Evoke_Raw_Form()
    End Sub

    ''' <summary>
    ''' Named differently from the other double-click handlers but does the same thing for
    ''' WeaponList.
    ''' </summary>
    Private Sub OpenRawForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponList.DoubleClick
        Evoke_Raw_Form()
    End Sub
#End Region

End Class
