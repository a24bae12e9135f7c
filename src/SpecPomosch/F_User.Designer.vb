Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_User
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_User))
        Me.grdUser = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.grpMain = New System.Windows.Forms.GroupBox()
        Me.cmbForms = New System.Windows.Forms.ComboBox()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnStatus = New System.Windows.Forms.Button()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.numMonth = New System.Windows.Forms.NumericUpDown()
        Me.chkFullEdit = New System.Windows.Forms.CheckBox()
        Me.btnMonth = New System.Windows.Forms.Button()
        Me.btnNowDate = New System.Windows.Forms.Button()
        Me.btnSort = New System.Windows.Forms.Button()
        Me.cmbSort = New System.Windows.Forms.ComboBox()
        Me.btnUniq = New System.Windows.Forms.Button()
        Me.cmbMain = New System.Windows.Forms.ComboBox()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.grdUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpMain.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdUser
        '
        Me.grdUser.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdUser.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdUser.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdUser.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdUser.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdUser.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdUser.DefaultCellStyle = DataGridViewCellStyle3
        Me.grdUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdUser.Location = New System.Drawing.Point(3, 73)
        Me.grdUser.Name = "grdUser"
        Me.grdUser.RowHeadersWidth = 25
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        Me.grdUser.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdUser.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdUser.Size = New System.Drawing.Size(1205, 485)
        Me.grdUser.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.grdUser, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.grpMain, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1211, 561)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'grpMain
        '
        Me.grpMain.Controls.Add(Me.Button2)
        Me.grpMain.Controls.Add(Me.Button1)
        Me.grpMain.Controls.Add(Me.cmbForms)
        Me.grpMain.Controls.Add(Me.lblCount)
        Me.grpMain.Controls.Add(Me.GroupBox1)
        Me.grpMain.Controls.Add(Me.btnSort)
        Me.grpMain.Controls.Add(Me.cmbSort)
        Me.grpMain.Controls.Add(Me.btnUniq)
        Me.grpMain.Controls.Add(Me.cmbMain)
        Me.grpMain.Controls.Add(Me.btnUpdate)
        Me.grpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpMain.Location = New System.Drawing.Point(3, 3)
        Me.grpMain.Name = "grpMain"
        Me.grpMain.Size = New System.Drawing.Size(1205, 64)
        Me.grpMain.TabIndex = 1
        Me.grpMain.TabStop = False
        Me.grpMain.Text = "Управление пользователями"
        '
        'cmbForms
        '
        Me.cmbForms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbForms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbForms.FormattingEnabled = True
        Me.cmbForms.Location = New System.Drawing.Point(1016, 37)
        Me.cmbForms.Name = "cmbForms"
        Me.cmbForms.Size = New System.Drawing.Size(189, 21)
        Me.cmbForms.TabIndex = 12
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Location = New System.Drawing.Point(851, 34)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(39, 13)
        Me.lblCount.TabIndex = 11
        Me.lblCount.Text = "месяц"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnStatus)
        Me.GroupBox1.Controls.Add(Me.lblMonth)
        Me.GroupBox1.Controls.Add(Me.numMonth)
        Me.GroupBox1.Controls.Add(Me.chkFullEdit)
        Me.GroupBox1.Controls.Add(Me.btnMonth)
        Me.GroupBox1.Controls.Add(Me.btnNowDate)
        Me.GroupBox1.Location = New System.Drawing.Point(403, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(442, 39)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Редактирование активного периода"
        '
        'btnStatus
        '
        Me.btnStatus.Enabled = False
        Me.btnStatus.Location = New System.Drawing.Point(247, 12)
        Me.btnStatus.Name = "btnStatus"
        Me.btnStatus.Size = New System.Drawing.Size(70, 23)
        Me.btnStatus.TabIndex = 11
        Me.btnStatus.Text = "Статус"
        Me.btnStatus.UseVisualStyleBackColor = True
        '
        'lblMonth
        '
        Me.lblMonth.AutoSize = True
        Me.lblMonth.Location = New System.Drawing.Point(202, 18)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(39, 13)
        Me.lblMonth.TabIndex = 10
        Me.lblMonth.Text = "месяц"
        '
        'numMonth
        '
        Me.numMonth.Location = New System.Drawing.Point(158, 16)
        Me.numMonth.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.numMonth.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.numMonth.Name = "numMonth"
        Me.numMonth.Size = New System.Drawing.Size(38, 20)
        Me.numMonth.TabIndex = 9
        Me.numMonth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkFullEdit
        '
        Me.chkFullEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkFullEdit.AutoSize = True
        Me.chkFullEdit.Checked = True
        Me.chkFullEdit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFullEdit.Location = New System.Drawing.Point(334, 17)
        Me.chkFullEdit.Name = "chkFullEdit"
        Me.chkFullEdit.Size = New System.Drawing.Size(102, 17)
        Me.chkFullEdit.TabIndex = 8
        Me.chkFullEdit.Text = "Одно значение"
        Me.chkFullEdit.UseVisualStyleBackColor = True
        '
        'btnMonth
        '
        Me.btnMonth.Location = New System.Drawing.Point(82, 13)
        Me.btnMonth.Name = "btnMonth"
        Me.btnMonth.Size = New System.Drawing.Size(70, 23)
        Me.btnMonth.TabIndex = 7
        Me.btnMonth.Text = "Прибавить"
        Me.btnMonth.UseVisualStyleBackColor = True
        '
        'btnNowDate
        '
        Me.btnNowDate.Location = New System.Drawing.Point(6, 13)
        Me.btnNowDate.Name = "btnNowDate"
        Me.btnNowDate.Size = New System.Drawing.Size(70, 23)
        Me.btnNowDate.TabIndex = 6
        Me.btnNowDate.Text = "Сегодня"
        Me.btnNowDate.UseVisualStyleBackColor = True
        '
        'btnSort
        '
        Me.btnSort.Image = CType(resources.GetObject("btnSort.Image"), System.Drawing.Image)
        Me.btnSort.Location = New System.Drawing.Point(365, 14)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.Size = New System.Drawing.Size(32, 32)
        Me.btnSort.TabIndex = 4
        Me.btnSort.UseVisualStyleBackColor = True
        '
        'cmbSort
        '
        Me.cmbSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSort.FormattingEnabled = True
        Me.cmbSort.Location = New System.Drawing.Point(209, 21)
        Me.cmbSort.Name = "cmbSort"
        Me.cmbSort.Size = New System.Drawing.Size(150, 21)
        Me.cmbSort.TabIndex = 3
        '
        'btnUniq
        '
        Me.btnUniq.Image = CType(resources.GetObject("btnUniq.Image"), System.Drawing.Image)
        Me.btnUniq.Location = New System.Drawing.Point(171, 14)
        Me.btnUniq.Name = "btnUniq"
        Me.btnUniq.Size = New System.Drawing.Size(32, 32)
        Me.btnUniq.TabIndex = 2
        Me.btnUniq.UseVisualStyleBackColor = True
        '
        'cmbMain
        '
        Me.cmbMain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMain.FormattingEnabled = True
        Me.cmbMain.Location = New System.Drawing.Point(44, 21)
        Me.cmbMain.Name = "cmbMain"
        Me.cmbMain.Size = New System.Drawing.Size(121, 21)
        Me.cmbMain.TabIndex = 1
        '
        'btnUpdate
        '
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"), System.Drawing.Image)
        Me.btnUpdate.Location = New System.Drawing.Point(6, 14)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(32, 32)
        Me.btnUpdate.TabIndex = 0
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(1055, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Удалить пользователя"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(924, 9)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(125, 23)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Проиндексировать"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'F_User
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1211, 561)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "F_User"
        Me.Text = "F_User"
        CType(Me.grdUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpMain.ResumeLayout(False)
        Me.grpMain.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdUser As DataGridView
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents grpMain As GroupBox
    Friend WithEvents btnUpdate As Button
    Friend WithEvents cmbMain As ComboBox
    Friend WithEvents btnUniq As Button
    Friend WithEvents cmbSort As ComboBox
    Friend WithEvents btnSort As Button
    Friend WithEvents btnNowDate As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lblMonth As Label
    Friend WithEvents numMonth As NumericUpDown
    Friend WithEvents chkFullEdit As CheckBox
    Friend WithEvents btnMonth As Button
    Friend WithEvents lblCount As Label
    Friend WithEvents btnStatus As Button
    Friend WithEvents cmbForms As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
End Class
End Namespace
