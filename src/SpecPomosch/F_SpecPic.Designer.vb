Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class F_SpecPic
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdSpec = New System.Windows.Forms.DataGridView()
        Me.grdImg = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.picImg = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSeriya = New System.Windows.Forms.ComboBox()
        Me.btnOpenPic = New System.Windows.Forms.Button()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnPicEdit = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPaste = New System.Windows.Forms.Button()
        Me.chkPicNull = New System.Windows.Forms.CheckBox()
        Me.btnSaveSpec = New System.Windows.Forms.Button()
        CType(Me.grdSpec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdImg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.picImg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdSpec
        '
        Me.grdSpec.AllowUserToAddRows = False
        Me.grdSpec.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdSpec.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdSpec.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.grdSpec.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSpec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSpec.Location = New System.Drawing.Point(3, 3)
        Me.grdSpec.Name = "grdSpec"
        Me.grdSpec.RowHeadersWidth = 25
        Me.grdSpec.Size = New System.Drawing.Size(717, 405)
        Me.grdSpec.TabIndex = 1
        '
        'grdImg
        '
        Me.grdImg.AllowUserToAddRows = False
        Me.grdImg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.grdImg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdImg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdImg.Location = New System.Drawing.Point(3, 3)
        Me.grdImg.Name = "grdImg"
        Me.grdImg.RowHeadersWidth = 25
        Me.grdImg.Size = New System.Drawing.Size(308, 79)
        Me.grdImg.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 320.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.grdSpec, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 39)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1043, 411)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.grdImg, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.picImg, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(726, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 320.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(314, 405)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'picImg
        '
        Me.picImg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImg.Location = New System.Drawing.Point(3, 88)
        Me.picImg.Name = "picImg"
        Me.picImg.Size = New System.Drawing.Size(308, 314)
        Me.picImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picImg.TabIndex = 3
        Me.picImg.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Серия"
        '
        'cmbSeriya
        '
        Me.cmbSeriya.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSeriya.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeriya.FormattingEnabled = True
        Me.cmbSeriya.Location = New System.Drawing.Point(53, 5)
        Me.cmbSeriya.Name = "cmbSeriya"
        Me.cmbSeriya.Size = New System.Drawing.Size(138, 21)
        Me.cmbSeriya.TabIndex = 5
        '
        'btnOpenPic
        '
        Me.btnOpenPic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOpenPic.Location = New System.Drawing.Point(333, 3)
        Me.btnOpenPic.Name = "btnOpenPic"
        Me.btnOpenPic.Size = New System.Drawing.Size(124, 30)
        Me.btnOpenPic.TabIndex = 6
        Me.btnOpenPic.Text = "Добавить картинку"
        Me.btnOpenPic.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 7
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnPicEdit, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnOpenPic, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnPaste, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.chkPicNull, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnSaveSpec, 5, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1044, 36)
        Me.TableLayoutPanel3.TabIndex = 7
        '
        'btnPicEdit
        '
        Me.btnPicEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPicEdit.Location = New System.Drawing.Point(203, 3)
        Me.btnPicEdit.Name = "btnPicEdit"
        Me.btnPicEdit.Size = New System.Drawing.Size(124, 30)
        Me.btnPicEdit.TabIndex = 8
        Me.btnPicEdit.Text = "Заменить картинку"
        Me.btnPicEdit.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbSeriya)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(194, 30)
        Me.Panel1.TabIndex = 7
        '
        'btnPaste
        '
        Me.btnPaste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPaste.Location = New System.Drawing.Point(463, 3)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(124, 30)
        Me.btnPaste.TabIndex = 9
        Me.btnPaste.Text = "Установить картинку"
        Me.btnPaste.UseVisualStyleBackColor = True
        '
        'chkPicNull
        '
        Me.chkPicNull.AutoSize = True
        Me.chkPicNull.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkPicNull.Location = New System.Drawing.Point(593, 3)
        Me.chkPicNull.Name = "chkPicNull"
        Me.chkPicNull.Size = New System.Drawing.Size(124, 30)
        Me.chkPicNull.TabIndex = 10
        Me.chkPicNull.Text = "Нет картинки"
        Me.chkPicNull.UseVisualStyleBackColor = True
        '
        'btnSaveSpec
        '
        Me.btnSaveSpec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveSpec.Location = New System.Drawing.Point(723, 3)
        Me.btnSaveSpec.Name = "btnSaveSpec"
        Me.btnSaveSpec.Size = New System.Drawing.Size(124, 30)
        Me.btnSaveSpec.TabIndex = 11
        Me.btnSaveSpec.Text = "Save спец. табл."
        Me.btnSaveSpec.UseVisualStyleBackColor = True
        '
        'F_SpecPic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1044, 450)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "F_SpecPic"
        Me.Text = "Импорт картинок в спецификацию"
        CType(Me.grdSpec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.picImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdSpec As DataGridView
    Friend WithEvents grdImg As DataGridView
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents picImg As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbSeriya As ComboBox
    Friend WithEvents btnOpenPic As Button
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnPicEdit As Button
    Friend WithEvents btnPaste As Button
    Friend WithEvents chkPicNull As CheckBox
    Friend WithEvents btnSaveSpec As Button
End Class
End Namespace
