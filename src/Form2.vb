''' <summary>
''' The raw data view: the bytes, in hex, of the record selected in the list of Form1 that opened
''' it. It follows the selection of every table list while it is open.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each TableList As ListBox In TableLists()
            AddHandler TableList.SelectedIndexChanged, AddressOf ShowRecord
            AddHandler TableList.Enter, AddressOf ShowRecord
        Next
        ShowRecord(My.Forms.Form1.ActiveControl, Nothing)
    End Sub

    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        For Each TableList As ListBox In TableLists()
            RemoveHandler TableList.SelectedIndexChanged, AddressOf ShowRecord
            RemoveHandler TableList.Enter, AddressOf ShowRecord
        Next
    End Sub

    Private Function TableLists() As ListBox()
        With My.Forms.Form1
            Return New ListBox() {.CommandList, .AttackList, .ItemList, .WeaponList, .ArmorList, .AccessoryList, .MateriaList}
        End With
    End Function

    ''' <summary>
    ''' Shows the record selected in TableList. Lists without a table, and attacks from 128 on,
    ''' which have names but no record, leave the view as it is.
    ''' </summary>
    Private Sub ShowRecord(ByVal TableList As Object, ByVal e As System.EventArgs)
        Dim Table(,) As Byte = Nothing
        With My.Forms.Form1
            If TableList Is .CommandList Then Table = .Command
            If TableList Is .AttackList Then Table = .Attack
            If TableList Is .ItemList Then Table = .Item
            If TableList Is .WeaponList Then Table = .Weapon
            If TableList Is .ArmorList Then Table = .Armor
            If TableList Is .AccessoryList Then Table = .Accessory
            If TableList Is .MateriaList Then Table = .Materia
        End With
        If Table Is Nothing OrElse TableList.SelectedIndex < 0 OrElse TableList.SelectedIndex > Table.GetUpperBound(1) Then Exit Sub
        Dim RawText As String = ""
        For i As Integer = 0 To Table.GetUpperBound(0)
            RawText &= Hex(Table(i, TableList.SelectedIndex)).PadLeft(2, "0"c) & If(i Mod 8 = 7, vbCrLf, " ")
        Next
        RawData.Text = RawText.TrimEnd
        Text = TableList.SelectedItem & " (" & (Table.GetUpperBound(0) + 1) & " bytes)"
    End Sub
End Class
