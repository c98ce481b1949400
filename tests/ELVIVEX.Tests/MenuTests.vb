Imports System.IO

''' <summary>
''' Each test gets its own temporary folder, created when the test class is constructed and removed
''' when it is disposed.
''' </summary>
Public Class FileMenuTests
    Inherits Form1Test

    ''' <summary>
    ''' The folder is named by a GUID, so no test finds files left behind by another test.
    ''' </summary>
    Private ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        ' The form goes first, then the folder and everything the tests wrote into it.
        Directory.Delete(Dir, True)
    End Sub

    ' Answers a file dialog by typing the name into its file name box.
    Private Shared Function Typing(file As String) As Action(Of Form)
        ' Sets the Text of the field to the right of the "File name:" label directly, rather than
        ' key by key as Type does.
        Return Sub(d) Beside(d, "File name:").Text = file
    End Function

    <Fact>
    Public Sub NewEmptiesTheText()
        Box.Text = "some text"
        ' No button is passed, so no timer runs and no dialog is expected.
        Click("ファイル", "新規")
        Assert.Equal("", Box.Text)
    End Sub

    <Fact>
    Public Sub OpenReadsTheChosenFileAndCancelKeepsTheText()
        Dim file = Path.Combine(Dir, "note.txt")
        IO.File.WriteAllText(file, "first line" & vbLf & "二行目")
        Box.Text = "before"
        ' The name box is filled and then Cancel is pressed, so the text must stay as it was.
        Click("ファイル", "開く", "Cancel", Typing(file))
        Assert.Equal("before", Box.Text)

        Click("ファイル", "開く", "Open", Typing(file))
        ' The file is split at a bare LF, and its second line is not ASCII, so this also checks
        ' that the read decodes what WriteAllText wrote.
        Assert.Equal({"first line", "二行目"}, Box.Lines)
    End Sub

    <Fact>
    Public Sub SaveWritesTheTextToTheNameAsTypedAndCancelWritesNothingAndAFailureIsShown()
        ' The name has no extension; the later check that exactly this path exists shows that
        ' saving adds none.
        Dim file = Path.Combine(Dir, "note")
        Box.Text = "saved text"
        Click("ファイル", "保存", "Cancel", Typing(file))
        Assert.Empty(Directory.GetFiles(Dir))

        ' No file can be made in /proc, not even by root; the message box that says so is answered OK.
        Dim shown As String = Nothing
        ' Click's own timer stops after answering the save dialog, so this second timer keeps
        ' ticking to answer the message box that follows it.
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    Dim top = Application.OpenForms(Application.OpenForms.Count - 1)
                                    ' The save dialog has no OK button and is passed over; the
                                    ' caption is recorded before the box closes.
                                    If top.Controls.OfType(Of Button)().Any(Function(b) b.Text = "OK") Then shown = top.Text : Press(top, "OK")
                                End Sub
        answer.Start()
        ' PerformClick returns only after both modal windows close, because the timers fire inside
        ' their message loops.
        Click("ファイル", "保存", "Save", Typing("/proc/note"))
        ' Disposing stops the timer so it cannot press OK in later dialogs.
        answer.Dispose()
        Assert.Equal("保存", shown)

        Click("ファイル", "保存", "Save", Typing(file))
        Assert.Equal({file}, Directory.GetFiles(Dir))
        Assert.Equal("saved text", IO.File.ReadAllText(file))
    End Sub
End Class

Public Class EditMenuTests
    Inherits Form1Test

    ''' <summary>
    ''' The clipboard is seeded so that a Cut or Copy that writes nothing still fails, and the
    ''' selection covers "hello" (0 to 5).
    ''' </summary>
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
        ' The caret sits before "world" with nothing selected, so the paste inserts without
        ' replacing.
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
        ' Picks the one list box that offers "12", which is the size list.
        Dim pick12 = Sub(d As Form) d.Controls.OfType(Of ListBox)().Single(Function(l) l.Items.Contains("12")).SelectedItem = "12"
        Click("書式", "字体", "Cancel", pick12)
        Assert.Equal(before, Box.Font)

        Click("書式", "字体", "OK", pick12)
        Assert.Equal(12.0F, Box.Font.Size)
        ' Only the size changes; the font name is kept.
        Assert.Equal(before.Name, Box.Font.Name)
    End Sub

    <Fact>
    Public Sub ColourChosenBecomesTheTextColourAndCancelKeepsIt()
        Dim before = Box.ForeColor
        Dim red200 = Sub(d As Form) Type(Beside(d, "Red:"), "200")
        Click("書式", "文字色", "Cancel", red200)
        Assert.Equal(before, Box.ForeColor)

        Click("書式", "文字色", "OK", red200)
        ' Color equality also compares how a colour was made, so only the ARGB values are
        ' compared.
        Assert.Equal(Color.FromArgb(200, 0, 0).ToArgb(), Box.ForeColor.ToArgb())
    End Sub
End Class
