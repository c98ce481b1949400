' Drives Form1 as a user would: through its menus, and by answering each dialog it opens.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Ui
    Function Item(form As Form, menu As String, name As String) As ToolStripMenuItem
        Dim top = form.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = menu)
        Return top.DropDownItems.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = name)
    End Function
End Module
