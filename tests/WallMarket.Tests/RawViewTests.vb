''' <summary>The raw data view (Form2) opened from a table list.</summary>
Public Class RawViewTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.CloseAll()
    End Sub

    ' Record r of section as the view shows it: two hex digits a byte, eight bytes a line.
    Private Shared Function RawText(section As Integer, size As Integer, r As Integer) As String
        Dim record = SampleKernel.SampleKernel.Section(section).Skip(r * size).Take(size).ToArray()
        Return String.Join(vbCrLf, Enumerable.Range(0, (size + 7) \ 8).
            Select(Function(l) String.Join(" ", record.Skip(l * 8).Take(8).Select(Function(b) b.ToString("X2")))))
    End Function

    <Fact>
    Public Sub DoubleClickAndEnterShowTheSelectedRecordInHex()
        Dim form = Harness.Start(Harness.NewSample())

        form.AttackList.SelectedIndex = 2
        Harness.FocusOn(form.AttackList)
        Harness.DoubleClick(form.AttackList)
        Dim raw = Global.WallMarket.My.MyProject.Forms.Form2
        Assert.True(raw.Visible)
        Assert.Equal(RawText(1, 28, 2), raw.RawData.Text)

        ' While open, the view follows the selection of another list.
        Harness.FocusOn(form.ItemList)
        form.ItemList.SelectedIndex = 6
        Assert.Equal(RawText(4, 28, 6), raw.RawData.Text)

        ' Closed, it opens again on Enter in the weapon list.
        raw.Close()
        form.WeaponList.SelectedIndex = 9
        Harness.FocusOn(form.WeaponList)
        Harness.KeyPress(form.WeaponList, ChrW(13))
        raw = Global.WallMarket.My.MyProject.Forms.Form2
        Assert.True(raw.Visible, "Enter in WeaponList did not open the raw view")
        Assert.Equal(RawText(5, 44, 9), raw.RawData.Text)
    End Sub

End Class
