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
    ''' Answers the next modal windows (file dialog, message box) in turn once each is open, as a
    ''' user would: steps are pairs of the text to type (or Nothing) into the box that has the
    ''' focus and the caption of the button to click. Call it before the action that opens them.
    ''' (Not SendKeys: without a window manager Mono finds no active window to send keys to.)
    ''' </summary>
    Public Sub AnswerModals(ParamArray steps() As String)
        Dim answered As New HashSet(Of Form), index = 0
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim modal = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f))
                If modal Is Nothing Then Exit Sub
                answered.Add(modal)
                If steps(index) IsNot Nothing Then modal.ActiveControl.Text = steps(index)
                Dim button = steps(index + 1)
                index += 2
                If index >= steps.Length Then timer.Dispose()
                Descendants(modal).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
            End Sub
        timer.Start()
    End Sub

    Private Function Descendants(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) Descendants(c).Concat({c}))
    End Function

    ''' <summary>
    ''' Shows My.Forms.Form1, as the program starts, and answers its start-up file dialog with
    ''' kernel, then any further questions with moreAnswers (as AnswerModals takes them).
    ''' </summary>
    Public Function Start(kernel As String, ParamArray moreAnswers() As String) As Global.WallMarket.Form1
        AnswerModals({kernel, "Open"}.Concat(moreAnswers).ToArray())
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

    ''' <summary>Selects every tab page that holds control, then gives it the focus.</summary>
    Public Sub FocusOn(control As Control)
        Dim parent = control.Parent
        Do While parent IsNot Nothing
            If TypeOf parent Is TabPage Then DirectCast(parent.Parent, TabControl).SelectedTab = DirectCast(parent, TabPage)
            parent = parent.Parent
        Loop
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
