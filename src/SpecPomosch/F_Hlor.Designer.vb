Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Hlor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Hlor))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.grdData = New System.Windows.Forms.DataGridView()
        Me.lblRasch = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsAdd = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsSpecPaste = New System.Windows.Forms.ToolStripButton()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOboznachen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colFormula = New System.Windows.Forms.DataGridViewImageColumn()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "null.png")
        Me.ImageList1.Images.SetKeyName(1, "h1-1.png")
        Me.ImageList1.Images.SetKeyName(2, "h2-1.png")
        Me.ImageList1.Images.SetKeyName(3, "h2-2.png")
        Me.ImageList1.Images.SetKeyName(4, "h3-1.png")
        Me.ImageList1.Images.SetKeyName(5, "h3-2.png")
        Me.ImageList1.Images.SetKeyName(6, "h4-1.png")
        Me.ImageList1.Images.SetKeyName(7, "h4-2.png")
        Me.ImageList1.Images.SetKeyName(8, "h5-1.png")
        Me.ImageList1.Images.SetKeyName(9, "h5-2.png")
        Me.ImageList1.Images.SetKeyName(10, "h6-1.png")
        Me.ImageList1.Images.SetKeyName(11, "h6-2.png")
        Me.ImageList1.Images.SetKeyName(12, "h7-1.png")
        Me.ImageList1.Images.SetKeyName(13, "h7-2.png")
        Me.ImageList1.Images.SetKeyName(14, "h9-1.png")
        Me.ImageList1.Images.SetKeyName(15, "h9-2.png")
        Me.ImageList1.Images.SetKeyName(16, "h10-1.png")
        Me.ImageList1.Images.SetKeyName(17, "h10-2.png")
        Me.ImageList1.Images.SetKeyName(18, "h11-1.png")
        Me.ImageList1.Images.SetKeyName(19, "h11-2.png")
        Me.ImageList1.Images.SetKeyName(20, "h13-1.png")
        Me.ImageList1.Images.SetKeyName(21, "h14-1.png")
        Me.ImageList1.Images.SetKeyName(22, "h14-2.png")
        Me.ImageList1.Images.SetKeyName(23, "h15-1.png")
        Me.ImageList1.Images.SetKeyName(24, "h15-2.png")
        Me.ImageList1.Images.SetKeyName(25, "h17-1.png")
        Me.ImageList1.Images.SetKeyName(26, "h17-2.png")
        Me.ImageList1.Images.SetKeyName(27, "h18-1.png")
        Me.ImageList1.Images.SetKeyName(28, "h19-1.png")
        Me.ImageList1.Images.SetKeyName(29, "h20-1.png")
        Me.ImageList1.Images.SetKeyName(30, "h20-2.png")
        Me.ImageList1.Images.SetKeyName(31, "h21-1.png")
        Me.ImageList1.Images.SetKeyName(32, "h22-1.png")
        Me.ImageList1.Images.SetKeyName(33, "h22-2.png")
        Me.ImageList1.Images.SetKeyName(34, "h23-1.png")
        '
        'grdData
        '
        Me.grdData.AllowUserToAddRows = False
        Me.grdData.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.colOboznachen, Me.colFormula})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdData.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(0, 25)
        Me.grdData.Name = "grdData"
        Me.grdData.RowHeadersWidth = 60
        Me.grdData.Size = New System.Drawing.Size(884, 536)
        Me.grdData.TabIndex = 13
        '
        'lblRasch
        '
        Me.lblRasch.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblRasch.Name = "lblRasch"
        Me.lblRasch.Size = New System.Drawing.Size(64, 22)
        Me.lblRasch.Text = "Расчёт = "
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsAdd
        '
        Me.tsAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsAdd.Image = CType(resources.GetObject("tsAdd.Image"), System.Drawing.Image)
        Me.tsAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsAdd.Name = "tsAdd"
        Me.tsAdd.Size = New System.Drawing.Size(23, 22)
        Me.tsAdd.Text = "&Создать"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsAdd, Me.tsSpecPaste, Me.ToolStripSeparator1, Me.lblRasch})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(884, 25)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsSpecPaste
        '
        Me.tsSpecPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsSpecPaste.Image = CType(resources.GetObject("tsSpecPaste.Image"), System.Drawing.Image)
        Me.tsSpecPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSpecPaste.Name = "tsSpecPaste"
        Me.tsSpecPaste.Size = New System.Drawing.Size(23, 22)
        Me.tsSpecPaste.Text = "Спец. Вставка"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "№ п/п"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 44
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "Наименование показателя"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 157
        '
        'Column1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1.HeaderText = "№ п/п"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 40
        '
        'Column2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column2.HeaderText = "Наименование показателя"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 251
        '
        'colOboznachen
        '
        Me.colOboznachen.HeaderText = "Обозначение, ед. измерения"
        Me.colOboznachen.Name = "colOboznachen"
        Me.colOboznachen.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colOboznachen.Width = 251
        '
        'colFormula
        '
        Me.colFormula.HeaderText = "Формула"
        Me.colFormula.Name = "colFormula"
        Me.colFormula.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colFormula.Width = 251
        '
        'F_Hlor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.grdData)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "F_Hlor"
        Me.Text = "F_Hlor"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents grdData As DataGridView
    Friend WithEvents lblRasch As ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tsAdd As ToolStripButton
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tsSpecPaste As ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents colOboznachen As DataGridViewImageColumn
    Friend WithEvents colFormula As DataGridViewImageColumn
End Class
End Namespace
