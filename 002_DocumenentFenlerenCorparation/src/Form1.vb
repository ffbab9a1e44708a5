''' <summary>
''' Works as a simple rich-text editor whose menu handlers act on RichTextBox1, the only state they
''' share. Save and Open go through file dialogs limited to .rtf files and move the box's contents
''' to or from the chosen file as RTF. The edit items call the box's own undo, redo and clipboard
''' methods. The colour and font items open dialogs filled with the current setting and apply the
''' choice to the whole box. No handler needs another to have run first.
''' </summary>
Public Class Form1

    Private Sub FenlerenCorparatioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FenlerenCorparatioToolStripMenuItem.Click

    End Sub

    Private Sub СохранитьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СохранитьToolStripMenuItem.Click
        Dim dialog As New SaveFileDialog()
        dialog.Title = "Save"
        dialog.Filter = "Rich Text Files (*.rtf)|*.rtf"
        If (dialog.ShowDialog() = DialogResult.OK) Then
            ' RichText stream type writes the formatting as well as the text, so a file saved here
            ' can be reopened by the Open handler.
            RichTextBox1.SaveFile(dialog.FileName, RichTextBoxStreamType.RichText)
        End If
    End Sub

    Private Sub ОткрытьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОткрытьToolStripMenuItem.Click
        Dim dialog As New OpenFileDialog()
        dialog.Title = "Open"
        dialog.Filter = "Rich Text Files (*.rtf)|*.rtf"
        If (dialog.ShowDialog() = DialogResult.OK) Then
            ' The one-argument overload reads the file as RTF; a file that is not valid RTF
            ' is not loaded and its error is shown.
            Try
                RichTextBox1.LoadFile(dialog.FileName)
            Catch ex As Exception
                MessageBox.Show(ex.Message, dialog.Title)
            End Try
        End If
    End Sub

    Private Sub НовыйФайлToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles НовыйФайлToolStripMenuItem.Click
        ' Discards the current text at once; nothing is written to disk first.
        RichTextBox1.Clear()
    End Sub

    Private Sub ЗакрытьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ЗакрытьToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub ОтменитьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОтменитьToolStripMenuItem.Click
        ' Undo and Redo step through the history kept by the RichTextBox itself, so they cover
        ' edits made by typing and pasting alike.
        RichTextBox1.Undo()
    End Sub

    Private Sub ВозвратитьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ВозвратитьToolStripMenuItem.Click
        RichTextBox1.Redo()
    End Sub

    Private Sub КопироватьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles КопироватьToolStripMenuItem.Click
        ' Copy puts only the current selection on the clipboard.
        RichTextBox1.Copy()
    End Sub

    Private Sub ВставитьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ВставитьToolStripMenuItem.Click
        RichTextBox1.Paste()
    End Sub

    Private Sub ЦветToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ЦветToolStripMenuItem.Click
        Try
            Dim colorDlg As New ColorDialog()
            ' The dialog starts at the current colour, so cancelling leaves the text as it was.
            colorDlg.Color = RichTextBox1.ForeColor
            If colorDlg.ShowDialog() = DialogResult.OK Then
                ' Sets ForeColor for the whole control rather than SelectionColor, so the change
                ' is not limited to selected text.
                RichTextBox1.ForeColor = colorDlg.Color
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ДизайнToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ДизайнToolStripMenuItem.Click
        Try
            Dim fontDlg As New FontDialog()
            fontDlg.Font = RichTextBox1.Font
            If fontDlg.ShowDialog() = DialogResult.OK Then
                ' Like the colour handler, this replaces the control-wide Font rather than
                ' SelectionFont.
                RichTextBox1.Font = fontDlg.Font
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
