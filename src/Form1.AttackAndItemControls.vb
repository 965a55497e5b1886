Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Attack"
    ''' <summary>
    ''' Each entry's first two characters are a hex code matched against row 14.
    ''' AccessibleDescription must be 14 so that AttackDropDowns_SelectedIndexChange writes back to
    ''' that row, and an entry reading "UNKNOWN" is never written.
    ''' </summary>
    Friend WithEvents AttackDamage As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Shows row 15 in decimal. On validation, Val stores the text, and text that is not a number
    ''' stores 0.
    ''' </summary>
    Friend WithEvents AttackStrength As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Needs four hex digits. Validation takes characters 2 and 3 as row 6 and characters 0 and 1
    ''' as row 7, so shorter text makes Substring throw.
    ''' </summary>
    Friend WithEvents AttackImpactSound As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Shows and stores row 13 as two hex digits.
    ''' </summary>
    Friend WithEvents AttackAnimID As System.Windows.Forms.TextBox
    Friend WithEvents AttackTargetAnim As System.Windows.Forms.TextBox
    Friend WithEvents AttackImpactAnim As System.Windows.Forms.TextBox
    Friend WithEvents AttackAttackPerc As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds bits 0 to 5 of row 17. Its Validated, like the Click of either status checkbox below,
    ''' rebuilds the whole byte from all three controls.
    ''' </summary>
    Friend WithEvents AttackStatusChance As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Shows the selected index, and is disabled with the editor above index 127.
    ''' </summary>
    Friend WithEvents AttackIDLabel As System.Windows.Forms.Label
    Friend WithEvents AttackStatusCure As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusToggle As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Uses the same matching as AttackDamage for row 16. Its AccessibleDescription must be 16.
    ''' </summary>
    Friend WithEvents AttackRestore As System.Windows.Forms.ComboBox
    Friend WithEvents AttackMPCost As System.Windows.Forms.TextBox
    Friend WithEvents AttackEffectMod As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Matched against row 18 with AccessibleDescription 18. When nothing matches, the previous
    ''' selection stays.
    ''' </summary>
    Friend WithEvents AttackEffects As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents AttackPropUnused2 As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropUnused1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Like every AttackProp box, its AccessibleDescription holds flag number n from 0 to 15. That
    ''' selects row 26 + (n &gt;&gt; 3) and bit n And 7, and the box is checked when that bit is
    ''' clear.
    ''' </summary>
    Friend WithEvents AttackProp0002 As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropMP As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropUnused5 As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropUnused4 As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropCritical As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropUnused3 As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropNoReTarget As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropDefIgnore As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropReflect As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropMiss As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropIgnoreStatDef As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropBBeam As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropDrainMP As System.Windows.Forms.CheckBox
    Friend WithEvents AttackPropDrain As System.Windows.Forms.CheckBox
    Friend WithEvents SummonAttackNamesList As System.Windows.Forms.ListBox
    Friend WithEvents SummonAttackName As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
#End Region
#Region "Items"
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents ItemPropUnused5 As System.Windows.Forms.CheckBox
    Friend WithEvents ItemPropUnused4 As System.Windows.Forms.CheckBox
    Friend WithEvents ItemPropUnused3 As System.Windows.Forms.CheckBox
    Friend WithEvents ItemPropNoReTarget As System.Windows.Forms.CheckBox
    Friend WithEvents ItemPropDefIgnore As System.Windows.Forms.CheckBox
    Friend WithEvents ItemPropReflect As System.Windows.Forms.CheckBox
    Friend WithEvents ItemPropMiss As System.Windows.Forms.CheckBox
    Friend WithEvents ItemPropIgnoreStatDef As System.Windows.Forms.CheckBox
    Friend WithEvents ItemPropBBeam As System.Windows.Forms.CheckBox
    Friend WithEvents ItemPropDrainMP As System.Windows.Forms.CheckBox
    Friend WithEvents ItemPropDrain As System.Windows.Forms.CheckBox
    Friend WithEvents ItemPropUnused2 As System.Windows.Forms.CheckBox
    Friend WithEvents ItemPropUnused1 As System.Windows.Forms.CheckBox
#End Region
End Class
