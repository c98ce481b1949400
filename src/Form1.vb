''' <summary>
''' A Windows Forms text editor whose menu handlers all act on a single RichTextBox, RichTextBox1,
''' which holds the whole document. Open and Save use file dialogs to move its contents to and from
''' disk as plain text. Any exception from that I/O is shown in an error box captioned with the
''' dialog's title. The edit items call the control's clipboard and selection methods, and the font
''' and colour items restyle the entire control. Cancelling any dialog returns before anything
''' changes.
''' </summary>
Public Class Form1
    Private Sub 新規ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 新規ToolStripMenuItem.Click
        Me.RichTextBox1.Clear()

    End Sub
    Private Sub 開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 開くToolStripMenuItem.Click
        Dim ofd As New OpenFileDialog()
        ofd.Title = "開く"
        ' Whichever filter is picked, the file is read with PlainText below, so the filter only
        ' narrows what the dialog lists.
        ofd.Filter = "ELVIVEXファイル(*.koma)|*.koma|テキストファイル(*.txt)|*.txt|htmlファイル(*.html;*.htm)|*.html;*.htm|ドキュメントファイル(*.doc;*.docx)|*.doc;*.docx|すべてのファイル(*.*)|*.*"
        ofd.AddExtension = False
        If ofd.ShowDialog() <> DialogResult.OK Then
            Return
        End If
        Try
            ' PlainText loads the raw characters and does not interpret any markup or formatting
            ' in the file.
            RichTextBox1.LoadFile(ofd.FileName,
            RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            MessageBox.Show(ex.Message, ofd.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub 保存ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 保存ToolStripMenuItem.Click
        Dim sfd As New SaveFileDialog()
        sfd.Title = "保存"
        sfd.Filter = "ELVIVEXファイル(*.koma)|*.koma|テキストファイル(*.txt)|*.txt|htmlファイル(*.html;*.htm)|*.html;*.htm|ドキュメントファイル(*.doc;*.docx)|*.doc;*.docx|すべてのファイル(*.*)|*.*"
        ' With AddExtension off, a name typed without an extension is saved exactly as typed, even
        ' when a filter is selected.
        sfd.AddExtension = False
        If sfd.ShowDialog() <> DialogResult.OK Then
            Return
        End If
        Try
            ' PlainText writes only the characters, so formatting inside the control is not saved.
            RichTextBox1.SaveFile(sfd.FileName,
            RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            MessageBox.Show(ex.Message, sfd.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub 終了ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 終了ToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click
        ' Cut, Copy and Paste act on the current selection through the system clipboard.
        RichTextBox1.Cut()

    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        RichTextBox1.Copy()

    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click
        RichTextBox1.Paste()

    End Sub

    Private Sub すべて選択ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles すべて選択ToolStripMenuItem.Click
        RichTextBox1.SelectAll()

    End Sub

    Private Sub 字体ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 字体ToolStripMenuItem.Click
        Dim fdd As New FontDialog
        If fdd.ShowDialog() <> DialogResult.OK Then
            Return
        End If
        Try
            ' Setting the control's Font restyles all of its text, not just the selection.
            RichTextBox1.Font = fdd.Font
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 文字色ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 文字色ToolStripMenuItem.Click
        Dim cdd As New ColorDialog
        If cdd.ShowDialog() <> DialogResult.OK Then
            Return
        End If
        Try
            ' ForeColor likewise colours all text in the control, not only the selected part.
            RichTextBox1.ForeColor = cdd.Color
        Catch ex As Exception

        End Try
    End Sub
End Class
