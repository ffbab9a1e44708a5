<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Drives Form1 through its own menu items; a dialog is answered as a user would answer it.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own Form1
    ''' and its own folder.
    ''' </summary>
    Private ReadOnly form As New Form1()
    ''' <summary>
    ''' The GUID name keeps each test's folder unique, so it starts empty;
    ''' CancelledSaveWritesNothing relies on that.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' Showing the form creates its controls, and RichTextBox1.Visible only reports True once
        ' its parent window is visible.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' Deleting recursively removes any files a test saved.
        Directory.Delete(folder, True)
    End Sub

    'Starts a timer that finds the next modal dialog among the open forms and hands it to answer; it ends with the form.
    Private Sub Answer(answer As Action(Of Form))
        ' A Forms timer ticks on the UI thread, and that thread keeps pumping messages while
        ' ShowDialog blocks inside PerformClick, so the tick can reach the dialog.
        Dim timer As New Timer With {.Interval = 100}
        ' Tying the timer to the form stops it from ticking on into later tests when no dialog
        ' ever appears.
        AddHandler form.Disposed, Sub() timer.Dispose()
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(open) open.Modal)
                If dialog IsNot Nothing Then
                    ' The timer is disposed before answer runs, so it cannot find the same dialog
                    ' twice, and answer may start a fresh Answer for the next dialog.
                    timer.Dispose()
                    answer(dialog)
                End If
            End Sub
        timer.Start()
    End Sub

    Private Shared Function Find(Of T As Control)(parent As Control) As IEnumerable(Of T)
        ' Direct children of type T come first, then the results of the same search inside each
        ' child. A button inside a panel is found through the panel's recursive call.
        Return parent.Controls.OfType(Of T)().Concat(parent.Controls.Cast(Of Control)().SelectMany(Function(child) Find(Of T)(child)))
    End Function

    Private Shared Sub Press(dialog As Form, text As String)
        ' First throws when no button has exactly this text, which fails the test.
        Find(Of Button)(dialog).First(Function(button) button.Text = text).PerformClick()
    End Sub

    Private Shared Sub ChooseFile(dialog As Form, file As String, button As String)
        ' The editable (DropDown style) combo box is taken as the file name box and given the full
        ' path.
        Find(Of ComboBox)(dialog).First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        Press(dialog, button)
    End Sub

    <Fact>
    Public Sub StartShowsTheEditorAndItsMenus()
        Assert.True(form.RichTextBox1.Visible)
        Assert.Equal({"Файл", "Справка", "Текст"}, form.MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(item) item.Text))
        Assert.Equal({"Fenleren Corparation", "2011", "My Document", "Все Права Защещины"},
                     form.СправкаToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)().Select(Function(item) item.Text))
    End Sub

    <Fact>
    Public Sub SaveWritesTheTextAsRtf()
        Dim file = Path.Combine(folder, "saved.rtf")
        form.RichTextBox1.Text = "Red words"
        ' Only the first three characters, "Red", become red and 20 points, and these are checked
        ' again after reloading.
        form.RichTextBox1.Select(0, 3)
        form.RichTextBox1.SelectionColor = Color.Red
        form.RichTextBox1.SelectionFont = New Font("Serif", 20)
        Answer(Sub(dialog) ChooseFile(dialog, file, "Save"))
        form.СохранитьToolStripMenuItem.PerformClick()

        Dim check As New RichTextBox()
        check.LoadFile(file, RichTextBoxStreamType.RichText)
        ' TrimEnd drops any line break that the rich text box adds after loading.
        Assert.Equal("Red words", check.Text.TrimEnd())
        check.Select(0, 3)
        Assert.Equal(Color.Red.ToArgb(), check.SelectionColor.ToArgb())
        Assert.Equal(20.0F, check.SelectionFont.Size)
    End Sub

    <Fact>
    Public Sub CancelledSaveWritesNothing()
        form.RichTextBox1.Text = "Not saved"
        Answer(Sub(dialog) Press(dialog, "Cancel"))
        form.СохранитьToolStripMenuItem.PerformClick()
        Assert.Empty(Directory.GetFiles(folder))
    End Sub

    <Fact>
    Public Sub OpenLoadsAnRtfFile()
        Dim file = Path.Combine(folder, "open.rtf")
        ' This is a minimal RTF document with a one-font table and a single paragraph.
        System.IO.File.WriteAllText(file, "{\rtf1\ansi{\fonttbl\f0\fswiss Sans;}\f0 Opened text\par}")
        Answer(Sub(dialog) ChooseFile(dialog, file, "Open"))
        form.ОткрытьToolStripMenuItem.PerformClick()
        Assert.Equal("Opened text", form.RichTextBox1.Text.TrimEnd())

        Dim broken = Path.Combine(folder, "broken.rtf")
        ' The content is not well-formed RTF, and the test expects opening it to raise a second
        ' modal box.
        System.IO.File.WriteAllText(broken, "{\rtf1\'zz}")
        Dim shown As Form = Nothing
        Answer(Sub(dialog)
                   ChooseFile(dialog, broken, "Open")
                   ' This inner Answer starts only after the file has been chosen. It catches the
                   ' box shown after the failed load, records it and presses OK.
                   Answer(Sub(box)
                              shown = box
                              Press(box, "OK")
                          End Sub)
               End Sub)
        form.ОткрытьToolStripMenuItem.PerformClick()
        Assert.NotNull(shown)
    End Sub

    <Fact>
    Public Sub CloseClosesTheWindow()
        form.ЗакрытьToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub NewFileClearsTheText()
        form.RichTextBox1.Text = "Old text"
        form.НовыйФайлToolStripMenuItem.PerformClick()
        Assert.Equal("", form.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub CopyThenPasteRepeatsTheSelection()
        form.RichTextBox1.Text = "abc"
        form.RichTextBox1.Select(0, 3)
        form.КопироватьToolStripMenuItem.PerformClick()
        ' A zero-length selection at the end makes the paste insert rather than replace.
        form.RichTextBox1.Select(3, 0)
        form.ВставитьToolStripMenuItem.PerformClick()
        Assert.Equal("abcabc", form.RichTextBox1.Text.TrimEnd())
    End Sub

    <Fact>
    Public Sub UndoThenRedo()
        form.RichTextBox1.Text = "abc"
        form.RichTextBox1.Select(3, 0)
        ' Setting SelectedText is an undoable edit, unlike assigning Text, so Undo reverts only
        ' "def".
        form.RichTextBox1.SelectedText = "def"
        form.ОтменитьToolStripMenuItem.PerformClick()
        Assert.Equal("abc", form.RichTextBox1.Text)
        form.ВозвратитьToolStripMenuItem.PerformClick()
        Assert.Equal("abcdef", form.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub ColourSetsTheColourOfTheWholeText()
        form.RichTextBox1.Text = "Some text"
        Dim chosen As Color
        Answer(Sub(dialog)
                   ' The swatch is found by its type name and read through late binding on Object,
                   ' because its type is not used directly.
                   Dim swatch As Object = Find(Of Control)(dialog).First(Function(control) control.GetType().Name = "SmallColorControl")
                   chosen = swatch.InternalColor
                   ' OnClick is protected, so it is called through reflection to act as a click on
                   ' the swatch.
                   GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(swatch, {EventArgs.Empty})
                   Press(dialog, "OK")
               End Sub)
        form.ЦветToolStripMenuItem.PerformClick()
        ' Colours are compared as ARGB values, because Color equality also compares names.
        Assert.Equal(chosen.ToArgb(), form.RichTextBox1.ForeColor.ToArgb())
    End Sub

    <Fact>
    Public Sub DesignSetsTheFontOfTheWholeText()
        Answer(Sub(dialog)
                   ' The font size list is identified as the ListBox that contains the entry "20".
                   Dim sizes = Find(Of ListBox)(dialog).First(Function(list) list.Items.Contains("20"))
                   sizes.SelectedItem = "20"
                   Press(dialog, "OK")
               End Sub)
        form.ДизайнToolStripMenuItem.PerformClick()
        Assert.Equal(20.0F, form.RichTextBox1.Font.Size)
    End Sub
End Class
