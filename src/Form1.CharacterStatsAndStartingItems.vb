' Edits a starting-data set held in three arrays: per-character bytes in InitialCharData (row
' picked by InitialCharacterNames), 320 packed starting-item entries in InitialItems and 200
' starting-materia entries in InitialMateria. Numeric text boxes write their value on Validated,
' split into little-endian bytes at fixed offsets of the selected character's row. Materia slots
' share the MateriaSlot value: clicking a slot picture sets it, its change loads that slot into
' the materia list and AP box, and their edits write back to offset &H40 + 4 * slot. In both grids
' the row index equals the array index. Selecting a row loads its entry into the pickers, while
' the add and remove buttons and double clicks change the array and the row's cells together.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub InitialLimit11Uses_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialLimit11Uses.Validated
        ' Stores the number low byte first at offsets 38 and 39; e.g. text 300 (&H12C) gives 44
        ' (&H2C) at 38 and 1 at 39. Bits above the sixteenth are dropped, and the two-byte
        ' handlers below follow the same pattern at their own offsets.
        InitialCharData(InitialCharacterNames.SelectedIndex, 38) = Val(sender.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 39) = (Val(sender.Text) >> &H8) And &HFF
    End Sub

    Private Sub InitialLimit21Uses_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialLimit21Uses.Validated
        InitialCharData(InitialCharacterNames.SelectedIndex, 40) = Val(sender.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 41) = (Val(sender.Text) >> &H8) And &HFF
    End Sub

    Private Sub InitialLimit31Uses_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialLimit31Uses.Validated
        InitialCharData(InitialCharacterNames.SelectedIndex, 42) = Val(sender.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 43) = (Val(sender.Text) >> &H8) And &HFF
    End Sub

    Private Sub InitialCharacterCurrentHP_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterCurrentHP.Validated
        InitialCharData(InitialCharacterNames.SelectedIndex, 44) = Val(sender.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 45) = (Val(sender.Text) >> &H8) And &HFF
    End Sub

    Private Sub InitialCharacterBaseMHP_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterBaseMHP.Validated
        InitialCharData(InitialCharacterNames.SelectedIndex, 46) = Val(sender.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 47) = (Val(sender.Text) >> &H8) And &HFF
    End Sub

    Private Sub InitialCharacterCurrentMP_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterCurrentMP.Validated
        InitialCharData(InitialCharacterNames.SelectedIndex, 48) = Val(sender.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 49) = (Val(sender.Text) >> &H8) And &HFF
    End Sub

    Private Sub InitialCharacterBaseMMP_validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterBaseMMP.Validated
        InitialCharData(InitialCharacterNames.SelectedIndex, 50) = Val(sender.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 51) = (Val(sender.Text) >> &H8) And &HFF
    End Sub

    Private Sub InitialCharacterUnknown_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterUnknown.Validated
        ' The text is read as eight hex digits and stored in reverse pair order, so "12345678"
        ' puts &H78 at 52, &H56 at 53, &H34 at 54 and &H12 at 55. Text shorter than eight
        ' characters makes Substring throw.
        InitialCharData(InitialCharacterNames.SelectedIndex, 52) = Val("&H" & sender.text.substring(6, 2))
        InitialCharData(InitialCharacterNames.SelectedIndex, 53) = Val("&H" & sender.text.substring(4, 2))
        InitialCharData(InitialCharacterNames.SelectedIndex, 54) = Val("&H" & sender.text.substring(2, 2))
        InitialCharData(InitialCharacterNames.SelectedIndex, 55) = Val("&H" & sender.text.substring(0, 2))
    End Sub

    Private Sub InitialCharacterAdjMHP_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterAdjMHP.Validated
        InitialCharData(InitialCharacterNames.SelectedIndex, 56) = Val(sender.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 57) = (Val(sender.Text) >> &H8) And &HFF
    End Sub

    Private Sub InitialCharacterAdjMMP_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterAdjMMP.Validated
        InitialCharData(InitialCharacterNames.SelectedIndex, 58) = Val(sender.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 59) = (Val(sender.Text) >> &H8) And &HFF
    End Sub

    Private Sub InitialCharacterCurrentEXP_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterCurrentEXP.Validated
        ' Four bytes at 60-63, low byte first, so all 32 bits are kept; e.g. 100000 (&H186A0)
        ' gives &HA0, &H86, &H01, &H00.
        InitialCharData(InitialCharacterNames.SelectedIndex, 60) = Val(sender.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 61) = (Val(sender.Text) >> &H8) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 62) = (Val(sender.Text) >> &H10) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, 63) = (Val(sender.Text) >> &H18) And &HFF
    End Sub

    Private Sub InitialCharacterSelectedMateria_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterSelectedMateria.SelectedIndexChanged
        ' Each of the 16 slots takes 4 bytes from &H40: an id byte, then three AP bytes. Choosing
        ' the last list entry makes the comparison True (-1), And &HFF turns it into 255 and Max
        ' yields &HFF, the empty-slot marker. Any other entry gives False (0), and Max keeps the
        ' index itself.
        InitialCharData(InitialCharacterNames.SelectedIndex, &H40 + 4 * MateriaSlot.Value) = System.Math.Max(InitialCharacterSelectedMateria.SelectedIndex, (InitialCharacterSelectedMateria.SelectedIndex = InitialCharacterSelectedMateria.Items.Count - 1) And &HFF)
        Dim SlotName As String
        ' Slots 0-7 map to WeaponMateria1-8 and slots 8-15 to ArmorMateria1-8; e.g. slot 10 gives
        ' "ArmorMateria3".
        If MateriaSlot.Value > 7 Then
            SlotName = "ArmorMateria" & Trim(Str(MateriaSlot.Value + 1 - 8))
        Else
            SlotName = "WeaponMateria" & Trim(Str(MateriaSlot.Value + 1))
        End If
        Dim TempMatPic As PictureBox = GetMateriaSlotpicture(SlotName)
        ' The icon is chosen by the low nibble of row &HD of the Materia table for this id. Groups
        ' of nibble values share one of five images, and an empty slot (&HFF) or an unlisted
        ' nibble clears the picture.
        If InitialCharData(InitialCharacterNames.SelectedIndex, &H40 + MateriaSlot.Value * 4) <> &HFF Then
            Select Case Materia(&HD, InitialCharData(InitialCharacterNames.SelectedIndex, &H40 + MateriaSlot.Value * 4)) And &HF
                Case 0, 1, 4
                    TempMatPic.Image = Materias.Images.Item(2)
                Case 2, 3, 6, 7, 8
                    TempMatPic.Image = Materias.Images.Item(1)
                Case 5
                    TempMatPic.Image = Materias.Images.Item(0)
                Case 9, 10
                    TempMatPic.Image = Materias.Images.Item(3)
                Case 11, 12
                    TempMatPic.Image = Materias.Images.Item(4)
                Case Else
                    TempMatPic.Image = Nothing
            End Select
        Else
            TempMatPic.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' "WeaponMateria3" gives InitialCharacterWeaponMateria3 and "ArmorMateria5" gives
    ''' InitialCharacterArmorMateria5.
    ''' </summary>
    Private Function GetMateriaSlotpicture(ByVal SlotName As String) As PictureBox
        ' Searches child controls at any depth. The (0) index throws if no control has that name,
        ' so slot names must match the control names exactly.
        Return Controls.Find("InitialCharacter" & SlotName, True)(0)
    End Function

    Private Sub InitialCharacterSelectedMateriaAP_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterSelectedMateriaAP.Validated
        ' AP is a 24-bit little-endian value after the id byte; e.g. 70000 (&H11170) gives &H70,
        ' &H11, &H01. Bits above the twenty-fourth are dropped.
        InitialCharData(InitialCharacterNames.SelectedIndex, &H41 + 4 * MateriaSlot.Value) = Val(InitialCharacterSelectedMateriaAP.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, &H42 + 4 * MateriaSlot.Value) = (Val(InitialCharacterSelectedMateriaAP.Text) >> &H8) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, &H43 + 4 * MateriaSlot.Value) = (Val(InitialCharacterSelectedMateriaAP.Text) >> &H10) And &HFF
    End Sub

    Private Sub InitialCharacterNeededEXP_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterNeededEXP.Validated
        ' Four bytes at &H80-&H83, just past &H7F, the last byte of the sixteenth materia slot.
        InitialCharData(InitialCharacterNames.SelectedIndex, &H80) = Val(sender.Text) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, &H81) = (Val(sender.Text) >> &H8) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, &H82) = (Val(sender.Text) >> &H10) And &HFF
        InitialCharData(InitialCharacterNames.SelectedIndex, &H83) = (Val(sender.Text) >> &H18) And &HFF
    End Sub
    Private Sub InitialCharacterMateria_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InitialCharacterWeaponMateria1.Click, InitialCharacterWeaponMateria2.Click, InitialCharacterWeaponMateria3.Click, InitialCharacterWeaponMateria4.Click, InitialCharacterWeaponMateria5.Click, InitialCharacterWeaponMateria6.Click, InitialCharacterWeaponMateria7.Click, InitialCharacterWeaponMateria8.Click, InitialCharacterArmorMateria1.Click, InitialCharacterArmorMateria2.Click, InitialCharacterArmorMateria3.Click, InitialCharacterArmorMateria4.Click, InitialCharacterArmorMateria5.Click, InitialCharacterArmorMateria6.Click, InitialCharacterArmorMateria7.Click, InitialCharacterArmorMateria8.Click
        ' All 16 slot pictures are reset to the form colour so that only the clicked one stays
        ' highlighted.
        InitialCharacterWeaponMateria1.BackColor = BackColor
        InitialCharacterWeaponMateria2.BackColor = BackColor
        InitialCharacterWeaponMateria3.BackColor = BackColor
        InitialCharacterWeaponMateria4.BackColor = BackColor
        InitialCharacterWeaponMateria5.BackColor = BackColor
        InitialCharacterWeaponMateria6.BackColor = BackColor
        InitialCharacterWeaponMateria7.BackColor = BackColor
        InitialCharacterWeaponMateria8.BackColor = BackColor

        InitialCharacterArmorMateria1.BackColor = BackColor
        InitialCharacterArmorMateria2.BackColor = BackColor
        InitialCharacterArmorMateria3.BackColor = BackColor
        InitialCharacterArmorMateria4.BackColor = BackColor
        InitialCharacterArmorMateria5.BackColor = BackColor
        InitialCharacterArmorMateria6.BackColor = BackColor
        InitialCharacterArmorMateria7.BackColor = BackColor
        InitialCharacterArmorMateria8.BackColor = BackColor

        sender.backcolor = Color.Orange

        ' Each slot picture's AccessibleDescription holds its slot number (0-15). Changing
        ' MateriaSlot runs MateriaSlot_ValueChanged, which loads that slot into the editors.
        MateriaSlot.Value = Val(sender.accessibledescription)
    End Sub
    Private Sub MateriaSlot_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MateriaSlot.ValueChanged
        ' Min undoes the Max mapping of the materia list handler, so id &HFF shows as the last
        ' list entry. Setting SelectedIndex raises SelectedIndexChanged, which writes the id back
        ' and redraws the slot icon.
        InitialCharacterSelectedMateria.SelectedIndex = System.Math.Min(InitialCharData(InitialCharacterNames.SelectedIndex, &H40 + 4 * MateriaSlot.Value), InitialCharacterSelectedMateria.Items.Count - 1)
        ' The AP text is built one byte at a time through Val of the previous text; bytes &H70,
        ' &H11, &H01 give 112, then 17*256+112 = 4464, then 65536+4464 = 70000.
        InitialCharacterSelectedMateriaAP.Text = InitialCharData(InitialCharacterNames.SelectedIndex, &H41 + 4 * MateriaSlot.Value)
        InitialCharacterSelectedMateriaAP.Text = (InitialCharData(InitialCharacterNames.SelectedIndex, &H42 + 4 * MateriaSlot.Value) * &H100) + Val(InitialCharacterSelectedMateriaAP.Text)
        InitialCharacterSelectedMateriaAP.Text = (InitialCharData(InitialCharacterNames.SelectedIndex, &H43 + 4 * MateriaSlot.Value) * &H10000) + Val(InitialCharacterSelectedMateriaAP.Text)
    End Sub

    Private Sub ItemGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemGrid.DoubleClick
        ' Double-clicking a row clears it the same way as the Remove button.
        RemoveStartingItem_Click(Nothing, Nothing)
    End Sub

    Private Sub ItemGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemGrid.SelectionChanged
        ' These handlers read SelectedRows(0), so they do nothing while no row is selected, as
        ' when the rows are cleared to open another file.
        If ItemGrid.SelectedRows.Count = 0 Then Exit Sub
        Dim TempGridRow As DataGridViewRow = ItemGrid.SelectedRows(0)
        ' Each entry holds an item index in its low 9 bits and a count above them. The empty
        ' marker &HFFFF has 511 in the low bits, so the test skips empty rows and leaves the
        ' pickers unchanged.
        If (InitialItems(TempGridRow.Index) And &H1FF) <= 319 Then
            StartingItem.SelectedIndex = InitialItems(TempGridRow.Index) And &H1FF
            StartingItemCount.Value = (InitialItems(TempGridRow.Index) >> 9) And &HFFFF
        End If
    End Sub

    Private Sub AddStartingItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddStartingItem.Click
        Dim TempGridIndex As Short = 0
        ' All 320 entries are scanned first, and an item already present anywhere is not added a
        ' second time; the add just stops.
        Do Until TempGridIndex > 319
            If (InitialItems(TempGridIndex) And &H1FF) = StartingItem.SelectedIndex Then Exit Sub
            TempGridIndex += 1S
        Loop
        ' The selected row is reused only if it is empty; otherwise the first empty entry from the
        ' top is taken.
        If InitialItems(ItemGrid.SelectedRows(0).Index) = &HFFFF Then
            TempGridIndex = ItemGrid.SelectedRows(0).Index
        Else
            TempGridIndex = 0
            Do Until TempGridIndex > 319
                If InitialItems(TempGridIndex) = &HFFFF Then Exit Do
                TempGridIndex += 1S
            Loop
        End If
        ' E.g. 5 of item 12 is stored as (5 << 9) + 12 = 2572 (&HA0C).
        InitialItems(TempGridIndex) = (StartingItemCount.Value << 9) + StartingItem.SelectedIndex
        Dim TempGridRow As DataGridViewRow = ItemGrid.Rows(TempGridIndex)
        TempGridRow.Cells(0).Value = StartingItem.Items(StartingItem.SelectedIndex)
        TempGridRow.Cells(1).Value = StartingItemCount.Value
        ' Making the new row current raises SelectionChanged, which reloads the pickers from the
        ' stored entry. The scroll places the row about 14 rows below the top of the view.
        ItemGrid.CurrentCell = TempGridRow.Cells(0)
        ItemGrid.FirstDisplayedScrollingRowIndex = System.Math.Max(TempGridIndex - 14, 0)
    End Sub

    Private Sub StartingItemCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartingItemCount.ValueChanged
        ' The label always follows the count. The stored entry changes only when the selected row
        ' already holds the item shown in the picker, so a count chosen for a new item does not
        ' alter another row.
        Label106.Text = StartingItemCount.Value
        Dim TempGridRow As DataGridViewRow = ItemGrid.SelectedRows(0)
        If (InitialItems(TempGridRow.Index) And &H1FF) <> StartingItem.SelectedIndex Then Exit Sub
        ' The low 9 bits keep the item, and only the count field above them is replaced.
        InitialItems(TempGridRow.Index) = (StartingItemCount.Value << 9) + (InitialItems(TempGridRow.Index) And &H1FF)
        TempGridRow.Cells(1).Value = StartingItemCount.Value
    End Sub

    Private Sub StartingItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartingItem.SelectedIndexChanged
        Dim TempGridIndex As Short = 0
        ' Choosing an item moves the grid to the row that already holds it, if there is one, and
        ' the resulting SelectionChanged loads that row's count.
        Do Until TempGridIndex > 319
            If (InitialItems(TempGridIndex) And &H1FF) = StartingItem.SelectedIndex Then
                ItemGrid.CurrentCell = ItemGrid.Rows(TempGridIndex).Cells(0)
                Exit Sub
            End If
            TempGridIndex += 1S
        Loop
    End Sub

    Private Sub StartingItem_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StartingItem.MouseDoubleClick
        ' Double-clicking the item list adds the highlighted item, as the Add button does.
        AddStartingItem_Click(Nothing, Nothing)
    End Sub

    Private Sub RemoveStartingItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveStartingItem.Click
        Dim TempGridRow As DataGridViewRow = ItemGrid.SelectedRows(0)
        If TempGridRow.Index < 0 Then Exit Sub
        ' The empty marker &HFFFF lets AddStartingItem reuse this row later.
        InitialItems(TempGridRow.Index) = &HFFFF
        TempGridRow.Cells(0).Value = ""
        TempGridRow.Cells(1).Value = ""
        ' The search starts at the cleared row, which is now empty, so the selection moves to the
        ' nearest filled row above. If there is none, the selection stays where it is.
        Dim TempGridIndex As Short = TempGridRow.Index
        Do Until TempGridIndex < 0
            If InitialItems(TempGridIndex) <> &HFFFF Then
                ItemGrid.CurrentCell = ItemGrid.Rows(TempGridIndex).Cells(0)
                Exit Do
            End If
            TempGridIndex -= 1S
        Loop
    End Sub
    Private Sub StartingMateria_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StartingMateria.MouseDoubleClick
        ' Double-clicking the materia list adds the highlighted materia, as the Add button does.
        AddStartingMateria_Click(Nothing, Nothing)
    End Sub

    Private Sub StartingMateria_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartingMateria.SelectedIndexChanged

    End Sub

    Private Sub AddStartingMateria_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddStartingMateria.Click
        ' A Byte is wide enough because the grid has 200 rows (0-199). &HFFFFFFFF marks an empty
        ' entry.
        Dim TempMateriaGridIndex As Byte
        If InitialMateria(MateriaGrid.SelectedRows(0).Index) = &HFFFFFFFFUI Then
            TempMateriaGridIndex = MateriaGrid.SelectedRows(0).Index
        Else
            TempMateriaGridIndex = 0
            Do Until TempMateriaGridIndex > 199
                If InitialMateria(TempMateriaGridIndex) = &HFFFFFFFFUI Then Exit Do
                ' If row 199 is also filled, the list is full and nothing is added. This check
                ' comes before the increment, so the Byte index never goes past 199.
                If TempMateriaGridIndex = 199 Then Exit Sub
                TempMateriaGridIndex += 1
            Loop
        End If
        ' The low byte holds the list index and the upper 24 bits hold the AP. The entry starts
        ' with AP 0, and the cell shows the name taken from the id byte.
        InitialMateria(TempMateriaGridIndex) = StartingMateria.SelectedIndex
        Dim TempGridRow As DataGridViewRow = MateriaGrid.Rows(TempMateriaGridIndex)
        TempGridRow.Cells(0).Value = StartingMateria.Items(InitialMateria(TempMateriaGridIndex) And &HFF)
        ' With the AP control disabled, no AP bits are added and the cell reads Mastered.
        If Not StartingMateriaAP.Enabled Then
            TempGridRow.Cells(1).Value = "Mastered"
        Else
            If StartingMateriaAP.Value < StartingMateriaAP.Maximum Then
                ' E.g. id 3 with AP 1000 gives 3 + (1000 << 8) = 256003, and the cell shows 256003
                ' >> 8 = 1000.
                InitialMateria(TempMateriaGridIndex) += CUInt(StartingMateriaAP.Value) << 8
                TempGridRow.Cells(1).Value = InitialMateria(TempMateriaGridIndex) >> 8
            ElseIf StartingMateriaAP.Value = StartingMateriaAP.Maximum Then
                ' Adding &HFFFFFF00 to an entry whose upper bits are zero sets all 24 AP bits, the
                ' mastered marker; id 3 becomes &HFFFFFF03, which MateriaGrid_SelectionChanged
                ' recognises.
                InitialMateria(TempMateriaGridIndex) += &HFFFFFF00UI
                TempGridRow.Cells(1).Value = "Mastered"
            End If
        End If
        MateriaGrid.CurrentCell = MateriaGrid.Rows(TempMateriaGridIndex).Cells(0)
        ' The scroll places the new row about 14 rows below the top of the view, as for starting
        ' items.
        MateriaGrid.FirstDisplayedScrollingRowIndex = System.Math.Max(TempMateriaGridIndex - 14, 0)
    End Sub

    Private Sub RemoveStartingMateria_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveStartingMateria.Click
        Dim TempGridRow As DataGridViewRow = MateriaGrid.SelectedRows(0)
        If TempGridRow.Index < 0 Then Exit Sub
        ' Unlike item removal, this leaves the selection on the cleared row.
        InitialMateria(TempGridRow.Index) = &HFFFFFFFFUI
        TempGridRow.Cells(0).Value = ""
        TempGridRow.Cells(1).Value = ""
    End Sub

    Private Sub StartingMateriaAP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartingMateriaAP.ValueChanged
        ' Reaching Maximum is shown as Mastered, matching how AddStartingMateria stores that
        ' value.
        If StartingMateriaAP.Value < StartingMateriaAP.Maximum Then
            Label105.Text = StartingMateriaAP.Value
        Else
            Label105.Text = "Mastered"
        End If
    End Sub

    Private Sub MateriaGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MateriaGrid.DoubleClick
        ' Double-clicking a row clears it the same way as the Remove button.
        RemoveStartingMateria_Click(Nothing, Nothing)
    End Sub

    Private Sub MateriaGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MateriaGrid.SelectionChanged
        If MateriaGrid.SelectedRows.Count = 0 Then Exit Sub
        Dim TempGridRow As Object = sender.selectedrows.item(0)
        ' Rows whose id byte is not below the list count are skipped, and empty rows (&HFF) are
        ' among them.
        If (InitialMateria(TempGridRow.index) And &HFFUI) >= MateriaList.Items.Count Then Exit Sub
        StartingMateria.SelectedIndex = InitialMateria(TempGridRow.index) And &HFFUI
        ' An AP field of &HFFFFFF (the mastered marker) or a disabled AP control sets the control
        ' to its Maximum, which StartingMateriaAP_ValueChanged labels Mastered.
        If InitialMateria(TempGridRow.Index) >> 8 < &HFFFFFF And StartingMateriaAP.Enabled Then
            StartingMateriaAP.Value = InitialMateria(TempGridRow.Index) >> 8
        Else
            StartingMateriaAP.Value = StartingMateriaAP.Maximum
        End If
    End Sub
End Class
