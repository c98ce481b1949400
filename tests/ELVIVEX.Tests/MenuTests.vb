Imports System.IO

Public Class FileMenuTests
    Inherits Form1Test

    Private ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        Directory.Delete(Dir, True)
    End Sub

    <Fact>
    Public Sub NewEmptiesTheText()
        Box.Text = "some text"
        Click("ファイル", "新規")
        Assert.Equal("", Box.Text)
    End Sub

    <Fact>
    Public Sub OpenReadsTheChosenFileAndCancelKeepsTheText()
        Dim file = Path.Combine(Dir, "note.txt")
        IO.File.WriteAllText(file, "first line" & vbLf & "二行目")
        Box.Text = "before"
        Click("ファイル", "開く", Sub(d)
                                    Beside(d, "File name:").Text = file
                                    Press(d, "Cancel")
                                End Sub)
        Assert.Equal("before", Box.Text)

        Click("ファイル", "開く", Sub(d)
                                    Beside(d, "File name:").Text = file
                                    Press(d, "Open")
                                End Sub)
        Assert.Equal({"first line", "二行目"}, Box.Lines)
    End Sub

    <Fact>
    Public Sub SaveWritesTheTextToTheNameAsTypedAndCancelWritesNothing()
        Dim file = Path.Combine(Dir, "note")
        Box.Text = "saved text"
        Click("ファイル", "保存", Sub(d)
                                    Beside(d, "File name:").Text = file
                                    Press(d, "Cancel")
                                End Sub)
        Assert.Empty(Directory.GetFiles(Dir))

        Click("ファイル", "保存", Sub(d)
                                    Beside(d, "File name:").Text = file
                                    Press(d, "Save")
                                End Sub)
        Assert.Equal({file}, Directory.GetFiles(Dir))
        Assert.Equal("saved text", IO.File.ReadAllText(file))
    End Sub
End Class

Public Class EditMenuTests
    Inherits Form1Test

    Public Sub New()
        Clipboard.SetText("on the clipboard before")
        Box.Text = "hello world"
        Box.Select(0, 5)
    End Sub

    <Fact>
    Public Sub CutMovesTheSelectionToTheClipboard()
        Click("編集", "切り取り")
        Assert.Equal(" world", Box.Text)
        Assert.Equal("hello", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub CopyPutsTheSelectionOnTheClipboardAndKeepsIt()
        Click("編集", "コピー")
        Assert.Equal("hello world", Box.Text)
        Assert.Equal("hello", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub PasteInsertsTheClipboardAtTheCaret()
        Clipboard.SetText("big ")
        Box.Select(6, 0)
        Click("編集", "貼り付け")
        Assert.Equal("hello big world", Box.Text)
    End Sub

    <Fact>
    Public Sub SelectAllSelectsTheWholeText()
        Click("編集", "すべて選択")
        Assert.Equal("hello world", Box.SelectedText)
    End Sub
End Class

Public Class FormatMenuTests
    Inherits Form1Test

    <Fact>
    Public Sub FontChosenBecomesTheTextFontAndCancelKeepsIt()
        Dim before = Box.Font
        Dim pick12 = Sub(d As Form) d.Controls.OfType(Of ListBox)().Single(Function(l) l.Items.Contains("12")).SelectedItem = "12"
        Click("書式", "字体", Sub(d)
                                 pick12(d)
                                 Press(d, "Cancel")
                             End Sub)
        Assert.Equal(before, Box.Font)

        Click("書式", "字体", Sub(d)
                                 pick12(d)
                                 Press(d, "OK")
                             End Sub)
        Assert.Equal(12.0F, Box.Font.Size)
        Assert.Equal(before.Name, Box.Font.Name)
    End Sub

    <Fact>
    Public Sub ColourChosenBecomesTheTextColourAndCancelKeepsIt()
        Dim before = Box.ForeColor
        Click("書式", "文字色", Sub(d)
                                  Type(Beside(d, "Red:"), "200")
                                  Press(d, "Cancel")
                              End Sub)
        Assert.Equal(before, Box.ForeColor)

        Click("書式", "文字色", Sub(d)
                                  Type(Beside(d, "Red:"), "200")
                                  Press(d, "OK")
                              End Sub)
        Assert.Equal(Color.FromArgb(200, 0, 0).ToArgb(), Box.ForeColor.ToArgb())
    End Sub
End Class
