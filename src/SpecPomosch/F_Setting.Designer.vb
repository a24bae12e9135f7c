Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Setting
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
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbFont = New System.Windows.Forms.ComboBox()
        Me.numFont = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grdSet = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnStrTextEnd = New System.Windows.Forms.Button()
        Me.btnStrEnd = New System.Windows.Forms.Button()
        Me.btnStrTextEdit = New System.Windows.Forms.Button()
        Me.btnStrEdit = New System.Windows.Forms.Button()
        Me.btnStrText = New System.Windows.Forms.Button()
        Me.btnStr = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.dlgColor = New System.Windows.Forms.ColorDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbColor = New System.Windows.Forms.ComboBox()
        Me.pnlColor = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numFont, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(420, 273)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "Применить"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(501, 273)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Отменить"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbFont)
        Me.GroupBox1.Controls.Add(Me.numFont)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.grdSet)
        Me.GroupBox1.Controls.Add(Me.btnStrTextEnd)
        Me.GroupBox1.Controls.Add(Me.btnStrEnd)
        Me.GroupBox1.Controls.Add(Me.btnStrTextEdit)
        Me.GroupBox1.Controls.Add(Me.btnStrEdit)
        Me.GroupBox1.Controls.Add(Me.btnStrText)
        Me.GroupBox1.Controls.Add(Me.btnStr)
        Me.GroupBox1.Controls.Add(Me.btnBack)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(583, 263)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Цвета в рабочих таблицах"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Стиль шрифта"
        '
        'cmbFont
        '
        Me.cmbFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFont.FormattingEnabled = True
        Me.cmbFont.Location = New System.Drawing.Point(97, 229)
        Me.cmbFont.Name = "cmbFont"
        Me.cmbFont.Size = New System.Drawing.Size(148, 21)
        Me.cmbFont.TabIndex = 18
        '
        'numFont
        '
        Me.numFont.Location = New System.Drawing.Point(195, 203)
        Me.numFont.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numFont.Name = "numFont"
        Me.numFont.Size = New System.Drawing.Size(50, 20)
        Me.numFont.TabIndex = 17
        Me.numFont.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numFont.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 205)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Размер шрифта"
        '
        'grdSet
        '
        Me.grdSet.AllowUserToAddRows = False
        Me.grdSet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdSet.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdSet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.grdSet.Location = New System.Drawing.Point(251, 19)
        Me.grdSet.Name = "grdSet"
        Me.grdSet.RowHeadersWidth = 25
        Me.grdSet.Size = New System.Drawing.Size(326, 231)
        Me.grdSet.TabIndex = 15
        '
        'Column1
        '
        Me.Column1.HeaderText = "Столбец 1"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 83
        '
        'Column2
        '
        Me.Column2.HeaderText = "Столбец 2"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 83
        '
        'Column3
        '
        Me.Column3.HeaderText = "Столбец 3"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 83
        '
        'btnStrTextEnd
        '
        Me.btnStrTextEnd.Location = New System.Drawing.Point(12, 175)
        Me.btnStrTextEnd.Name = "btnStrTextEnd"
        Me.btnStrTextEnd.Size = New System.Drawing.Size(233, 22)
        Me.btnStrTextEnd.TabIndex = 14
        Me.btnStrTextEnd.Text = "Цвет текста после редактирования"
        Me.btnStrTextEnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStrTextEnd.UseVisualStyleBackColor = True
        '
        'btnStrEnd
        '
        Me.btnStrEnd.Location = New System.Drawing.Point(12, 149)
        Me.btnStrEnd.Name = "btnStrEnd"
        Me.btnStrEnd.Size = New System.Drawing.Size(233, 22)
        Me.btnStrEnd.TabIndex = 13
        Me.btnStrEnd.Text = "Фон строки после редактирования"
        Me.btnStrEnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStrEnd.UseVisualStyleBackColor = True
        '
        'btnStrTextEdit
        '
        Me.btnStrTextEdit.Location = New System.Drawing.Point(12, 123)
        Me.btnStrTextEdit.Name = "btnStrTextEdit"
        Me.btnStrTextEdit.Size = New System.Drawing.Size(233, 22)
        Me.btnStrTextEdit.TabIndex = 12
        Me.btnStrTextEdit.Text = "Цвет выделенного текста"
        Me.btnStrTextEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStrTextEdit.UseVisualStyleBackColor = True
        '
        'btnStrEdit
        '
        Me.btnStrEdit.Location = New System.Drawing.Point(12, 97)
        Me.btnStrEdit.Name = "btnStrEdit"
        Me.btnStrEdit.Size = New System.Drawing.Size(233, 22)
        Me.btnStrEdit.TabIndex = 11
        Me.btnStrEdit.Text = "Фон выделенной строки"
        Me.btnStrEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStrEdit.UseVisualStyleBackColor = True
        '
        'btnStrText
        '
        Me.btnStrText.Location = New System.Drawing.Point(12, 71)
        Me.btnStrText.Name = "btnStrText"
        Me.btnStrText.Size = New System.Drawing.Size(233, 22)
        Me.btnStrText.TabIndex = 10
        Me.btnStrText.Text = "Цвет текста по умолчанию"
        Me.btnStrText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStrText.UseVisualStyleBackColor = True
        '
        'btnStr
        '
        Me.btnStr.Location = New System.Drawing.Point(12, 45)
        Me.btnStr.Name = "btnStr"
        Me.btnStr.Size = New System.Drawing.Size(233, 22)
        Me.btnStr.TabIndex = 9
        Me.btnStr.Text = "Фон строки по умолчанию"
        Me.btnStr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStr.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(12, 19)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(233, 22)
        Me.btnBack.TabIndex = 8
        Me.btnBack.Text = "Общий фон таблицы"
        Me.btnBack.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 278)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Цвета"
        '
        'cmbColor
        '
        Me.cmbColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColor.FormattingEnabled = True
        Me.cmbColor.Location = New System.Drawing.Point(97, 275)
        Me.cmbColor.Name = "cmbColor"
        Me.cmbColor.Size = New System.Drawing.Size(148, 21)
        Me.cmbColor.TabIndex = 20
        '
        'pnlColor
        '
        Me.pnlColor.Location = New System.Drawing.Point(251, 275)
        Me.pnlColor.Name = "pnlColor"
        Me.pnlColor.Size = New System.Drawing.Size(163, 21)
        Me.pnlColor.TabIndex = 22
        '
        'F_Setting
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(588, 308)
        Me.Controls.Add(Me.pnlColor)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbColor)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Setting"
        Me.Text = "Настройки"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numFont, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dlgColor As System.Windows.Forms.ColorDialog
    Friend WithEvents btnStrTextEnd As System.Windows.Forms.Button
    Friend WithEvents btnStrEnd As System.Windows.Forms.Button
    Friend WithEvents btnStrTextEdit As System.Windows.Forms.Button
    Friend WithEvents btnStrEdit As System.Windows.Forms.Button
    Friend WithEvents btnStrText As System.Windows.Forms.Button
    Friend WithEvents btnStr As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents grdSet As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbFont As System.Windows.Forms.ComboBox
    Friend WithEvents numFont As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbColor As System.Windows.Forms.ComboBox
    Friend WithEvents pnlColor As System.Windows.Forms.Panel
End Class
End Namespace
