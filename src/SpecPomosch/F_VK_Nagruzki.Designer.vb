Namespace SpecPomosch
Partial Class F_VK_Nagruzki
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbtnFullRow = New System.Windows.Forms.RadioButton()
        Me.rbtnFullColumn = New System.Windows.Forms.RadioButton()
        Me.rbtnCell = New System.Windows.Forms.RadioButton()
        Me.grdNP = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tblMain = New System.Windows.Forms.TableLayoutPanel()
        Me.grpPit = New System.Windows.Forms.GroupBox()
        Me.cmbCafe_Ind = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtSutki = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtChas = New System.Windows.Forms.TextBox()
        Me.cmbCafe = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbEda = New System.Windows.Forms.ComboBox()
        Me.rtfNaimen_Eda = New System.Windows.Forms.RichTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_Ob_Sut_Eda = New System.Windows.Forms.TextBox()
        Me.txt_Gor_Sut_Eda = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtKol_Eda = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnAdd_Eda = New System.Windows.Forms.Button()
        Me.txtOb_Eda = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtGor_Eda = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtPrib_Chas_Eda = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtPrib_Eda = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.grpDom = New System.Windows.Forms.GroupBox()
        Me.chkDomPlus = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rtfNaimen_Dom = New System.Windows.Forms.RichTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_Ob_Sut_Dom = New System.Windows.Forms.TextBox()
        Me.txt_Gor_Sut_Dom = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtKol_Dom = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnAdd_Dom = New System.Windows.Forms.Button()
        Me.txtOb_Dom = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbDom = New System.Windows.Forms.ComboBox()
        Me.txtGor_Dom = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPrib_Chas_Dom = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPrib_Dom = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.grpDush = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.rtfNaimen_Dush = New System.Windows.Forms.RichTextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txt_Ob_Sut_Dush = New System.Windows.Forms.TextBox()
        Me.txt_Gor_Sut_Dush = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtKol_Dush = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.btnAdd_Dush = New System.Windows.Forms.Button()
        Me.txtOb_Dush = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmbDush = New System.Windows.Forms.ComboBox()
        Me.txtGor_Dush = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtPrib_Chas_Dush = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtPrib_Dush = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnLeft = New System.Windows.Forms.Button()
        Me.btnRight = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.grdResult = New System.Windows.Forms.DataGridView()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.grdLydi = New System.Windows.Forms.DataGridView()
        Me.rtfPotreb = New System.Windows.Forms.RichTextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.grdPribor = New System.Windows.Forms.DataGridView()
        Me.rtfPribor = New System.Windows.Forms.RichTextBox()
        Me.tabMain.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.grdNP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tblMain.SuspendLayout()
        Me.grpPit.SuspendLayout()
        Me.grpDom.SuspendLayout()
        Me.grpDush.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.grdResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.grdLydi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.grdPribor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.TabPage4)
        Me.tabMain.Controls.Add(Me.TabPage1)
        Me.tabMain.Controls.Add(Me.TabPage2)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Location = New System.Drawing.Point(0, 0)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(1344, 561)
        Me.tabMain.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.grdNP)
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1336, 535)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Расчёт"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.rbtnFullRow)
        Me.GroupBox3.Controls.Add(Me.rbtnFullColumn)
        Me.GroupBox3.Controls.Add(Me.rbtnCell)
        Me.GroupBox3.Location = New System.Drawing.Point(1180, 444)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(153, 88)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Выбор в таблице"
        '
        'rbtnFullRow
        '
        Me.rbtnFullRow.AutoSize = True
        Me.rbtnFullRow.Location = New System.Drawing.Point(6, 65)
        Me.rbtnFullRow.Name = "rbtnFullRow"
        Me.rbtnFullRow.Size = New System.Drawing.Size(85, 17)
        Me.rbtnFullRow.TabIndex = 2
        Me.rbtnFullRow.Text = "По строкам"
        Me.rbtnFullRow.UseVisualStyleBackColor = True
        '
        'rbtnFullColumn
        '
        Me.rbtnFullColumn.AutoSize = True
        Me.rbtnFullColumn.Location = New System.Drawing.Point(6, 42)
        Me.rbtnFullColumn.Name = "rbtnFullColumn"
        Me.rbtnFullColumn.Size = New System.Drawing.Size(91, 17)
        Me.rbtnFullColumn.TabIndex = 1
        Me.rbtnFullColumn.Text = "По столбцам"
        Me.rbtnFullColumn.UseVisualStyleBackColor = True
        '
        'rbtnCell
        '
        Me.rbtnCell.AutoSize = True
        Me.rbtnCell.Checked = True
        Me.rbtnCell.Location = New System.Drawing.Point(6, 19)
        Me.rbtnCell.Name = "rbtnCell"
        Me.rbtnCell.Size = New System.Drawing.Size(62, 17)
        Me.rbtnCell.TabIndex = 0
        Me.rbtnCell.TabStop = True
        Me.rbtnCell.Text = "Ячейка"
        Me.rbtnCell.UseVisualStyleBackColor = True
        '
        'grdNP
        '
        Me.grdNP.AllowUserToAddRows = False
        Me.grdNP.AllowUserToDeleteRows = False
        Me.grdNP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdNP.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdNP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdNP.Location = New System.Drawing.Point(1180, 3)
        Me.grdNP.Name = "grdNP"
        Me.grdNP.ReadOnly = True
        Me.grdNP.RowHeadersWidth = 25
        Me.grdNP.Size = New System.Drawing.Size(150, 435)
        Me.grdNP.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tblMain, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 381.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1177, 535)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 3
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tblMain.Controls.Add(Me.grpPit, 1, 0)
        Me.tblMain.Controls.Add(Me.grpDom, 0, 0)
        Me.tblMain.Controls.Add(Me.grpDush, 2, 0)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(3, 3)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 1
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMain.Size = New System.Drawing.Size(1171, 375)
        Me.tblMain.TabIndex = 2
        '
        'grpPit
        '
        Me.grpPit.Controls.Add(Me.cmbCafe_Ind)
        Me.grpPit.Controls.Add(Me.Label34)
        Me.grpPit.Controls.Add(Me.txtTime)
        Me.grpPit.Controls.Add(Me.Label33)
        Me.grpPit.Controls.Add(Me.txtSutki)
        Me.grpPit.Controls.Add(Me.Label9)
        Me.grpPit.Controls.Add(Me.txtChas)
        Me.grpPit.Controls.Add(Me.cmbCafe)
        Me.grpPit.Controls.Add(Me.TextBox2)
        Me.grpPit.Controls.Add(Me.Label25)
        Me.grpPit.Controls.Add(Me.cmbEda)
        Me.grpPit.Controls.Add(Me.rtfNaimen_Eda)
        Me.grpPit.Controls.Add(Me.Label12)
        Me.grpPit.Controls.Add(Me.txt_Ob_Sut_Eda)
        Me.grpPit.Controls.Add(Me.txt_Gor_Sut_Eda)
        Me.grpPit.Controls.Add(Me.Label13)
        Me.grpPit.Controls.Add(Me.Label20)
        Me.grpPit.Controls.Add(Me.Label21)
        Me.grpPit.Controls.Add(Me.Label22)
        Me.grpPit.Controls.Add(Me.txtKol_Eda)
        Me.grpPit.Controls.Add(Me.Label23)
        Me.grpPit.Controls.Add(Me.Label24)
        Me.grpPit.Controls.Add(Me.btnAdd_Eda)
        Me.grpPit.Controls.Add(Me.txtOb_Eda)
        Me.grpPit.Controls.Add(Me.Label26)
        Me.grpPit.Controls.Add(Me.txtGor_Eda)
        Me.grpPit.Controls.Add(Me.Label27)
        Me.grpPit.Controls.Add(Me.txtPrib_Chas_Eda)
        Me.grpPit.Controls.Add(Me.Label28)
        Me.grpPit.Controls.Add(Me.txtPrib_Eda)
        Me.grpPit.Controls.Add(Me.Label29)
        Me.grpPit.Controls.Add(Me.Label30)
        Me.grpPit.Controls.Add(Me.Label31)
        Me.grpPit.Controls.Add(Me.Label32)
        Me.grpPit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpPit.Location = New System.Drawing.Point(393, 3)
        Me.grpPit.Name = "grpPit"
        Me.grpPit.Size = New System.Drawing.Size(384, 369)
        Me.grpPit.TabIndex = 1
        Me.grpPit.TabStop = False
        Me.grpPit.Text = "Общественное питание"
        '
        'cmbCafe_Ind
        '
        Me.cmbCafe_Ind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCafe_Ind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCafe_Ind.FormattingEnabled = True
        Me.cmbCafe_Ind.Items.AddRange(New Object() {"0.45-столовая или кафе", "0,55-ресторан", "1,0-другие предприятия общепита"})
        Me.cmbCafe_Ind.Location = New System.Drawing.Point(223, 154)
        Me.cmbCafe_Ind.Name = "cmbCafe_Ind"
        Me.cmbCafe_Ind.Size = New System.Drawing.Size(56, 21)
        Me.cmbCafe_Ind.TabIndex = 46
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(4, 157)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(119, 13)
        Me.Label34.TabIndex = 45
        Me.Label34.Text = "Часов работы в сутки"
        '
        'txtTime
        '
        Me.txtTime.Location = New System.Drawing.Point(167, 154)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(50, 20)
        Me.txtTime.TabIndex = 44
        Me.txtTime.Text = "6"
        Me.txtTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(341, 157)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(44, 13)
        Me.Label33.TabIndex = 43
        Me.Label33.Text = "в сутки"
        '
        'txtSutki
        '
        Me.txtSutki.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSutki.Location = New System.Drawing.Point(285, 154)
        Me.txtSutki.Name = "txtSutki"
        Me.txtSutki.Size = New System.Drawing.Size(50, 20)
        Me.txtSutki.TabIndex = 42
        Me.txtSutki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(341, 131)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 13)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "в час"
        '
        'txtChas
        '
        Me.txtChas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChas.Location = New System.Drawing.Point(285, 128)
        Me.txtChas.Name = "txtChas"
        Me.txtChas.Size = New System.Drawing.Size(50, 20)
        Me.txtChas.TabIndex = 40
        Me.txtChas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbCafe
        '
        Me.cmbCafe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCafe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCafe.FormattingEnabled = True
        Me.cmbCafe.Items.AddRange(New Object() {"2-откр. столовая или кафе", "3-столовая при пром. предп. или студенческое кафе", "1,5-ресторан"})
        Me.cmbCafe.Location = New System.Drawing.Point(223, 128)
        Me.cmbCafe.Name = "cmbCafe"
        Me.cmbCafe.Size = New System.Drawing.Size(56, 21)
        Me.cmbCafe.TabIndex = 39
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(6, 60)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(372, 35)
        Me.TextBox2.TabIndex = 38
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 104)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(73, 13)
        Me.Label25.TabIndex = 37
        Me.Label25.Text = "Потребитель"
        '
        'cmbEda
        '
        Me.cmbEda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbEda.DisplayMember = "1"
        Me.cmbEda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEda.FormattingEnabled = True
        Me.cmbEda.Location = New System.Drawing.Point(93, 101)
        Me.cmbEda.Name = "cmbEda"
        Me.cmbEda.Size = New System.Drawing.Size(285, 21)
        Me.cmbEda.TabIndex = 36
        Me.cmbEda.ValueMember = "1"
        '
        'rtfNaimen_Eda
        '
        Me.rtfNaimen_Eda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtfNaimen_Eda.Location = New System.Drawing.Point(93, 19)
        Me.rtfNaimen_Eda.Name = "rtfNaimen_Eda"
        Me.rtfNaimen_Eda.Size = New System.Drawing.Size(285, 35)
        Me.rtfNaimen_Eda.TabIndex = 33
        Me.rtfNaimen_Eda.Text = "Наимен. потреб."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 290)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(235, 13)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "Общий в сут. наибольшего водопотребления"
        '
        'txt_Ob_Sut_Eda
        '
        Me.txt_Ob_Sut_Eda.Location = New System.Drawing.Point(249, 287)
        Me.txt_Ob_Sut_Eda.Name = "txt_Ob_Sut_Eda"
        Me.txt_Ob_Sut_Eda.Size = New System.Drawing.Size(50, 20)
        Me.txt_Ob_Sut_Eda.TabIndex = 27
        Me.txt_Ob_Sut_Eda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Gor_Sut_Eda
        '
        Me.txt_Gor_Sut_Eda.Location = New System.Drawing.Point(249, 313)
        Me.txt_Gor_Sut_Eda.Name = "txt_Gor_Sut_Eda"
        Me.txt_Gor_Sut_Eda.Size = New System.Drawing.Size(50, 20)
        Me.txt_Gor_Sut_Eda.TabIndex = 29
        Me.txt_Gor_Sut_Eda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 316)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(241, 13)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "Горячей в сут. наибольшего водопотребления"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(305, 290)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 13)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "литров"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 131)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(157, 13)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Количество посадочных мест"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(305, 316)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 13)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "литров"
        '
        'txtKol_Eda
        '
        Me.txtKol_Eda.Location = New System.Drawing.Point(167, 128)
        Me.txtKol_Eda.Name = "txtKol_Eda"
        Me.txtKol_Eda.Size = New System.Drawing.Size(50, 20)
        Me.txtKol_Eda.TabIndex = 5
        Me.txtKol_Eda.Text = "4"
        Me.txtKol_Eda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 186)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(233, 13)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "Общий в час наибольшего водопотребления"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(305, 264)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 13)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "л/час"
        '
        'btnAdd_Eda
        '
        Me.btnAdd_Eda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd_Eda.Location = New System.Drawing.Point(8, 339)
        Me.btnAdd_Eda.Name = "btnAdd_Eda"
        Me.btnAdd_Eda.Size = New System.Drawing.Size(372, 23)
        Me.btnAdd_Eda.TabIndex = 4
        Me.btnAdd_Eda.Text = "Вставить в выделенный столбец"
        Me.btnAdd_Eda.UseVisualStyleBackColor = True
        '
        'txtOb_Eda
        '
        Me.txtOb_Eda.Location = New System.Drawing.Point(249, 183)
        Me.txtOb_Eda.Name = "txtOb_Eda"
        Me.txtOb_Eda.Size = New System.Drawing.Size(50, 20)
        Me.txtOb_Eda.TabIndex = 7
        Me.txtOb_Eda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 264)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(125, 13)
        Me.Label26.TabIndex = 25
        Me.Label26.Text = "Расход воды прибором"
        '
        'txtGor_Eda
        '
        Me.txtGor_Eda.Location = New System.Drawing.Point(249, 209)
        Me.txtGor_Eda.Name = "txtGor_Eda"
        Me.txtGor_Eda.Size = New System.Drawing.Size(50, 20)
        Me.txtGor_Eda.TabIndex = 9
        Me.txtGor_Eda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(83, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Наименование"
        '
        'txtPrib_Chas_Eda
        '
        Me.txtPrib_Chas_Eda.Location = New System.Drawing.Point(249, 261)
        Me.txtPrib_Chas_Eda.Name = "txtPrib_Chas_Eda"
        Me.txtPrib_Chas_Eda.Size = New System.Drawing.Size(50, 20)
        Me.txtPrib_Chas_Eda.TabIndex = 24
        Me.txtPrib_Chas_Eda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 212)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(239, 13)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "Горячей в час наибольшего водопотребления"
        '
        'txtPrib_Eda
        '
        Me.txtPrib_Eda.Location = New System.Drawing.Point(249, 235)
        Me.txtPrib_Eda.Name = "txtPrib_Eda"
        Me.txtPrib_Eda.Size = New System.Drawing.Size(50, 20)
        Me.txtPrib_Eda.TabIndex = 16
        Me.txtPrib_Eda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(305, 186)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(42, 13)
        Me.Label29.TabIndex = 11
        Me.Label29.Text = "литров"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 238)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(125, 13)
        Me.Label30.TabIndex = 17
        Me.Label30.Text = "Расход воды прибором"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(305, 212)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(42, 13)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "литров"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(305, 238)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(36, 13)
        Me.Label32.TabIndex = 18
        Me.Label32.Text = "л/сек"
        '
        'grpDom
        '
        Me.grpDom.Controls.Add(Me.chkDomPlus)
        Me.grpDom.Controls.Add(Me.TextBox1)
        Me.grpDom.Controls.Add(Me.Label8)
        Me.grpDom.Controls.Add(Me.rtfNaimen_Dom)
        Me.grpDom.Controls.Add(Me.Label16)
        Me.grpDom.Controls.Add(Me.txt_Ob_Sut_Dom)
        Me.grpDom.Controls.Add(Me.txt_Gor_Sut_Dom)
        Me.grpDom.Controls.Add(Me.Label17)
        Me.grpDom.Controls.Add(Me.Label18)
        Me.grpDom.Controls.Add(Me.Label3)
        Me.grpDom.Controls.Add(Me.Label19)
        Me.grpDom.Controls.Add(Me.txtKol_Dom)
        Me.grpDom.Controls.Add(Me.Label4)
        Me.grpDom.Controls.Add(Me.Label14)
        Me.grpDom.Controls.Add(Me.btnAdd_Dom)
        Me.grpDom.Controls.Add(Me.txtOb_Dom)
        Me.grpDom.Controls.Add(Me.Label2)
        Me.grpDom.Controls.Add(Me.Label15)
        Me.grpDom.Controls.Add(Me.cmbDom)
        Me.grpDom.Controls.Add(Me.txtGor_Dom)
        Me.grpDom.Controls.Add(Me.Label1)
        Me.grpDom.Controls.Add(Me.txtPrib_Chas_Dom)
        Me.grpDom.Controls.Add(Me.Label5)
        Me.grpDom.Controls.Add(Me.txtPrib_Dom)
        Me.grpDom.Controls.Add(Me.Label6)
        Me.grpDom.Controls.Add(Me.Label11)
        Me.grpDom.Controls.Add(Me.Label7)
        Me.grpDom.Controls.Add(Me.Label10)
        Me.grpDom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDom.Location = New System.Drawing.Point(3, 3)
        Me.grpDom.Name = "grpDom"
        Me.grpDom.Size = New System.Drawing.Size(384, 369)
        Me.grpDom.TabIndex = 0
        Me.grpDom.TabStop = False
        Me.grpDom.Text = "24 часа"
        '
        'chkDomPlus
        '
        Me.chkDomPlus.AutoSize = True
        Me.chkDomPlus.Location = New System.Drawing.Point(5, 130)
        Me.chkDomPlus.Name = "chkDomPlus"
        Me.chkDomPlus.Size = New System.Drawing.Size(113, 17)
        Me.chkDomPlus.TabIndex = 36
        Me.chkDomPlus.Text = "Только холодная"
        Me.chkDomPlus.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(6, 60)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(372, 35)
        Me.TextBox1.TabIndex = 35
        Me.TextBox1.Text = "1"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(203, 157)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Делитель"
        '
        'rtfNaimen_Dom
        '
        Me.rtfNaimen_Dom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtfNaimen_Dom.Location = New System.Drawing.Point(93, 19)
        Me.rtfNaimen_Dom.Name = "rtfNaimen_Dom"
        Me.rtfNaimen_Dom.Size = New System.Drawing.Size(285, 35)
        Me.rtfNaimen_Dom.TabIndex = 33
        Me.rtfNaimen_Dom.Text = "Наимен. потреб."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(2, 290)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(235, 13)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Общий в сут. наибольшего водопотребления"
        '
        'txt_Ob_Sut_Dom
        '
        Me.txt_Ob_Sut_Dom.Location = New System.Drawing.Point(245, 287)
        Me.txt_Ob_Sut_Dom.Name = "txt_Ob_Sut_Dom"
        Me.txt_Ob_Sut_Dom.Size = New System.Drawing.Size(50, 20)
        Me.txt_Ob_Sut_Dom.TabIndex = 27
        Me.txt_Ob_Sut_Dom.Text = "5"
        Me.txt_Ob_Sut_Dom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Gor_Sut_Dom
        '
        Me.txt_Gor_Sut_Dom.Location = New System.Drawing.Point(245, 313)
        Me.txt_Gor_Sut_Dom.Name = "txt_Gor_Sut_Dom"
        Me.txt_Gor_Sut_Dom.Size = New System.Drawing.Size(50, 20)
        Me.txt_Gor_Sut_Dom.TabIndex = 29
        Me.txt_Gor_Sut_Dom.Text = "6"
        Me.txt_Gor_Sut_Dom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(2, 316)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(241, 13)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Горячей в сут. наибольшего водопотребления"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(301, 290)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 13)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "литров"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 157)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Количество потребителей"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(301, 316)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(42, 13)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "литров"
        '
        'txtKol_Dom
        '
        Me.txtKol_Dom.Location = New System.Drawing.Point(147, 154)
        Me.txtKol_Dom.Name = "txtKol_Dom"
        Me.txtKol_Dom.Size = New System.Drawing.Size(50, 20)
        Me.txtKol_Dom.TabIndex = 5
        Me.txtKol_Dom.Text = "4"
        Me.txtKol_Dom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2, 186)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(233, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Общий в час наибольшего водопотребления"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(301, 264)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "л/час"
        '
        'btnAdd_Dom
        '
        Me.btnAdd_Dom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd_Dom.Location = New System.Drawing.Point(7, 339)
        Me.btnAdd_Dom.Name = "btnAdd_Dom"
        Me.btnAdd_Dom.Size = New System.Drawing.Size(372, 23)
        Me.btnAdd_Dom.TabIndex = 4
        Me.btnAdd_Dom.Text = "Вставить в выделенный столбец"
        Me.btnAdd_Dom.UseVisualStyleBackColor = True
        '
        'txtOb_Dom
        '
        Me.txtOb_Dom.Location = New System.Drawing.Point(245, 183)
        Me.txtOb_Dom.Name = "txtOb_Dom"
        Me.txtOb_Dom.Size = New System.Drawing.Size(50, 20)
        Me.txtOb_Dom.TabIndex = 7
        Me.txtOb_Dom.Text = "7"
        Me.txtOb_Dom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Потребитель"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(2, 264)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(125, 13)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Расход воды прибором"
        '
        'cmbDom
        '
        Me.cmbDom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDom.DisplayMember = "1"
        Me.cmbDom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDom.FormattingEnabled = True
        Me.cmbDom.Location = New System.Drawing.Point(93, 101)
        Me.cmbDom.Name = "cmbDom"
        Me.cmbDom.Size = New System.Drawing.Size(285, 21)
        Me.cmbDom.TabIndex = 2
        Me.cmbDom.ValueMember = "1"
        '
        'txtGor_Dom
        '
        Me.txtGor_Dom.Location = New System.Drawing.Point(245, 209)
        Me.txtGor_Dom.Name = "txtGor_Dom"
        Me.txtGor_Dom.Size = New System.Drawing.Size(50, 20)
        Me.txtGor_Dom.TabIndex = 9
        Me.txtGor_Dom.Text = "8"
        Me.txtGor_Dom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Наименование"
        '
        'txtPrib_Chas_Dom
        '
        Me.txtPrib_Chas_Dom.Location = New System.Drawing.Point(245, 261)
        Me.txtPrib_Chas_Dom.Name = "txtPrib_Chas_Dom"
        Me.txtPrib_Chas_Dom.Size = New System.Drawing.Size(50, 20)
        Me.txtPrib_Chas_Dom.TabIndex = 24
        Me.txtPrib_Chas_Dom.Text = "12"
        Me.txtPrib_Chas_Dom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 212)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(239, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Горячей в час наибольшего водопотребления"
        '
        'txtPrib_Dom
        '
        Me.txtPrib_Dom.Location = New System.Drawing.Point(245, 235)
        Me.txtPrib_Dom.Name = "txtPrib_Dom"
        Me.txtPrib_Dom.Size = New System.Drawing.Size(50, 20)
        Me.txtPrib_Dom.TabIndex = 16
        Me.txtPrib_Dom.Text = "11"
        Me.txtPrib_Dom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(301, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "литров"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(2, 238)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(125, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Расход воды прибором"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(301, 212)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "литров"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(301, 238)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "л/сек"
        '
        'grpDush
        '
        Me.grpDush.Controls.Add(Me.Label51)
        Me.grpDush.Controls.Add(Me.TextBox3)
        Me.grpDush.Controls.Add(Me.Label35)
        Me.grpDush.Controls.Add(Me.TextBox4)
        Me.grpDush.Controls.Add(Me.rtfNaimen_Dush)
        Me.grpDush.Controls.Add(Me.Label36)
        Me.grpDush.Controls.Add(Me.txt_Ob_Sut_Dush)
        Me.grpDush.Controls.Add(Me.txt_Gor_Sut_Dush)
        Me.grpDush.Controls.Add(Me.Label37)
        Me.grpDush.Controls.Add(Me.Label38)
        Me.grpDush.Controls.Add(Me.Label39)
        Me.grpDush.Controls.Add(Me.Label40)
        Me.grpDush.Controls.Add(Me.txtKol_Dush)
        Me.grpDush.Controls.Add(Me.Label41)
        Me.grpDush.Controls.Add(Me.Label42)
        Me.grpDush.Controls.Add(Me.btnAdd_Dush)
        Me.grpDush.Controls.Add(Me.txtOb_Dush)
        Me.grpDush.Controls.Add(Me.Label43)
        Me.grpDush.Controls.Add(Me.Label44)
        Me.grpDush.Controls.Add(Me.cmbDush)
        Me.grpDush.Controls.Add(Me.txtGor_Dush)
        Me.grpDush.Controls.Add(Me.Label45)
        Me.grpDush.Controls.Add(Me.txtPrib_Chas_Dush)
        Me.grpDush.Controls.Add(Me.Label46)
        Me.grpDush.Controls.Add(Me.txtPrib_Dush)
        Me.grpDush.Controls.Add(Me.Label47)
        Me.grpDush.Controls.Add(Me.Label48)
        Me.grpDush.Controls.Add(Me.Label49)
        Me.grpDush.Controls.Add(Me.Label50)
        Me.grpDush.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDush.Location = New System.Drawing.Point(783, 3)
        Me.grpDush.Name = "grpDush"
        Me.grpDush.Size = New System.Drawing.Size(385, 369)
        Me.grpDush.TabIndex = 2
        Me.grpDush.TabStop = False
        Me.grpDush.Text = "Разное"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(0, 157)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(138, 13)
        Me.Label51.TabIndex = 37
        Me.Label51.Text = "Количество рабочих смен"
        Me.Label51.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(6, 60)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(373, 35)
        Me.TextBox3.TabIndex = 35
        Me.TextBox3.Text = "1"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(201, 131)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 13)
        Me.Label35.TabIndex = 34
        Me.Label35.Text = "Делитель"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(145, 154)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(50, 20)
        Me.TextBox4.TabIndex = 36
        Me.TextBox4.Text = "1"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox4.Visible = False
        '
        'rtfNaimen_Dush
        '
        Me.rtfNaimen_Dush.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtfNaimen_Dush.Location = New System.Drawing.Point(93, 19)
        Me.rtfNaimen_Dush.Name = "rtfNaimen_Dush"
        Me.rtfNaimen_Dush.Size = New System.Drawing.Size(286, 35)
        Me.rtfNaimen_Dush.TabIndex = 33
        Me.rtfNaimen_Dush.Text = "Наимен. потреб."
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(2, 290)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(235, 13)
        Me.Label36.TabIndex = 28
        Me.Label36.Text = "Общий в сут. наибольшего водопотребления"
        '
        'txt_Ob_Sut_Dush
        '
        Me.txt_Ob_Sut_Dush.Location = New System.Drawing.Point(245, 287)
        Me.txt_Ob_Sut_Dush.Name = "txt_Ob_Sut_Dush"
        Me.txt_Ob_Sut_Dush.Size = New System.Drawing.Size(50, 20)
        Me.txt_Ob_Sut_Dush.TabIndex = 27
        Me.txt_Ob_Sut_Dush.Text = "5"
        Me.txt_Ob_Sut_Dush.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Gor_Sut_Dush
        '
        Me.txt_Gor_Sut_Dush.Location = New System.Drawing.Point(245, 313)
        Me.txt_Gor_Sut_Dush.Name = "txt_Gor_Sut_Dush"
        Me.txt_Gor_Sut_Dush.Size = New System.Drawing.Size(50, 20)
        Me.txt_Gor_Sut_Dush.TabIndex = 29
        Me.txt_Gor_Sut_Dush.Text = "6"
        Me.txt_Gor_Sut_Dush.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(2, 316)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(241, 13)
        Me.Label37.TabIndex = 30
        Me.Label37.Text = "Горячей в сут. наибольшего водопотребления"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(301, 290)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(42, 13)
        Me.Label38.TabIndex = 31
        Me.Label38.Text = "литров"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(0, 131)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(139, 13)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "Количество потребителей"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(301, 316)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(42, 13)
        Me.Label40.TabIndex = 32
        Me.Label40.Text = "литров"
        '
        'txtKol_Dush
        '
        Me.txtKol_Dush.Location = New System.Drawing.Point(145, 128)
        Me.txtKol_Dush.Name = "txtKol_Dush"
        Me.txtKol_Dush.Size = New System.Drawing.Size(50, 20)
        Me.txtKol_Dush.TabIndex = 5
        Me.txtKol_Dush.Text = "12"
        Me.txtKol_Dush.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(2, 186)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(233, 13)
        Me.Label41.TabIndex = 8
        Me.Label41.Text = "Общий в час наибольшего водопотребления"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(301, 264)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(35, 13)
        Me.Label42.TabIndex = 26
        Me.Label42.Text = "л/час"
        '
        'btnAdd_Dush
        '
        Me.btnAdd_Dush.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd_Dush.Location = New System.Drawing.Point(7, 339)
        Me.btnAdd_Dush.Name = "btnAdd_Dush"
        Me.btnAdd_Dush.Size = New System.Drawing.Size(373, 23)
        Me.btnAdd_Dush.TabIndex = 4
        Me.btnAdd_Dush.Text = "Вставить в выделенный столбец"
        Me.btnAdd_Dush.UseVisualStyleBackColor = True
        '
        'txtOb_Dush
        '
        Me.txtOb_Dush.Location = New System.Drawing.Point(245, 183)
        Me.txtOb_Dush.Name = "txtOb_Dush"
        Me.txtOb_Dush.Size = New System.Drawing.Size(50, 20)
        Me.txtOb_Dush.TabIndex = 7
        Me.txtOb_Dush.Text = "7"
        Me.txtOb_Dush.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 104)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(73, 13)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "Потребитель"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(2, 264)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(125, 13)
        Me.Label44.TabIndex = 25
        Me.Label44.Text = "Расход воды прибором"
        '
        'cmbDush
        '
        Me.cmbDush.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDush.DisplayMember = "1"
        Me.cmbDush.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDush.FormattingEnabled = True
        Me.cmbDush.Location = New System.Drawing.Point(93, 101)
        Me.cmbDush.Name = "cmbDush"
        Me.cmbDush.Size = New System.Drawing.Size(286, 21)
        Me.cmbDush.TabIndex = 2
        Me.cmbDush.ValueMember = "1"
        '
        'txtGor_Dush
        '
        Me.txtGor_Dush.Location = New System.Drawing.Point(245, 209)
        Me.txtGor_Dush.Name = "txtGor_Dush"
        Me.txtGor_Dush.Size = New System.Drawing.Size(50, 20)
        Me.txtGor_Dush.TabIndex = 9
        Me.txtGor_Dush.Text = "8"
        Me.txtGor_Dush.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 22)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(83, 13)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "Наименование"
        '
        'txtPrib_Chas_Dush
        '
        Me.txtPrib_Chas_Dush.Location = New System.Drawing.Point(245, 261)
        Me.txtPrib_Chas_Dush.Name = "txtPrib_Chas_Dush"
        Me.txtPrib_Chas_Dush.Size = New System.Drawing.Size(50, 20)
        Me.txtPrib_Chas_Dush.TabIndex = 24
        Me.txtPrib_Chas_Dush.Text = "12"
        Me.txtPrib_Chas_Dush.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(2, 212)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(239, 13)
        Me.Label46.TabIndex = 10
        Me.Label46.Text = "Горячей в час наибольшего водопотребления"
        '
        'txtPrib_Dush
        '
        Me.txtPrib_Dush.Location = New System.Drawing.Point(245, 235)
        Me.txtPrib_Dush.Name = "txtPrib_Dush"
        Me.txtPrib_Dush.Size = New System.Drawing.Size(50, 20)
        Me.txtPrib_Dush.TabIndex = 16
        Me.txtPrib_Dush.Text = "11"
        Me.txtPrib_Dush.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(301, 186)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(42, 13)
        Me.Label47.TabIndex = 11
        Me.Label47.Text = "литров"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(2, 238)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(125, 13)
        Me.Label48.TabIndex = 17
        Me.Label48.Text = "Расход воды прибором"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(301, 212)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(42, 13)
        Me.Label49.TabIndex = 12
        Me.Label49.Text = "литров"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(301, 238)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(36, 13)
        Me.Label50.TabIndex = 18
        Me.Label50.Text = "л/сек"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Controls.Add(Me.btnLeft)
        Me.Panel1.Controls.Add(Me.btnRight)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.grdResult)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 384)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1171, 148)
        Me.Panel1.TabIndex = 3
        '
        'btnDelete
        '
        Me.btnDelete.Enabled = False
        Me.btnDelete.Image = My.Resources.Resources.DeleteHS
        Me.btnDelete.Location = New System.Drawing.Point(45, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(25, 25)
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnLeft
        '
        Me.btnLeft.Enabled = False
        Me.btnLeft.Image = My.Resources.Resources.GoRtlHS
        Me.btnLeft.Location = New System.Drawing.Point(75, 4)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(25, 25)
        Me.btnLeft.TabIndex = 4
        Me.btnLeft.UseVisualStyleBackColor = True
        '
        'btnRight
        '
        Me.btnRight.Enabled = False
        Me.btnRight.Image = My.Resources.Resources.GoLtrHS
        Me.btnRight.Location = New System.Drawing.Point(105, 4)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(25, 25)
        Me.btnRight.TabIndex = 3
        Me.btnRight.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.Add1
        Me.btnAdd.Location = New System.Drawing.Point(15, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(25, 25)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'grdResult
        '
        Me.grdResult.AllowUserToAddRows = False
        Me.grdResult.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdResult.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdResult.ColumnHeadersHeight = 30
        Me.grdResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdResult.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdResult.Location = New System.Drawing.Point(0, 0)
        Me.grdResult.MultiSelect = False
        Me.grdResult.Name = "grdResult"
        Me.grdResult.RowHeadersWidth = 375
        Me.grdResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdResult.Size = New System.Drawing.Size(1171, 148)
        Me.grdResult.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1336, 535)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Нормы расхода воды"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.grdLydi)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.rtfPotreb)
        Me.SplitContainer1.Size = New System.Drawing.Size(1330, 529)
        Me.SplitContainer1.SplitterDistance = 434
        Me.SplitContainer1.TabIndex = 2
        '
        'grdLydi
        '
        Me.grdLydi.AllowUserToAddRows = False
        Me.grdLydi.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdLydi.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLydi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdLydi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLydi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLydi.Location = New System.Drawing.Point(0, 0)
        Me.grdLydi.Name = "grdLydi"
        Me.grdLydi.ReadOnly = True
        Me.grdLydi.RowHeadersWidth = 25
        Me.grdLydi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLydi.Size = New System.Drawing.Size(1330, 434)
        Me.grdLydi.TabIndex = 0
        '
        'rtfPotreb
        '
        Me.rtfPotreb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfPotreb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rtfPotreb.Location = New System.Drawing.Point(0, 0)
        Me.rtfPotreb.Name = "rtfPotreb"
        Me.rtfPotreb.Size = New System.Drawing.Size(1330, 91)
        Me.rtfPotreb.TabIndex = 1
        Me.rtfPotreb.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1336, 535)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Расход воды прибором"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.grdPribor)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.rtfPribor)
        Me.SplitContainer2.Size = New System.Drawing.Size(1336, 535)
        Me.SplitContainer2.SplitterDistance = 446
        Me.SplitContainer2.TabIndex = 0
        '
        'grdPribor
        '
        Me.grdPribor.AllowUserToAddRows = False
        Me.grdPribor.AllowUserToDeleteRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdPribor.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPribor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdPribor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPribor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPribor.Location = New System.Drawing.Point(0, 0)
        Me.grdPribor.Name = "grdPribor"
        Me.grdPribor.ReadOnly = True
        Me.grdPribor.RowHeadersWidth = 25
        Me.grdPribor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPribor.Size = New System.Drawing.Size(1336, 446)
        Me.grdPribor.TabIndex = 0
        '
        'rtfPribor
        '
        Me.rtfPribor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfPribor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rtfPribor.Location = New System.Drawing.Point(0, 0)
        Me.rtfPribor.Name = "rtfPribor"
        Me.rtfPribor.Size = New System.Drawing.Size(1336, 85)
        Me.rtfPribor.TabIndex = 0
        Me.rtfPribor.Text = ""
        '
        'F_VK_Nagruzki
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1344, 561)
        Me.Controls.Add(Me.tabMain)
        Me.Name = "F_VK_Nagruzki"
        Me.Text = "Нагрузки ВК"
        Me.tabMain.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.grdNP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tblMain.ResumeLayout(False)
        Me.grpPit.ResumeLayout(False)
        Me.grpPit.PerformLayout()
        Me.grpDom.ResumeLayout(False)
        Me.grpDom.PerformLayout()
        Me.grpDush.ResumeLayout(False)
        Me.grpDush.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.grdResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.grdLydi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.grdPribor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
