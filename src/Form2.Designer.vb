<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RawData = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'RawData
        '
        Me.RawData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RawData.Font = New System.Drawing.Font("Courier New", 10.0!)
        Me.RawData.Multiline = True
        Me.RawData.Name = "RawData"
        Me.RawData.ReadOnly = True
        '
        'Form2
        '
        Me.ClientSize = New System.Drawing.Size(300, 110)
        Me.Controls.Add(Me.RawData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "Form2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Raw data"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents RawData As System.Windows.Forms.TextBox
End Class
