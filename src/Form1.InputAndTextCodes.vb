' Holds the form's keystroke filters, its focus-loss normalisers and the codec for byte-encoded
' text. KeyPress handlers limit each box to hex digits or decimal digits as it is typed into. The
' Validating handlers then fix the text when focus leaves: hex boxes are zero-padded to MaxLength,
' and decimal boxes are clamped between 0 and the limit stored in each control's
' AccessibleDescription. FF7Names follows an offset table into a byte blob and expands its inline
' codes into readable text with {…} tags, and FF7CharacterNames does the same for fixed-width name
' rows. Both use FF7CharacterReplace for plain characters, and FF7CharacterSet maps characters
' back to codes.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Controls"

    ''' <summary>
    ''' Declared WithEvents so that handlers in any part of this partial class can attach to them
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents InitialCharacterWeaponMateria6 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterWeaponMateria5 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterWeaponMateria4 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterWeaponMateria3 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterWeaponMateria2 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterWeaponMateria1 As System.Windows.Forms.PictureBox
    Friend WithEvents Materias As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents InitialCharacterArmorMateria8 As System.Windows.Forms.PictureBox
    Friend WithEvents MateriaSlot As System.Windows.Forms.TrackBar
    Friend WithEvents MateriaName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MateriaAP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PieceManagementToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateKERNELBINPiecesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteKERNELBINPiecesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CreateKernel2binPiecesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteKernel2binPiecesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CreateKERNELBINAndKernel2binPiecesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#End Region


    ''' <summary>
    ''' Pads Hex(DecValue) on the left with zeros up to HexDigits, so (10, 4) gives "A" and then
    ''' "000A". A result already that long or longer is returned unchanged, and a negative Integer
    ''' comes out in its eight-digit two's-complement form, such as "FFFFFFFF".
    ''' </summary>
    Private Function Lead0Hex(ByVal DecValue As Integer, ByVal HexDigits As Int16) As String
        Lead0Hex = Hex(DecValue)
        If Lead0Hex.Length < HexDigits Then
            Lead0Hex = StrDup(HexDigits - Lead0Hex.Length, "0") & Lead0Hex
        End If
    End Function

    ''' <summary>
    ''' Clears bit BitPlace first and sets it again only when FlagState is true, so the result does
    ''' not depend on what the bit held before. For example, &amp;H0F with bit 2 false gives
    ''' &amp;H0B, and &amp;H00 with bit 7 true gives &amp;H80.
    ''' </summary>
    Private Function SetFlag(ByVal DataSet As Byte, ByVal BitPlace As Byte, ByVal FlagState As Boolean) As Byte
        SetFlag = DataSet And Not (1 << BitPlace)
        If FlagState Then
            SetFlag = SetFlag Or (1 << BitPlace)
        End If
    End Function

#Region "Validation Subs"
    ''' <summary>
    ''' Left-pads a hex box with zeros up to its MaxLength when it loses focus, so MaxLength 4 with
    ''' "1A" becomes "001A" and an empty box becomes all zeros. Members are reached late-bound
    ''' through Object, so the sender must be a control that has Text and MaxLength.
    ''' </summary>
    Private Sub Hex_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles InitialCharacterUnknown.Validating, WeaponModel.Validating, WeaponSoundHit.Validating, WeaponSoundCritical.Validating, WeaponSoundMiss.Validating, WeaponAttackTex.Validating, ItemCamera.Validating, ItemAnimID.Validating, CommandUnknown.Validating, CommandCameraSingle.Validating, CommandCameraMultiple.Validating, AttackTargetAnim.Validating, AttackImpactSound.Validating, AttackImpactAnim.Validating, AttackCameraSing.Validating, AttackCameraMult.Validating, AttackAnimID.Validating
        sender.text = StrDup(sender.maxlength - sender.text.length, "0") & sender.text
    End Sub

    ''' <summary>
    ''' Clamps a decimal box to the range 0 through the number kept as text in its
    ''' AccessibleDescription, which acts as that box's maximum. With "255" there, "300" becomes
    ''' "255". An empty box also takes the maximum, because an empty string equals Nothing in a VB
    ''' string comparison.
    ''' </summary>
    Private Sub Dec_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ArmorStatInc0.Validating, AccessoryStatInc0.Validating, AccessoryStatInc1.Validating, ArmorDefense.Validating, ArmorMDefense.Validating, ArmorDefenseMiss.Validating, ArmorMDefenseMiss.Validating, ArmorStatInc1.Validating, ArmorStatInc2.Validating, ArmorStatInc3.Validating, AttackAttackPerc.Validating, AttackEffectMod.Validating, AttackMPCost.Validating, AttackStatusChance.Validating, AttackStrength.Validating, ItemEffectMod.Validating, ItemStatusChance.Validating, ItemStrength.Validating, WeaponHit.Validating, WeaponCritHit.Validating, WeaponAttack.Validating, WeaponStatInc1.Validating, WeaponStatInc2.Validating, WeaponStatInc3.Validating, WeaponStatInc4.Validating, InitialGilCount.Validating, InitialCharacterLevel.Validating, InitialCharacterNeededEXP.Validating, InitialCharacterCurrentEXP.Validating, InitialCharacterKills.Validating, InitialLimit31Uses.Validating, InitialLimit21Uses.Validating, InitialLimit11Uses.Validating, InitialCharacterLimitLevel.Validating, InitialCharacterAdjMMP.Validating, InitialCharacterAdjMHP.Validating, InitialCharacterBaseMMP.Validating, InitialCharacterBaseMHP.Validating, InitialCharacterCurrentMP.Validating, InitialCharacterCurrentHP.Validating, InitialCharacterSourceLuck.Validating, InitialCharacterSourceDexterity.Validating, InitialCharacterSourceSpirit.Validating, InitialCharacterSourceMagic.Validating, InitialCharacterSourceVitality.Validating, InitialCharacterSourceStrength.Validating, InitialCharacterBaseLuck.Validating, InitialCharacterBaseDexterity.Validating, InitialCharacterBaseSpirit.Validating, InitialCharacterBaseMagic.Validating, InitialCharacterBaseVitality.Validating, InitialCharacterBaseStrength.Validating, InitialCharacterSelectedMateriaAP.Validating
        ' Val reads only the leading number of each string, and text that is not numeric reads as
        ' 0.
        If Val(sender.Text) > Val(sender.accessibledescription) Or sender.text = Nothing Then
            sender.Text = sender.accessibledescription
        ElseIf Val(sender.Text) < 0 Then
            sender.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Applies the same clamp to the materia boxes, but empty text is not replaced. Val("") is 0,
    ''' which passes both tests, so the box stays empty.
    ''' </summary>
    Private Sub Materia_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MateriaMod0.Validating, MateriaMod1.Validating, MateriaMod2.Validating, MateriaMod3.Validating, MateriaMod4.Validating, MateriaMod5.Validating, MateriaAPLevel2.Validating, MateriaAPLevel3.Validating, MateriaAPLevel4.Validating, MateriaAPLevel5.Validating
        If Val(sender.Text) > Val(sender.accessibledescription) Then
            sender.Text = sender.accessibledescription
        ElseIf Val(sender.Text) < 0 Then
            sender.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Clamps like the handlers above, except that empty text becomes "0" instead of the maximum.
    ''' It has no Handles clause, so it runs only where it is attached with AddHandler or called
    ''' directly.
    ''' </summary>
    Private Sub Initial_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        If Val(sender.Text) > Val(sender.accessibledescription) Then
            sender.Text = sender.accessibledescription
        ElseIf Val(sender.Text) < 0 Or sender.Text = Nothing Then
            sender.Text = "0"
        End If
    End Sub
#End Region

#Region "KeyPress Subs"
    ''' <summary>
    ''' Upper-cases the typed character and then blanks any key that is not a hex digit or
    ''' backspace. Backspace is kept so the box can still be edited, and together with
    ''' Hex_Validating this leaves upper-case hex text padded to MaxLength.
    ''' </summary>
    Private Sub Hex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles InitialCharacterUnknown.KeyPress, WeaponModel.KeyPress, WeaponSoundHit.KeyPress, WeaponSoundCritical.KeyPress, WeaponSoundMiss.KeyPress, WeaponAttackTex.KeyPress, ItemCamera.KeyPress, ItemAnimID.KeyPress, CommandUnknown.KeyPress, CommandCameraSingle.KeyPress, CommandCameraMultiple.KeyPress, AttackTargetAnim.KeyPress, AttackImpactSound.KeyPress, AttackImpactAnim.KeyPress, AttackCameraSing.KeyPress, AttackCameraMult.KeyPress, AttackAnimID.KeyPress
        e.KeyChar = e.KeyChar.ToString.ToUpper
        If ("0123456789ABCDEFabcdef" & vbBack).ToString().IndexOf(e.KeyChar) < 0 Then e.KeyChar = ""
    End Sub

    Private Sub Dec_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AttackStrength.KeyPress, AttackStatusChance.KeyPress, AttackMPCost.KeyPress, AttackEffectMod.KeyPress, AttackAttackPerc.KeyPress, ItemStrength.KeyPress, ItemStatusChance.KeyPress, ItemEffectMod.KeyPress, WeaponStatInc1.KeyPress, WeaponStatInc2.KeyPress, WeaponStatInc3.KeyPress, WeaponStatInc4.KeyPress, WeaponHit.KeyPress, WeaponCritHit.KeyPress, WeaponAttack.KeyPress, ArmorStatInc1.KeyPress, ArmorStatInc2.KeyPress, ArmorStatInc3.KeyPress, ArmorStatInc0.KeyPress, ArmorMDefenseMiss.KeyPress, ArmorDefense.KeyPress, ArmorMDefense.KeyPress, ArmorDefenseMiss.KeyPress, AccessoryStatInc1.KeyPress, AccessoryStatInc0.KeyPress, MateriaAPLevel2.KeyPress, MateriaAPLevel3.KeyPress, MateriaAPLevel4.KeyPress, MateriaAPLevel5.KeyPress, MateriaMod3.KeyPress, MateriaMod1.KeyPress, MateriaMod2.KeyPress, MateriaMod0.KeyPress, MateriaMod4.KeyPress, MateriaMod5.KeyPress, InitialCharacterCurrentEXP.KeyPress, InitialCharacterCurrentHP.KeyPress, InitialCharacterCurrentMP.KeyPress, InitialCharacterBaseMHP.KeyPress, InitialCharacterBaseMMP.KeyPress, InitialCharacterAdjMHP.KeyPress, InitialCharacterAdjMMP.KeyPress, InitialCharacterLimitLevel.KeyPress, InitialLimit11Uses.KeyPress, InitialLimit21Uses.KeyPress, InitialLimit31Uses.KeyPress, InitialCharacterKills.KeyPress, InitialCharacterNeededEXP.KeyPress, InitialCharacterLevel.KeyPress, InitialGilCount.KeyPress, InitialCharacterSelectedMateriaAP.KeyPress, InitialCharacterBaseStrength.KeyPress, InitialCharacterBaseVitality.KeyPress, InitialCharacterBaseMagic.KeyPress, InitialCharacterBaseSpirit.KeyPress, InitialCharacterBaseDexterity.KeyPress, InitialCharacterBaseLuck.KeyPress, InitialCharacterSourceStrength.KeyPress, InitialCharacterSourceVitality.KeyPress, InitialCharacterSourceMagic.KeyPress, InitialCharacterSourceSpirit.KeyPress, InitialCharacterSourceDexterity.KeyPress, InitialCharacterSourceLuck.KeyPress
        ' Lets only digits and backspace through, so no sign or decimal point can be typed and the
        ' Validating handlers normally see whole non-negative numbers.
        If ("1234567890" & vbBack).ToString().IndexOf(e.KeyChar) < 0 Then e.KeyChar = ""
    End Sub
#End Region

    ''' <summary>
    ''' Decodes string NameIndex from a blob that begins with a table of two-byte offsets, one per
    ''' string. It reads from that offset until an &amp;HFF code, with no length check, so the blob
    ''' must contain the terminator.
    ''' </summary>
    Private Function FF7Names(ByVal NameArray() As Byte, ByVal NameIndex As Byte) As String
        ' The entry for index i sits at bytes 2i (low byte) and 2i+1 (high byte), so low &H34 with
        ' high &H01 gives offset &H134. NameIndex * 2 is computed as an Integer, so indices up to
        ' 255 do not overflow.
        Dim x As UShort = (NameArray(NameIndex * 2 + 1) * &H100) + NameArray(NameIndex * 2)
        Dim y, RemX, NameLength As Byte

        FF7Names = ""
        ' x is the read position. Each branch below moves it past any parameter bytes, and the x +
        ' 1 at the end of the loop moves it past the code itself.
        Do While Not NameArray(x) = &HFF
            If NameArray(x) < &HD4 Then
                FF7Names = FF7Names & FF7CharacterReplace(NameArray(x))
            ElseIf NameArray(x) = &HFE Then
                ' &HFE takes one parameter byte that chooses a color tag. A parameter not listed
                ' here adds nothing, but it is still skipped by the x + 1 that follows.
                Select Case NameArray(x + 1)
                    Case &HD2
                        FF7Names = FF7Names & "{Color:Gray}"
                    Case &HD3
                        FF7Names = FF7Names & "{Color:Blue}"
                    Case &HD4
                        FF7Names = FF7Names & "{Color:Red}"
                    Case &HD5
                        FF7Names = FF7Names & "{Color:Purple}"
                    Case &HD6
                        FF7Names = FF7Names & "{Color:Green}"
                    Case &HD7
                        FF7Names = FF7Names & "{Color:Cyan}"
                    Case &HD8
                        FF7Names = FF7Names & "{Color:Yellow}"
                    Case &HD9
                        FF7Names = FF7Names & "{Color:White}"
                    Case &HDA
                        FF7Names = FF7Names & "{Color:Flash}"
                    Case &HDB
                        FF7Names = FF7Names & "{Color:Rainbow}"
                End Select
                x = x + 1
            ElseIf NameArray(x) = &HF9 Then
                ' &HF9 copies earlier bytes again. The parameter byte's low six bits plus 2 give
                ' how far back to start, counted from the parameter byte, and its top two bits
                ' give a length of 4, 6, 8 or 10. With &H45 (binary 01000101), RemX = 5 + 2 = 7
                ' and NameLength = 1 * 2 + 4 = 6, so bytes x-7 through x-2 are read.
                x = x + 1
                RemX = ((NameArray(x) And &H3F) + 2)
                NameLength = (NameArray(x) >> 6) * 2 + 4
                For y = 0 To NameLength - 1
                    ' Within the copied run only character codes are appended. An &HFF ends the
                    ' copy early, and other control codes are dropped.
                    If NameArray(x - RemX + y) < &HD4 Then
                        If NameArray(x - RemX + y) = &HFF Then MsgBox("Problem")
                        FF7Names = FF7Names & FF7CharacterReplace(NameArray(x - RemX + y))
                    ElseIf NameArray(x - RemX + y) = &HFF Then
                        Exit For
                    End If
                Next
            ElseIf NameArray(x) = &HF8 Then
                ' &HF8 takes one parameter byte. &H02 gives "{BOX:RED}", and any other value gives
                ' "{BOX:}".
                FF7Names = FF7Names & "{BOX:"
                Select Case NameArray(x + 1)
                    Case &H2
                        FF7Names = FF7Names & "RED"
                End Select
                FF7Names = FF7Names & "}"
                x = x + 1
            ElseIf NameArray(x) = &HB3 Then
                FF7Names = FF7Names & "“"
            ElseIf NameArray(x) = &HB2 Then
                FF7Names = FF7Names & "”"
            ElseIf NameArray(x) > &HDF Then
                ' The remaining codes above &HDF become {VAR:…} tags. Codes &HEA to &HF0 get a
                ' name, and any other code is written in decimal, so &HE5 gives "{VAR:229}".
                FF7Names = FF7Names & "{VAR:"
                Select Case NameArray(x)
                    Case &HEA
                        FF7Names = FF7Names & "CharacterName"
                    Case &HEB
                        FF7Names = FF7Names & "ItemName"
                    Case &HEC
                        FF7Names = FF7Names & "Number"
                    Case &HED
                        FF7Names = FF7Names & "TargetName"
                    Case &HEE
                        FF7Names = FF7Names & "AttackName"
                    Case &HEF
                        FF7Names = FF7Names & "TargetLetter"
                    Case &HF0
                        FF7Names = FF7Names & "ElementName"
                    Case Else
                        FF7Names = FF7Names & NameArray(x)
                End Select
                FF7Names = FF7Names & "}"
                ' A variable code is followed by two parameter bytes that are skipped here, so
                ' together with the x + 1 below it takes three bytes in all.
                x = x + 2
            End If
            ' Codes &HD4 to &HDF match no branch above, so they are passed over one byte at a time
            ' with nothing added.
            x = x + 1
        Loop
        Return FF7Names
    End Function

    ''' <summary>
    ''' NameIndex selects the row of the two-dimensional table. Bytes are mapped with the same
    ''' character table as FF7Names, but no control codes are expanded.
    ''' </summary>
    Private Function FF7CharacterNames(ByVal NameArray(,) As Byte, ByVal NameIndex As Byte) As String
        FF7CharacterNames = ""
        ' Each row holds the name in columns &H10 to &H1B, up to 12 bytes; the weapon follows at
        ' &H1C. A full-length name needs no &HFF, and a leading &HFF gives an empty string.
        For x As Byte = &H10 To &H1B
            If NameArray(NameIndex, x) = &HFF Then
                Exit For
            Else
                FF7CharacterNames = FF7CharacterNames & FF7CharacterReplace(NameArray(NameIndex, x))
            End If
        Next
    End Function
    ''' <summary>
    ''' Codes below &amp;HD4 are characters: code 0 is the space and each code stands &amp;H20 below its
    ''' character, so &amp;H21 is "A" and &amp;H5E is "~". FF7CharacterSet is the inverse.
    ''' </summary>
    Private Function FF7CharacterReplace(ByVal CharacterCode As Byte) As String
        ' CharacterCode + &H20 is computed as an Integer, so the highest character code, &HD3,
        ' gives &HF3 without overflowing a Byte.
        Return ChrW(CharacterCode + &H20)
    End Function

    Private Function FF7CharacterSet(ByVal Character As Char) As Byte
        ' A character outside the table is stored as "?".
        If AscW(Character) < &H20 Or AscW(Character) >= &HF4 Then Return &H1F
        ' The range check keeps the result between 0 and &HD3, the codes FF7CharacterReplace
        ' decodes, so narrowing to Byte cannot overflow. For example, "A" (&H41) gives &H21, which
        ' decodes back to "A".
        Return AscW(Character) - &H20
    End Function
End Class
