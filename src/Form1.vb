' Holds fixed-size byte tables for commands, attacks, items, weapons, armor, accessories and
' materia, each paired with name and description arrays, plus starting character, item and materia
' data; the constructor only builds designer controls, and Dispose releases designer components
' before base disposal.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Variable Defs"
    Dim crc_table(255) As UInt32
    Dim crc_table_computed As Byte = 0
    ''' <summary>
    ''' VB bounds are inclusive, so this is 8 by 32, its second index matching the 32 command names.
    ''' </summary>
    Public Command(7, 31) As Byte
    Public CommandNames(31) As String
    Public CommandDesc(31) As String
    ''' <summary>
    ''' 28 by 128, while the attack name and description arrays hold 256 entries.
    ''' </summary>
    Public Attack(27, 127) As Byte
    Public AttackNames(255) As String
    Public AttackDesc(255) As String
    Public InitialCharData(8, 131) As Byte
    Public InitialItems(319) As UInt16
    Public InitialMateria(199) As UInteger
    Public Item(27, 127) As Byte
    Public ItemNames(127) As String
    Public ItemDesc(127) As String
    Public Weapon(43, 127) As Byte
    Public WeaponNames(127) As String
    Public WeaponDesc(127) As String
    Public Armor(35, 31) As Byte
    Public ArmorNames(31) As String
    Public ArmorDesc(31) As String
    Public Accessory(15, 31) As Byte
    Public AccessoryNames(31) As String
    Public AccessoryDesc(31) As String
    Public Materia(19, 95) As Byte
    Public MateriaNames(95) As String
    Public MateriaDesc(95) As String
    ''' <summary>
    ''' Holds 28 slots whose inner arrays stay Nothing until assigned.
    ''' </summary>
    Dim Kernelpieces(27)() As Byte
    Dim OpenKernelpieces(27)() As Byte
#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so base disposal runs even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
