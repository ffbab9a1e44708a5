<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ФайлToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СохранитьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОткрытьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ЗакрытьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СправкаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FenlerenCorparatioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ВсеПраваЗащещиныToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.НовыйФайлToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ТекстToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ЦветToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ДизайнToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.КопироватьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ВставитьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОтменитьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ВозвратитьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 23)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(849, 506)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ФайлToolStripMenuItem, Me.СправкаToolStripMenuItem, Me.ТекстToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(844, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ФайлToolStripMenuItem
        '
        Me.ФайлToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СохранитьToolStripMenuItem, Me.ОткрытьToolStripMenuItem, Me.ЗакрытьToolStripMenuItem, Me.НовыйФайлToolStripMenuItem, Me.КопироватьToolStripMenuItem, Me.ВставитьToolStripMenuItem, Me.ОтменитьToolStripMenuItem, Me.ВозвратитьToolStripMenuItem})
        Me.ФайлToolStripMenuItem.Name = "ФайлToolStripMenuItem"
        Me.ФайлToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.ФайлToolStripMenuItem.Text = "Файл"
        '
        'СохранитьToolStripMenuItem
        '
        Me.СохранитьToolStripMenuItem.Name = "СохранитьToolStripMenuItem"
        Me.СохранитьToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.СохранитьToolStripMenuItem.Text = "Сохранить"
        '
        'ОткрытьToolStripMenuItem
        '
        Me.ОткрытьToolStripMenuItem.Name = "ОткрытьToolStripMenuItem"
        Me.ОткрытьToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ОткрытьToolStripMenuItem.Text = "Открыть"
        '
        'ЗакрытьToolStripMenuItem
        '
        Me.ЗакрытьToolStripMenuItem.Name = "ЗакрытьToolStripMenuItem"
        Me.ЗакрытьToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ЗакрытьToolStripMenuItem.Text = "Закрыть"
        '
        'СправкаToolStripMenuItem
        '
        Me.СправкаToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FenlerenCorparatioToolStripMenuItem, Me.ToolStripMenuItem2, Me.MyDocumentToolStripMenuItem, Me.ВсеПраваЗащещиныToolStripMenuItem})
        Me.СправкаToolStripMenuItem.Name = "СправкаToolStripMenuItem"
        Me.СправкаToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.СправкаToolStripMenuItem.Text = "Справка"
        '
        'FenlerenCorparatioToolStripMenuItem
        '
        Me.FenlerenCorparatioToolStripMenuItem.Name = "FenlerenCorparatioToolStripMenuItem"
        Me.FenlerenCorparatioToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.FenlerenCorparatioToolStripMenuItem.Text = "Fenleren Corparation"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem2.Text = "2011"
        '
        'MyDocumentToolStripMenuItem
        '
        Me.MyDocumentToolStripMenuItem.Name = "MyDocumentToolStripMenuItem"
        Me.MyDocumentToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.MyDocumentToolStripMenuItem.Text = "My Document"
        '
        'ВсеПраваЗащещиныToolStripMenuItem
        '
        Me.ВсеПраваЗащещиныToolStripMenuItem.Name = "ВсеПраваЗащещиныToolStripMenuItem"
        Me.ВсеПраваЗащещиныToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ВсеПраваЗащещиныToolStripMenuItem.Text = "Все Права Защещины"
        '
        'НовыйФайлToolStripMenuItem
        '
        Me.НовыйФайлToolStripMenuItem.Name = "НовыйФайлToolStripMenuItem"
        Me.НовыйФайлToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.НовыйФайлToolStripMenuItem.Text = "Новый Файл"
        '
        'ТекстToolStripMenuItem
        '
        Me.ТекстToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ЦветToolStripMenuItem, Me.ДизайнToolStripMenuItem})
        Me.ТекстToolStripMenuItem.Name = "ТекстToolStripMenuItem"
        Me.ТекстToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.ТекстToolStripMenuItem.Text = "Текст"
        '
        'ЦветToolStripMenuItem
        '
        Me.ЦветToolStripMenuItem.Name = "ЦветToolStripMenuItem"
        Me.ЦветToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ЦветToolStripMenuItem.Text = "Цвет"
        '
        'ДизайнToolStripMenuItem
        '
        Me.ДизайнToolStripMenuItem.Name = "ДизайнToolStripMenuItem"
        Me.ДизайнToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ДизайнToolStripMenuItem.Text = "Дизайн"
        '
        'КопироватьToolStripMenuItem
        '
        Me.КопироватьToolStripMenuItem.Name = "КопироватьToolStripMenuItem"
        Me.КопироватьToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.КопироватьToolStripMenuItem.Text = "Копировать"
        '
        'ВставитьToolStripMenuItem
        '
        Me.ВставитьToolStripMenuItem.Name = "ВставитьToolStripMenuItem"
        Me.ВставитьToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ВставитьToolStripMenuItem.Text = "Вставить"
        '
        'ОтменитьToolStripMenuItem
        '
        Me.ОтменитьToolStripMenuItem.Name = "ОтменитьToolStripMenuItem"
        Me.ОтменитьToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ОтменитьToolStripMenuItem.Text = "Отменить"
        '
        'ВозвратитьToolStripMenuItem
        '
        Me.ВозвратитьToolStripMenuItem.Name = "ВозвратитьToolStripMenuItem"
        Me.ВозвратитьToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ВозвратитьToolStripMenuItem.Text = "Возвратить"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 530)
        Me.ControlBox = False
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ФайлToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СохранитьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОткрытьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ЗакрытьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СправкаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FenlerenCorparatioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyDocumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ВсеПраваЗащещиныToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents НовыйФайлToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ТекстToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ЦветToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ДизайнToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents КопироватьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ВставитьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОтменитьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ВозвратитьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
