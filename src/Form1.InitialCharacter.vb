' Keeps the controls on the initial-data tab in step with the InitialCharData table (one row per
' character, addressed by numbered byte columns) and with the InitialItems and InitialMateria
' arrays. Choosing a character loads every column of its row into the controls, splitting bit
' fields and joining multi-byte little-endian values. Clicking the tab first refills the
' equipment, materia and starting-item lists. Each edit handler writes its control back into the
' row picked in InitialCharacterNames, so that list needs a selection before any edit. Several
' change and click handlers return unless their control has focus, so the loader's own assignments
' do not rewrite the row.
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form Code"
    ''' <summary>
    ''' Rebuilds every list on each visit to the tab, so the lists always follow the current
    ''' WeaponNames, ArmorNames, AccessoryNames, MateriaNames and ItemNames arrays.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        If TabControl1.SelectedTab.Name = "InitialDataTab" Then
            InitialCharacterWeapon.Items.Clear()
            InitialCharacterWeapon.Items.AddRange(WeaponNames)
            InitialCharacterWeapon.Items.Add("NONE")
            ' Stored byte &HFF means no weapon. Capping it at the last index selects the NONE
            ' entry just added: with N weapon names, Count is N+1 and Min(255, N) picks NONE
            ' whenever N is below 255.
            InitialCharacterWeapon.SelectedIndex = Min(InitialCharData(InitialCharacterNames.SelectedIndex, 28), InitialCharacterWeapon.Items.Count - 1)
            InitialCharacterArmor.Items.Clear()
            InitialCharacterArmor.Items.AddRange(ArmorNames)
            InitialCharacterArmor.Items.Add("NONE")
            InitialCharacterArmor.SelectedIndex = Min(InitialCharData(InitialCharacterNames.SelectedIndex, 29), InitialCharacterArmor.Items.Count - 1)
            InitialCharacterAccessory.Items.Clear()
            InitialCharacterAccessory.Items.AddRange(AccessoryNames)
            InitialCharacterAccessory.Items.Add("NONE")
            InitialCharacterAccessory.SelectedIndex = Min(InitialCharData(InitialCharacterNames.SelectedIndex, 30), InitialCharacterAccessory.Items.Count - 1)
            InitialCharacterSelectedMateria.Items.Clear()
            InitialCharacterSelectedMateria.Items.AddRange(MateriaNames)
            InitialCharacterSelectedMateria.Items.Add("NONE")
            ' The two assignments leave the value where it started but change it twice, from 3 to
            ' 12 and back to 3, so any ValueChanged handling runs again against the refilled
            ' materia list. The same pair appears after the slot pictures are loaded.
            MateriaSlot.Value = Abs(15 - MateriaSlot.Value)
            MateriaSlot.Value = Abs(15 - MateriaSlot.Value)
            StartingItem.Items.Clear()
            StartingItem.Items.AddRange(ItemNames)
            ' Starting-item ids index this combined list: item names first, then weapons, armor
            ' and accessories, in that order. The order must match the one the ids in InitialItems
            ' were built for.
            StartingItem.Items.AddRange(WeaponNames)
            StartingItem.Items.AddRange(ArmorNames)
            StartingItem.Items.AddRange(AccessoryNames)
            For i As Short = 0 To 319
                ' The low 9 bits are the id and the bits above go to column 1. For example, &H0401
                ' gives id 1 and 2. Ids of 320 or more, such as the 511 that &HFFFF yields, leave
                ' the row untouched, and ItemGrid needs at least 320 rows.
                If (InitialItems(i) And &H1FF) < 320 Then
                    ItemGrid.Rows(i).Cells(0).Value = StartingItem.Items.Item(InitialItems(i) And &H1FF)
                    ItemGrid.Rows(i).Cells(1).Value = InitialItems(i) >> 9
                End If
            Next
            StartingMateria.Items.Clear()
            StartingMateria.Items.AddRange(MateriaNames)
            For i As Short = 0 To 199
                ' A row is filled only when the low byte, the materia id, is below 96. The low byte
                ' picks the name and the rest of the value fills column 1. For example, &H312 gives
                ' index &H12 (18) and 3.
                If (InitialMateria(i) And &HFF) < 96 Then
                    MateriaGrid.Rows(i).Cells(0).Value = StartingMateria.Items.Item(InitialMateria(i) And &HFF)
                    MateriaGrid.Rows(i).Cells(1).Value = InitialMateria(i) >> 8
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Column layout of a row as read here: 0 portrait, 1 level, 2-7 base stats, 8-13 source stats,
    ''' 14-15 limit level and bar, 16-27 name, 28-30 equipment, 31 flags, 32 row, 33 level progress,
    ''' 34-35 learned limits, 36-59 16-bit counters and HP/MP, 60-63 EXP, 64-127 materia slots,
    ''' 128-131 needed EXP.
    ''' </summary>
    Private Sub InitialCharacterNames_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InitialCharacterNames.SelectedIndexChanged
        Dim SlotName As String
        Dim pctMateria As PictureBox
        With InitialCharacterNames
            ' A list with no selection, for example while it is being refilled, raises this event
            ' with -1, which would be an invalid row index.
            If .SelectedIndex < 0 Then Exit Sub
            InitialCharacterPortrait.SelectedIndex = InitialCharData(.SelectedIndex, 0)
            InitialCharacterLevel.Text = InitialCharData(.SelectedIndex, 1)
            InitialCharacterBaseStrength.Text = InitialCharData(.SelectedIndex, 2)
            InitialCharacterBaseVitality.Text = InitialCharData(.SelectedIndex, 3)
            InitialCharacterBaseMagic.Text = InitialCharData(.SelectedIndex, 4)
            InitialCharacterBaseSpirit.Text = InitialCharData(.SelectedIndex, 5)
            InitialCharacterBaseDexterity.Text = InitialCharData(.SelectedIndex, 6)
            InitialCharacterBaseLuck.Text = InitialCharData(.SelectedIndex, 7)
            InitialCharacterSourceStrength.Text = InitialCharData(.SelectedIndex, 8)
            InitialCharacterSourceVitality.Text = InitialCharData(.SelectedIndex, 9)
            InitialCharacterSourceMagic.Text = InitialCharData(.SelectedIndex, 10)
            InitialCharacterSourceSpirit.Text = InitialCharData(.SelectedIndex, 11)
            InitialCharacterSourceDexterity.Text = InitialCharData(.SelectedIndex, 12)
            InitialCharacterSourceLuck.Text = InitialCharData(.SelectedIndex, 13)
            InitialCharacterLimitLevel.Text = InitialCharData(.SelectedIndex, 14)
            InitialCharacterLimitBar.Value = InitialCharData(.SelectedIndex, 15)
            InitialCharacterName.Text = FF7CharacterNames(InitialCharData, .SelectedIndex)
            InitialCharacterWeapon.SelectedIndex = Min(InitialCharData(.SelectedIndex, 28), InitialCharacterWeapon.Items.Count - 1)
            InitialCharacterArmor.SelectedIndex = Min(InitialCharData(.SelectedIndex, 29), InitialCharacterArmor.Items.Count - 1)
            InitialCharacterAccessory.SelectedIndex = Min(InitialCharData(.SelectedIndex, 30), InitialCharacterAccessory.Items.Count - 1)
            InitialCharacterFlag0.Checked = InitialCharData(.SelectedIndex, 31) And &H1
            InitialCharacterFlag1.Checked = InitialCharData(.SelectedIndex, 31) And &H2
            InitialCharacterFlag2.Checked = InitialCharData(.SelectedIndex, 31) And &H4
            InitialCharacterFlag3.Checked = InitialCharData(.SelectedIndex, 31) And &H8
            InitialCharacterFlag4.Checked = InitialCharData(.SelectedIndex, 31) And &H10
            InitialCharacterFlag5.Checked = InitialCharData(.SelectedIndex, 31) And &H20
            InitialCharacterFlag6.Checked = InitialCharData(.SelectedIndex, 31) And &H40
            InitialCharacterFlag7.Checked = InitialCharData(.SelectedIndex, 31) And &H80
            ' The checkbox shows the inverse of bit 0: a byte of &H01 gives Not 1 And 1 = 0, so
            ' unchecked, while &H00 gives checked. initialcharacterbackrow_click stores the
            ' inverse again.
            InitialCharacterBackRow.Checked = Not (InitialCharData(.SelectedIndex, 32) And &H1) And &H1
            InitialCharacterLevelProgress.Value = InitialCharData(.SelectedIndex, 33)
            InitialLimit11.Checked = InitialCharData(.SelectedIndex, 34) And &H1
            InitialLimit12.Checked = InitialCharData(.SelectedIndex, 34) And &H2
            InitialLimit13.Checked = InitialCharData(.SelectedIndex, 34) And &H4
            InitialLimit21.Checked = InitialCharData(.SelectedIndex, 34) And &H8
            InitialLimit22.Checked = InitialCharData(.SelectedIndex, 34) And &H10
            InitialLimit23.Checked = InitialCharData(.SelectedIndex, 34) And &H20
            InitialLimit31.Checked = InitialCharData(.SelectedIndex, 34) And &H40
            InitialLimit32.Checked = InitialCharData(.SelectedIndex, 34) And &H80
            InitialLimit33.Checked = InitialCharData(.SelectedIndex, 35) And &H1
            InitialLimit41.Checked = InitialCharData(.SelectedIndex, 35) And &H2
            InitialLimit42.Checked = InitialCharData(.SelectedIndex, 35) And &H4
            InitialLimit43.Checked = InitialCharData(.SelectedIndex, 35) And &H8
            ' Two-byte values are little-endian: low byte first, high byte times 256. For example,
            ' bytes &H2C and &H01 give 44 + 256 = 300.
            InitialCharacterKills.Text = (InitialCharData(.SelectedIndex, 37) * &H100) + InitialCharData(.SelectedIndex, 36)
            InitialLimit11Uses.Text = (InitialCharData(.SelectedIndex, 39) * &H100) + InitialCharData(.SelectedIndex, 38)
            InitialLimit21Uses.Text = (InitialCharData(.SelectedIndex, 41) * &H100) + InitialCharData(.SelectedIndex, 40)
            InitialLimit31Uses.Text = (InitialCharData(.SelectedIndex, 43) * &H100) + InitialCharData(.SelectedIndex, 42)
            InitialCharacterCurrentHP.Text = (InitialCharData(.SelectedIndex, 45) * &H100) + InitialCharData(.SelectedIndex, 44)
            InitialCharacterBaseMHP.Text = (InitialCharData(.SelectedIndex, 47) * &H100) + InitialCharData(.SelectedIndex, 46)
            InitialCharacterCurrentMP.Text = (InitialCharData(.SelectedIndex, 49) * &H100) + InitialCharData(.SelectedIndex, 48)
            InitialCharacterBaseMMP.Text = (InitialCharData(.SelectedIndex, 51) * &H100) + InitialCharData(.SelectedIndex, 50)
            ' Bytes 52-55 are shown as eight hex digits with the highest column first, so bytes 01
            ' 02 03 04 read as "04030201".
            InitialCharacterUnknown.Text = Lead0Hex(InitialCharData(.SelectedIndex, 55), 2) & Lead0Hex(InitialCharData(.SelectedIndex, 54), 2) & Lead0Hex(InitialCharData(.SelectedIndex, 53), 2) & Lead0Hex(InitialCharData(.SelectedIndex, 52), 2)
            InitialCharacterAdjMHP.Text = (InitialCharData(.SelectedIndex, 57) * &H100) + InitialCharData(.SelectedIndex, 56)
            InitialCharacterAdjMMP.Text = (InitialCharData(.SelectedIndex, 59) * &H100) + InitialCharData(.SelectedIndex, 58)
            ' EXP is built in the text box one byte at a time, each step adding the next byte
            ' shifted by 8 more bits to Val of the text so far.
            InitialCharacterCurrentEXP.Text = InitialCharData(.SelectedIndex, 60)
            InitialCharacterCurrentEXP.Text = (InitialCharData(.SelectedIndex, 61) * &H100) + Val(InitialCharacterCurrentEXP.Text)
            InitialCharacterCurrentEXP.Text = (InitialCharData(.SelectedIndex, 62) * &H10000) + Val(InitialCharacterCurrentEXP.Text)
            ' The unsigned literal lets a top byte up to 255 give 255 × &H1000000 = 4278190080,
            ' which a signed 32-bit product could not hold.
            InitialCharacterCurrentEXP.Text = (InitialCharData(.SelectedIndex, 63) * &H1000000UI) + CUInt(Val(InitialCharacterCurrentEXP.Text))
            ' Sixteen slots of 4 bytes each, starting at column 64. Loop values 0-7 map to
            ' WeaponMateria1-8 and 8-15 to ArmorMateria1-8. For example, i = 10 reads column 104
            ' for ArmorMateria3.
            For i As Byte = 0 To 15
                If i > 7 Then
                    SlotName = "ArmorMateria" & Trim(Str(i + 1 - 8))
                Else
                    SlotName = "WeaponMateria" & Trim(Str(i + 1))
                End If
                pctMateria = GetMateriaSlotpicture(SlotName)
                ' The first byte of a slot is a materia id. &HFF marks an empty slot, and its
                ' picture is cleared.
                If InitialCharData(.SelectedIndex, 64 + (i * 4)) <> &HFF Then
                    ' The low 4 bits of row 13 of the Materia table, taken for this id, pick one
                    ' of five images. Any value above 12 shows no image.
                    Select Case Materia(13, InitialCharData(.SelectedIndex, 64 + (i * 4))) And &HF
                        Case Is = 0, 1, 4
                            pctMateria.Image = Materias.Images.Item(2)
                        Case Is = 2, 3, 6, 7, 8
                            pctMateria.Image = Materias.Images.Item(1)
                        Case Is = 5
                            pctMateria.Image = Materias.Images.Item(0)
                        Case 9, 10
                            pctMateria.Image = Materias.Images.Item(3)
                        Case 11, 12
                            pctMateria.Image = Materias.Images.Item(4)
                        Case Else
                            pctMateria.Image = Nothing
                    End Select
                Else
                    pctMateria.Image = Nothing
                End If
            Next
            MateriaSlot.Value = Abs(15 - MateriaSlot.Value)
            MateriaSlot.Value = Abs(15 - MateriaSlot.Value)
            ' Needed EXP is built from columns 128-131 with the same little-endian,
            ' one-byte-per-step scheme as the current EXP.
            InitialCharacterNeededEXP.Text = InitialCharData(.SelectedIndex, 128)
            InitialCharacterNeededEXP.Text = (InitialCharData(.SelectedIndex, 129) * &H100) + Val(InitialCharacterNeededEXP.Text)
            InitialCharacterNeededEXP.Text = (InitialCharData(.SelectedIndex, 130) * &H10000) + Val(InitialCharacterNeededEXP.Text)
            InitialCharacterNeededEXP.Text = (InitialCharData(.SelectedIndex, 131) * &H1000000UI) + Val(InitialCharacterNeededEXP.Text)
        End With
    End Sub
    Private Sub InitialCharacterPortrait_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InitialCharacterPortrait.SelectedIndexChanged
        ' Setting SelectedIndex while a character loads raises this event too. The focus test
        ' keeps that load from writing the value straight back into column 0.
        If Not sender.focused Then Exit Sub
        InitialCharData(InitialCharacterNames.SelectedIndex, 0) = InitialCharacterPortrait.SelectedIndex
    End Sub
    Private Sub InitialCharacterStats_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterLevel.Validated, _
        InitialCharacterBaseStrength.Validated, InitialCharacterBaseVitality.Validated, InitialCharacterBaseMagic.Validated, InitialCharacterBaseSpirit.Validated, _
        InitialCharacterBaseDexterity.Validated, InitialCharacterBaseLuck.Validated, InitialCharacterSourceStrength.Validated, InitialCharacterSourceVitality.Validated, _
        InitialCharacterSourceMagic.Validated, InitialCharacterSourceSpirit.Validated, InitialCharacterSourceDexterity.Validated, InitialCharacterSourceLuck.Validated
        ' The control's Tag holds its offset from column 1. Level must carry Tag 0, and a Tag of 5
        ' writes column 6. Val turns empty or non-numeric text into 0, so such input stores 0.
        InitialCharData(InitialCharacterNames.SelectedIndex, 1 + Val(sender.tag)) = Val(sender.Text)
    End Sub
    Private Sub InitialCharacterLimitLevel_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InitialCharacterLimitLevel.Validated
        ' Column 14 takes Val of the text, so text that is not a number stores 0.
        InitialCharData(InitialCharacterNames.SelectedIndex, 14) = Val(InitialCharacterLimitLevel.Text)
    End Sub
    Private Sub InitialCharacterLimitBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterLimitBar.ValueChanged
        ' The bar is moved by the loader as well, so only a change made while it has focus is
        ' stored in column 15.
        If Not sender.focused Then Exit Sub
        InitialCharData(InitialCharacterNames.SelectedIndex, 15) = InitialCharacterLimitBar.Value
    End Sub
    Private Sub InitialCharacterName_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterName.Validated
        ' An unchanged name skips the re-encoding, so the stored bytes are kept as they are.
        If InitialCharacterNames.Items.Item(InitialCharacterNames.SelectedIndex).ToString = InitialCharacterName.Text Then Exit Sub
        ' The name field is 12 bytes, columns 16-27. Characters beyond the twelfth are dropped,
        ' and each character kept is converted with FF7CharacterSet.
        For i As Byte = 0 To 11
            If i < InitialCharacterName.Text.Length Then
                InitialCharData(InitialCharacterNames.SelectedIndex, 16 + i) = FF7CharacterSet(InitialCharacterName.Text.Chars(i))
            Else
                ' Unused positions are padded with &HFF. For example, "Abc" fills columns 16-18
                ' and sets columns 19-27 to &HFF.
                InitialCharData(InitialCharacterNames.SelectedIndex, 16 + i) = &HFF
            End If
        Next
        ' Updating the list entry keeps the unchanged-name test above, and the character list, in
        ' step with the new name.
        InitialCharacterNames.Items.Item(InitialCharacterNames.SelectedIndex) = InitialCharacterName.Text
    End Sub
    Private Sub InitialCharacterWeapon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterWeapon.SelectedIndexChanged
        ' NONE, the last entry, has no slots: its pictures show empty. It is still stored below.
        If sender.selectedindex < (sender.items.count - 1) Then
            Dim pctMateria As PictureBox
            For i As Byte = 0 To 7
                ' Rows 28-35 of the Weapon table describe the eight slots of the chosen weapon. A
                ' positive value is drawn borderless with that MateriaLinks image, 0 is an empty
                ' bordered slot, and any other value gets image 5 with a border.
                If Weapon(28 + i, InitialCharacterWeapon.SelectedIndex) > 0 Then
                    pctMateria = GetMateriaSlotpicture("WeaponMateria" & Trim(Str(i + 1)))
                    pctMateria.BorderStyle = BorderStyle.None
                    pctMateria.BackgroundImage = MateriaLinks.Images(Weapon(28 + i, InitialCharacterWeapon.SelectedIndex))
                ElseIf Weapon(28 + i, InitialCharacterWeapon.SelectedIndex) = 0 Then
                    pctMateria = GetMateriaSlotpicture("WeaponMateria" & Trim(Str(i + 1)))
                    pctMateria.BorderStyle = BorderStyle.Fixed3D
                    pctMateria.BackgroundImage = Nothing
                Else
                    pctMateria = GetMateriaSlotpicture("WeaponMateria" & Trim(Str(i + 1)))
                    pctMateria.BorderStyle = BorderStyle.Fixed3D
                    pctMateria.BackgroundImage = MateriaLinks.Images(5)
                End If
            Next
        Else
            For i As Byte = 1 To 8
                GetMateriaSlotpicture("WeaponMateria" & i).BorderStyle = BorderStyle.Fixed3D
                GetMateriaSlotpicture("WeaponMateria" & i).BackgroundImage = Nothing
            Next
        End If
        ' The slot pictures above are redrawn even when the loader sets the index. Only a choice
        ' made with focus is written back to the data.
        If Not sender.focused Then Exit Sub
        If InitialCharacterWeapon.SelectedIndex < InitialCharacterWeapon.Items.Count - 1 Then
            InitialCharData(InitialCharacterNames.SelectedIndex, 28) = InitialCharacterWeapon.SelectedIndex
        Else
            ' Choosing NONE stores &HFF, which the Min capping turns back into NONE on the next
            ' load.
            InitialCharData(InitialCharacterNames.SelectedIndex, 28) = &HFF
        End If
    End Sub
    Private Sub InitialCharacterArmor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterArmor.SelectedIndexChanged
        ' NONE, the last entry, has no slots: its pictures show empty. It is still stored below.
        If sender.selectedindex < (sender.items.count - 1) Then
            Dim pctMateria As PictureBox
            For i As Byte = 0 To 7
                ' Armor uses rows 9-16 of the Armor table. Unlike weapons, only values 1 to 7 pick
                ' their own MateriaLinks image, and 0 is empty. Anything else, including 8 and
                ' above, falls to image 5 with a border.
                If Armor(9 + i, InitialCharacterArmor.SelectedIndex) > 0 And Armor(9 + i, InitialCharacterArmor.SelectedIndex) < 8 Then
                    pctMateria = GetMateriaSlotpicture("ArmorMateria" & Trim(Str(i + 1)))
                    pctMateria.BorderStyle = BorderStyle.None
                    pctMateria.BackgroundImage = MateriaLinks.Images(Armor(9 + i, InitialCharacterArmor.SelectedIndex))
                ElseIf Armor(9 + i, InitialCharacterArmor.SelectedIndex) = 0 Then
                    pctMateria = GetMateriaSlotpicture("ArmorMateria" & Trim(Str(i + 1)))
                    pctMateria.BorderStyle = BorderStyle.Fixed3D
                    pctMateria.BackgroundImage = Nothing
                Else
                    pctMateria = GetMateriaSlotpicture("ArmorMateria" & Trim(Str(i + 1)))
                    pctMateria.BorderStyle = BorderStyle.Fixed3D
                    pctMateria.BackgroundImage = MateriaLinks.Images(5)
                End If
            Next
        Else
            For i As Byte = 1 To 8
                GetMateriaSlotpicture("ArmorMateria" & i).BorderStyle = BorderStyle.Fixed3D
                GetMateriaSlotpicture("ArmorMateria" & i).BackgroundImage = Nothing
            Next
        End If
        If Not sender.focused Then Exit Sub
        If InitialCharacterArmor.SelectedIndex < InitialCharacterArmor.Items.Count - 1 Then
            InitialCharData(InitialCharacterNames.SelectedIndex, 29) = InitialCharacterArmor.SelectedIndex
        Else
            ' As with the weapon, NONE is kept as &HFF.
            InitialCharData(InitialCharacterNames.SelectedIndex, 29) = &HFF
        End If
    End Sub
    ''' <summary>
    ''' Accessories have no slots, so only the stored column 30 changes. The NONE entry maps to
    ''' &amp;HFF as for weapons and armor.
    ''' </summary>
    Private Sub initialcharacteraccessory_selectedindexchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterAccessory.SelectedIndexChanged
        If Not sender.focused Then Exit Sub
        If InitialCharacterAccessory.SelectedIndex < InitialCharacterAccessory.Items.Count - 1 Then
            InitialCharData(InitialCharacterNames.SelectedIndex, 30) = InitialCharacterAccessory.SelectedIndex
        Else
            InitialCharData(InitialCharacterNames.SelectedIndex, 30) = &HFF
        End If
    End Sub
    Private Sub Initialcharacterflags_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterFlag0.Click, _
        InitialCharacterFlag1.Click, InitialCharacterFlag2.Click, InitialCharacterFlag3.Click, InitialCharacterFlag4.Click, InitialCharacterFlag5.Click, _
        InitialCharacterFlag6.Click, InitialCharacterFlag7.Click
        If Not sender.focused Then Exit Sub
        ' The bit number comes from each checkbox's AccessibleDescription. SetFlag receives the
        ' current byte, that number and the checked state, and its result replaces column 31.
        InitialCharData(InitialCharacterNames.SelectedIndex, 31) = SetFlag(InitialCharData(InitialCharacterNames.SelectedIndex, 31), Val(sender.accessibledescription), sender.checked)
    End Sub
    Private Sub initialcharacterbackrow_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterBackRow.Click
        If Not sender.focused Then Exit Sub
        ' Storing Not checked keeps bit 0 the inverse of the checkbox, matching how the row is
        ' loaded.
        InitialCharData(InitialCharacterNames.SelectedIndex, 32) = SetFlag(InitialCharData(InitialCharacterNames.SelectedIndex, 32), 0, Not sender.checked)
    End Sub
    Private Sub InitialCharacterLevelProgressBar_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InitialCharacterLevelProgress.ValueChanged
        ' There is no focus test, so when the loader sets the progress value this writes the same
        ' value back into column 33.
        InitialCharData(InitialCharacterNames.SelectedIndex, 33) = InitialCharacterLevelProgress.Value
    End Sub
    Private Sub InitialCharacterLimitsLearned_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialLimit11.Click, InitialLimit12.Click _
        , InitialLimit13.Click, InitialLimit21.Click, InitialLimit22.Click, InitialLimit23.Click, InitialLimit31.Click, InitialLimit32.Click, _
        InitialLimit33.Click, InitialLimit41.Click, InitialLimit42.Click, InitialLimit43.Click
        ' Tag picks the byte, 34 or 35, and AccessibleDescription the bit. This must match the
        ' load order: InitialLimit33 is byte 35 bit 0.
        InitialCharData(InitialCharacterNames.SelectedIndex, 34 + Val(sender.tag)) = SetFlag(InitialCharData(InitialCharacterNames.SelectedIndex, 34 + Val(sender.tag)), Val(sender.accessibledescription), sender.checked)
    End Sub
    Private Sub InitialCharacterKills_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterKills.Validated
        ' Kills are split into low and high bytes, so only 16 bits are kept. For example, 300
        ' stores 44 and 1, while 70000 (&H11170) stores &H70 and &H11 and loses the rest.
        InitialCharData(InitialCharacterNames.SelectedIndex, 36) = Val(sender.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 37) = (Val(sender.Text) >> 8) And &HFF
    End Sub
#End Region

End Class
