' Drives Form1 as a user would: through its menus, and by answering each dialog it opens.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class Form1Test
    Implements IDisposable

    Protected ReadOnly Form As New Form1()
    Protected ReadOnly Box As RichTextBox = Form.Controls.OfType(Of RichTextBox)().Single()

    Protected Sub New()
        Form.Show()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ' Clicks the menu item; while the dialog that the click opens is up, fill gets it and then its
    ' button is pressed.
    Protected Sub Click(menu As String, item As String, Optional button As String = Nothing, Optional fill As Action(Of Form) = Nothing)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Dim dialog = Application.OpenForms(Application.OpenForms.Count - 1)
                                   fill(dialog)
                                   Press(dialog, button)
                               End Sub
        If button IsNot Nothing Then timer.Start()
        Ui.Item(Form, menu, item).PerformClick()
        timer.Dispose()
    End Sub
End Class

Friend Module Ui
    Function Item(form As Form, menu As String, name As String) As ToolStripMenuItem
        Dim top = form.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = menu)
        Return top.DropDownItems.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = name)
    End Function

    ' The field to the right of a label in a dialog.
    Function Beside(dialog As Form, label As String) As Control
        Dim l = dialog.Controls.OfType(Of Label)().Single(Function(c) c.Text = label)
        Return dialog.Controls.Cast(Of Control)().Where(Function(c) Math.Abs(c.Top - l.Top) < 10 AndAlso c.Left > l.Left).OrderBy(Function(c) c.Left).First()
    End Function

    Sub Press(dialog As Form, button As String)
        dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = button).PerformClick()
    End Sub

    ' Types text key by key, so that the field sees each key press.
    Sub Type(field As Control, text As String)
        field.Text = ""
        For Each c In text
            field.WindowTarget.OnMessage(Message.Create(field.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero))
        Next
    End Sub
End Module
