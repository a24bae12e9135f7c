Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_TEO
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_TEO))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grdNaimen = New System.Windows.Forms.DataGridView()
        Me.lstNaimen = New System.Windows.Forms.ListBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTip = New System.Windows.Forms.ComboBox()
        Me.grdData = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.contGrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.contInsU = New System.Windows.Forms.ToolStripMenuItem()
        Me.contInsL = New System.Windows.Forms.ToolStripMenuItem()
        Me.conMass = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПереместитьСтрокуToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.conUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.conDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.СпеВставкаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XBCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.РезервуарToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ВодоводToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СетьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ИтогоToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Col_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.grdNaimen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.grdData)
        Me.SplitContainer1.Size = New System.Drawing.Size(884, 461)
        Me.SplitContainer1.SplitterDistance = 194
        Me.SplitContainer1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.grdNaimen)
        Me.Panel1.Controls.Add(Me.lstNaimen)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbTip)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(194, 461)
        Me.Panel1.TabIndex = 0
        '
        'grdNaimen
        '
        Me.grdNaimen.AllowUserToAddRows = False
        Me.grdNaimen.AllowUserToDeleteRows = False
        Me.grdNaimen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdNaimen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdNaimen.Location = New System.Drawing.Point(0, 361)
        Me.grdNaimen.Name = "grdNaimen"
        Me.grdNaimen.ReadOnly = True
        Me.grdNaimen.Size = New System.Drawing.Size(194, 100)
        Me.grdNaimen.TabIndex = 0
        Me.grdNaimen.Visible = False
        '
        'lstNaimen
        '
        Me.lstNaimen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstNaimen.FormattingEnabled = True
        Me.lstNaimen.Location = New System.Drawing.Point(3, 62)
        Me.lstNaimen.Name = "lstNaimen"
        Me.lstNaimen.Size = New System.Drawing.Size(188, 394)
        Me.lstNaimen.TabIndex = 3
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(12, 39)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(177, 17)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "Добавить графу ""Установка"""
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Тип сооружения___"
        '
        'cmbTip
        '
        Me.cmbTip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTip.FormattingEnabled = True
        Me.cmbTip.Location = New System.Drawing.Point(126, 12)
        Me.cmbTip.Name = "cmbTip"
        Me.cmbTip.Size = New System.Drawing.Size(65, 21)
        Me.cmbTip.TabIndex = 0
        '
        'grdData
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.grdData.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(0, 0)
        Me.grdData.Name = "grdData"
        Me.grdData.RowHeadersWidth = 75
        Me.grdData.Size = New System.Drawing.Size(686, 461)
        Me.grdData.TabIndex = 1
        Me.grdData.Tag = "0"
        '
        'Column1
        '
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "Тип"
        Me.Column1.Items.AddRange(New Object() {"Строка", "Заголовок", "Итог"})
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column2
        '
        Me.Column2.Frozen = True
        Me.Column2.HeaderText = "Наименование"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 600
        '
        'Column3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column3.Frozen = True
        Me.Column3.HeaderText = "Ед. изм."
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 75
        '
        'Column4
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column4.Frozen = True
        Me.Column4.HeaderText = "Кол-во"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 50
        '
        'Column5
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column5.Frozen = True
        Me.Column5.HeaderText = "Стоимость единицы"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column6.Frozen = True
        Me.Column6.HeaderText = "Общая стоимость"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contGrid, Me.ПереместитьСтрокуToolStripMenuItem, Me.СпеВставкаToolStripMenuItem, Me.ToolStripSeparator2, Me.Col_Delete, Me.ClearToolStripMenuItem, Me.ToolStripSeparator1, Me.mnuCopy, Me.mnuPaste})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(232, 170)
        '
        'contGrid
        '
        Me.contGrid.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contInsU, Me.contInsL, Me.conMass})
        Me.contGrid.Name = "contGrid"
        Me.contGrid.Size = New System.Drawing.Size(231, 22)
        Me.contGrid.Text = "Вставить строки"
        '
        'contInsU
        '
        Me.contInsU.Image = CType(resources.GetObject("contInsU.Image"), System.Drawing.Image)
        Me.contInsU.Name = "contInsU"
        Me.contInsU.Size = New System.Drawing.Size(195, 22)
        Me.contInsU.Text = "Выше выделенной"
        '
        'contInsL
        '
        Me.contInsL.Image = CType(resources.GetObject("contInsL.Image"), System.Drawing.Image)
        Me.contInsL.Name = "contInsL"
        Me.contInsL.Size = New System.Drawing.Size(195, 22)
        Me.contInsL.Text = "Ниже выделенной"
        '
        'conMass
        '
        Me.conMass.Image = CType(resources.GetObject("conMass.Image"), System.Drawing.Image)
        Me.conMass.Name = "conMass"
        Me.conMass.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.conMass.Size = New System.Drawing.Size(195, 22)
        Me.conMass.Text = "Массив строк"
        '
        'ПереместитьСтрокуToolStripMenuItem
        '
        Me.ПереместитьСтрокуToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.conUp, Me.conDown})
        Me.ПереместитьСтрокуToolStripMenuItem.Name = "ПереместитьСтрокуToolStripMenuItem"
        Me.ПереместитьСтрокуToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ПереместитьСтрокуToolStripMenuItem.Text = "Переместить строку"
        '
        'conUp
        '
        Me.conUp.Image = CType(resources.GetObject("conUp.Image"), System.Drawing.Image)
        Me.conUp.Name = "conUp"
        Me.conUp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.conUp.Size = New System.Drawing.Size(165, 22)
        Me.conUp.Text = "Вверх"
        '
        'conDown
        '
        Me.conDown.Image = CType(resources.GetObject("conDown.Image"), System.Drawing.Image)
        Me.conDown.Name = "conDown"
        Me.conDown.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.conDown.Size = New System.Drawing.Size(165, 22)
        Me.conDown.Text = "Вниз"
        '
        'СпеВставкаToolStripMenuItem
        '
        Me.СпеВставкаToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.XBCToolStripMenuItem, Me.РезервуарToolStripMenuItem, Me.ВодоводToolStripMenuItem, Me.СетьToolStripMenuItem, Me.ToolStripSeparator3, Me.ИтогоToolStripMenuItem})
        Me.СпеВставкаToolStripMenuItem.Name = "СпеВставкаToolStripMenuItem"
        Me.СпеВставкаToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.СпеВставкаToolStripMenuItem.Text = "Спец. вставка"
        '
        'XBCToolStripMenuItem
        '
        Me.XBCToolStripMenuItem.Name = "XBCToolStripMenuItem"
        Me.XBCToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.XBCToolStripMenuItem.Text = "Водозабор"
        '
        'РезервуарToolStripMenuItem
        '
        Me.РезервуарToolStripMenuItem.Name = "РезервуарToolStripMenuItem"
        Me.РезервуарToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.РезервуарToolStripMenuItem.Text = "Резервуар"
        '
        'ВодоводToolStripMenuItem
        '
        Me.ВодоводToolStripMenuItem.Name = "ВодоводToolStripMenuItem"
        Me.ВодоводToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.ВодоводToolStripMenuItem.Text = "Водовод"
        '
        'СетьToolStripMenuItem
        '
        Me.СетьToolStripMenuItem.Name = "СетьToolStripMenuItem"
        Me.СетьToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.СетьToolStripMenuItem.Text = "Сеть"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(130, 6)
        '
        'ИтогоToolStripMenuItem
        '
        Me.ИтогоToolStripMenuItem.Name = "ИтогоToolStripMenuItem"
        Me.ИтогоToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.ИтогоToolStripMenuItem.Text = "Итого"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(228, 6)
        '
        'Col_Delete
        '
        Me.Col_Delete.Image = CType(resources.GetObject("Col_Delete.Image"), System.Drawing.Image)
        Me.Col_Delete.Name = "Col_Delete"
        Me.Col_Delete.Size = New System.Drawing.Size(231, 22)
        Me.Col_Delete.Text = "Удалить выделенные строки"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ClearToolStripMenuItem.Text = "Очистить ячейку"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(228, 6)
        '
        'mnuCopy
        '
        Me.mnuCopy.Image = CType(resources.GetObject("mnuCopy.Image"), System.Drawing.Image)
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuCopy.Size = New System.Drawing.Size(231, 22)
        Me.mnuCopy.Text = "Копировать"
        '
        'mnuPaste
        '
        Me.mnuPaste.Image = CType(resources.GetObject("mnuPaste.Image"), System.Drawing.Image)
        Me.mnuPaste.Name = "mnuPaste"
        Me.mnuPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnuPaste.Size = New System.Drawing.Size(231, 22)
        Me.mnuPaste.Text = "Вставить"
        '
        'F_TEO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 461)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "F_TEO"
        Me.Text = "F_TEO"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.grdNaimen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstNaimen As System.Windows.Forms.ListBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbTip As System.Windows.Forms.ComboBox
    Friend WithEvents grdNaimen As System.Windows.Forms.DataGridView
    Friend WithEvents grdData As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents contGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contInsU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contInsL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents conMass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПереместитьСтрокуToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents conUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents conDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СпеВставкаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XBCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Col_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents РезервуарToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ВодоводToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СетьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ИтогоToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
