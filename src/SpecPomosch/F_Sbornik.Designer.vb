Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Sbornik
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Sbornik))
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txt16_Naimen = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grd39_16 = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.num17_Light = New System.Windows.Forms.NumericUpDown()
        Me.txt17_Naimen = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grd39_17 = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ОткрытьToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.СохранитьToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ПечатьToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ВырезатьToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.КопироватьToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ВставкаToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtCena = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblStatus = New System.Windows.Forms.ToolStripLabel()
        Me.pbStat = New System.Windows.Forms.ToolStripProgressBar()
        Me.tabMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.grd39_16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.num17_Light, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd39_17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.TabPage1)
        Me.tabMain.Controls.Add(Me.TabPage2)
        Me.tabMain.Controls.Add(Me.TabPage3)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Location = New System.Drawing.Point(0, 25)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(884, 536)
        Me.tabMain.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txt16_Naimen)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.grd39_16)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(876, 510)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Таблица 39-16"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txt16_Naimen
        '
        Me.txt16_Naimen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt16_Naimen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txt16_Naimen.Location = New System.Drawing.Point(3, 38)
        Me.txt16_Naimen.Name = "txt16_Naimen"
        Me.txt16_Naimen.Size = New System.Drawing.Size(870, 21)
        Me.txt16_Naimen.TabIndex = 3
        Me.txt16_Naimen.Text = "Наименование"
        Me.txt16_Naimen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(870, 32)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Разработка архитектурно-планировочных требований на проектирование объекта (в сос" & _
            "таве АПУ)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grd39_16
        '
        Me.grd39_16.AllowUserToAddRows = False
        Me.grd39_16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd39_16.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grd39_16.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd39_16.Location = New System.Drawing.Point(3, 65)
        Me.grd39_16.Name = "grd39_16"
        Me.grd39_16.RowHeadersWidth = 75
        Me.grd39_16.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grd39_16.Size = New System.Drawing.Size(870, 442)
        Me.grd39_16.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.num17_Light)
        Me.TabPage2.Controls.Add(Me.txt17_Naimen)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.grd39_17)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(876, 510)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Таблица 39-17"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'num17_Light
        '
        Me.num17_Light.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num17_Light.DecimalPlaces = 3
        Me.num17_Light.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.num17_Light.Location = New System.Drawing.Point(790, 38)
        Me.num17_Light.Name = "num17_Light"
        Me.num17_Light.Size = New System.Drawing.Size(78, 20)
        Me.num17_Light.TabIndex = 5
        Me.num17_Light.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt17_Naimen
        '
        Me.txt17_Naimen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt17_Naimen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txt17_Naimen.Location = New System.Drawing.Point(3, 38)
        Me.txt17_Naimen.Name = "txt17_Naimen"
        Me.txt17_Naimen.Size = New System.Drawing.Size(781, 21)
        Me.txt17_Naimen.TabIndex = 4
        Me.txt17_Naimen.Text = "Наименование"
        Me.txt17_Naimen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(870, 32)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Разработка инженерно-технических условий (в составе АПУ)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grd39_17
        '
        Me.grd39_17.AllowUserToAddRows = False
        Me.grd39_17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd39_17.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grd39_17.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd39_17.Location = New System.Drawing.Point(3, 65)
        Me.grd39_17.Name = "grd39_17"
        Me.grd39_17.RowHeadersWidth = 75
        Me.grd39_17.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grd39_17.Size = New System.Drawing.Size(870, 442)
        Me.grd39_17.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.PictureBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(876, 510)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Справка"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(876, 510)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ОткрытьToolStripButton, Me.СохранитьToolStripButton, Me.ПечатьToolStripButton, Me.toolStripSeparator, Me.ВырезатьToolStripButton, Me.КопироватьToolStripButton, Me.ВставкаToolStripButton, Me.toolStripSeparator1, Me.ToolStripLabel1, Me.txtCena, Me.ToolStripSeparator2, Me.lblStatus, Me.pbStat})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(884, 25)
        Me.BindingNavigator1.TabIndex = 0
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'ОткрытьToolStripButton
        '
        Me.ОткрытьToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ОткрытьToolStripButton.Image = CType(resources.GetObject("ОткрытьToolStripButton.Image"), System.Drawing.Image)
        Me.ОткрытьToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ОткрытьToolStripButton.Name = "ОткрытьToolStripButton"
        Me.ОткрытьToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ОткрытьToolStripButton.Text = "&Открыть"
        Me.ОткрытьToolStripButton.Visible = False
        '
        'СохранитьToolStripButton
        '
        Me.СохранитьToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.СохранитьToolStripButton.Image = CType(resources.GetObject("СохранитьToolStripButton.Image"), System.Drawing.Image)
        Me.СохранитьToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.СохранитьToolStripButton.Name = "СохранитьToolStripButton"
        Me.СохранитьToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.СохранитьToolStripButton.Text = "&Сохранить"
        Me.СохранитьToolStripButton.Visible = False
        '
        'ПечатьToolStripButton
        '
        Me.ПечатьToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ПечатьToolStripButton.Image = CType(resources.GetObject("ПечатьToolStripButton.Image"), System.Drawing.Image)
        Me.ПечатьToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ПечатьToolStripButton.Name = "ПечатьToolStripButton"
        Me.ПечатьToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ПечатьToolStripButton.Text = "&Печать"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ВырезатьToolStripButton
        '
        Me.ВырезатьToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ВырезатьToolStripButton.Image = CType(resources.GetObject("ВырезатьToolStripButton.Image"), System.Drawing.Image)
        Me.ВырезатьToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ВырезатьToolStripButton.Name = "ВырезатьToolStripButton"
        Me.ВырезатьToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ВырезатьToolStripButton.Text = "В&ырезать"
        Me.ВырезатьToolStripButton.Visible = False
        '
        'КопироватьToolStripButton
        '
        Me.КопироватьToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.КопироватьToolStripButton.Image = CType(resources.GetObject("КопироватьToolStripButton.Image"), System.Drawing.Image)
        Me.КопироватьToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.КопироватьToolStripButton.Name = "КопироватьToolStripButton"
        Me.КопироватьToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.КопироватьToolStripButton.Text = "&Копировать"
        Me.КопироватьToolStripButton.Visible = False
        '
        'ВставкаToolStripButton
        '
        Me.ВставкаToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ВставкаToolStripButton.Image = CType(resources.GetObject("ВставкаToolStripButton.Image"), System.Drawing.Image)
        Me.ВставкаToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ВставкаToolStripButton.Name = "ВставкаToolStripButton"
        Me.ВставкаToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ВставкаToolStripButton.Text = "Вст&авка"
        Me.ВставкаToolStripButton.Visible = False
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripLabel1.Text = "Стоимость одного часа работы"
        '
        'txtCena
        '
        Me.txtCena.Name = "txtCena"
        Me.txtCena.Size = New System.Drawing.Size(50, 25)
        Me.txtCena.Text = "257.52"
        Me.txtCena.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(97, 22)
        Me.lblStatus.Text = "Экспорт в Excel  "
        Me.lblStatus.Visible = False
        '
        'pbStat
        '
        Me.pbStat.Name = "pbStat"
        Me.pbStat.Size = New System.Drawing.Size(100, 22)
        Me.pbStat.Visible = False
        '
        'F_Sbornik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Name = "F_Sbornik"
        Me.Text = "Сборник цен на проектные дела"
        Me.tabMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.grd39_16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.num17_Light, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd39_17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents grd39_16 As System.Windows.Forms.DataGridView
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents ОткрытьToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents СохранитьToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ПечатьToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ВырезатьToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents КопироватьToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ВставкаToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtCena As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents grd39_17 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt16_Naimen As System.Windows.Forms.TextBox
    Friend WithEvents txt17_Naimen As System.Windows.Forms.TextBox
    Friend WithEvents num17_Light As System.Windows.Forms.NumericUpDown
    Friend WithEvents pbStat As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
End Namespace
