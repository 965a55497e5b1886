Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents InitialCharacterAdjMMP As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterAdjMHP As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterBaseMMP As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterBaseMHP As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterCurrentMP As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterCurrentHP As System.Windows.Forms.TextBox

    Friend WithEvents InitialCharacterSourceLuck As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterSourceDexterity As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterSourceSpirit As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterSourceMagic As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterSourceVitality As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterSourceStrength As System.Windows.Forms.TextBox

    Friend WithEvents InitialCharacterBaseLuck As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterBaseDexterity As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterBaseSpirit As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterBaseMagic As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterBaseVitality As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterBaseStrength As System.Windows.Forms.TextBox

    Friend WithEvents InitialCharacterSelectedMateriaAP As System.Windows.Forms.TextBox
    Friend WithEvents InitialCharacterSelectedMateria As System.Windows.Forms.ComboBox

    Friend WithEvents InitialCharacterAccessory As System.Windows.Forms.ComboBox
    Friend WithEvents InitialCharacterArmor As System.Windows.Forms.ComboBox
    Friend WithEvents InitialCharacterWeapon As System.Windows.Forms.ComboBox
    Friend WithEvents InitialCharacterArmorMateria7 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterArmorMateria6 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterArmorMateria5 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterArmorMateria4 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterArmorMateria3 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterArmorMateria2 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterArmorMateria1 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterWeaponMateria8 As System.Windows.Forms.PictureBox
    Friend WithEvents InitialCharacterWeaponMateria7 As System.Windows.Forms.PictureBox

End Class
