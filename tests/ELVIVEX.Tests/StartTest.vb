''' <summary>
''' Runs the program's real entry point, which returns only when its run ends, and looks at the
''' first open form from a timer that ticks inside that run. The first tick records the form, its
''' top menu captions and its rich text boxes, then clicks 終了. If the run is still going at the next
''' tick, the timer ends it and marks the test failed.
''' </summary>
Public Class StartTest
    <Fact>
    Public Sub EntryPointOpensForm1AndExitEndsTheRun()
        Dim shown As Form = Nothing
        Dim menus As String() = Nothing
        Dim boxes As RichTextBox() = Nothing
        Dim forced = False
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   If shown IsNot Nothing Then forced = True : Application.ExitThread() : Return
                                   shown = Application.OpenForms(0)
                                   menus = shown.MainMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray()
                                   boxes = shown.Controls.OfType(Of RichTextBox)().ToArray()
                                   Item(shown, "ファイル", "終了").PerformClick()
                               End Sub
        timer.Start()
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        timer.Dispose()

        Assert.IsType(Of Form1)(shown)
        Assert.Equal("ELVIVEX", shown.Text)
        Assert.Equal({"ファイル", "編集", "書式"}, menus)
        Assert.Equal("", boxes.Single().Text)
        Assert.False(forced, "終了 did not end the run")
    End Sub
End Class
