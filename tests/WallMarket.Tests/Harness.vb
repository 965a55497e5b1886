' Tests share the default form instances of My.Forms, so none may run beside another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's main form on a sample KERNEL.BIN as a user would, and raises controls'
''' events through the controls themselves.
''' </summary>
Public Module Harness

    ''' <summary>Writes a fresh sample into a new temp folder; returns its KERNEL.BIN path.</summary>
    Public Function NewSample() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "WallMarket.Tests", Guid.NewGuid().ToString("N"))
        Global.SampleKernel.SampleKernel.Write(folder)
        Return Path.Combine(folder, "KERNEL.BIN")
    End Function

    ''' <summary>
    ''' Answers the next modal window (file dialog, message box) once it is open, as a user would:
    ''' types text (unless Nothing) into the box that has the focus, then clicks the button named
    ''' button. Call it before the action that opens the window. (Not SendKeys: without a window
    ''' manager Mono finds no active window to send keys to, and they are lost.)
    ''' </summary>
    Public Sub AnswerNextModal(text As String, button As String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim modal = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If modal Is Nothing Then Exit Sub
                timer.Dispose()
                If text IsNot Nothing Then modal.ActiveControl.Text = text
                Descendants(modal).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
            End Sub
        timer.Start()
    End Sub

    Private Function Descendants(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) Descendants(c).Concat({c}))
    End Function

    ''' <summary>
    ''' Shows My.Forms.Form1, as the program starts, and answers its start-up file dialog with kernel.
    ''' </summary>
    Public Function Start(kernel As String) As Global.WallMarket.Form1
        AnswerNextModal(kernel, "Open")
        Dim form = Global.WallMarket.My.MyProject.Forms.Form1
        form.Show()
        Application.DoEvents()
        Assert.Equal(kernel, form.KERNELLOC)
        Assert.True(form.FormLoaded.Checked)
        Return form
    End Function

    ''' <summary>Closes every open form, the raw view first (its FormClosed reads Form1).</summary>
    Public Sub CloseAll()
        For Each f In Application.OpenForms.Cast(Of Form).OrderBy(Function(x) TypeOf x Is Global.WallMarket.Form1).ToList()
            f.Close()
            f.Dispose()
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Selects the tab page holding control, then gives it the focus.</summary>
    Public Sub FocusOn(control As Control)
        Dim page = TryCast(control.Parent, TabPage)
        If page IsNot Nothing Then DirectCast(page.Parent, TabControl).SelectedTab = page
        control.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>Calls a control's protected On... method, as the user's action would.</summary>
    Public Sub Raise(control As Control, onMethod As String, e As EventArgs)
        control.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public,
                                    Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
        Application.DoEvents()
    End Sub

    ''' <summary>A click: a check box toggles and raises Click.</summary>
    Public Sub Click(control As Control)
        Raise(control, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub DoubleClick(control As Control)
        Raise(control, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>Types text into a box and leaves it: Validating, then Validated.</summary>
    Public Sub Edit(box As Control, text As String)
        box.Text = text
        Raise(box, "OnValidating", New System.ComponentModel.CancelEventArgs())
        Raise(box, "OnValidated", EventArgs.Empty)
    End Sub

    Public Sub KeyPress(control As Control, key As Char)
        Raise(control, "OnKeyPress", New KeyPressEventArgs(key))
    End Sub

    Public Sub KeyUp(control As Control, key As Keys)
        Raise(control, "OnKeyUp", New KeyEventArgs(key))
    End Sub

    ''' <summary>Calls a Private method of the form by name.</summary>
    Public Function CallPrivate(form As Form, name As String, ParamArray args() As Object) As Object
        Return form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, args)
    End Function

End Module
