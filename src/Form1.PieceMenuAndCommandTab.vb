' Writes the editor's in-memory tables back to disk as numbered KERNEL.BIN and kernel2 piece files
' beside KERNELLOC, and deletes them again; it also runs the Command tab, loading and storing one
' command's bytes. Each create handler hides the tabs and disables the platform radio buttons,
' exit button and menu while it writes, then restores them. The delete menu items act as shared
' state: creating KERNEL.BIN pieces enables its delete item, and the kernel2 handler reads that
' item to decide whether the combined delete is offered. Command tab edits write straight into
' Me.Command(field, commandIndex), the same table CreateFlatkernelfile turns into piece 0.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base path for piece files: a piece's file name is this path with its number appended as
    ''' text, such as KERNELLOC + "0".
    ''' </summary>
    Public KERNELLOC As String

#Region "Create Menu"

    ''' <summary>
    ''' Rebuilds pieces 0 to 8 from the edited tables, then pieces 9 to 26 in one of two ways chosen
    ''' by the PSX/PC radio buttons; WriteAllBytes with False overwrites existing piece files.
    ''' </summary>
    Private Sub CreateKERNELBINPiecesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateKERNELBINPiecesToolStripMenuItem.Click
        'Disable stuff so the user won't try to do something while reassembling the kernel
        TabControl1.Visible = False
        RadioButtonPC.Enabled = False
        RadioButtonPSX.Enabled = False
        ExitWallMarket.Enabled = False
        MenuStrip1.Enabled = False

        'Reassemble Kernel and save (with description file only if saving to PSX)
        With My.Computer.FileSystem
            .WriteAllBytes(Me.KERNELLOC + "0", CreateFlatkernelfile(Me.Command), False)
            .WriteAllBytes(Me.KERNELLOC + "1", CreateFlatkernelfile(Me.Attack), False)
            ' Piece 2 has no edited table here, so it is written as OpenKernelpieces(2) returns it
            ' rather than rebuilt.
            .WriteAllBytes(Me.KERNELLOC + "2", Me.OpenKernelpieces(2), False)
            .WriteAllBytes(Me.KERNELLOC + "3", CreateInitkernelfile(), False)
            .WriteAllBytes(Me.KERNELLOC + "4", CreateFlatkernelfile(Me.Item), False)
            .WriteAllBytes(Me.KERNELLOC + "5", CreateFlatkernelfile(Me.Weapon), False)
            .WriteAllBytes(Me.KERNELLOC + "6", CreateFlatkernelfile(Me.Armor), False)
            .WriteAllBytes(Me.KERNELLOC + "7", CreateFlatkernelfile(Me.Accessory), False)
            .WriteAllBytes(Me.KERNELLOC + "8", CreateFlatkernelfile(Me.Materia), False)

            ' PSX builds pieces 9 to 26 from the text lists; PC writes the stored Kernelpieces
            ' after GUnZip, so text edits reach the files only on the PSX path.
            If RadioButtonPSX.Checked Then    'For PSX kernel.bin 
                ProgressBar1.Visible = True
                ' The progress bar is shown only while the text pieces are built and hidden again
                ' once piece 26 is written.
                ProgressBar1.Value = 0 : ProgressBar1.Maximum = 1680
                .WriteAllBytes(Me.KERNELLOC + "9", Me.CreateKernelDescFile(Me.CommandDesc), False)
                .WriteAllBytes(Me.KERNELLOC + "10", Me.CreateKernelDescFile(Me.AttackDesc), False)
                .WriteAllBytes(Me.KERNELLOC + "11", Me.CreateKernelDescFile(Me.ItemDesc), False)
                .WriteAllBytes(Me.KERNELLOC + "12", Me.CreateKernelDescFile(Me.WeaponDesc), False)
                .WriteAllBytes(Me.KERNELLOC + "13", Me.CreateKernelDescFile(Me.ArmorDesc), False)
                .WriteAllBytes(Me.KERNELLOC + "14", Me.CreateKernelDescFile(Me.AccessoryDesc), False)
                .WriteAllBytes(Me.KERNELLOC + "15", Me.CreateKernelDescFile(Me.MateriaDesc), False)
                .WriteAllBytes(Me.KERNELLOC + "16", Me.CreateKernelDescFile(Me.KeyItemList), False)

                .WriteAllBytes(Me.KERNELLOC + "17", Me.CreateKernelTextfile(Me.CommandNames), False)
                .WriteAllBytes(Me.KERNELLOC + "18", Me.CreateKernelTextfile(Me.AttackNames), False)
                .WriteAllBytes(Me.KERNELLOC + "19", Me.CreateKernelTextfile(Me.ItemNames), False)
                .WriteAllBytes(Me.KERNELLOC + "20", Me.CreateKernelTextfile(Me.WeaponNames), False)
                .WriteAllBytes(Me.KERNELLOC + "21", Me.CreateKernelTextfile(Me.ArmorNames), False)
                .WriteAllBytes(Me.KERNELLOC + "22", Me.CreateKernelTextfile(Me.AccessoryNames), False)
                .WriteAllBytes(Me.KERNELLOC + "23", Me.CreateKernelTextfile(Me.MateriaNames), False)
                .WriteAllBytes(Me.KERNELLOC + "24", Me.CreateKernelTextfile(Me.KeyItemNameList), False)

                ' Battle text reuses the description format while summon attack names use the name
                ' format.
                .WriteAllBytes(Me.KERNELLOC + "25", Me.CreateKernelDescFile(Me.BattleTextList), False)
                .WriteAllBytes(Me.KERNELLOC + "26", Me.CreateKernelTextfile(Me.SummonAttackNamesList), False)
                ProgressBar1.Visible = False
            Else                      ' For PC kernel.bin
                ' Str gives a leading space for non-negative numbers, so Trim is needed: Str(9) is
                ' " 9", and Trim makes the suffix "9".
                For i As Byte = 9 To 26
                    .WriteAllBytes(Me.KERNELLOC + (Trim(Str(i))), GUnZip(Me.Kernelpieces(i)), False)
                Next

            End If
        End With

        'Re-enable the stuff that was disabled
        DeleteKERNELBINPiecesToolStripMenuItem.Enabled = True
        ' The delete item was enabled just above, before the controls return, so a following
        ' kernel2 create sees it as enabled.
        RadioButtonPC.Enabled = True
        RadioButtonPSX.Enabled = True
        ExitWallMarket.Enabled = True
        MenuStrip1.Enabled = True
        TabControl1.Visible = True
    End Sub

    ''' <summary>
    ''' Deletes pieces 0 to 26 in order; My.Computer.FileSystem.DeleteFile throws when a file is
    ''' missing, which ends the loop before the menu items below are disabled.
    ''' </summary>
    Private Sub DeleteKERNELBINPiecesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteKERNELBINPiecesToolStripMenuItem.Click
        For i As Byte = 0 To 26
            My.Computer.FileSystem.DeleteFile(Me.KERNELLOC + (Trim(Str(i))))
        Next
        DeleteKERNELBINPiecesToolStripMenuItem.Enabled = False
        ' The combined delete needs both sets of pieces, so it goes off together with the
        ' KERNEL.BIN pieces.
        DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Each list is paired with the piece number the KERNEL.BIN handler gives it (CommandDesc 9
    ''' through SummonAttackNamesList 26); the files are written only after all of them have been
    ''' passed to Savekernel2files.
    ''' </summary>
    Private Sub CreateKernel2binPiecesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateKernel2binPiecesToolStripMenuItem.Click
        ' Inserts "2" four characters before the end of the path: for a path ending "KERNEL.BIN"
        ' this gives "KERNEL2.BIN", and pieces become "KERNEL2.BIN9" and so on; a path under four
        ' characters makes Insert throw.
        Dim KERNEL2LOC As String = Me.KERNELLOC.Insert(KERNELLOC.Length - 4, "2")

        TabControl1.Visible = False
        RadioButtonPC.Enabled = False
        RadioButtonPSX.Enabled = False
        ExitWallMarket.Enabled = False
        MenuStrip1.Enabled = False

        'Save all compressed kernel2.bin pieces to Disk
        Savekernel2files(Me.CommandDesc, 9)
        Savekernel2files(Me.AttackDesc, 10)
        Savekernel2files(Me.ItemDesc, 11)
        Savekernel2files(Me.WeaponDesc, 12)
        Savekernel2files(Me.ArmorDesc, 13)
        Savekernel2files(Me.AccessoryDesc, 14)
        Savekernel2files(Me.MateriaDesc, 15)
        Savekernel2files(Me.CommandNames, 17)
        Savekernel2files(Me.AttackNames, 18)
        Savekernel2files(Me.ItemNames, 19)
        Savekernel2files(Me.WeaponNames, 20)
        Savekernel2files(Me.ArmorNames, 21)
        Savekernel2files(Me.AccessoryNames, 22)
        Savekernel2files(Me.MateriaNames, 23)
        Savekernel2files(Me.KeyItemList, 16)
        Savekernel2files(Me.KeyItemNameList, 24)

        Savekernel2files(Me.BattleTextList, 25)
        Savekernel2files(Me.SummonAttackNamesList, 26)

        ' Pieces 9 to 26 are read through OpenKernelpieces and written to the kernel2 path, using
        ' the same Trim(Str(i)) suffix as the KERNEL.BIN pieces.
        For i As Byte = 9 To 26
            My.Computer.FileSystem.WriteAllBytes(KERNEL2LOC + (Trim(Str(i))), Me.OpenKernelpieces(i), False)
        Next
        DeleteKernel2binPiecesToolStripMenuItem.Enabled = True
        ' The combined delete is offered only when KERNEL.BIN pieces are also marked as created.
        If DeleteKERNELBINPiecesToolStripMenuItem.Enabled = True Then
            DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem.Enabled = True
        End If
        RadioButtonPC.Enabled = True
        RadioButtonPSX.Enabled = True
        ExitWallMarket.Enabled = True
        MenuStrip1.Enabled = True
        TabControl1.Visible = True
    End Sub

    ''' <summary>
    ''' Deletes only pieces 9 to 26, the only numbers the kernel2 create handler writes.
    ''' </summary>
    Private Sub DeleteKernel2binPiecesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteKernel2binPiecesToolStripMenuItem.Click
        Dim KERNEL2LOC As String = Me.KERNELLOC.Insert(KERNELLOC.Length - 4, "2")
        For i As Byte = 9 To 26
            My.Computer.FileSystem.DeleteFile(KERNEL2LOC + (Trim(Str(i))))
        Next
        DeleteKernel2binPiecesToolStripMenuItem.Enabled = False
        DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' KERNEL.BIN runs first so its delete item is already enabled when the kernel2 handler checks
    ''' it, which enables the combined delete; neither handler reads sender or e, so Nothing is
    ''' passed.
    ''' </summary>
    Private Sub CreateKERNELBINAndKernel2binPiecesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateKERNELBINAndKernel2binPiecesToolStripMenuItem.Click
        CreateKERNELBINPiecesToolStripMenuItem_Click(Nothing, Nothing)
        CreateKernel2binPiecesToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The KERNEL.BIN delete comes first and stops on a missing piece before the kernel2 pieces are
    ''' reached.
    ''' </summary>
    Private Sub DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem.Click
        DeleteKERNELBINPiecesToolStripMenuItem_Click(Nothing, Nothing)
        DeleteKernel2binPiecesToolStripMenuItem_Click(Nothing, Nothing)
    End Sub
#End Region

#Region "Command"
    ''' <summary>
    ''' Each command has eight bytes in Me.Command(field, index): field 0 is the CommandMenu index,
    ''' field 1 the target flags, and fields 2-3, 4-5 and 6-7 are 16-bit values with the low byte
    ''' first, shown as four hex digits, so bytes &amp;H34 and &amp;H12 in fields 2 and 3 display as
    ''' "1234".
    ''' </summary>
    Private Sub CommandList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandList.SelectedIndexChanged
        'If form not loaded yet exit immediately
        If FormLoaded.Checked = False Then Exit Sub

        Dim Target As Byte

        'Load target type
        CommandMenu.SelectedIndex = Me.Command(0, CommandList.SelectedIndex)

        'Load target modfier bitfiled
        Target = Me.Command(1, CommandList.SelectedIndex)
        ' Each checkbox shows one bit: a Target of &H05 checks Select and Multiple and clears the
        ' rest.
        CommandTargetSelect.Checked = CBool(Target And 1)
        CommandTargetEnemy.Checked = CBool(Target And 2)
        CommandTargetMultiple.Checked = CBool(Target And 4)
        CommandTargetToggle.Checked = CBool(Target And 8)
        CommandTargetOneRow.Checked = CBool(Target And 16)
        CommandTargetRange.Checked = CBool(Target And 32)
        CommandTargetAllRows.Checked = CBool(Target And 64)
        CommandTargetRandom.Checked = CBool(Target And 128)

        'load Unknown value
        CommandUnknown.Text = Lead0Hex(Me.Command(3, Me.CommandList.SelectedIndex) * 256 + Me.Command(2, Me.CommandList.SelectedIndex), 4)

        'Load single camera ID
        CommandCameraSingle.Text = Lead0Hex(Me.Command(5, Me.CommandList.SelectedIndex) * 256 + Me.Command(4, Me.CommandList.SelectedIndex), 4)

        'Load multiple camera ID
        CommandCameraMultiple.Text = Lead0Hex(Me.Command(7, Me.CommandList.SelectedIndex) * 256 + Me.Command(6, Me.CommandList.SelectedIndex), 4)

        'Load Command Description
        Label5.Text = Me.CommandDesc(Me.CommandList.SelectedIndex)
        ' The ID shown is the list position, the same index used for Me.Command and
        ' Me.CommandDesc.
        Label27.Text = "Command ID:  " & Me.CommandList.SelectedIndex
    End Sub

    Private Sub CommandMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandMenu.SelectedIndexChanged
        ' Loading a command sets CommandMenu.SelectedIndex from code, which raises this event; the
        ' Focused test lets only user changes write back.
        If CommandMenu.Focused = False Then Exit Sub
        Me.Command(0, CommandList.SelectedIndex) = CommandMenu.SelectedIndex
    End Sub

    ''' <summary>
    ''' sender is used late-bound, and by the time Click runs an auto-checking CheckBox already
    ''' holds its new Checked state.
    ''' </summary>
    Private Sub CommandTarget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandTargetAllRows.Click, CommandTargetEnemy.Click, CommandTargetMultiple.Click, CommandTargetOneRow.Click, CommandTargetRandom.Click, CommandTargetRange.Click, CommandTargetSelect.Click, CommandTargetToggle.Click
        ' Each target checkbox's AccessibleDescription must hold its bit number (0 to 7), matching
        ' the masks used when loading: bit 2 is mask 4. A wrong value sets the wrong bit.
        Me.Command(1, CommandList.SelectedIndex) = Me.SetFlag(Me.Command(1, CommandList.SelectedIndex), CByte(Val(sender.AccessibleDescription)), CBool(sender.Checked))
    End Sub

    Private Sub CommandUnknown_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommandUnknown.Validated
        ' The first two hex digits are the high byte (field 3) and the next two the low byte
        ' (field 2), the reverse of the load: "1234" stores &H12 and &H34; text under four
        ' characters makes Substring throw.
        Me.Command(3, CommandList.SelectedIndex) = CByte(Val("&H" & CommandUnknown.Text.Substring(0, 2)))
        Me.Command(2, CommandList.SelectedIndex) = CByte(Val("&H" & CommandUnknown.Text.Substring(2, 2)))
    End Sub

    Private Sub CommandCameraSingle_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommandCameraSingle.Validated
        ' Same layout as the unknown value, with the single-target camera ID in fields 5 (high)
        ' and 4 (low).
        Me.Command(5, CommandList.SelectedIndex) = CByte(Val("&H" & CommandCameraSingle.Text.Substring(0, 2)))
        Me.Command(4, CommandList.SelectedIndex) = CByte(Val("&H" & CommandCameraSingle.Text.Substring(2, 2)))
    End Sub

    Private Sub CommandCameraMultiple_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommandCameraMultiple.Validated
        ' Same layout again, with the multiple-target camera ID in fields 7 (high) and 6 (low).
        Me.Command(7, CommandList.SelectedIndex) = CByte(Val("&H" & CommandCameraMultiple.Text.Substring(0, 2)))
        Me.Command(6, CommandList.SelectedIndex) = CByte(Val("&H" & CommandCameraMultiple.Text.Substring(2, 2)))
    End Sub
#End Region

End Class
