' Turns editable text lists (string arrays or ListBox items) into binary blocks: a table of
' two-byte little-endian offsets, one per entry, followed by each entry's bytes from
' FF7CharacterSet, each entry ending in &HFF. The description builders also replace repeated runs
' of 4 to 10 bytes with &HF9 back-references into the last 64 bytes written. GZipData turns zlib
' compress2 output into a gzip member, using its own lazily built CRC-32 table, and GUnZip unpacks
' gzip data. The menu handler calls Savekernel2files for every list and then Create_kernel2, while
' the builders advance ProgressBar1 once per entry.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the joined string aligned with the output: the character at index textstart - Length*2
    ''' always describes the byte about to be written at textstart, and each removal below preserves
    ''' that. For {"AB", ""} the result is 04 00 06 00, then A, B, FF and the closing FF, 8 bytes in
    ''' all.
    ''' </summary>
    Private Function CreateKernelTextfile(ByRef kerneltext() As String) As Byte()
        Dim StartPos As Short
        Dim stringtxt As String = ""
        Dim textstart, i As Short
        Dim ReturnByte As Byte()
        ' Merge text and Convert in Byte
        For i = 0 To kerneltext.Length - 1
            ' Each entry is followed by an &HFF character, so the scan below finds where every
            ' entry ends.
            stringtxt = stringtxt & kerneltext(i)
            stringtxt = stringtxt & Microsoft.VisualBasic.Chr(&HFF)
        Next
        ' Upper bound covers the table, every character and separator, and one spare byte for the
        ' closing &HFF. Empty entries and tags only ever produce fewer bytes than characters.
        ReDim ReturnByte(kerneltext.Length * 2 + stringtxt.Length)
        StartPos = 0
        ' Text starts right after the table, which takes two bytes per entry.
        textstart = kerneltext.Length * 2
        For i = 0 To kerneltext.Length - 1
            ' Offset of entry i, low byte first.
            ReturnByte(StartPos) = textstart And &HFF
            ReturnByte(StartPos + 1) = textstart >> 8 And &HFF
            StartPos = StartPos + 2
            ' A separator at the current position means entry i is empty.
            If stringtxt.Chars(textstart - kerneltext.Length * 2) = Microsoft.VisualBasic.Chr(&HFF) Then
                ' An empty entry points one byte back, at the previous entry's terminator, so it
                ' shares that byte and writes nothing.
                ReturnByte(StartPos - 2) = (textstart - 1) And &HFF
                ReturnByte(StartPos - 1) = (textstart - 1) >> 8
                ' Nothing was written for this entry, so the separator is dropped to keep the
                ' string index equal to textstart - Length*2.
                stringtxt = stringtxt.Remove(textstart - kerneltext.Length * 2, 1)
            Else
                'Box only
                If stringtxt.Length >= textstart - kerneltext.Length * 2 + 9 Then
                    ' A {BOX:RED} tag at the start of an entry becomes the two bytes F8 02.
                    If stringtxt.Substring(textstart - kerneltext.Length * 2, 9) = "{BOX:RED}" Then
                        ReturnByte(textstart) = &HF8
                        ReturnByte(textstart + 1) = &H2
                        textstart = textstart + 2
                        ' The two tag characters left in place now stand for the two bytes just
                        ' written; removing the next seven ("OX:RED}") restores alignment.
                        stringtxt = stringtxt.Remove(textstart - kerneltext.Length * 2, 7)
                    End If
                End If

                ' Converts characters one by one until the entry's separator is reached.
                Do Until stringtxt.Chars(textstart - kerneltext.Length * 2) = Microsoft.VisualBasic.Chr(&HFF)
                    ReturnByte(textstart) = FF7CharacterSet(stringtxt.Chars(textstart - kerneltext.Length * 2))
                    textstart = textstart + 1
                Loop
                ReturnByte(textstart) = &HFF
                textstart = textstart + 1
            End If
            ' One step per entry. Update repaints at once because this loop runs on the UI thread.
            ProgressBar1.Value += 1
            ProgressBar1.Update()
        Next
        ' AttackNames ends at its last terminator, and ReDim to textstart-1 drops the spare byte.
        ' Every other block gets one extra &HFF after it.
        If kerneltext Is AttackNames Then
            ReDim Preserve ReturnByte(textstart - 1)
        Else
            ReDim Preserve ReturnByte(textstart)
            ReturnByte(textstart) = &HFF
        End If
        Return ReturnByte
    End Function

    ''' <summary>
    ''' Same layout and alignment rule as the array version, reading ListBox items. Joining with
    ''' &amp; turns each item into its text.
    ''' </summary>
    Private Function CreateKernelTextfile(ByRef kerneltext As ListBox) As Byte()
        Dim StartPos As Short
        Dim stringtxt As String = ""
        Dim textstart, i As Short
        Dim ReturnByte As Byte()
        ' Merge text and Convert in Byte
        For i = 0 To kerneltext.Items.Count - 1
            stringtxt = stringtxt & kerneltext.Items(i)
            stringtxt = stringtxt & Microsoft.VisualBasic.Chr(&HFF)
        Next
        ReDim ReturnByte(kerneltext.Items.Count * 2 + stringtxt.Length)
        StartPos = 0
        textstart = kerneltext.Items.Count * 2
        For i = 0 To kerneltext.Items.Count - 1
            ReturnByte(StartPos) = textstart And &HFF
            ReturnByte(StartPos + 1) = textstart >> 8 And &HFF
            StartPos = StartPos + 2
            If stringtxt.Chars(textstart - kerneltext.Items.Count * 2) = Microsoft.VisualBasic.Chr(&HFF) Then
                ReturnByte(StartPos - 2) = (textstart - 1) And &HFF
                ReturnByte(StartPos - 1) = (textstart - 1) >> 8
                stringtxt = stringtxt.Remove(textstart - kerneltext.Items.Count * 2, 1)
            Else
                'Box only
                If stringtxt.Length >= textstart - kerneltext.Items.Count * 2 + 9 Then
                    If stringtxt.Substring(textstart - kerneltext.Items.Count * 2, 9) = "{BOX:RED}" Then
                        ReturnByte(textstart) = &HF8
                        ReturnByte(textstart + 1) = &H2
                        textstart = textstart + 2
                        stringtxt = stringtxt.Remove(textstart - kerneltext.Items.Count * 2, 7)
                    End If
                End If

                Do Until stringtxt.Chars(textstart - kerneltext.Items.Count * 2) = Microsoft.VisualBasic.Chr(&HFF)
                    ReturnByte(textstart) = FF7CharacterSet(stringtxt.Chars(textstart - kerneltext.Items.Count * 2))
                    textstart = textstart + 1
                Loop
                ReturnByte(textstart) = &HFF
                textstart = textstart + 1
            End If
            ProgressBar1.Value += 1
            ProgressBar1.Update()
        Next
        ' Here SummonAttackNamesList is the block that ends without the extra &HFF.
        If kerneltext IsNot SummonAttackNamesList Then
            ReDim Preserve ReturnByte(textstart)
            ReturnByte(textstart) = &HFF
        Else
            ReDim Preserve ReturnByte(textstart - 1)
        End If
        Return ReturnByte
    End Function


    ''' <summary>
    ''' Same offset table, but entries may hold &amp;HF9 back-references. The byte after &amp;HF9
    ''' keeps a length code (0 to 3, meaning 4, 6, 8 or 10 bytes) in its top two bits, and the
    ''' distance back from the &amp;HF9 byte minus one in its low six bits. For example, a 6-byte
    ''' repeat starting 10 bytes back is written F9 49, where &amp;H49 = 64 + 9.
    ''' </summary>
    Private Function CreateKernelDescFile(ByRef kerneltext() As String) As Byte()
        ' Fixed working buffer of &H4001 bytes, cut to the used size at the end.
        Dim Source(&H4000) As Byte
        Dim KernelByte(255) As Byte
        Dim x, StartPos As Short
        ' tmp is a match flag holding 0 or &HFF. x2 and k are Byte loop counters.
        Dim tmp, k, x2 As Byte
        Dim nbhigh, SizeString, add, i As Short
        Dim Charset As String

        StartPos = 0
        ' nbhigh is the lowest Source index a reference may copy from. Starting at the table's end
        ' keeps references out of the offsets. After each byte it is raised to add - 64, so
        ' distances stay within 64.
        nbhigh = kerneltext.Length * 2
        add = nbhigh
        For i = 0 To kerneltext.Length - 1
            x = 0

            ReDim KernelByte(255)
            'Special Case for Command
            If (kerneltext Is CommandDesc) And (i = 0) Then
                Source(StartPos) = &H3F
                StartPos = StartPos + 2
                i = i + 1
            End If

            ' Empty entries skip to the branch that points them at the previous terminator.
            If kerneltext(i).Length > 0 Then
                Source(StartPos) = add And &HFF
                Source(StartPos + 1) = add >> 8 And &HFF
                StartPos = StartPos + 2
                SizeString = 0
                For x = 0 To kerneltext(i).Length - 1
                    ' No five-character tag can start within the last four characters, so these
                    ' are converted directly, which also keeps Substring in range.
                    If x > kerneltext(i).Length - 5 Then
                        KernelByte(SizeString) = FF7CharacterSet(kerneltext(i)(x))
                    Else
                        If kerneltext(i).Substring(x, 5) = "{BOX:" Then
                            KernelByte(SizeString) = &HF8
                            SizeString = SizeString + 1
                            x = x + 5
                            ' Charset is the tag's text between "{BOX:" and the next "}",
                            ' uppercased.
                            Charset = kerneltext(i).Substring(x, (kerneltext(i).IndexOf("}", x) - x)).ToUpper
                            If Charset = "RED" Then
                                KernelByte(SizeString) = &H2
                                ' After RED, x sits on "}", which the loop's own step then passes
                                ' over.
                                x = x + 3
                            End If
                        Else
                            KernelByte(SizeString) = FF7CharacterSet(kerneltext(i)(x))
                        End If
                    End If
                    SizeString = SizeString + 1
                Next
                ' KernelByte is cut to the encoded length plus one, and the last slot gets the
                ' terminator.
                ReDim Preserve KernelByte(SizeString)
                KernelByte(SizeString) = &HFF

                ' Second pass: each position is either copied literally or covered by a
                ' back-reference.
                For x2 = 0 To SizeString
                    tmp = 0
                    ' Huffman only with 4 characters
                    If add - nbhigh > 4 And x2 <= x - 3 Then
                        ' Scans the window from oldest to newest. Each update below only tests for
                        ' a smaller stored code, so a later, closer match of equal length replaces
                        ' an earlier one.
                        For k = 0 To add - nbhigh
                            ' Dont Do Huffman Between Color and var and text 
                            If kerneltext(i).ToUpper.IndexOf("{BOX:") >= 0 Or kerneltext(i).ToUpper.IndexOf("{VAR:") >= 0 Then
                                Exit For
                            End If
                            ' The four window bytes must lie wholly before add, so a run never
                            ' copies from itself.
                            If (KernelByte(x2) = Source(nbhigh + k)) And (KernelByte(x2 + 1) = Source(nbhigh + k + 1)) And (KernelByte(x2 + 2) = Source(nbhigh + k + 2)) And (KernelByte(x2 + 3) = Source(nbhigh + k + 3)) And (nbhigh + k + 3) < add Then
                                tmp = &HFF
                                ' The marker is written now. Source(add+1) serves as scratch space
                                ' for the best match found so far.
                                Source(add) = &HF9
                                If x2 <= x - 5 Then
                                    If (KernelByte(x2 + 4) = Source(nbhigh + k + 4)) And (KernelByte(x2 + 5) = Source(nbhigh + k + 5)) Then
                                        If x2 <= x - 7 Then
                                            If (KernelByte(x2 + 6) = Source(nbhigh + k + 6)) And (KernelByte(x2 + 7) = (Source(nbhigh + k + 7))) Then
                                                If x2 <= x - 9 Then
                                                    If (KernelByte(x2 + 8) = Source(nbhigh + k + 8)) And (KernelByte(x2 + 9) = Source(nbhigh + k + 9)) Then
                                                        ' A 10-byte match is the longest that can be
                                                        ' encoded, so the search stops there.
                                                        Source(add + 1) = 192 + add - nbhigh - k - 1
                                                        Exit For
                                                    Else
                                                        ' Takes the 8-byte code unless a 10-byte code is
                                                        ' already stored.
                                                        If (Source(add + 1) >> 6) < 3 Then
                                                            Source(add + 1) = 128 + add - nbhigh - k - 1
                                                        End If
                                                    End If
                                                Else
                                                    If (Source(add + 1) >> 6) < 3 Then
                                                        Source(add + 1) = 128 + add - nbhigh - k - 1
                                                    End If
                                                End If
                                            Else
                                                If (Source(add + 1) >> 6) < 2 Then
                                                    Source(add + 1) = 64 + add - nbhigh - k - 1
                                                End If
                                            End If
                                        Else
                                            If (Source(add + 1) >> 6) < 2 Then
                                                Source(add + 1) = 64 + add - nbhigh - k - 1
                                            End If
                                        End If
                                    Else
                                        ' A 4-byte match is only stored while the code is still 0.
                                        If (Source(add + 1) >> 6) < 1 Then
                                            Source(add + 1) = add - nbhigh - k - 1
                                        End If
                                    End If
                                Else
                                    If (Source(add + 1) >> 6) < 1 Then
                                        Source(add + 1) = add - nbhigh - k - 1
                                    End If
                                End If
                            End If
                        Next
                    End If
                    ' tmp is a Byte, so Not works bitwise: Not 0 is &HFF (true) and Not &HFF is 0.
                    ' The byte is copied literally only when no match was found.
                    If Not tmp Then
                        Source(add) = KernelByte(x2)
                        add = add + 1
                    Else
                        ' Skips the matched bytes. A code of c covers c*2+4 bytes; one fewer is
                        ' added here because Next x2 adds the last.
                        x2 = x2 + ((Source(add + 1) >> 6) * 2 + 4 - 1)
                        add = add + 2
                        ' When the run reaches the terminator position, an &HFF is written after
                        ' the reference, except for the last entry.
                        If x2 >= x And i < (kerneltext.Length - 1) Then
                            Source(add) = &HFF
                            add = add + 1
                        End If
                    End If
                    ' Creating Dictionary for huffman
                    nbhigh = Math.Max(nbhigh, (add - 64))
                Next x2
            Else
                ' Empty entry: the offset points at the last byte written, the previous entry's
                ' terminator.
                Source(StartPos) = (add - 1) And &HFF
                Source(StartPos + 1) = (add - 1) >> 8
                StartPos = StartPos + 2
            End If
            ProgressBar1.Value += 1
            ProgressBar1.Update()
        Next
        ' CommandDesc ends without a closing &HFF; the bound add-1 leaves exactly add bytes.
        If kerneltext Is CommandDesc Then
            ReDim Preserve Source(add - 1)
        Else
            ReDim Preserve Source(add)
            Source(add) = &HFF
        End If
        Return Source
    End Function

    ''' <summary>
    ''' Like the array version, but also encodes {VAR:...} tags and any {BOX:...} value, and only
    ''' lets bytes below &amp;HD4 into references. It has no special case for the first CommandDesc
    ''' entry.
    ''' </summary>
    Private Function CreateKernelDescFile(ByRef kerneltext As ListBox) As Byte()
        Dim Source(&H4000) As Byte
        Dim KernelByte(255) As Byte
        Dim x, StartPos As Short
        Dim tmp, k, x2 As Byte
        Dim nbhigh, SizeString, add, i As Short
        Dim Charset As String
        StartPos = 0
        nbhigh = kerneltext.Items.Count * 2
        add = nbhigh
        For i = 0 To kerneltext.Items.Count - 1

            ReDim KernelByte(255)

            If kerneltext.Items(i).ToString.Length > 0 Then
                Source(StartPos) = add And &HFF
                Source(StartPos + 1) = add >> 8 And &HFF
                StartPos = StartPos + 2
                SizeString = 0
                For x = 0 To kerneltext.Items(i).ToString.Length - 1
                    If x > kerneltext.Items(i).ToString.Length - 5 Then
                        KernelByte(SizeString) = FF7CharacterSet(kerneltext.Items(i).ToString.Chars(x))
                    Else
                        ' Named variables become one code from &HEA to &HF0. Any other name is
                        ' read by Val as a numeric code.
                        If kerneltext.Items(i).ToString.Substring(x, 5) = "{VAR:" Then
                            x = x + 5
                            Charset = kerneltext.Items(i).ToString.Substring(x, (kerneltext.Items(i).ToString.IndexOf("}", x) - x))
                            If Charset = "CharacterName" Then
                                KernelByte(SizeString) = &HEA
                                ' Each skip equals the name's length (13 for CharacterName),
                                ' leaving x on "}".
                                x = x + 13
                            ElseIf Charset = "ItemName" Then
                                KernelByte(SizeString) = &HEB
                                x = x + 8
                            ElseIf Charset = "Number" Then
                                KernelByte(SizeString) = &HEC
                                x = x + 6
                            ElseIf Charset = "TargetName" Then
                                KernelByte(SizeString) = &HED
                                x = x + 10
                            ElseIf Charset = "AttackName" Then
                                KernelByte(SizeString) = &HEE
                                x = x + 10
                            ElseIf Charset = "TargetLetter" Then
                                KernelByte(SizeString) = &HEF
                                x = x + 12
                            ElseIf Charset = "ElementName" Then
                                KernelByte(SizeString) = &HF0
                                x = x + 11
                            Else
                                ' Val reads the leading number of the tag text, and x jumps
                                ' straight to the "}".
                                KernelByte(SizeString) = Val(kerneltext.Items(i).ToString.Substring(x, (kerneltext.Items(i).ToString.IndexOf("}", x) - x)))
                                x = kerneltext.Items(i).ToString.IndexOf("}", x)
                            End If
                            ' Each variable code is followed by two &HFF bytes, three bytes in
                            ' all.
                            KernelByte(SizeString + 1) = &HFF
                            KernelByte(SizeString + 2) = &HFF
                            SizeString = SizeString + 2
                        ElseIf kerneltext.Items(i).ToString.Substring(x, 5) = "{BOX:" Then
                            KernelByte(SizeString) = &HF8
                            SizeString = SizeString + 1
                            x = x + 5
                            Charset = kerneltext.Items(i).ToString.Substring(x, (kerneltext.Items(i).ToString.IndexOf("}", x) - x)).ToUpper
                            If Charset = "RED" Then
                                KernelByte(SizeString) = &H2
                                x = x + 3
                            Else
                                ' A box value other than RED is taken as a number through Val.
                                KernelByte(SizeString) = Val(kerneltext.Items(i).ToString.Substring(x, (kerneltext.Items(i).ToString.IndexOf("}", x) - x)).ToUpper)
                                x = kerneltext.Items(i).ToString.IndexOf("}", x)
                            End If
                        Else
                            KernelByte(SizeString) = FF7CharacterSet(kerneltext.Items(i).ToString.Chars(x))
                        End If
                    End If
                    SizeString = SizeString + 1
                Next
                ReDim Preserve KernelByte(SizeString)
                KernelByte(SizeString) = &HFF
                For x2 = 0 To SizeString
                    tmp = 0
                    ' Huffman only with 4 characters
                    If add - nbhigh > 4 And x2 <= SizeString - 3 Then
                        For k = 0 To add - nbhigh
                            ' Dont Do Huffman Between Color and var and text 
                            If (kerneltext.Items(i).ToString.ToUpper.IndexOf("{BOX:") >= 0) Or (kerneltext.Items(i).ToUpper.ToString.IndexOf("{VAR:") >= 0) Then
                                Exit For
                            End If
                            ' Bytes of &HD4 or more never go into a reference. Positions 3, 5, 7
                            ' and 9 may also be &HFF, so a run can end on a terminator.
                            If (KernelByte(x2) = Source(nbhigh + k)) And (KernelByte(x2) < &HD4) And (KernelByte(x2 + 1) = Source(nbhigh + k + 1)) And (KernelByte(x2 + 1) < &HD4) And (KernelByte(x2 + 2) = Source(nbhigh + k + 2)) And (KernelByte(x2 + 2) < &HD4) And (KernelByte(x2 + 3) = Source(nbhigh + k + 3)) And ((KernelByte(x2 + 3) < &HD4) Or (KernelByte(x2 + 3) = &HFF)) And (nbhigh + k + 3) < add Then
                                tmp = &HFF
                                Source(add) = &HF9
                                If x2 <= SizeString - 5 Then
                                    If (KernelByte(x2 + 4) = Source(nbhigh + k + 4)) And (KernelByte(x2 + 4) < &HD4) And (KernelByte(x2 + 5) = Source(nbhigh + k + 5)) And ((KernelByte(x2 + 5) < &HD4) Or (KernelByte(x2 + 5) = &HFF)) Then
                                        If x2 <= SizeString - 7 Then
                                            If (KernelByte(x2 + 6) = Source(nbhigh + k + 6)) And (KernelByte(x2 + 6) < &HD4) And (KernelByte(x2 + 7) = (Source(nbhigh + k + 7))) And ((KernelByte(x2 + 7) < &HD4) Or (KernelByte(x2 + 7) = &HFF)) Then
                                                If x2 <= SizeString - 9 Then
                                                    If (KernelByte(x2 + 8) = Source(nbhigh + k + 8)) And (KernelByte(x2 + 8) < &HD4) And (KernelByte(x2 + 9) = Source(nbhigh + k + 9)) And ((KernelByte(x2 + 9) < &HD4) Or (KernelByte(x2 + 9) = &HFF)) Then
                                                        Source(add + 1) = 192 + add - nbhigh - k - 1
                                                        Exit For
                                                    Else
                                                        If ((Source(add + 1) >> 6) < 3) Then
                                                            Source(add + 1) = 128 + add - nbhigh - k - 1
                                                        End If
                                                    End If
                                                Else
                                                    If ((Source(add + 1) >> 6) < 3) Then
                                                        Source(add + 1) = 128 + add - nbhigh - k - 1
                                                    End If
                                                End If
                                            Else
                                                If ((Source(add + 1) >> 6) < 2) Then
                                                    Source(add + 1) = 64 + add - nbhigh - k - 1
                                                End If
                                            End If
                                        Else
                                            If ((Source(add + 1) >> 6) < 2) Then
                                                Source(add + 1) = 64 + add - nbhigh - k - 1
                                            End If
                                        End If
                                    Else
                                        If ((Source(add + 1) >> 6) < 1) Then
                                            Source(add + 1) = add - nbhigh - k - 1
                                        End If
                                    End If
                                Else
                                    If ((Source(add + 1) >> 6) < 1) Then
                                        Source(add + 1) = add - nbhigh - k - 1
                                    End If
                                End If
                            End If
                        Next
                    End If

                    If Not (tmp) Then
                        Source(add) = KernelByte(x2)
                        add = add + 1
                    Else
                        x2 = x2 + ((Source(add + 1) >> 6) * 2 + 4 - 1)
                        add = add + 2
                        ' x is the character count here. It equals SizeString for tag-free
                        ' entries, the only ones that get references.
                        If x2 >= x And i < kerneltext.Items.Count - 1 Then
                            Source(add) = &HFF
                            add = add + 1
                        End If
                    End If
                    ' Creating Dictionary for huffman
                    nbhigh = Math.Max(nbhigh, (add - 64))
                Next x2
            Else
                ' Empty entry shares the previous terminator, as in the array version.
                Source(StartPos) = ((add - 1) And &HFF)
                Source(StartPos + 1) = (((add - 1) >> 8) And &HFF)
                StartPos = StartPos + 2
            End If
            ProgressBar1.Value += 1
            ProgressBar1.Update()
        Next
        If kerneltext Is CommandDesc Then
            ReDim Preserve Source(add - 1)
        Else
            ReDim Preserve Source(add)
            Source(add) = &HFF
        End If
        Return Source
    End Function
    ''' <summary>
    ''' zlib's compress2, from the machine's zlib: deflates source into dest behind a two-byte header
    ''' and before a four-byte Adler-32, sets destLen to the length written and returns 0 when it
    ''' worked.
    ''' </summary>
    Private Declare Function GZip Lib "libz.so.1" Alias "compress2" (ByVal dest() As Byte, ByRef destLen As ULong, ByVal source() As Byte, ByVal sourceLen As ULong, ByVal level As Integer) As Integer

    Private Function GUnZip(ByVal CompressedData() As Byte) As Byte()
        ' Unpacks the whole gzip stream into memory; Using disposes both streams when the function
        ' returns.
        Using UnZip As New IO.Compression.GZipStream(New IO.MemoryStream(CompressedData), IO.Compression.CompressionMode.Decompress), Unpacked As New IO.MemoryStream
            UnZip.CopyTo(Unpacked)
            Return Unpacked.ToArray
        End Using
    End Function

    ''' <summary>
    ''' Wraps compress2 output as gzip: it drops the two-byte zlib header and the four-byte
    ''' Adler-32, then adds a 10-byte gzip header, a CRC-32 and the input size. On failure it shows
    ''' a message and returns Nothing, leaving compressedsize unchanged.
    ''' </summary>
    Private Function GZipData(ByRef source() As Byte, ByRef compressedsize As UInteger) As Byte()

        ' declare some variables
        Dim iret As Integer
        Dim sourcelen As UInteger
        Dim keep(), destination() As Byte
        Dim destinationLen, crc As UInteger

        ' setup variables
        sourcelen = source.Length
        ' Room for input that doesn't compress, plus header and trailer. For example, 1000 bytes
        ' gives Ceiling(1010 + 12) = 1022.
        destinationLen = Math.Ceiling(source.Length * 1.01 + 12)

        ReDim destination(destinationLen - 1)
        ' use automatic compresing. Gzip should handle this correctly
        Try
            ' Level 9 is the strongest compression. destinationLen goes in as the capacity and
            ' comes back as the length written.
            iret = GZip(destination, destinationLen, source, sourcelen, 9)
            ' did it work correctly?
            If iret <> 0 Or destinationLen > sourcelen Then
                MsgBox("Gzip ( 9 ) did not work: " & CStr(iret) & vbNewLine + "Destination: " & CStr(destinationLen) + vbTab + "Source: " & CStr(sourcelen))
                Return Nothing
            End If

            ' change destination array
            Array.Copy(destination, 2, destination, 0, destinationLen - 6)
            ' After the shift left by two, the raw deflate data is destinationLen-6 bytes long;
            ' 100 bytes from zlib leave 94, upper bound 93.
            ReDim Preserve destination(destinationLen - 7)

            ' attempt to resize the destination array and then shift it by 10 spaces
            keep = {&H1F, &H8B, &H8, 0, 0, 0, 0, 0, 2, 3}
            ' Grows the array by ten for the gzip header.
            ReDim Preserve destination(UBound(destination) + 10)

            ' Array.Copy handles the overlapping ranges as if through a temporary buffer, so the
            ' shift right doesn't corrupt data. UBound-9 equals the old length.
            Array.Copy(destination, 0, destination, 10, UBound(destination) - 9)
            ' gzip header: ID bytes 1F 8B, method 8 (deflate), no flags, zero modification time,
            ' extra flags 2 (best compression), OS 3 (Unix).
            Array.Copy(keep, 0, destination, 0, 10)

            ' calculate the crc value
            ' The CRC covers the uncompressed input, as gzip requires. For example, "123456789"
            ' gives &HCBF43926.
            crc = update_crc(source, sourcelen)

            ' finally set the last four bytes with the crc value
            ReDim Preserve destination(UBound(destination) + 4)

            ' CRC-32 goes in little-endian order, as gzip requires.
            destination(UBound(destination) - 3) = &HFF And crc
            destination(UBound(destination) - 2) = &HFF And crc >> 8
            destination(UBound(destination) - 1) = &HFF And crc >> 16
            destination(UBound(destination)) = &HFF And crc >> 24
            ' finally add the source length at the end
            ReDim Preserve destination(UBound(destination) + 4)

            ' ISIZE: the input length modulo 2^32, also little-endian.
            destination(UBound(destination) - 3) = &HFF And sourcelen
            destination(UBound(destination) - 2) = &HFF And (sourcelen >> 8)
            destination(UBound(destination) - 1) = &HFF And (sourcelen >> 16)
            destination(UBound(destination)) = &HFF And (sourcelen >> 24)

            ' set the compressed size and return the array
            compressedsize = destination.Length
            ' On success the result is the raw deflate data plus 18 bytes of header and trailer.
            Return destination

        Catch ex As Exception
            ' Any exception, including one from the native call, gives a message and Nothing.
            MsgBox("Error Occured:" & vbNewLine + ex.Message)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Computes a complete CRC-32 of the first length bytes on every call: it starts from all ones,
    ''' processes one byte per step through the table, and inverts the result. Each step indexes
    ''' crc_table with the low byte of crc Xor the data byte and adds the remaining bits shifted
    ''' right by 8.
    ''' </summary>
    Private Function update_crc(ByRef destination() As Byte, ByVal length As Integer) As UInteger

        Dim crc As UInteger
        Dim n As Integer


        crc = &HFFFFFFFFUI

        ' Builds the shared table on first use only.
        If Not crc_table_computed Then make_crc_table()

        For n = 0 To length - 1
            crc = crc_table((crc Xor destination(n)) And &HFF) Xor (crc >> 8)
        Next

        ' return crc
        update_crc = crc Xor &HFFFFFFFFUI
    End Function

    ''' <summary>
    ''' Fills crc_table with the reflected CRC-32 polynomial &amp;HEDB88320. Each value is shifted
    ''' right eight times, applying the polynomial whenever the low bit is set. For n = 128 the set
    ''' bit reaches position 0 on the last round, giving &amp;HEDB88320.
    ''' </summary>
    Private Sub make_crc_table()
        Dim c As UInteger
        Dim n, k As Integer

        For n = 0 To 255
            c = n

            For k = 0 To 7
                If ((c And 1) <> 0) Then
                    c = &HEDB88320UI Xor (c >> 1)
                Else
                    c = c >> 1
                End If
            Next
            crc_table(n) = c
        Next

        ' Marks the table as built, so update_crc skips rebuilding it.
        crc_table_computed = 1
    End Sub

#Region "FFNX tools code"
    ''' <summary>
    ''' Rebuilds every text block and then the combined file, keeping the form locked while it runs.
    ''' </summary>
    Private Sub CreateKernel2binToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateKernel2binToolStripMenuItem.Click
        ' Hides the tabs and disables the mode buttons and menus, so nothing can be edited or
        ' started while the lists are saved; they are re-enabled at the end.
        TabControl1.Visible = False
        RadioButtonPC.Enabled = False
        RadioButtonPSX.Enabled = False
        ExitWallMarket.Enabled = False
        FileToolStripMenuItem.Enabled = False
        AboutToolStripMenuItem.Enabled = False
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = 0
        ProgressBar1.Visible = True
        ' Marquee style animates without depending on Value while the lists are saved.
        ProgressBar1.Style = ProgressBarStyle.Marquee

        'Create all kernel files
        Savekernel2files(CommandDesc, 9)
        ' Each list is passed with its own number; Savekernel2files is called once per list, in
        ' this order.
        Savekernel2files(AttackDesc, 10)
        Savekernel2files(ItemDesc, 11)
        Savekernel2files(WeaponDesc, 12)
        Savekernel2files(ArmorDesc, 13)
        Savekernel2files(AccessoryDesc, 14)
        Savekernel2files(MateriaDesc, 15)
        Savekernel2files(CommandNames, 17)
        Savekernel2files(AttackNames, 18)
        Savekernel2files(ItemNames, 19)
        Savekernel2files(WeaponNames, 20)
        Savekernel2files(ArmorNames, 21)
        Savekernel2files(AccessoryNames, 22)
        Savekernel2files(MateriaNames, 23)
        Savekernel2files(KeyItemList, 16)
        Savekernel2files(KeyItemNameList, 24)
        Savekernel2files(BattleTextList, 25)
        Savekernel2files(SummonAttackNamesList, 26)

        ' Returns to a normal bar before Create_kernel2 runs.
        ProgressBar1.Style = ProgressBarStyle.Continuous

        ' Runs only after every list has been saved through Savekernel2files.
        Create_kernel2()
        TabControl1.Visible = True
        RadioButtonPC.Enabled = True
        RadioButtonPSX.Enabled = True
        ExitWallMarket.Enabled = True
        FileToolStripMenuItem.Enabled = True
        AboutToolStripMenuItem.Enabled = True
        ProgressBar1.Visible = False
    End Sub
#End Region
End Class
