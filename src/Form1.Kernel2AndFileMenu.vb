' Turns the edited text lists back into byte pieces, builds the compressed kernel2 file from them,
' and handles the file menu, loading and the PSX/PC mode switch of the main form. Savekernel2files
' turns a list of strings into a table of 16-bit offsets followed by the encoded strings and
' stores it in OpenKernelpieces. Create_kernel2 joins pieces 9 through 26, each behind a 4-byte
' length, and compresses the result, using FindLongestMatch to search for back-references. Opening
' or reloading reads the chosen file with Open_KERNEL and fills the category tables from files
' named by appending a number to KERNELLOC. The two radio handlers refill the lists and restore
' the saved selections, and Form1_Load requires a file to be chosen or ends the program.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one text piece from a list box. The piece starts with a table of 2-byte little-endian
    ''' offsets, one per entry, followed by the encoded strings, each ending in &amp;HFF, and the
    ''' offsets count from the start of the piece. With three entries the table fills bytes 0 to 5,
    ''' so the first offset written is 06 00. The piece is stored in OpenKernelpieces under filenum,
    ''' and Create_kernel2 reads slots 9 to 26 from there.
    ''' </summary>
    Private Sub Savekernel2files(ByRef collection As ListBox, ByVal filenum As Byte)
        'Saves the contains of the Listboxes to the relevant variables (which get saved to the seperate files on the form closure)

        Dim i As Short, pos As Short
        ' This is a work buffer of 16385 bytes, and it is cut down to the bytes actually written
        ' before it is stored.
        Dim buff() As Byte

        'create the new array
        ReDim buff(16384)

        'initialise the variables
        i = 0

        'set up the pointer length
        pos = (collection.Items.Count * 2)

        'save the names or description text
        For x As Short = 0 To collection.Items.Count - 1
            'set up pointer
            buff(i) = pos And &HFF
            ' The offset is written before any text, so it also points at the red-box bytes when
            ' the entry has them; an empty entry overwrites this offset further down.
            buff(i + 1) = pos >> 8

            'move to the text
            If collection.Items.Item(x).ToString.Length > 0 Then
                Dim name As String
                'if a RED box appears we add them in manually
                If collection.Items.Item(x).ToString.IndexOf("{BOX:RED}") = 0 Then
                    ' A leading {BOX:RED} marker, nine characters long, becomes the two bytes &HF8
                    ' &H02 ahead of the text and is cut off the string. The marker is only
                    ' recognised at position 0.
                    buff(pos) = &HF8
                    buff(pos + 1) = &H2
                    pos += 2
                    name = collection.Items.Item(x).ToString.Substring(9)
                Else
                    name = collection.Items.Item(x).ToString
                End If
                If name.Length > 0 Then
                    For j As Byte = 0 To name.Length - 1
                        ' A {VAR:...} tag is only looked for while more than nine characters
                        ' remain, so a tag near the end of the string is encoded as ordinary
                        ' characters. For "{VAR:Number}" alone, 12 characters remain at j = 0, so
                        ' it is parsed.
                        If name.Length - j > 9 Then
                            If name.Substring(j, 5) = "{VAR:" Then
                                j += 5
                                ' spVAR is the text between "{VAR:" and the next "}". For each
                                ' known name, j is advanced by the name's length so it lands on
                                ' the closing brace, and the loop's own step then moves past it.
                                ' With "{VAR:Number}" at 0, j goes to 5, then 11 (the brace), then
                                ' 12.
                                Dim spVAR As String = name.Substring(j, name.IndexOf("}", j) - j)
                                If spVAR = "CharacterName" Then
                                    buff(pos) = &HEA
                                    j += 13
                                ElseIf spVAR = "ItemName" Then
                                    buff(pos) = &HEB
                                    j += 8
                                ElseIf spVAR = "Number" Then
                                    buff(pos) = &HEC
                                    j += 6
                                ElseIf spVAR = "TargetName" Then
                                    buff(pos) = &HED
                                    j += 10
                                ElseIf spVAR = "AttackName" Then
                                    buff(pos) = &HEE
                                    j += 10
                                ElseIf spVAR = "TargetLetter" Then
                                    buff(pos) = &HEF
                                    j += 12
                                ElseIf spVAR = "ElementName" Then
                                    buff(pos) = &HF0
                                    j += 11
                                Else
                                    ' Any other tag content is read as a number with Val and
                                    ' stored as the byte itself, and j jumps to the closing brace.
                                    buff(pos) = Val(name.Substring(j, name.IndexOf("}", j) - j))
                                    j = name.IndexOf("}", j)
                                End If
                                ' Every tag becomes three bytes: its code byte and two &HFF bytes.
                                ' pos moves two here and one more at the end of the loop body.
                                buff(pos + 1) = &HFF
                                buff(pos + 2) = &HFF
                                pos += 2
                            Else
                                ' Ordinary characters are looked up in FF7CharacterSet, one byte
                                ' per character.
                                buff(pos) = FF7CharacterSet(name.Chars(j))
                            End If
                        Else
                            buff(pos) = FF7CharacterSet(name.Chars(j))
                        End If
                        pos += 1
                    Next
                End If
                'add in terminator
                buff(pos) = &HFF : pos += 1
                ' Each entry, whether written or empty, advances the offset table by two bytes.
                i += 2
            Else
                'copy in the pointer back to the previous character + 1 (or pointer - 1?)
                buff(i) = (pos - 1) And &HFF
                ' An empty entry gets the offset of the byte just before the current position.
                ' After any written entry, that byte is the entry's &HFF terminator, so the empty
                ' entry reads as an empty string and takes no space of its own.
                buff(i + 1) = (pos - 1) >> 8
                i += 2
            End If
        Next

        ' pos is now the total length, so the buffer keeps exactly bytes 0 to pos - 1.
        ReDim Preserve buff(pos - 1)

        'save these bytes back to the buffer
        OpenKernelpieces(filenum) = buff

    End Sub
    ''' <summary>
    ''' Uses the same layout as the list-box overload, but for a string array and without {VAR:}
    ''' parsing. Every character after an optional {BOX:RED} prefix is looked up in FF7CharacterSet.
    ''' </summary>
    Private Sub Savekernel2files(ByRef collection() As String, ByVal filenum As Byte)
        'Saves the contains of the Listboxes to the relevant variables (which get saved to the seperate files on the form closure)
        Dim i As Short, pos As Short
        ' j is declared outside the loop because its value after the loop is needed: a VB For
        ' leaves it at name.Length, which is the slot for the terminator.
        Dim j As Byte
        Dim buff() As Byte

        'create the new array
        ReDim buff(16384)

        'initialise the variables
        i = 0

        'set up the pointer length
        pos = (collection.Length * 2)

        'save the names or description text
        For x As Short = 0 To collection.Length - 1
            'set up pointer
            buff(i) = pos And &HFF
            buff(i + 1) = pos >> 8

            'move to the text
            If collection(x).Length > 0 Then
                Dim name As String
                ' A string that is only "{BOX:RED}" still reaches this point, and it becomes the
                ' two box bytes plus a terminator.
                If collection(x).ToString.IndexOf("{BOX:RED}") = 0 Then
                    buff(pos) = &HF8
                    buff(pos + 1) = &H2
                    pos += 2
                    name = collection(x).Substring(9)
                Else
                    name = collection(x).ToString
                End If
                For j = 0 To name.Length - 1
                    buff(pos + j) = FF7CharacterSet(name.Chars(j))
                Next
                ' For "Cure", j ends at 4, the &HFF goes to pos + 4, and pos advances by 5. An
                ' empty name leaves j at 0 and writes only the terminator.
                buff(pos + j) = &HFF
                pos += j + 1
                i += 2
            Else
                'copy in the pointer back to the previous character + 1 (or pointer - 1)
                buff(i) = (pos - 1) And &HFF
                ' Empty strings reuse the previous byte, as in the other overload.
                buff(i + 1) = (pos - 1) >> 8
                i += 2
            End If
        Next
        'trim off the end of the array (to save room)
        ReDim Preserve buff(pos - 1)

        'save these bytes back to the buffer
        OpenKernelpieces(filenum) = buff

    End Sub
    ''' <summary>
    ''' Builds the kernel2 file. It joins the pieces, compresses them in groups of up to eight items
    ''' behind a flag byte, and writes the compressed size followed by the data to the path derived
    ''' from KERNELLOC.
    ''' </summary>
    Private Sub Create_kernel2()
        ' Code holds the joined pieces and Code2 the compressed output; each has 32768 bytes and
        ' is trimmed after filling.
        Dim Code(32767) As Byte, Offset As Short, counter As Byte
        Dim start, finishFrame As Short
        ' buffSz is the match length returned by FindLongestMatch, from 3 to 18, and lastOff is
        ' where that match starts in Code.
        Dim bitpool As Short, lastOff As Short, buffSz As Byte, Piece As Byte
        Dim Code2(32767) As Byte, tmp() As Byte
        Dim LengthHeader(3) As Byte
        '=========================================================================
        '				MOGGLE TO CALCULATE COMPRESSION LAYER
        '=========================================================================
        'Insert all byte groups to code array for KERNEL2.BIN
        'This is order specific, be trow off by one byte
        Piece = 9
        Do
            ' Each piece is written as a 4-byte little-endian length followed by its bytes, so a
            ' 300-byte piece is preceded by 2C 01 00 00.
            Code(Offset) = OpenKernelpieces(Piece).Length And &HFF
            Code(Offset + 1) = OpenKernelpieces(Piece).Length >> 8 And &HFF
            Code(Offset + 2) = OpenKernelpieces(Piece).Length >> 16 And &HFF
            Code(Offset + 3) = OpenKernelpieces(Piece).Length >> 24 And &HFF
            Offset = Offset + 4
            OpenKernelpieces(Piece).CopyTo(Code, Offset)
            Offset = Offset + OpenKernelpieces(Piece).Length
            ' Pieces 9 to 26 are packed in number order, 18 pieces in all. Each of these slots
            ' must already hold an array.
            Piece = Piece + 1
        Loop Until Piece > 26
        ' Offset now equals the joined length, so Code is cut to exactly that size.
        ReDim Preserve Code(Offset - 1)
        '=========================================================================
        'Compress Code Array for KERNEL2.BIN
        Offset = 0
        finishFrame = 0
        lastOff = 0
        buffSz = 0
        ProgressBar1.Maximum = Code.Length
        Do
            ' Each group starts with one flag byte, cleared here. Bit n set means item n of the
            ' group is a literal byte, and bit n clear means item n is a 2-byte reference.
            ReDim tmp(0)
            tmp(0) = 0
            counter = 0
            Do
                ' lastOff is only updated when a match is found, so it is read only right after
                ' FindLongestMatch returns non-zero.
                buffSz = FindLongestMatch(Code, finishFrame, lastOff)

                ' Any match of three or more bytes is taken in preference to a literal.
                If buffSz > 0 Then
                    ReDim Preserve tmp(tmp.Length + 1)
                    ' The match start less 18, kept to 12 bits, as UnLZS reads it back; a match at
                    ' lastOff 500 gives 482 (&H1E2), stored as low byte &HE2 with the &H1 going into
                    ' the next byte, and one at lastOff 4 gives &HFF2.
                    bitpool = (lastOff - 18) And &HFFF
                    tmp(tmp.Length - 2) = bitpool And &HFF
                    ' The second byte packs bits 8 to 11 of bitpool into its upper four bits and
                    ' the length minus 3 into the lower four. A length of 18 with bitpool &H1E2
                    ' gives &H1F.
                    tmp(tmp.Length - 1) = (((bitpool >> 4) And &HF0) + buffSz - 3)
                    finishFrame = finishFrame + buffSz
                ElseIf finishFrame < Code.Length Then
                    ' A literal adds one byte to tmp and sets this item's bit in the flag byte;
                    ' with counter 2, the flag gains &H04.
                    ReDim Preserve tmp(tmp.Length)
                    tmp(tmp.Length - 1) = Code(finishFrame)
                    tmp(0) = tmp(0) Or 1 << counter
                    finishFrame = finishFrame + 1
                Else
                    ' With no match and no input left, the group ends early and its unused flag
                    ' bits stay clear.
                    Exit Do
                End If
                counter = counter + 1
            Loop Until counter > 7
            ' Copies the finished group to Code2. After this loop counter equals tmp.Length, at
            ' most 17 bytes (a flag byte plus eight 2-byte references), and start advances by that
            ' amount.
            For counter = 0 To tmp.Length - 1 : Code2(start + counter) = tmp(counter) : Next
            start = start + counter
            ProgressBar1.Value = finishFrame
        Loop Until finishFrame >= Code.Length
        ReDim Preserve Code2(start - 1)
        '=========================================================================
        'Save KERNEL2.BIN
        'We need to clear the read-only attribute before writing KERNEL2.BIN
        LengthHeader(0) = Code2.Length And &HFF
        ' The 4-byte header holds the compressed length, little-endian, and is written before the
        ' data.
        LengthHeader(1) = Code2.Length >> 8 And &HFF
        LengthHeader(2) = Code2.Length >> 16 And &HFF
        LengthHeader(3) = Code2.Length >> 24 And &HFF
        ' Inserting "2" four characters from the end turns "KERNEL.BIN" into "KERNEL2.BIN"; the
        ' read-only flag of an existing file is cleared first or the write would throw.
        If My.Computer.FileSystem.FileExists(KERNELLOC.Insert(KERNELLOC.Length - 4, "2")) Then SetAttr(KERNELLOC.Insert(KERNELLOC.Length - 4, "2"), GetAttr(KERNELLOC.Insert(KERNELLOC.Length - 4, "2")) And Not FileAttribute.ReadOnly)
        ' The header is written without appending, which replaces any earlier file, and the
        ' compressed data is then appended after it.
        My.Computer.FileSystem.WriteAllBytes(KERNELLOC.Insert(KERNELLOC.Length - 4, "2"), LengthHeader, False)
        My.Computer.FileSystem.WriteAllBytes(KERNELLOC.Insert(KERNELLOC.Length - 4, "2"), Code2, True)
        ProgressBar1.Value = 0
    End Sub

    '*********************************************************************************************************************************************/
    'Name: FindLongestMatch																												       */
    '*********************************************************************************************************************************************/
    '//Returns the length of the longest match found (0 if none), and updates offset to point to the begin of the match
    '//Offset is left unchanged at all other times.
    Public Function FindLongestMatch(ByRef buffer() As Byte, ByVal startbuffer As Short, ByRef offset As Short) As Byte

        ' No match is possible from the first byte, which has nothing before it, or when fewer
        ' than three bytes remain to compare.
        If (startbuffer + 2 >= buffer.Length) Or startbuffer = 0 Then Return 0

        Dim i, j As Short
        Dim best_match_len As Byte = 0

        'iterate over the allowable starts, at most 4095 bytes back, the farthest UnLZS reaches
        For j = startbuffer - 1 To Math.Max(0, startbuffer - 4095) Step -1
            'check if the first thress match
            If (buffer(j) = buffer(startbuffer) And _
                buffer(j + 1) = buffer(startbuffer + 1) And _
                buffer(j + 2) = buffer(startbuffer + 2)) Then

                'check how many further characters match
                For i = 3 To 17
                    ' A match may run past startbuffer into the bytes being matched, since j + i
                    ' can exceed it; only the end of the buffer stops it early. With five bytes
                    ' left and all of them equal, the loop exits at i = 5. After a full run the
                    ' For leaves i at 18, the longest length the 4-bit field can hold.
                    If (startbuffer + i >= buffer.Length) Then Exit For 'sanity checks...
                    If (buffer(j + i) <> buffer(startbuffer + i)) Then Exit For
                Next

                'if we have a new longest match then update the best matched length
                'and offset
                If (i > best_match_len) Then
                    ' The comparison is strict and j runs from nearest to farthest, so among
                    ' matches of equal length the closest start is kept.
                    best_match_len = i
                    offset = j
                End If
            End If
        Next

        'return the length of the match
        If (best_match_len > 0) Then Return best_match_len
        Return 0
    End Function

    ''' <summary>
    ''' Runs the KERNEL.BIN creation handler and then the kernel2 creation handler, passing Nothing
    ''' for both arguments.
    ''' </summary>
    Private Sub CreateKERNELBINKernel2binToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateKERNELBINKernel2binToolStripMenuItem.Click
        CreateKERNELBINToolStripMenuItem_Click(Nothing, Nothing)
        CreateKernel2binToolStripMenuItem_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Opens Form2 at a fixed offset from this form's top-left corner, 140 pixels right and 96
    ''' down.
    ''' </summary>
    Private Sub Evoke_Raw_Form()
        Dim formPoint As New Point
        formPoint.X = Me.Location.X + 19 + 121
        formPoint.Y = Me.Location.Y + 96
        Form2.Location = formPoint
        Form2.Show()
    End Sub
    ''' <summary>
    ''' Pressing Enter in any of the seven data lists opens Form2 through Evoke_Raw_Form.
    ''' </summary>
    Private Sub List_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CommandList.KeyPress, AttackList.KeyPress, ItemList.KeyPress, WeaponList.KeyPress, ArmorList.KeyPress, AccessoryList.KeyPress, MateriaList.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Evoke_Raw_Form()
        End If
    End Sub
    ''' <summary>
    ''' Fills the lookup lists and sizes the grid columns, then asks for a KERNEL.BIN; if none is
    ''' chosen, the program ends.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '==================================================
        'This sets up the items in the comboBoxes
        Dim AttackDamageID(33), AttackStatID(4), AttackEffectID(255) As String
        Dim StatusID(31) As String
        Dim i As Short

        'AttackDamage
        AttackDamageID(0) = "00 No Damage Calculation"
        AttackDamageID(1) = "08 Exact target's HP & MP by (Strength / 32)%"
        AttackDamageID(2) = "11 Physical (Strength / 16)"
        AttackDamageID(3) = "22 Magical (Strength / 16)"
        AttackDamageID(4) = "23 Exact target's HP * (Strength / 32)"
        AttackDamageID(5) = "24 Exact target's MHP * (Strength / 32)"
        AttackDamageID(6) = "25 Magical +(Strength * 22)"
        AttackDamageID(7) = "26 Exact (Strength * 20)"
        AttackDamageID(8) = "29 Exact always 1 Damage(?)"
        AttackDamageID(9) = "37 Physical [Base] = (Strength x 16); Ignores Barrier"
        AttackDamageID(10) = "47 Magical [Base] = (Strength x 16); Ignores MBarrier"
        AttackDamageID(11) = "50 No Damage Calculation"
        AttackDamageID(12) = "60 Exact caster's HP"
        AttackDamageID(13) = "61 Exact caster's MHP - HP"
        AttackDamageID(14) = "68 Exact random x 100 (Dice)"
        AttackDamageID(15) = "69 Exact number of Escapes"
        AttackDamageID(16) = "6A Exact reduces Target's HP to 1"
        AttackDamageID(17) = "6B Exact number of minutes in game clock"
        AttackDamageID(18) = "6C Exact 10 x Target's Kills"
        AttackDamageID(19) = "6D Exact 1111 x Target's Materia"
        AttackDamageID(20) = "83 Exact HP * (Strength / 32) if level MOD Attack% = 0"
        AttackDamageID(21) = "96 Exact caster's HP/2 [Exact]"
        AttackDamageID(22) = "A0 Physical based on User's Status Effects*"
        AttackDamageID(23) = "A1 Physical Power up when Near-Death"
        AttackDamageID(24) = "A2 Physical (1 + Dead Allies)"
        AttackDamageID(25) = "A3 Physical (Target's Level / 16)**"
        AttackDamageID(26) = "A4 Physical (1 + [48 * HP/MHP]) / 16"
        AttackDamageID(27) = "A5 Physical (1 + [48 * MP/MMP]) / 16"
        AttackDamageID(28) = "A6 Physical (1 + [AP on Weapon? / 10000]) / 16"
        AttackDamageID(29) = "A7 Physical (10 + [Character's Kills / 128]) / 16"
        AttackDamageID(30) = "A8 Physical (1 + [Limit Level * Limit Units / 16]) / 16"
        AttackDamageID(31) = "B1 Physical (Strength / 16); No random criticals"
        AttackDamageID(32) = "FF None"
        AttackDamageID(33) = "UNKNOWN"

        'Restore Data
        AttackStatID(0) = "00 HP"
        AttackStatID(1) = "01 MP"
        AttackStatID(2) = "02 Status"
        AttackStatID(3) = "FF None"
        AttackStatID(4) = "UNKNOWN"

        'Attack Status
        StatusID(0) = "Death"
        StatusID(1) = "Near-Death"
        StatusID(2) = "Sleep"
        StatusID(3) = "Poison"
        StatusID(4) = "Sadness"
        StatusID(5) = "Fury"
        StatusID(6) = "Confu"
        StatusID(7) = "Silence"
        StatusID(8) = "Haste"
        StatusID(9) = "Slow"
        StatusID(10) = "Stop"
        StatusID(11) = "Frog"
        StatusID(12) = "Mini"
        StatusID(13) = "Slow Numb"
        StatusID(14) = "Petrify"
        StatusID(15) = "Regen"
        StatusID(16) = "Barrier"
        StatusID(17) = "MBarrier"
        StatusID(18) = "Reflect"
        StatusID(19) = "Dual"
        StatusID(20) = "Shield"
        StatusID(21) = "D.Sentence"
        StatusID(22) = "Manip."
        StatusID(23) = "Berserk"
        StatusID(24) = "Peerless"
        StatusID(25) = "Paralysis"
        StatusID(26) = "Darkness"
        StatusID(27) = "Dual Drain"
        StatusID(28) = "DeathForce"
        StatusID(29) = "Resist"
        StatusID(30) = """Lucky Girl"""
        StatusID(31) = "Imprisoned"

        'fill all the data with unknown data (expand what we know)
        For i = 0 To 255
            AttackEffectID(i) = Lead0Hex(i, 2) & "  ??"
            MateriaEquipEffect.Items.Add(Lead0Hex(i, 2))
        Next
        AttackEffectID(0) = "00  Multiple [] hits"
        AttackEffectID(1) = "01  If Target is immune to death, perform Gunge Lance (must try to inflict)"
        AttackEffectID(2) = "02  Summon Fat-Chocobo ([]/?)% chance"
        AttackEffectID(3) = "03  Lose control of caster and become []? (Vincent's Transformations)"
        AttackEffectID(4) = "04  Cause ""back-attack damage"" (physical only) to row []"
        AttackEffectID(5) = "05  End battle, no reward"
        AttackEffectID(6) = "06  Steal Gil from target (No affect on players' attacks)"
        AttackEffectID(7) = "07  Steal Item from target (No affect on players' attacks)"
        AttackEffectID(8) = "08  Animation becomes random of next 6 animations"
        AttackEffectID(9) = "09  Damage based on Attacker's level/Target's level?"
        AttackEffectID(14) = "0E  Resurrect Dead Allies"
        AttackEffectID(15) = "0F  Slot []? (Always ""Game Over"" Slot?)"
        AttackEffectID(16) = "10  Removes other allies from battle. ""Transform"" Slot effect"
        AttackEffectID(17) = "11  Removes target from battle and causes death"
        AttackEffectID(18) = "12  Removes target from battle and flags as escaped (no reward)"
        AttackEffectID(19) = "13  Tifa's Limit Breaks (unknown)"
        AttackEffectID(20) = "14  Fills limit gauge of other allies"
        AttackEffectID(21) = "15  Raises base damage and defense by (100 - [])% ([] not to exceed 200)"
        AttackEffectID(22) = "16  Give party members status []? (Lunatic High)"
        AttackEffectID(23) = "17  Give caster/target statuses []? (Howling Moon)"
        AttackEffectID(24) = "18  Perform Attack [] upon completion (Does not display Attack's name)"
        AttackEffectID(25) = "19  All Targets' Rows are changed"
        AttackEffectID(26) = "1A  Perform [] on other targets in target's row"
        AttackEffectID(27) = "1B  Removes Caster from battle and flags as escaped"
        AttackEffectID(28) = "1C  Raises base damage and defense by (100 - [])% ([] not to exceed 200)"
        AttackEffectID(29) = "1D  Returns Target from Escaped status"
        AttackEffectID(35) = "23  Recieve no Gil from enemy hit by this attack"
        AttackEffectID(255) = "FF  None"

        'Adding menu item names to the groupboxes
        With CommandMenu.Items
            .Add("00  Obey Command Target Data")
            .Add("01  Magic Menu")
            .Add("02  Summon Menu")
            .Add("03  Item Menu")
            .Add("04  E.Skill Menu")
            .Add("05  Throw Menu")
            .Add("06  ""Limit""")
            .Add("07  Obey Weapon Target Data")
            .Add("08  W-Magic Menu")
            .Add("09  W-Summon Menu")
            .Add("0A  W-Item Menu")
            .Add("0B  Coin Menu")

            ' Codes 0C to FE get placeholders, so CommandMenu also holds 256 entries whose index
            ' is the code, with FF last.
            For i = 12 To 254 : .Add(Lead0Hex(i, 2) & "  ??") : Next
            .Add("FF  Dummy")
        End With
        'Add whats in above to the listbox
        AttackDamage.Items.AddRange(AttackDamageID)
        AttackRestore.Items.AddRange(AttackStatID)
        AttackEffects.Items.AddRange(AttackEffectID)
        ItemDamage.Items.AddRange(AttackDamageID)
        ItemRestore.Items.AddRange(AttackStatID)
        ItemEffects.Items.AddRange(AttackEffectID)
        ' The 32 status names are followed by None, which lands at index 32.
        WeaponStatusAttack.Items.AddRange(StatusID)
        WeaponStatusAttack.Items.Add("None")
        WeaponDamage.Items.AddRange(AttackDamageID)
        ArmorStatusDef.Items.AddRange(StatusID)
        ArmorStatusDef.Items.Add("None")

        '==================================================
        'Set the headers of the data grids
        ItemGrid.Columns(0).Width = Math.Floor((ItemGrid.Width * 0.6737588652482269))
        ItemGrid.Columns(1).Width = Math.Floor((ItemGrid.Width * 0.19858156028368795))

        'Set the headers of the data grids
        MateriaGrid.Columns(0).Width = Math.Floor((MateriaGrid.Width * 0.5321637426900585))
        MateriaGrid.Columns(1).Width = Math.Floor((MateriaGrid.Width * 0.36257309941520466))

        ' FormLoaded is still unchecked here, so RadioButtonPSX_CheckedChanged returns at once if
        ' this raises it.
        RadioButtonPSX.Select()

        ' Reuses the Open handler. If no file was chosen, KERNELLOC compares equal to Nothing and
        ' End closes the whole program.
        OpenKERNELBINToolStripMenuItem_Click(Nothing, Nothing)
        If KERNELLOC = Nothing Then End
        TabControl1.Select()
        ' Checking FormLoaded lets the PSX radio handler run from this point on.
        FormLoaded.Checked = True
        Show_Selected_Entries()
    End Sub
    ''' <summary>
    ''' Resets every element of the record and text arrays with Array.Clear, then reloads from the
    ''' current KERNELLOC without showing a dialog.
    ''' </summary>
    Private Sub ReloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadToolStripMenuItem.Click
        With My.Computer.FileSystem
            'Clear All The Arrays
            Array.Clear(Command, 0, Command.Length)
            Array.Clear(CommandNames, 0, CommandNames.Length)
            Array.Clear(CommandDesc, 0, CommandDesc.Length)
            Array.Clear(Attack, 0, Attack.Length)
            Array.Clear(AttackNames, 0, AttackNames.Length)
            Array.Clear(AttackDesc, 0, AttackDesc.Length)
            Array.Clear(Item, 0, Item.Length)
            Array.Clear(ItemNames, 0, ItemNames.Length)
            Array.Clear(ItemDesc, 0, ItemDesc.Length)
            Array.Clear(Weapon, 0, Weapon.Length)
            Array.Clear(WeaponNames, 0, WeaponNames.Length)
            Array.Clear(WeaponDesc, 0, WeaponDesc.Length)
            Array.Clear(Armor, 0, Armor.Length)
            Array.Clear(ArmorNames, 0, ArmorNames.Length)
            Array.Clear(ArmorDesc, 0, ArmorDesc.Length)
            Array.Clear(Accessory, 0, Accessory.Length)
            Array.Clear(AccessoryNames, 0, AccessoryNames.Length)
            Array.Clear(AccessoryDesc, 0, AccessoryDesc.Length)
            Array.Clear(Materia, 0, Materia.Length)
            Array.Clear(MateriaNames, 0, MateriaNames.Length)
            Array.Clear(MateriaDesc, 0, MateriaDesc.Length)

            ' PSX mode passes a null character to Open_KERNEL, and PC mode passes "2".
            If RadioButtonPSX.Checked = True Then Open_KERNEL(ControlChars.NullChar) Else Open_KERNEL("2"c)

            ' Each category is read from KERNELLOC plus a number: 0 commands, 1 attacks, 4 items,
            ' 5 weapons, 6 armor, 7 accessories, 8 materia, and 3 initial data.
            Load_Command(KERNELLOC & "0")
            Load_Attack(KERNELLOC & "1")
            Load_Item(KERNELLOC & "4")
            Load_Weapon(KERNELLOC & "5")
            Load_Armor(KERNELLOC & "6")
            Load_Accessory(KERNELLOC & "7")
            Load_Materia(KERNELLOC & "8")
            Load_Initial_Data(KERNELLOC & "3")
            Show_Selected_Entries()

        End With
    End Sub

    Private Sub OpenKERNELBINToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenKERNELBINToolStripMenuItem.Click
        Dim OpenKernel As New OpenFileDialog
        Dim RegValue As String

        OpenKernel.Filter = "KERNEL.BIN|*KERNEL.BIN"

        ' The dialog's start folder is the DataPath registry value with kernel\ appended; if that
        ' value is missing, the program's own folder is used.
        RegValue = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Square Soft, Inc.\Final Fantasy VII", "DataPath", Nothing)

        'Where is the kernel directory?
        If RegValue = "" Then
            RegValue = Application.StartupPath
        Else
            RegValue = RegValue & "kernel\"
        End If

        OpenKernel.InitialDirectory = RegValue
        OpenKernel.ShowDialog()
        ' KERNELLOC keeps the chosen path for every later load and save, including the kernel2
        ' path derived from it.
        KERNELLOC = OpenKernel.FileName

        'Open the KERNEL.BIN file
        If KERNELLOC = Nothing Then Exit Sub

        If RadioButtonPSX.Checked = True Then Open_KERNEL(ControlChars.NullChar) Else Open_KERNEL("2"c)

        ' Uses the same loading sequence as the reload handler.
        Load_Command(KERNELLOC & "0")
        Load_Attack(KERNELLOC & "1")
        Load_Item(KERNELLOC & "4")
        Load_Weapon(KERNELLOC & "5")
        Load_Armor(KERNELLOC & "6")
        Load_Accessory(KERNELLOC & "7")
        Load_Materia(KERNELLOC & "8")
        Load_Initial_Data(KERNELLOC & "3")
        Show_Selected_Entries()
    End Sub

    ''' <summary>
    ''' Shows the loaded values of the entry selected on each tab, as picking it would: the lists
    ''' select their entries while the tables are still empty or hold the previous file.
    ''' </summary>
    Private Sub Show_Selected_Entries()
        CommandList_SelectedIndexChanged(Nothing, Nothing)
        AttackList_SelectedIndexChanged(Nothing, Nothing)
        ItemList_SelectedIndexChanged(Nothing, Nothing)
        WeaponList_SelectedIndexChanged(Nothing, Nothing)
        ArmorList_SelectedIndexChanged(Nothing, Nothing)
        AccessoryList_SelectedIndexChanged(Nothing, Nothing)
        MateriaList_SelectedIndexChanged(Nothing, Nothing)
        KeyItemList_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Runs only after loading has finished, and only for the button being checked, because
    ''' switching raises CheckedChanged on both buttons.
    ''' </summary>
    Private Sub RadioButtonPSX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPSX.CheckedChanged
        If Not FormLoaded.Checked Then Exit Sub
        If Not sender.checked Then Exit Sub
        ' PSX mode turns off the four kernel2 creation items and turns on WithText.
        CreateKernel2binToolStripMenuItem.Enabled = False
        CreateKERNELBINKernel2binToolStripMenuItem.Enabled = False
        CreateKernel2binPiecesToolStripMenuItem.Enabled = False
        CreateKERNELBINAndKernel2binPiecesToolStripMenuItem.Enabled = False
        WithText.Enabled = True

        Dim commandpos, attackpos, itempos, materiapos, KeyItemPos, BattleTextPos As Short
        Dim weaponpos, armorpos, accessorypos, SummonAttackNamePos As Short

        ' Selections are saved because clearing a list resets its SelectedIndex to -1. They are
        ' put back after the lists are refilled, which raises each list's SelectedIndexChanged.
        commandpos = CommandList.SelectedIndex
        attackpos = AttackList.SelectedIndex
        itempos = ItemList.SelectedIndex
        weaponpos = WeaponList.SelectedIndex
        armorpos = ArmorList.SelectedIndex
        accessorypos = AccessoryList.SelectedIndex
        materiapos = MateriaList.SelectedIndex
        KeyItemPos = KeyItemList.SelectedIndex
        BattleTextPos = BattleTextList.SelectedIndex
        SummonAttackNamePos = SummonAttackNamesList.SelectedIndex

        CommandList.Items.Clear()
        AttackList.Items.Clear()
        ItemList.Items.Clear()
        WeaponList.Items.Clear()
        ArmorList.Items.Clear()
        AccessoryList.Items.Clear()
        MateriaList.Items.Clear()
        KeyItemNameList.Items.Clear()
        KeyItemList.Items.Clear()
        BattleTextList.Items.Clear()
        SummonAttackNamesList.Items.Clear()

        ' PSX mode refills the lists only through Open_KERNEL with a null character, without the
        ' numbered kernel2 text files that the PC handler reads.
        Open_KERNEL(ControlChars.NullChar)

        CommandList.SelectedIndex = commandpos
        AttackList.SelectedIndex = attackpos
        ItemList.SelectedIndex = itempos
        WeaponList.SelectedIndex = weaponpos
        ArmorList.SelectedIndex = armorpos
        AccessoryList.SelectedIndex = accessorypos
        MateriaList.SelectedIndex = materiapos
        KeyItemList.SelectedIndex = KeyItemPos
        BattleTextList.SelectedIndex = BattleTextPos
        SummonAttackNamesList.SelectedIndex = SummonAttackNamePos
    End Sub
    Private Sub RadioButtonPC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPC.CheckedChanged
        ' Only the newly checked button proceeds. PC mode enables the kernel2 creation items and
        ' disables WithText.
        If Not sender.checked Then Exit Sub
        CreateKernel2binToolStripMenuItem.Enabled = True
        CreateKERNELBINKernel2binToolStripMenuItem.Enabled = True
        CreateKernel2binPiecesToolStripMenuItem.Enabled = True
        CreateKERNELBINAndKernel2binPiecesToolStripMenuItem.Enabled = True
        WithText.Enabled = False
        Dim commandpos, attackpos, itempos, materiapos, KeyItemPos, BattleTextPos As Short
        Dim weaponpos, armorpos, accessorypos, SummonAttackNamePos As Short
        Dim KernelLoc2 As String

        commandpos = CommandList.SelectedIndex
        attackpos = AttackList.SelectedIndex
        itempos = ItemList.SelectedIndex
        weaponpos = WeaponList.SelectedIndex
        armorpos = ArmorList.SelectedIndex
        accessorypos = AccessoryList.SelectedIndex
        materiapos = MateriaList.SelectedIndex
        KeyItemPos = KeyItemList.SelectedIndex
        BattleTextPos = BattleTextList.SelectedIndex
        SummonAttackNamePos = SummonAttackNamesList.SelectedIndex

        ' SeparateKernel2 runs before the lists are cleared and the numbered text files below are
        ' read.
        SeparateKernel2()

        CommandList.Items.Clear()
        AttackList.Items.Clear()
        ItemList.Items.Clear()
        WeaponList.Items.Clear()
        ArmorList.Items.Clear()
        AccessoryList.Items.Clear()
        MateriaList.Items.Clear()
        KeyItemList.Items.Clear()
        KeyItemNameList.Items.Clear()
        BattleTextList.Items.Clear()
        SummonAttackNamesList.Items.Clear()

        ' KernelLoc2 is KERNELLOC with "2" inserted four characters from the end, as in
        ' Create_kernel2. Each text file is that path plus a number from 9 to 26, the same piece
        ' numbers Create_kernel2 packs.
        KernelLoc2 = KERNELLOC.Insert(KERNELLOC.Length - 4, "2")
        Load_Command_Names(KernelLoc2 & "17")
        Load_Command_Desc(KernelLoc2 & "9")
        Load_Attack_Names(KernelLoc2 & "18")
        Load_Attack_Desc(KernelLoc2 & "10")
        Load_Item_Names(KernelLoc2 & "19")
        Load_Item_Desc(KernelLoc2 & "11")
        Load_Weapon_Names(KernelLoc2 & "20")
        Load_Weapon_Desc(KernelLoc2 & "12")
        Load_Armor_Names(KernelLoc2 & "21")
        Load_Armor_Desc(KernelLoc2 & "13")
        Load_Accessory_Names(KernelLoc2 & "22")
        Load_Accessory_Desc(KernelLoc2 & "14")
        Load_Materia_Names(KernelLoc2 & "23")
        Load_Materia_Desc(KernelLoc2 & "15")
        Load_KeyItem_Desc(KernelLoc2 & "16")
        Load_KeyItem_Name(KernelLoc2 & "24")
        Load_Battle_Text(KernelLoc2 & "25")
        Load_Summon_Attack_Names(KernelLoc2 & "26")

        ' Restores the saved selections once all lists are refilled.
        CommandList.SelectedIndex = commandpos
        AttackList.SelectedIndex = attackpos
        ItemList.SelectedIndex = itempos
        WeaponList.SelectedIndex = weaponpos
        ArmorList.SelectedIndex = armorpos
        AccessoryList.SelectedIndex = accessorypos
        MateriaList.SelectedIndex = materiapos
        KeyItemList.SelectedIndex = KeyItemPos
        BattleTextList.SelectedIndex = BattleTextPos
        SummonAttackNamesList.SelectedIndex = SummonAttackNamePos
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the main form, like the Close menu item.
    ''' </summary>
    Private Sub ExitWallMarket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitWallMarket.Click
        Me.Close()
    End Sub
End Class
