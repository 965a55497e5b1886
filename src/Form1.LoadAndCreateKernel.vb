' Moves game data between this editor form and a KERNEL.BIN file of 27 gzip-compressed pieces.
' Open_KERNEL unpacks every piece into OpenKernelpieces and keeps the compressed form in
' Kernelpieces; the Load_ methods then copy the pieces into record tables, name and description
' arrays, and the form's lists and grids. Text pieces 9 to 26 may instead come from saved piece
' files, or through SeparateKernel2 from an LZS-packed kernel2.bin that UnLZS and DecodeLZSBlock
' expand. The menu handler goes the other way: it rebuilds pieces from the same tables with
' CreateFlatkernelfile, CreateInitkernelfile and the text builders, gzips them, and writes each
' one behind a six-byte header. OpenKernelpieces is the shared state, so a piece must be unpacked
' before its loader runs, and each loader's byte layout must stay the mirror of its Create
' function.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Load Kernel Pieces "
    Private Sub Load_Materia(ByVal KERNEL8 As String)
        ' Piece 8 holds 96 records of 20 (&H14) bytes back to back, and Materia(i, j) takes byte i
        ' of record j. Field 5 of record 2 therefore comes from byte 2 * 20 + 5 = 45, and the
        ' loops read exactly 1920 bytes.
        Dim TempMateria(OpenKernelpieces(8).Length - 1) As Byte : Dim i, j As Byte
        TempMateria = OpenKernelpieces(8)
        For j = 0 To &H5F
            For i = 0 To &H13
                Materia(i, j) = TempMateria(j * &H14 + i)
            Next
        Next
    End Sub 'Fills all Materia data into Every Materia
    Private Sub Load_Command(ByVal KERNEL0 As String)
        ' Each wrapper passes its table with the number of the piece it is unpacked from: 0
        ' commands, 1 attacks, 4 items, 5 weapons, 6 armor, 7 accessories.
        Load_Table(Command, 0)
    End Sub
    Private Sub Load_Attack(ByVal KERNEL1 As String)
        Load_Table(Attack, 1)
    End Sub
    Private Sub Load_Item(ByVal KERNEL4 As String)
        Load_Table(Item, 4)
    End Sub
    Private Sub Load_Weapon(ByVal KERNEL5 As String)
        Load_Table(Weapon, 5)
    End Sub
    Private Sub Load_Armor(ByVal KERNEL6 As String)
        Load_Table(Armor, 6)
    End Sub
    Private Sub Load_Accessory(ByVal KERNEL7 As String)
        Load_Table(Accessory, 7)
    End Sub
    ''' <summary>
    ''' Fills a table from its unpacked piece, record after record, as Load_Materia does; the
    ''' reverse of CreateFlatkernelfile.
    ''' </summary>
    Private Sub Load_Table(ByRef KernelTable(,) As Byte, ByVal Piece As Byte)
        For i As Integer = 0 To KernelTable.Length - 1
            ' The first dimension is the byte within a record and the second is the record number.
            ' With a first dimension of 20, piece byte 45 lands at (5, 2). The table's size, not
            ' the piece's, sets how many bytes are copied.
            KernelTable(i Mod KernelTable.GetLength(0), i \ KernelTable.GetLength(0)) = OpenKernelpieces(Piece)(i)
        Next
    End Sub
    ''' <summary>
    ''' Reads the 27 pieces of KERNELLOC, each a compressed length, an uncompressed length and a
    ''' type (two bytes each, low byte first) followed by its gzip data, or takes them from the
    ''' piece files KERNEL.BIN0 to KERNEL.BIN26 when the user asks to. With "2"c the texts, pieces
    ''' 9 to 26, come from kernel2.bin. Then fills the names and descriptions and their lists.
    ''' </summary>
    Private Sub Open_KERNEL(ByVal KernelType As Char)
        Dim KernelData() As Byte = My.Computer.FileSystem.ReadAllBytes(KERNELLOC)
        Dim fpos As Integer = 0 : Dim i As Byte
        For i = 0 To 26
            ' Only the compressed length is needed to step to the next piece; the uncompressed
            ' length and type at fpos + 2 to fpos + 5 are passed over. For a length of 300 (bytes
            ' &H2C &H01), the data sits at fpos + 6 to fpos + 305 and the next header at fpos +
            ' 306.
            Dim PieceLength As Integer = KernelData(fpos) + KernelData(fpos + 1) * 256
            Dim Temppiece(PieceLength - 1) As Byte
            Array.Copy(KernelData, fpos + 6, Temppiece, 0, PieceLength)
            ' The build handler writes Kernelpieces back unchanged for any piece it does not gzip
            ' again, so this compressed copy must stay in step with the file.
            Kernelpieces(i) = Temppiece
            OpenKernelpieces(i) = GUnZip(Temppiece)
            fpos += 6 + PieceLength
        Next
        With My.Computer.FileSystem
            Dim PiecesExist As Boolean = True
            ' Piece file names append the number to KERNELLOC. Str puts a leading space before a
            ' non-negative number and Trim removes it, so piece 5 is KERNELLOC & "5". The offer is
            ' made only when all 27 files exist.
            For i = 0 To 26
                PiecesExist = PiecesExist And .FileExists(KERNELLOC & Trim(Str(i)))
            Next
            If PiecesExist Then
                DeleteKERNELBINPiecesToolStripMenuItem.Enabled = True
                ' The combined delete item is enabled only once both sets of piece files have been
                ' found. SeparateKernel2 makes the same check from the other side, so the outcome
                ' does not depend on which check runs first.
                If DeleteKernel2binPiecesToolStripMenuItem.Enabled = True Then DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem.Enabled = True
                If MsgBox("KERNEL.BIN file pieces exist. Load from pieces?", MsgBoxStyle.YesNo, "KERNEL.BIN pieces found") = MsgBoxResult.Yes Then
                    For i = 0 To 26
                        ' Piece files are taken as already unpacked: they replace OpenKernelpieces
                        ' without GUnZip, while Kernelpieces keeps the compressed data read from
                        ' KERNELLOC.
                        OpenKernelpieces(i) = .ReadAllBytes(KERNELLOC & Trim(Str(i)))
                    Next
                End If
            End If
        End With
        ' This runs after the KERNEL.BIN piece files are applied, so with "2"c any kernel2.bin
        ' text found, packed or in piece files, replaces pieces 9 to 26.
        If KernelType = "2"c Then SeparateKernel2()

        ' Each list gets its names before its descriptions: the name loader clears and refills the
        ' list, and the description loader then sets SelectedIndex to 0, which needs a filled
        ' list. Every loader reads its bytes from OpenKernelpieces, not from the path it is given.
        Load_Command_Names(KERNELLOC & "17")
        Load_Command_Desc(KERNELLOC & "9")
        Load_Attack_Names(KERNELLOC & "18")
        Load_Attack_Desc(KERNELLOC & "10")
        Load_Item_Names(KERNELLOC & "19")
        Load_Item_Desc(KERNELLOC & "11")
        Load_Weapon_Names(KERNELLOC & "20")
        Load_Weapon_Desc(KERNELLOC & "12")
        Load_Armor_Names(KERNELLOC & "21")
        Load_Armor_Desc(KERNELLOC & "13")
        Load_Accessory_Names(KERNELLOC & "22")
        Load_Accessory_Desc(KERNELLOC & "14")
        Load_Materia_Names(KERNELLOC & "23")
        Load_Materia_Desc(KERNELLOC & "15")
        Load_KeyItem_Desc(KERNELLOC & "16")
        Load_KeyItem_Name(KERNELLOC & "24")
        Load_Battle_Text(KERNELLOC & "25")
        Load_Summon_Attack_Names(KERNELLOC & "26")
    End Sub
    Private Sub SeparateKernel2()
        Dim i As Byte
        ' Inserts "2" before the last four characters, so a path ending in KERNEL.BIN becomes one
        ' ending in KERNEL2.BIN. Its piece files are that name followed by 9 to 26.
        Dim KernelLoc2 As String = KERNELLOC.Insert(KERNELLOC.Length - 4, "2")
        With My.Computer.FileSystem
            ' Only the text pieces are looked for, and all 18 files must exist.
            If .FileExists(KernelLoc2 & "9") And .FileExists(KernelLoc2 & "10") And .FileExists(KernelLoc2 & "11") And .FileExists(KernelLoc2 & "12") And .FileExists(KernelLoc2 & "13") And .FileExists(KernelLoc2 & "14") And .FileExists(KernelLoc2 & "15") And .FileExists(KernelLoc2 & "16") And .FileExists(KernelLoc2 & "17") And .FileExists(KernelLoc2 & "18") And .FileExists(KernelLoc2 & "19") And .FileExists(KernelLoc2 & "20") And .FileExists(KernelLoc2 & "21") And .FileExists(KernelLoc2 & "22") And .FileExists(KernelLoc2 & "23") And .FileExists(KernelLoc2 & "24") And .FileExists(KernelLoc2 & "25") And .FileExists(KernelLoc2 & "26") Then
                DeleteKernel2binPiecesToolStripMenuItem.Enabled = True
                If DeleteKERNELBINPiecesToolStripMenuItem.Enabled = True Then DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem.Enabled = True
                If MsgBox("kernel2.bin file pieces exist. Load from pieces?", MsgBoxStyle.YesNo, "kernel2.bin pieces found") = MsgBoxResult.Yes Then
                    For i = 9 To 26
                        OpenKernelpieces(i) = My.Computer.FileSystem.ReadAllBytes(KernelLoc2 & Trim(Str(i)))
                    Next
                    ' Leaving here skips the packed kernel2.bin and leaves RadioButtonPC as it
                    ' was.
                    Exit Sub
                End If
            End If
            If .FileExists(KernelLoc2) Then
                RadioButtonPC.Enabled = True
                Dim CompressedData(FileLen(KernelLoc2)) As Byte
                CompressedData = .ReadAllBytes(KernelLoc2)
                ' The file starts with the LZS stream length as four bytes, low byte first,
                ' followed by the stream. For bytes &H10 &H27 0 0, the stream is 10000 bytes at
                ' offsets 4 to 10003.
                Dim PieceLength As UInteger = CompressedData(3) * 16777216UI + CompressedData(2) * 65536 + CompressedData(1) * 256 + CompressedData(0)
                Dim pieceheaderpassthrough(PieceLength - 1) As Byte
                ' Sized at nine times the compressed length, more than LZS can expand to (a flag
                ' byte and eight two-byte references give 144 bytes from 17). UnLZS shrinks it to
                ' the decoded size.
                Dim DecompressedPieceBlock(PieceLength * 9) As Byte
                For i3 As UInteger = 0 To PieceLength - 1
                    pieceheaderpassthrough(i3) = CompressedData(i3 + 4)
                Next
                UnLZS(pieceheaderpassthrough, DecompressedPieceBlock)
                Dim fpos As UInteger = 0 : Dim textpiecelength As UInteger = 0 : Dim i2 As Object
                For i = 9 To 26
                    ' The decoded block holds the 18 text pieces in order, each a four-byte length
                    ' (low byte first) and then that many bytes. After each piece, fpos is left on
                    ' the next length.
                    textpiecelength = DecompressedPieceBlock(fpos + 3) * 16777216UI + DecompressedPieceBlock(fpos + 2) * 65536 + DecompressedPieceBlock(fpos + 1) * 256 + DecompressedPieceBlock(fpos)
                    Dim Temppieceholder(textpiecelength - 1) As Byte
                    fpos += 4
                    ' i2 is declared as Object, so this loop and the index sum inside it are late
                    ' bound.
                    For i2 = 0 To textpiecelength - 1
                        Temppieceholder(i2) = DecompressedPieceBlock(fpos + i2)
                    Next
                    OpenKernelpieces(i) = Temppieceholder
                    ' After the For loop the counter holds textpiecelength, so this moves fpos past
                    ' the piece data. For example, a 4-byte length of 1200 moves fpos from 4 to
                    ' 1204.
                    fpos += i2
                Next
            Else
                ' Without kernel2.bin, the PC choice is turned off and pieces 9 to 26 keep what
                ' KERNEL.BIN gave.
                RadioButtonPC.Enabled = False
            End If
        End With
    End Sub
    Private Sub Load_Command_Names(ByVal KERNEL17 As String)
        ' Every name and description loader works the same way: FF7Names(bytes, i) gives text
        ' entry i of the piece, and the loop bound (here 32 commands) sets how many entries are
        ' taken.
        Dim TempCommandNames(OpenKernelpieces(17).Length - 1) As Byte : Dim i As Byte
        TempCommandNames = OpenKernelpieces(17)
        For i = 0 To 31
            CommandNames(i) = FF7Names(TempCommandNames, i)
        Next
        CommandList.Items.Clear()
        CommandList.Items.AddRange(CommandNames)
    End Sub
    Private Sub Load_Command_Desc(ByVal KERNEL9 As String)
        Dim TempCommandDesc(OpenKernelpieces(9).Length - 1) As Byte
        Dim i As Byte
        TempCommandDesc = OpenKernelpieces(9)
        For i = 0 To &H1F
            CommandDesc(i) = FF7Names(TempCommandDesc, i)
        Next
        CommandList.SelectedIndex = 0
    End Sub
    Private Sub Load_Attack_Names(ByVal KERNEL18 As String)
        ' The counter is a Short because a Byte counter running To 255 would overflow when the
        ' loop steps past its last value.
        Dim TempAttackNames(OpenKernelpieces(18).Length - 1) As Byte : Dim i As Short
        TempAttackNames = OpenKernelpieces(18)
        For i = 0 To 255
            AttackNames(i) = FF7Names(TempAttackNames, i)
        Next
        AttackList.Items.Clear()
        AttackList.Items.AddRange(AttackNames)
    End Sub
    Private Sub Load_Attack_Desc(ByVal KERNEL10 As String)
        Dim TempAttackDesc(OpenKernelpieces(10).Length - 1) As Byte : Dim i As Short
        TempAttackDesc = OpenKernelpieces(10)
        For i = 0 To 255
            AttackDesc(i) = FF7Names(TempAttackDesc, i)
        Next
        AttackList.SelectedIndex = 0
    End Sub
    Private Sub Load_Item_Names(ByVal KERNEL19 As String)
        Dim TempItemNames(OpenKernelpieces(19).Length - 1) As Byte : Dim i As Byte
        TempItemNames = OpenKernelpieces(19)
        For i = 0 To &H7F
            ItemNames(i) = FF7Names(TempItemNames, i)
        Next
        ItemList.Items.Clear()
        ItemList.Items.AddRange(ItemNames)
    End Sub
    Private Sub Load_Item_Desc(ByVal KERNEL11 As String)
        Dim TempItemDesc(OpenKernelpieces(11).Length - 1) As Byte
        Dim i As Byte
        TempItemDesc = OpenKernelpieces(11)
        For i = 0 To &H7F
            ItemDesc(i) = FF7Names(TempItemDesc, i)
        Next
        ItemList.SelectedIndex = 0
    End Sub
    Private Sub Load_Weapon_Names(ByVal KERNEL20 As String)
        Dim TempWeaponNames(OpenKernelpieces(20).Length - 1) As Byte : Dim i As Byte
        TempWeaponNames = OpenKernelpieces(20)
        For i = 0 To &H7F
            WeaponNames(i) = FF7Names(TempWeaponNames, i)
        Next
        WeaponList.Items.Clear()
        WeaponList.Items.AddRange(WeaponNames)
    End Sub
    Private Sub Load_Weapon_Desc(ByVal KERNEL12 As String)
        Dim TempWeaponDesc(OpenKernelpieces(12).Length - 1) As Byte
        Dim i As Byte
        TempWeaponDesc = OpenKernelpieces(12)
        For i = 0 To &H7F
            WeaponDesc(i) = FF7Names(TempWeaponDesc, i)
        Next
        WeaponList.SelectedIndex = 0
    End Sub
    Private Sub Load_Armor_Names(ByVal KERNEL21 As String)
        Dim TempArmorNames(OpenKernelpieces(21).Length - 1) As Byte
        Dim i As Byte
        TempArmorNames = OpenKernelpieces(21)
        For i = 0 To &H1F
            ArmorNames(i) = FF7Names(TempArmorNames, i)
        Next
        ArmorList.Items.Clear()
        ArmorList.Items.AddRange(ArmorNames)
    End Sub
    Private Sub Load_Armor_Desc(ByVal KERNEL13 As String)
        Dim TempArmorDesc(OpenKernelpieces(13).Length - 1) As Byte
        Dim i As Byte
        TempArmorDesc = OpenKernelpieces(13)
        For i = 0 To &H1F
            ArmorDesc(i) = FF7Names(TempArmorDesc, i)
        Next
        ArmorList.SelectedIndex = 0
    End Sub
    Private Sub Load_Accessory_Names(ByVal KERNEL22 As String)
        Dim TempAccessoryNames(OpenKernelpieces(22).Length - 1) As Byte
        Dim i As Byte
        TempAccessoryNames = OpenKernelpieces(22)
        For i = 0 To &H1F
            AccessoryNames(i) = FF7Names(TempAccessoryNames, i)
        Next
        AccessoryList.Items.Clear()
        AccessoryList.Items.AddRange(AccessoryNames)
    End Sub
    Private Sub Load_Accessory_Desc(ByVal KERNEL14 As String)
        Dim TempAccessoryDesc(OpenKernelpieces(14).Length - 1) As Byte
        Dim i As Byte
        TempAccessoryDesc = OpenKernelpieces(14)
        For i = 0 To &H1F
            AccessoryDesc(i) = FF7Names(TempAccessoryDesc, i)
        Next
        AccessoryList.SelectedIndex = 0
    End Sub
    Private Sub Load_Materia_Names(ByVal KERNEL23 As String)
        Dim TempMateriaNames(OpenKernelpieces(23).Length - 1) As Byte : Dim i As Byte
        TempMateriaNames = OpenKernelpieces(23)
        For i = 0 To 95
            MateriaNames(i) = FF7Names(TempMateriaNames, i)
        Next
        MateriaList.Items.Clear()
        MateriaList.Items.AddRange(MateriaNames)
    End Sub
    Private Sub Load_Materia_Desc(ByVal KERNEL15 As String)
        Dim TempMateriaDesc(OpenKernelpieces(15).Length - 1) As Byte : Dim i As Byte
        TempMateriaDesc = OpenKernelpieces(15)
        For i = 0 To 95
            MateriaDesc(i) = FF7Names(TempMateriaDesc, i)
        Next
        MateriaList.SelectedIndex = 0
    End Sub
    Private Sub Load_KeyItem_Desc(ByVal KERNEL16 As String)
        ' Key item descriptions, key item names, battle text and summon attack names are kept only
        ' in local arrays and their lists. The build handler reads these four back from the lists
        ' themselves.
        Dim KeyItemDesc() As String
        Dim TempKeyItemDesc(OpenKernelpieces(16).Length - 1) As Byte : Dim i As Byte
        ReDim KeyItemDesc(&H3F)
        TempKeyItemDesc = OpenKernelpieces(16)
        For i = 0 To &H3F
            KeyItemDesc(i) = FF7Names(TempKeyItemDesc, i)
        Next
        KeyItemList.Items.Clear()
        KeyItemList.Items.AddRange(KeyItemDesc)
        KeyItemList.SelectedIndex = 0
    End Sub
    Private Sub Load_KeyItem_Name(ByVal KERNEL24 As String)
        Dim KeyItemName() As String
        Dim TempKeyItemName(OpenKernelpieces(24).Length - 1) As Byte : Dim i As Byte
        ReDim KeyItemName(&H3F)
        TempKeyItemName = OpenKernelpieces(24)
        For i = 0 To &H3F
            KeyItemName(i) = FF7Names(TempKeyItemName, i)
        Next
        KeyItemNameList.Items.Clear()
        KeyItemNameList.Items.AddRange(KeyItemName)
        KeyItemNameList.SelectedIndex = 0
    End Sub
    Private Sub Load_Battle_Text(ByVal KERNEL25 As String)
        Dim BattleText() As String
        Dim TempBattleText(OpenKernelpieces(25).Length - 1) As Byte : Dim i As Byte
        ReDim BattleText(&H7F)
        TempBattleText = OpenKernelpieces(25)
        For i = 0 To &H7F
            BattleText(i) = FF7Names(TempBattleText, i)
        Next
        BattleTextList.Items.Clear()
        BattleTextList.Items.AddRange(BattleText)
        BattleTextList.SelectedIndex = 0
    End Sub
    Private Sub Load_Summon_Attack_Names(ByVal KERNEL26 As String)
        Dim SummonAttackNames() As String
        Dim TempSummonAttackNames(OpenKernelpieces(26).Length - 1) As Byte
        Dim i As Byte
        ReDim SummonAttackNames(&HF)
        TempSummonAttackNames = OpenKernelpieces(26)
        For i = 0 To &HF
            SummonAttackNames(i) = FF7Names(TempSummonAttackNames, i)
        Next
        SummonAttackNamesList.Items.Clear()
        SummonAttackNamesList.Items.AddRange(SummonAttackNames)
        SummonAttackNamesList.SelectedIndex = 0
    End Sub
    Private Sub Load_Initial_Data(ByVal KERNEL3 As String)
        ' Piece 3 layout, shared with CreateInitkernelfile: 9 character records of &H84 bytes from
        ' offset 0, three party bytes at &H4A4, 320 two-byte items at &H4A8, 200 four-byte materia
        ' at &H728 and a four-byte gil count at &HB28, all low byte first.
        Dim TempInitialKernelData(OpenKernelpieces(3).Length - 1) As Byte
        Dim tempname As String : Dim i As Byte : Dim i2 As Byte : Dim i3 As UInteger : Dim i4 As Short
        TempInitialKernelData = OpenKernelpieces(3)
        InitialCharacterNames.Items.Clear() : Member1.Items.Clear() : Member2.Items.Clear() : Member3.Items.Clear()
        For i = 0 To &H8
            For i2 = 0 To &H83
                ' Character i's record starts at i * 132, so the last one, character 8, ends at
                ' byte 1187 (&H4A3), just before the party bytes.
                InitialCharData(i, i2) = TempInitialKernelData(i * &H84 + i2)
            Next
            tempname = FF7CharacterNames(InitialCharData, i)
            InitialCharacterNames.Items.Add(tempname)
            Member1.Items.Add(tempname) : Member2.Items.Add(tempname) : Member3.Items.Add(tempname)
        Next
        InitialCharacterNames.SelectedIndex = 0
        ' Each party byte is used directly as an index into the nine names just added, so the
        ' lists must be filled before this line.
        Member1.SelectedIndex = TempInitialKernelData(&H4A4) : Member2.SelectedIndex = TempInitialKernelData(&H4A5) : Member3.SelectedIndex = TempInitialKernelData(&H4A6)
        ItemGrid.Rows.Clear()
        For i4 = 0 To 319
            Dim initialitemrow As New DataGridViewRow
            initialitemrow.CreateCells(ItemGrid)
            ' Item i takes bytes &H4A8 + 2i and the next one; bytes &H01 &H02 give 1 + 2 * 256 =
            ' 513. The grid rows get empty cells, and the values themselves are kept in
            ' InitialItems.
            InitialItems(i4) = TempInitialKernelData(&H4A8 + i4 * 2) + 256 * TempInitialKernelData(&H4A8 + (i4 * 2 + 1))
            initialitemrow.Cells(0).Value = ""
            initialitemrow.Cells(1).Value = ""
            ItemGrid.Rows.Add(initialitemrow)
        Next
        MateriaGrid.Rows.Clear()
        For i2 = 0 To 199
            Dim initialmateriarow As New DataGridViewRow
            initialmateriarow.CreateCells(MateriaGrid)
            ' Materia entry i spans four bytes from &H728 + 4i, so the 200 entries end at &HA47.
            InitialMateria(i2) = TempInitialKernelData(&H728 + i2 * 4)
            InitialMateria(i2) += TempInitialKernelData(&H728 + (i2 * 4 + 1)) * 256
            InitialMateria(i2) += TempInitialKernelData(&H728 + (i2 * 4 + 2)) * 65536
            InitialMateria(i2) += TempInitialKernelData(&H728 + (i2 * 4 + 3)) * 16777216UI
            initialmateriarow.Cells(0).Value = ""
            initialmateriarow.Cells(1).Value = ""
            MateriaGrid.Rows.Add(initialmateriarow)
            initialmateriarow.Dispose()
        Next
        ' Gil bytes &H10 &H27 0 0 give 10000.
        i3 = TempInitialKernelData(&HB28)
        i3 += TempInitialKernelData(&HB28 + 1) * 256
        i3 += TempInitialKernelData(&HB28 + 2) * 65536
        i3 += TempInitialKernelData(&HB28 + 3) * 16777216UI
        InitialGilCount.Text = i3
    End Sub
#End Region

#Region " Unlzs code "
    ''' <summary>
    ''' Walks the stream block by block, where a block is a control byte followed by up to eight
    ''' codes, and hands each block to DecodeLZSBlock. That method advances position and
    ''' uncompressedposition by reference. UnCompressedFileData must already be large enough for all
    ''' the output.
    ''' </summary>
    Private Sub UnLZS(ByRef CompressedFileData() As Byte, ByRef UnCompressedFileData() As Byte)
        Dim position As UInteger = 0 : Dim uncompressedposition As UInteger ' Position in unzipped data
        'do UnCompressBlock until reach end of data
        While position < CompressedFileData.Length
            Dim CompressedData() As Byte
            Dim n As Byte
            ' get n (the number of bytes in compressed data)
            Dim count As Byte = 0
            ' Each set control bit, taken from bit 0 up, stands for one literal byte, and each
            ' clear bit for a two-byte reference. The codes after the control byte therefore take
            ' 8 to 16 bytes: &HFF gives 8 and &H00 gives 16.
            For i2 As Byte = 0 To 7
                If (1 << i2 And CompressedFileData(position)) <> 0 Then
                    count += 1
                Else
                    count += 2
                End If
            Next
            n = count
            ' get last block (if n > Remaining bytes)
            If CompressedFileData.Length <= position + n Then
                n = CompressedFileData.Length - position - 1
            End If
            ReDim CompressedData(n)
            ' Copy one block to CompressedData
            For i2 As Byte = 0 To n
                CompressedData(i2) = CompressedFileData(position + i2)
            Next
            ' then decode Block
            DecodeLZSBlock(CompressedData, UnCompressedFileData, position, uncompressedposition)
        End While
        ' Sets the upper bound to uncompressedposition, dropping the unused tail of the oversized
        ' buffer.
        ReDim Preserve UnCompressedFileData(uncompressedposition)
    End Sub 'Main LZS Decompressor (Use on ALL compressed data, decompressed as necessary)
    Private Sub DecodeLZSBlock(ByRef CompressedData() As Byte, ByRef UnCompressedFileData() As Byte, ByRef position As UInteger, ByRef uncompressedposition As UInteger)
        Dim chunkdesc As Byte = CompressedData(0)
        Dim n As Short
        Dim ptrloc As Integer
        ' start at data pointer 1 (ptr=0 -> marker)
        Dim ptr As UInteger = 1
        For i As Short = 0 To 7
            'If ptr is end of data
            If ptr = CompressedData.Length Then
                uncompressedposition -= 1
                position += ptr
                Exit Sub
            End If
            Dim marker As Boolean = chunkdesc And (1 << i)
            ' A reference holds a 12-bit offset (first byte plus 256 times the high nibble of the
            ' second) and a length of the low nibble plus 3, so 3 to 18 bytes. The offset names a
            ' slot in a 4096-byte window that starts 18 bytes before output 0. At output 100 with
            ' offset 80, (100 - 18 - 80) And 4095 = 2, so copying starts at 98.
            If marker = True Then
                ' output one byte ( 1 byte length, 1 byte data )
                UnCompressedFileData(uncompressedposition) = CompressedData(ptr)
                ptr += 1
                uncompressedposition += 1
            Else
                ' output one block ( 2 bytes length, 2 bytes data pointer)
                ' calculate compressed pointer location
                ptrloc = uncompressedposition - ((uncompressedposition - 18 - (CompressedData(ptr) + 256 * (CompressedData(ptr + 1) >> 4))) And (256 * 16) - 1)
                ' get length 
                n = (CompressedData(ptr + 1) And 15) + 3
                ' copy data
                For z As Short = 0 To n - 1
                    ' Mixing UInteger with Integer makes the sum a Long, so the middle term may go
                    ' negative. A slot before the output start reads as zero: at output 5 with
                    ' offset 0, (5 - 18) And 4095 = 4083, giving ptrloc -4078. Because the copy
                    ' goes byte by byte, the source may overlap what is being written: ptrloc one
                    ' behind with length 5 repeats the last byte five times.
                    If ptrloc + z < 0 Then
                        UnCompressedFileData(uncompressedposition) = 0
                    Else
                        UnCompressedFileData(uncompressedposition) = UnCompressedFileData(ptrloc + z)
                    End If
                    uncompressedposition += 1
                Next
                ptr += 2
            End If
        Next i
        position += ptr
    End Sub 'Decompresses one compressed data block, for decompressing individual parts of the file to reduce overhead
#End Region

    Private Sub CreateKERNELBINToolStripMenuItem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles CreateKERNELBINToolStripMenuItem.Click

        ' Moving the focus to the tab control validates the focused box, so an edit still pending
        ' there is committed before the data is read back. (Mono does not implement Validate.)
        TabControl1.Select()

        ' The file is built in a 65536-byte buffer with a UShort write offset, so the finished
        ' file must fit within that size.
        Dim KernelData(&HFFFF) As Byte : Dim i As Byte
        Dim fileoffset As UShort = 0

        ' The form stays locked during the build and is unlocked at GiveBackForm, which every path
        ' reaches, including the abort.
        TabControl1.Visible = False : RadioButtonPC.Enabled = False : RadioButtonPSX.Enabled = False
        ExitWallMarket.Enabled = False : WithText.Enabled = False : FileToolStripMenuItem.Enabled = False
        AboutToolStripMenuItem.Enabled = False
        ProgressBar1.Value = 0 : ProgressBar1.Maximum = 0 : ProgressBar1.Visible = True : ProgressBar1.Style = ProgressBarStyle.Marquee
        ProgressBar1.Update()

        With My.Computer.FileSystem
            ' Pieces 0, 1 and 3 to 8 are rebuilt from the edited tables on every build. Piece 2 is
            ' not rebuilt and keeps the data loaded from the file.
            OpenKernelpieces(0) = CreateFlatkernelfile(Command)
            OpenKernelpieces(1) = CreateFlatkernelfile(Attack)
            OpenKernelpieces(3) = CreateInitkernelfile()
            OpenKernelpieces(4) = CreateFlatkernelfile(Item)
            OpenKernelpieces(5) = CreateFlatkernelfile(Weapon)
            OpenKernelpieces(6) = CreateFlatkernelfile(Armor)
            OpenKernelpieces(7) = CreateFlatkernelfile(Accessory)
            OpenKernelpieces(8) = CreateFlatkernelfile(Materia)
            ' Text pieces are rebuilt only for PSX with text checked; otherwise pieces 9 to 26
            ' keep the values they were loaded with.
            If RadioButtonPSX.Checked = True And WithText.Checked = True Then
                ProgressBar1.Maximum = &H690 : ProgressBar1.Value = 0 : ProgressBar1.Style = ProgressBarStyle.Continuous
                ProgressBar1.Update()
                OpenKernelpieces(9) = CreateKernelDescFile(CommandDesc)
                OpenKernelpieces(10) = CreateKernelDescFile(AttackDesc)
                OpenKernelpieces(11) = CreateKernelDescFile(ItemDesc)
                OpenKernelpieces(12) = CreateKernelDescFile(WeaponDesc)
                OpenKernelpieces(13) = CreateKernelDescFile(ArmorDesc)
                OpenKernelpieces(14) = CreateKernelDescFile(AccessoryDesc)
                OpenKernelpieces(15) = CreateKernelDescFile(MateriaDesc)
                OpenKernelpieces(16) = CreateKernelDescFile(KeyItemList)
                OpenKernelpieces(17) = CreateKernelTextfile(CommandNames)
                OpenKernelpieces(18) = CreateKernelTextfile(AttackNames)
                OpenKernelpieces(19) = CreateKernelTextfile(ItemNames)
                OpenKernelpieces(20) = CreateKernelTextfile(WeaponNames)
                OpenKernelpieces(21) = CreateKernelTextfile(ArmorNames)
                OpenKernelpieces(22) = CreateKernelTextfile(AccessoryNames)
                OpenKernelpieces(23) = CreateKernelTextfile(MateriaNames)
                OpenKernelpieces(24) = CreateKernelTextfile(KeyItemNameList)
                OpenKernelpieces(25) = CreateKernelDescFile(BattleTextList)
                OpenKernelpieces(26) = CreateKernelTextfile(SummonAttackNamesList)
                ProgressBar1.Style = ProgressBarStyle.Marquee : ProgressBar1.Update()
            End If
            For i = 0 To 26
                ' For PSX every piece is gzipped again. For PC only pieces 0 to 8 are, and the
                ' text pieces are written as the compressed bytes loaded from KERNEL.BIN.
                If (RadioButtonPSX.Checked = True) Or (RadioButtonPC.Checked = True And i < 9) Then _
                    Kernelpieces(i) = GZipData(OpenKernelpieces(i), 0)
                ' GZipData gives Nothing for a piece that it refuses: nothing is written then.
                If Kernelpieces(i) Is Nothing OrElse Kernelpieces(i).Length = 0 Then
                    MsgBox("An Unknown error occurred when creating the KERNEL.BIN." & vbCrLf & "Creation aborted.", MsgBoxStyle.Critical)
                    GoTo GiveBackForm
                End If
                ' The header follows the layout Open_KERNEL reads. It holds the compressed length,
                ' then the low two bytes of the uncompressed length, taken from the gzip trailer,
                ' whose last four bytes store that length low byte first, then the type. A
                ' 1000-byte gzip of 2000 bytes as piece 5 gives E8 03 D0 07 05 00.
                KernelData(fileoffset) = Kernelpieces(i).Length And &HFF
                KernelData(fileoffset + 1) = (Kernelpieces(i).Length >> 8) And &HFF
                KernelData(fileoffset + 2) = Kernelpieces(i)(Kernelpieces(i).Length - 4)
                KernelData(fileoffset + 3) = Kernelpieces(i)(Kernelpieces(i).Length - 3)
                ' Pieces 0 to 8 get their own number as their type, and every text piece gets 9.
                KernelData(fileoffset + 4) = Math.Min(9, i) And &HFF
                KernelData(fileoffset + 5) = Math.Min(9, i) >> 8
                Kernelpieces(i).CopyTo(KernelData, fileoffset + 6)
                ProgressBar1.Maximum += Kernelpieces(i).Length : fileoffset += 6 + Kernelpieces(i).Length : ProgressBar1.Update()
            Next i
            ReDim Preserve KernelData(fileoffset + 1)
            ' &H5800 is the 22528-byte limit named in the message. Only PSX builds are checked,
            ' and answering No writes nothing.
            If KernelData.Length > &H5800 And RadioButtonPSX.Checked Then
                If MsgBox("Warning! Resulting size of compressed KERNEL.BIN is " & KernelData.Length & _
                        " bytes." & vbCrLf & "The original KERNEL.BIN file size is 22376." & vbCrLf & _
                        "The maximum size alloted on the PSX discs is estimated to be 22528 bytes." & vbCrLf & _
                        "Continue with creation?", MsgBoxStyle.YesNo, "KERNEL.BIN oversized") = MsgBoxResult.Yes Then
                    ' The read-only attribute is cleared first because WriteAllBytes cannot
                    ' overwrite a read-only file.
                    SetAttr(KERNELLOC, GetAttr(KERNELLOC) And Not vbReadOnly)
                    .WriteAllBytes(KERNELLOC, KernelData, False)
                End If
            Else
                SetAttr(KERNELLOC, GetAttr(KERNELLOC) And Not vbReadOnly)
                .WriteAllBytes(KERNELLOC, KernelData, False)
            End If
        End With

GiveBackForm:
        TabControl1.Visible = True : RadioButtonPC.Enabled = True : RadioButtonPSX.Enabled = True
        ExitWallMarket.Enabled = True : FileToolStripMenuItem.Enabled = True
        AboutToolStripMenuItem.Enabled = True
        ' WithText is given back only for PSX, since the text rebuild above needs PSX.
        If RadioButtonPSX.Checked = True Then WithText.Enabled = True
        ProgressBar1.Visible = False

    End Sub
    Private Function CreateFlatkernelfile(ByRef kerneldata(,) As Byte) As Byte()
        Dim TempKernelData(kerneldata.Length - 1) As Byte : Dim i As Short
        For i = 0 To kerneldata.Length - 1
            ' Reverses Load_Table: byte i comes from field i Mod the first dimension, in record i
            ' divided by that dimension and rounded down. Because the counter is a Short, a table
            ' must stay within 32767 bytes.
            TempKernelData(i) = kerneldata(i Mod kerneldata.GetLength(0), Math.Floor(i / kerneldata.GetLength(0)))
            ProgressBar1.Update()
        Next
        Return TempKernelData
    End Function 'Creates an uncompressed KERNEL piece
    Private Function CreateInitkernelfile() As Byte()
        ' Builds the &HB3C-byte (2876) piece 3 in the layout Load_Initial_Data reads. The spans it
        ' does not read are filled with &HFF: byte &H4A7, &HA48 to &HB27 and &HB2C to &HB3B.
        Dim TempInitKernel(&HB3B) As Byte, i, i2 As Byte, i3 As Short
        For i = 0 To &H8
            For i2 = 0 To &H83
                TempInitKernel((i * &H84) + i2) = InitialCharData(i, i2)
                ProgressBar1.Update()
            Next
        Next
        ' Each party slot stores the selected index among the nine character names.
        TempInitKernel(&H4A4) = Member1.SelectedIndex : TempInitKernel(&H4A5) = Member2.SelectedIndex : TempInitKernel(&H4A6) = Member3.SelectedIndex
        TempInitKernel(&H4A7) = &HFF
        For i3 = 0 To &H13F
            TempInitKernel(&H4A8 + (i3 * 2)) = InitialItems(i3) And &HFF
            TempInitKernel(&H4A8 + (i3 * 2) + 1) = InitialItems(i3) >> 8
            ProgressBar1.Update()
        Next
        For i = 0 To &HC7
            TempInitKernel(&H728 + (i * 4)) = InitialMateria(i) And &HFF
            TempInitKernel(&H728 + (i * 4) + 1) = (InitialMateria(i) >> 8) And &HFF
            TempInitKernel(&H728 + (i * 4) + 2) = (InitialMateria(i) >> 16) And &HFF
            TempInitKernel(&H728 + (i * 4) + 3) = (InitialMateria(i) >> 24) And &HFF
            ProgressBar1.Update()
        Next
        For i3 = &HA48 To &HB27
            TempInitKernel(i3) = &HFF : ProgressBar1.Update()
        Next
        ' Val takes the leading number of the box text and gives 0 for text that does not start
        ' with one. A value of 10000 is written as &H10 &H27 0 0.
        TempInitKernel(&HB28) = Val(InitialGilCount.Text) And &HFF
        TempInitKernel(&HB29) = (Val(InitialGilCount.Text) >> 8) And &HFF
        TempInitKernel(&HB2A) = (Val(InitialGilCount.Text) >> 16) And &HFF
        TempInitKernel(&HB2B) = (Val(InitialGilCount.Text) >> 24) And &HFF
        For i3 = &HB2C To &HB3B
            TempInitKernel(i3) = &HFF : ProgressBar1.Update()
        Next
        Return TempInitKernel
    End Function 'Creates a usable Initial data kernel piece
End Class
