Namespace SpecPomosch
Partial Class F_Liven
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Liven))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdData = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOboznachen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colFormula = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTimeOchist = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtTimeOtst = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtTimeReg = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txtTalSloy = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtTalK = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtUborkaK = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtGroupK = New System.Windows.Forms.TextBox()
        Me.rbtnGroup2 = New System.Windows.Forms.RadioButton()
        Me.rbtnGroup1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.lblS = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtS = New System.Windows.Forms.TextBox()
        Me.txtKoefM = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtRashM = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.numWM = New System.Windows.Forms.NumericUpDown()
        Me.cmbWM = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtKT = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtSkorostT = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtDlinaT = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSkorostL = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDlinaL = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDTime = New System.Windows.Forms.TextBox()
        Me.chkDTime = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.grdPoverh = New System.Windows.Forms.DataGridView()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblPoverh = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblZM = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblWM = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTech = New System.Windows.Forms.TextBox()
        Me.rbtnTechNone = New System.Windows.Forms.RadioButton()
        Me.rbtnTechYes = New System.Windows.Forms.RadioButton()
        Me.rbtnTechNo = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtLY = New System.Windows.Forms.TextBox()
        Me.txtLP1 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtLM = New System.Windows.Forms.TextBox()
        Me.txtLP2 = New System.Windows.Forms.TextBox()
        Me.lblLRayon = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblLTeplo = New System.Windows.Forms.Label()
        Me.lblLHol = New System.Windows.Forms.Label()
        Me.lblLAll = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDojd = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLAll = New System.Windows.Forms.TextBox()
        Me.txtLHol = New System.Windows.Forms.TextBox()
        Me.txtLTeplo = New System.Windows.Forms.TextBox()
        Me.txtLGorod = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmbGorod = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmbOblast = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbStrana = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmbRayon = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsAdd = New System.Windows.Forms.ToolStripButton()
        Me.tsDelete = New System.Windows.Forms.ToolStripButton()
        Me.tsResult = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsFormuly = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsWord = New System.Windows.Forms.ToolStripButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.numWM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.grdPoverh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.AllowUserToAddRows = False
        Me.grdData.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.colOboznachen, Me.colFormula})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdData.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(483, 3)
        Me.grdData.Name = "grdData"
        Me.grdData.RowHeadersWidth = 60
        Me.grdData.Size = New System.Drawing.Size(748, 520)
        Me.grdData.TabIndex = 5
        '
        'Column2
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column2.HeaderText = "Наименование показателя"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 425
        '
        'colOboznachen
        '
        Me.colOboznachen.HeaderText = "Обозначение, ед. измерения"
        Me.colOboznachen.Name = "colOboznachen"
        Me.colOboznachen.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colOboznachen.Width = 250
        '
        'colFormula
        '
        Me.colFormula.HeaderText = "Формула"
        Me.colFormula.Name = "colFormula"
        Me.colFormula.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colFormula.Width = 250
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.White
        Me.GroupBox11.Controls.Add(Me.Label26)
        Me.GroupBox11.Controls.Add(Me.txtTimeOchist)
        Me.GroupBox11.Controls.Add(Me.Label27)
        Me.GroupBox11.Controls.Add(Me.txtTimeOtst)
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox11.Location = New System.Drawing.Point(3, 1928)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(421, 119)
        Me.GroupBox11.TabIndex = 10
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Расчётная производительность очистных сооружений после резервуара"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 81)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(339, 28)
        Me.Label26.TabIndex = 26
        Me.Label26.Text = "Минимальная продолжительность предварительного отстаивания стока в аккумулирующе" &
    "м резервуаре, ч"
        '
        'txtTimeOchist
        '
        Me.txtTimeOchist.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTimeOchist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTimeOchist.Location = New System.Drawing.Point(351, 48)
        Me.txtTimeOchist.Name = "txtTimeOchist"
        Me.txtTimeOchist.Size = New System.Drawing.Size(63, 20)
        Me.txtTimeOchist.TabIndex = 25
        Me.txtTimeOchist.Text = "48"
        Me.txtTimeOchist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label27.Location = New System.Drawing.Point(7, 36)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(338, 46)
        Me.Label27.TabIndex = 24
        Me.Label27.Text = "Нормативный период переработки объёма стока от расчётного дождя, отводимого на оч" &
    "истные сооружения, ч (2-3 сут)"
        '
        'txtTimeOtst
        '
        Me.txtTimeOtst.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTimeOtst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTimeOtst.Location = New System.Drawing.Point(351, 85)
        Me.txtTimeOtst.Name = "txtTimeOtst"
        Me.txtTimeOtst.Size = New System.Drawing.Size(63, 20)
        Me.txtTimeOtst.TabIndex = 23
        Me.txtTimeOtst.Text = "0"
        Me.txtTimeOtst.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.White
        Me.GroupBox10.Controls.Add(Me.Label25)
        Me.GroupBox10.Controls.Add(Me.txtTimeReg)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox10.Location = New System.Drawing.Point(3, 1828)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(421, 94)
        Me.GroupBox10.TabIndex = 9
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Расчет резервуара для регулирования поверхностного стока или резервуара перед нас" &
    "осной станцией"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(316, 45)
        Me.Label25.TabIndex = 26
        Me.Label25.Text = "Момент времени окончания поступления избыточного расхода стока от расчётного дож" &
    "дя из разделительной камеры в регулирующий резервуар, мин"
        '
        'txtTimeReg
        '
        Me.txtTimeReg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTimeReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTimeReg.Location = New System.Drawing.Point(351, 52)
        Me.txtTimeReg.Name = "txtTimeReg"
        Me.txtTimeReg.Size = New System.Drawing.Size(63, 20)
        Me.txtTimeReg.TabIndex = 23
        Me.txtTimeReg.Text = "60"
        Me.txtTimeReg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.White
        Me.GroupBox9.Controls.Add(Me.txtTalSloy)
        Me.GroupBox9.Controls.Add(Me.Label28)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Controls.Add(Me.txtTalK)
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.txtUborkaK)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Location = New System.Drawing.Point(3, 1708)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(421, 114)
        Me.GroupBox9.TabIndex = 8
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Суточный объем талых вод"
        '
        'txtTalSloy
        '
        Me.txtTalSloy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTalSloy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTalSloy.Location = New System.Drawing.Point(351, 50)
        Me.txtTalSloy.Name = "txtTalSloy"
        Me.txtTalSloy.Size = New System.Drawing.Size(63, 20)
        Me.txtTalSloy.TabIndex = 28
        Me.txtTalSloy.Text = "16"
        Me.txtTalSloy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label28.Location = New System.Drawing.Point(7, 43)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(318, 33)
        Me.Label28.TabIndex = 27
        Me.Label28.Text = "hc - слой талых вод за 10 дневных часов заданной обеспеченности, мм"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label23.Location = New System.Drawing.Point(6, 78)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(316, 28)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "Коэффициент, учитывающий уборку снега, приближенно следует принимать равным"
        '
        'txtTalK
        '
        Me.txtTalK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTalK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTalK.Location = New System.Drawing.Point(351, 19)
        Me.txtTalK.Name = "txtTalK"
        Me.txtTalK.Size = New System.Drawing.Size(63, 20)
        Me.txtTalK.TabIndex = 25
        Me.txtTalK.Text = "0.7"
        Me.txtTalK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.Location = New System.Drawing.Point(7, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(318, 13)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "Общий коэффициент стока талых вод (принимается 0,5 - 0,8)"
        '
        'txtUborkaK
        '
        Me.txtUborkaK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUborkaK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtUborkaK.Location = New System.Drawing.Point(351, 82)
        Me.txtUborkaK.Name = "txtUborkaK"
        Me.txtUborkaK.Size = New System.Drawing.Size(63, 20)
        Me.txtUborkaK.TabIndex = 23
        Me.txtUborkaK.Text = "0.9"
        Me.txtUborkaK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.White
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.txtGroupK)
        Me.GroupBox8.Controls.Add(Me.rbtnGroup2)
        Me.GroupBox8.Controls.Add(Me.rbtnGroup1)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Location = New System.Drawing.Point(3, 1278)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(421, 424)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Группа предприятия"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 308)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(342, 110)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = resources.GetString("Label22.Text")
        '
        'txtGroupK
        '
        Me.txtGroupK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGroupK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtGroupK.Location = New System.Drawing.Point(351, 346)
        Me.txtGroupK.Name = "txtGroupK"
        Me.txtGroupK.Size = New System.Drawing.Size(63, 20)
        Me.txtGroupK.TabIndex = 23
        Me.txtGroupK.Text = "6"
        Me.txtGroupK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbtnGroup2
        '
        Me.rbtnGroup2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnGroup2.Location = New System.Drawing.Point(6, 144)
        Me.rbtnGroup2.Name = "rbtnGroup2"
        Me.rbtnGroup2.Size = New System.Drawing.Size(408, 161)
        Me.rbtnGroup2.TabIndex = 1
        Me.rbtnGroup2.Text = resources.GetString("rbtnGroup2.Text")
        Me.rbtnGroup2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbtnGroup2.UseVisualStyleBackColor = True
        '
        'rbtnGroup1
        '
        Me.rbtnGroup1.Checked = True
        Me.rbtnGroup1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnGroup1.Location = New System.Drawing.Point(6, 19)
        Me.rbtnGroup1.Name = "rbtnGroup1"
        Me.rbtnGroup1.Size = New System.Drawing.Size(408, 125)
        Me.rbtnGroup1.TabIndex = 0
        Me.rbtnGroup1.TabStop = True
        Me.rbtnGroup1.Text = resources.GetString("rbtnGroup1.Text")
        Me.rbtnGroup1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbtnGroup1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.lblS)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.txtS)
        Me.GroupBox7.Controls.Add(Me.txtKoefM)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.txtRashM)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(3, 1168)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(421, 104)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Общий годовой объем поливомоечных вод"
        '
        'lblS
        '
        Me.lblS.AutoSize = True
        Me.lblS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblS.Location = New System.Drawing.Point(6, 78)
        Me.lblS.Name = "lblS"
        Me.lblS.Size = New System.Drawing.Size(166, 13)
        Me.lblS.TabIndex = 26
        Me.lblS.Text = "Площадь подлежащая мойке - "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 52)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(318, 13)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "Среднее количество моек в году (100-150)________________"
        '
        'txtS
        '
        Me.txtS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtS.Location = New System.Drawing.Point(351, 75)
        Me.txtS.Name = "txtS"
        Me.txtS.Size = New System.Drawing.Size(63, 20)
        Me.txtS.TabIndex = 25
        Me.txtS.Text = "1.06"
        Me.txtS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKoefM
        '
        Me.txtKoefM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKoefM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtKoefM.Location = New System.Drawing.Point(351, 24)
        Me.txtKoefM.Name = "txtKoefM"
        Me.txtKoefM.Size = New System.Drawing.Size(63, 20)
        Me.txtKoefM.TabIndex = 25
        Me.txtKoefM.Text = "1"
        Me.txtKoefM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(312, 32)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "Удельный расход воды на мойку дорожных покрытий (как правило, принимается 0,5 - " &
    "1,5 л/м2 на одну мойку"
        '
        'txtRashM
        '
        Me.txtRashM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRashM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtRashM.Location = New System.Drawing.Point(351, 49)
        Me.txtRashM.Name = "txtRashM"
        Me.txtRashM.Size = New System.Drawing.Size(63, 20)
        Me.txtRashM.TabIndex = 23
        Me.txtRashM.Text = "130"
        Me.txtRashM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.White
        Me.GroupBox6.Controls.Add(Me.numWM)
        Me.GroupBox6.Controls.Add(Me.cmbWM)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.txtKT)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(3, 1043)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(421, 119)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Среднегодовой объём дождевых и талых вод"
        '
        'numWM
        '
        Me.numWM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numWM.DecimalPlaces = 2
        Me.numWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.numWM.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.numWM.Location = New System.Drawing.Point(351, 45)
        Me.numWM.Name = "numWM"
        Me.numWM.Size = New System.Drawing.Size(63, 20)
        Me.numWM.TabIndex = 24
        Me.numWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbWM
        '
        Me.cmbWM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbWM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cmbWM.FormattingEnabled = True
        Me.cmbWM.Items.AddRange(New Object() {"Кровли и асфальтобетонные покрытия (0,6-0,7)", "Булыжные и щебеночные мостовые (0,4-0,5)", "Кварталы города без дорожных покрытий, небольшие скверы, бульвары (0,2-0,3)", "Газоны (0,1)", "Кварталы современной застсройкой (0,4-0,5)", "Средние города (0,4-0,5)", "Небольшие города и посёлки (0,3-0,4)"})
        Me.cmbWM.Location = New System.Drawing.Point(6, 18)
        Me.cmbWM.Name = "cmbWM"
        Me.cmbWM.Size = New System.Drawing.Size(408, 21)
        Me.cmbWM.TabIndex = 23
        '
        'Label19
        '
        Me.Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(339, 69)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = resources.GetString("Label19.Text")
        '
        'txtKT
        '
        Me.txtKT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtKT.Location = New System.Drawing.Point(351, 79)
        Me.txtKT.Name = "txtKT"
        Me.txtKT.Size = New System.Drawing.Size(63, 20)
        Me.txtKT.TabIndex = 21
        Me.txtKT.Text = "0.6"
        Me.txtKT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.txtSkorostT)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.txtDlinaT)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.txtSkorostL)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.txtDlinaL)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.txtDTime)
        Me.GroupBox5.Controls.Add(Me.chkDTime)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(3, 788)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(421, 249)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Расчётная продолжительность дождя"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 154)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(389, 35)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Продолжительность протекания дождевых вод по трубам до рассчитываемого сечения"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 221)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(307, 13)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Расчётная скорость течения на участке, м/с____________"
        '
        'txtSkorostT
        '
        Me.txtSkorostT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSkorostT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSkorostT.Location = New System.Drawing.Point(351, 218)
        Me.txtSkorostT.Name = "txtSkorostT"
        Me.txtSkorostT.Size = New System.Drawing.Size(63, 20)
        Me.txtSkorostT.TabIndex = 21
        Me.txtSkorostT.Text = "0.8"
        Me.txtSkorostT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 195)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(312, 13)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "Сумма длин коллектора, м____________________________"
        '
        'txtDlinaT
        '
        Me.txtDlinaT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDlinaT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDlinaT.Location = New System.Drawing.Point(351, 192)
        Me.txtDlinaT.Name = "txtDlinaT"
        Me.txtDlinaT.Size = New System.Drawing.Size(63, 20)
        Me.txtDlinaT.TabIndex = 19
        Me.txtDlinaT.Text = "100"
        Me.txtDlinaT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(388, 35)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Продолжительность протекания дождевых вод по уличным лоткам"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(307, 13)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Расчётная скорость течения на участке, м/с____________"
        '
        'txtSkorostL
        '
        Me.txtSkorostL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSkorostL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSkorostL.Location = New System.Drawing.Point(351, 131)
        Me.txtSkorostL.Name = "txtSkorostL"
        Me.txtSkorostL.Size = New System.Drawing.Size(63, 20)
        Me.txtSkorostL.TabIndex = 16
        Me.txtSkorostL.Text = "1"
        Me.txtSkorostL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(306, 13)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Сумма длин лотков, м_______________________________"
        '
        'txtDlinaL
        '
        Me.txtDlinaL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDlinaL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDlinaL.Location = New System.Drawing.Point(351, 105)
        Me.txtDlinaL.Name = "txtDlinaL"
        Me.txtDlinaL.Size = New System.Drawing.Size(63, 20)
        Me.txtDlinaL.TabIndex = 14
        Me.txtDlinaL.Text = "20"
        Me.txtDlinaL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(309, 13)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Время поверхностной концентрации дождевого стока, мин"
        '
        'txtDTime
        '
        Me.txtDTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDTime.Location = New System.Drawing.Point(351, 44)
        Me.txtDTime.Name = "txtDTime"
        Me.txtDTime.Size = New System.Drawing.Size(63, 20)
        Me.txtDTime.TabIndex = 12
        Me.txtDTime.Text = "7"
        Me.txtDTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkDTime
        '
        Me.chkDTime.AutoSize = True
        Me.chkDTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.chkDTime.Location = New System.Drawing.Point(6, 21)
        Me.chkDTime.Name = "chkDTime"
        Me.chkDTime.Size = New System.Drawing.Size(311, 17)
        Me.chkDTime.TabIndex = 0
        Me.chkDTime.Text = "Наличие внутриквартальных закрытых дождевых сетей"
        Me.chkDTime.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.Panel7)
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(3, 518)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(421, 264)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Виды поверхности"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.grdPoverh)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Panel7.Location = New System.Drawing.Point(3, 17)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(415, 220)
        Me.Panel7.TabIndex = 2
        '
        'grdPoverh
        '
        Me.grdPoverh.AllowUserToAddRows = False
        Me.grdPoverh.AllowUserToDeleteRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdPoverh.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.grdPoverh.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedHeaders
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPoverh.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdPoverh.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPoverh.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3, Me.Column4, Me.Column5})
        Me.grdPoverh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPoverh.Location = New System.Drawing.Point(0, 0)
        Me.grdPoverh.Name = "grdPoverh"
        Me.grdPoverh.RowHeadersWidth = 260
        Me.grdPoverh.Size = New System.Drawing.Size(415, 220)
        Me.grdPoverh.TabIndex = 0
        '
        'Column3
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Format = "N3"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column3.HeaderText = "Zi"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 50
        '
        'Column4
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column4.HeaderText = "Ψi"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 50
        '
        'Column5
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column5.HeaderText = "га"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 50
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 6
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.4!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.4!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.4!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.4!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.4!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPoverh, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label9, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblZM, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label11, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblWM, 5, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 237)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(415, 24)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 24)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Площадь ="
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPoverh
        '
        Me.lblPoverh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPoverh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblPoverh.Location = New System.Drawing.Point(74, 0)
        Me.lblPoverh.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPoverh.Name = "lblPoverh"
        Me.lblPoverh.Size = New System.Drawing.Size(68, 24)
        Me.lblPoverh.TabIndex = 1
        Me.lblPoverh.Text = "Label8"
        Me.lblPoverh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.Location = New System.Drawing.Point(142, 0)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 24)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Zmid ="
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZM
        '
        Me.lblZM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblZM.Location = New System.Drawing.Point(210, 0)
        Me.lblZM.Margin = New System.Windows.Forms.Padding(0)
        Me.lblZM.Name = "lblZM"
        Me.lblZM.Size = New System.Drawing.Size(68, 24)
        Me.lblZM.TabIndex = 3
        Me.lblZM.Text = "Label10"
        Me.lblZM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.Location = New System.Drawing.Point(278, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 24)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Ψmid ="
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWM
        '
        Me.lblWM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblWM.Location = New System.Drawing.Point(346, 0)
        Me.lblWM.Margin = New System.Windows.Forms.Padding(0)
        Me.lblWM.Name = "lblWM"
        Me.lblWM.Size = New System.Drawing.Size(69, 24)
        Me.lblWM.TabIndex = 5
        Me.lblWM.Text = "Label12"
        Me.lblWM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtTech)
        Me.GroupBox3.Controls.Add(Me.rbtnTechNone)
        Me.GroupBox3.Controls.Add(Me.rbtnTechYes)
        Me.GroupBox3.Controls.Add(Me.rbtnTechNo)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 253)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(421, 259)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Характеристики промышленного предприятия"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 91)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(305, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Коэффициент______________________________________"
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(415, 148)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'txtTech
        '
        Me.txtTech.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTech.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTech.Location = New System.Drawing.Point(351, 88)
        Me.txtTech.Name = "txtTech"
        Me.txtTech.Size = New System.Drawing.Size(63, 20)
        Me.txtTech.TabIndex = 9
        Me.txtTech.Text = "1"
        Me.txtTech.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbtnTechNone
        '
        Me.rbtnTechNone.AutoSize = True
        Me.rbtnTechNone.Checked = True
        Me.rbtnTechNone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnTechNone.Location = New System.Drawing.Point(8, 65)
        Me.rbtnTechNone.Name = "rbtnTechNone"
        Me.rbtnTechNone.Size = New System.Drawing.Size(94, 17)
        Me.rbtnTechNone.TabIndex = 2
        Me.rbtnTechNone.TabStop = True
        Me.rbtnTechNone.Text = "Не учитывать"
        Me.rbtnTechNone.UseVisualStyleBackColor = True
        '
        'rbtnTechYes
        '
        Me.rbtnTechYes.AutoSize = True
        Me.rbtnTechYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnTechYes.Location = New System.Drawing.Point(8, 42)
        Me.rbtnTechYes.Name = "rbtnTechYes"
        Me.rbtnTechYes.Size = New System.Drawing.Size(299, 17)
        Me.rbtnTechYes.TabIndex = 1
        Me.rbtnTechYes.Text = "Технологические процессы предприятия нарушаются"
        Me.rbtnTechYes.UseVisualStyleBackColor = True
        '
        'rbtnTechNo
        '
        Me.rbtnTechNo.AutoSize = True
        Me.rbtnTechNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnTechNo.Location = New System.Drawing.Point(8, 19)
        Me.rbtnTechNo.Name = "rbtnTechNo"
        Me.rbtnTechNo.Size = New System.Drawing.Size(314, 17)
        Me.rbtnTechNo.TabIndex = 0
        Me.rbtnTechNo.Text = "Технологические процессы предприятия не нарушаются"
        Me.rbtnTechNo.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox2.Controls.Add(Me.lblLRayon)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 163)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(421, 84)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Район по таблице 9"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 8
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label36, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label38, 6, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.txtLY, 7, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.txtLP1, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label34, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label35, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.txtLM, 5, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.txtLP2, 3, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 57)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(415, 24)
        Me.TableLayoutPanel5.TabIndex = 10
        '
        'Label36
        '
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label36.Location = New System.Drawing.Point(3, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 24)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "P≥1"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label38.Location = New System.Drawing.Point(312, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(35, 24)
        Me.Label38.TabIndex = 9
        Me.Label38.Text = "y"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLY
        '
        Me.txtLY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLY.Location = New System.Drawing.Point(353, 3)
        Me.txtLY.Name = "txtLY"
        Me.txtLY.Size = New System.Drawing.Size(59, 20)
        Me.txtLY.TabIndex = 3
        Me.txtLY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLP1
        '
        Me.txtLP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLP1.Location = New System.Drawing.Point(44, 3)
        Me.txtLP1.Name = "txtLP1"
        Me.txtLP1.Size = New System.Drawing.Size(56, 20)
        Me.txtLP1.TabIndex = 8
        Me.txtLP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label34.Location = New System.Drawing.Point(209, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(35, 24)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "m"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label35.Location = New System.Drawing.Point(106, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(35, 24)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "P<1"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLM
        '
        Me.txtLM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLM.Location = New System.Drawing.Point(250, 3)
        Me.txtLM.Name = "txtLM"
        Me.txtLM.Size = New System.Drawing.Size(56, 20)
        Me.txtLM.TabIndex = 2
        Me.txtLM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLP2
        '
        Me.txtLP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLP2.Location = New System.Drawing.Point(147, 3)
        Me.txtLP2.Name = "txtLP2"
        Me.txtLP2.Size = New System.Drawing.Size(56, 20)
        Me.txtLP2.TabIndex = 1
        Me.txtLP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLRayon
        '
        Me.lblLRayon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLRayon.AutoEllipsis = True
        Me.lblLRayon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLRayon.Location = New System.Drawing.Point(6, 23)
        Me.lblLRayon.Name = "lblLRayon"
        Me.lblLRayon.Size = New System.Drawing.Size(408, 34)
        Me.lblLRayon.TabIndex = 4
        Me.lblLRayon.Text = "Город___________________"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.lblLTeplo)
        Me.GroupBox1.Controls.Add(Me.lblLHol)
        Me.GroupBox1.Controls.Add(Me.lblLAll)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtDojd)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtLAll)
        Me.GroupBox1.Controls.Add(Me.txtLHol)
        Me.GroupBox1.Controls.Add(Me.txtLTeplo)
        Me.GroupBox1.Controls.Add(Me.txtLGorod)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(421, 154)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Климатические характеристики"
        '
        'lblLTeplo
        '
        Me.lblLTeplo.AutoSize = True
        Me.lblLTeplo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLTeplo.Location = New System.Drawing.Point(285, 50)
        Me.lblLTeplo.Name = "lblLTeplo"
        Me.lblLTeplo.Size = New System.Drawing.Size(13, 13)
        Me.lblLTeplo.TabIndex = 12
        Me.lblLTeplo.Text = "1"
        Me.lblLTeplo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLHol
        '
        Me.lblLHol.AutoSize = True
        Me.lblLHol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLHol.Location = New System.Drawing.Point(285, 77)
        Me.lblLHol.Name = "lblLHol"
        Me.lblLHol.Size = New System.Drawing.Size(13, 13)
        Me.lblLHol.TabIndex = 11
        Me.lblLHol.Text = "2"
        Me.lblLHol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLAll
        '
        Me.lblLAll.AutoSize = True
        Me.lblLAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLAll.Location = New System.Drawing.Point(285, 104)
        Me.lblLAll.Name = "lblLAll"
        Me.lblLAll.Size = New System.Drawing.Size(13, 13)
        Me.lblLAll.TabIndex = 10
        Me.lblLAll.Text = "3"
        Me.lblLAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(241, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Интенсивность дождя (опредеяется по карте)"
        '
        'txtDojd
        '
        Me.txtDojd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDojd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDojd.Location = New System.Drawing.Point(351, 127)
        Me.txtDojd.Name = "txtDojd"
        Me.txtDojd.Size = New System.Drawing.Size(63, 20)
        Me.txtDojd.TabIndex = 8
        Me.txtDojd.Text = "120"
        Me.txtDojd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label33.Location = New System.Drawing.Point(6, 104)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(178, 13)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "Суточный максимум осадков, мм"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label32.Location = New System.Drawing.Point(6, 77)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(215, 13)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "Количество осадков за ноябрь-март, мм"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(231, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Количество осадков за апрель-октябрь, мм"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(151, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Город___________________"
        '
        'txtLAll
        '
        Me.txtLAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLAll.Location = New System.Drawing.Point(351, 101)
        Me.txtLAll.Name = "txtLAll"
        Me.txtLAll.Size = New System.Drawing.Size(63, 20)
        Me.txtLAll.TabIndex = 3
        Me.txtLAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLHol
        '
        Me.txtLHol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLHol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLHol.Location = New System.Drawing.Point(351, 74)
        Me.txtLHol.Name = "txtLHol"
        Me.txtLHol.Size = New System.Drawing.Size(63, 20)
        Me.txtLHol.TabIndex = 2
        Me.txtLHol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLTeplo
        '
        Me.txtLTeplo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLTeplo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLTeplo.Location = New System.Drawing.Point(351, 47)
        Me.txtLTeplo.Name = "txtLTeplo"
        Me.txtLTeplo.Size = New System.Drawing.Size(63, 20)
        Me.txtLTeplo.TabIndex = 1
        Me.txtLTeplo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLGorod
        '
        Me.txtLGorod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLGorod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLGorod.Location = New System.Drawing.Point(247, 20)
        Me.txtLGorod.Name = "txtLGorod"
        Me.txtLGorod.Size = New System.Drawing.Size(167, 20)
        Me.txtLGorod.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 400.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 3, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1234, 35)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cmbGorod)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(553, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(294, 29)
        Me.Panel3.TabIndex = 2
        '
        'cmbGorod
        '
        Me.cmbGorod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbGorod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGorod.FormattingEnabled = True
        Me.cmbGorod.Location = New System.Drawing.Point(156, 3)
        Me.cmbGorod.Name = "cmbGorod"
        Me.cmbGorod.Size = New System.Drawing.Size(135, 21)
        Me.cmbGorod.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(147, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Выбрать населённый пункт"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmbOblast)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(153, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(394, 29)
        Me.Panel2.TabIndex = 1
        '
        'cmbOblast
        '
        Me.cmbOblast.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbOblast.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOblast.FormattingEnabled = True
        Me.cmbOblast.Location = New System.Drawing.Point(175, 3)
        Me.cmbOblast.Name = "cmbOblast"
        Me.cmbOblast.Size = New System.Drawing.Size(216, 21)
        Me.cmbOblast.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(166, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Выбрать область, край, регион"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmbStrana)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(144, 29)
        Me.Panel1.TabIndex = 0
        '
        'cmbStrana
        '
        Me.cmbStrana.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbStrana.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStrana.FormattingEnabled = True
        Me.cmbStrana.Location = New System.Drawing.Point(97, 3)
        Me.cmbStrana.Name = "cmbStrana"
        Me.cmbStrana.Size = New System.Drawing.Size(44, 21)
        Me.cmbStrana.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Выбрать страну"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmbRayon)
        Me.Panel4.Controls.Add(Me.Label83)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(853, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(378, 29)
        Me.Panel4.TabIndex = 3
        '
        'cmbRayon
        '
        Me.cmbRayon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbRayon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRayon.FormattingEnabled = True
        Me.cmbRayon.Location = New System.Drawing.Point(91, 3)
        Me.cmbRayon.Name = "cmbRayon"
        Me.cmbRayon.Size = New System.Drawing.Size(284, 21)
        Me.cmbRayon.TabIndex = 3
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(3, 6)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(82, 13)
        Me.Label83.TabIndex = 2
        Me.Label83.Text = "Район (табл. 9)"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "null.png")
        Me.ImageList1.Images.SetKeyName(1, "rez1-2.png")
        Me.ImageList1.Images.SetKeyName(2, "rez2-2.png")
        Me.ImageList1.Images.SetKeyName(3, "rez2-3.png")
        Me.ImageList1.Images.SetKeyName(4, "rez3-2.png")
        Me.ImageList1.Images.SetKeyName(5, "rez3-3.png")
        Me.ImageList1.Images.SetKeyName(6, "rez4-2.png")
        Me.ImageList1.Images.SetKeyName(7, "rez5-2.png")
        Me.ImageList1.Images.SetKeyName(8, "rez5-3.png")
        Me.ImageList1.Images.SetKeyName(9, "rez6-2.png")
        Me.ImageList1.Images.SetKeyName(10, "rez6-3.png")
        Me.ImageList1.Images.SetKeyName(11, "rez7-2.png")
        Me.ImageList1.Images.SetKeyName(12, "rez7-3.png")
        Me.ImageList1.Images.SetKeyName(13, "rez8-2.png")
        Me.ImageList1.Images.SetKeyName(14, "rez8-3.png")
        Me.ImageList1.Images.SetKeyName(15, "rez9-3.png")
        Me.ImageList1.Images.SetKeyName(16, "rez10-3.png")
        Me.ImageList1.Images.SetKeyName(17, "rez11-3.png")
        Me.ImageList1.Images.SetKeyName(18, "rez12-3.png")
        Me.ImageList1.Images.SetKeyName(19, "rez13-3.png")
        Me.ImageList1.Images.SetKeyName(20, "rez14-2.png")
        Me.ImageList1.Images.SetKeyName(21, "rez14-3.png")
        Me.ImageList1.Images.SetKeyName(22, "rez15-2.png")
        Me.ImageList1.Images.SetKeyName(23, "rez15-3.png")
        Me.ImageList1.Images.SetKeyName(24, "rez16-2.png")
        Me.ImageList1.Images.SetKeyName(25, "rez16-3.png")
        Me.ImageList1.Images.SetKeyName(26, "rez17-2.png")
        Me.ImageList1.Images.SetKeyName(27, "rez17-3.png")
        Me.ImageList1.Images.SetKeyName(28, "rez18-2.png")
        Me.ImageList1.Images.SetKeyName(29, "rez18-3.png")
        Me.ImageList1.Images.SetKeyName(30, "rez19-2.png")
        Me.ImageList1.Images.SetKeyName(31, "rez19-3.png")
        Me.ImageList1.Images.SetKeyName(32, "rez20-2.png")
        Me.ImageList1.Images.SetKeyName(33, "rez20-3.png")
        Me.ImageList1.Images.SetKeyName(34, "rez21-2.png")
        Me.ImageList1.Images.SetKeyName(35, "rez21-3.png")
        Me.ImageList1.Images.SetKeyName(36, "rez22-2.png")
        Me.ImageList1.Images.SetKeyName(37, "rez22-3.png")
        Me.ImageList1.Images.SetKeyName(38, "rez23-2.png")
        Me.ImageList1.Images.SetKeyName(39, "rez23-3.png")
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoScroll = True
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 450.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.grdData, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel5, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 35)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1234, 526)
        Me.TableLayoutPanel2.TabIndex = 7
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsAdd, Me.tsDelete, Me.tsResult, Me.ToolStripSeparator1, Me.tsFormuly, Me.ToolStripSeparator2, Me.tsWord})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(450, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(30, 526)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsAdd
        '
        Me.tsAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsAdd.Image = CType(resources.GetObject("tsAdd.Image"), System.Drawing.Image)
        Me.tsAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsAdd.Name = "tsAdd"
        Me.tsAdd.Size = New System.Drawing.Size(28, 20)
        Me.tsAdd.Text = "Добавить столбец"
        '
        'tsDelete
        '
        Me.tsDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsDelete.Image = CType(resources.GetObject("tsDelete.Image"), System.Drawing.Image)
        Me.tsDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsDelete.Name = "tsDelete"
        Me.tsDelete.Size = New System.Drawing.Size(28, 20)
        Me.tsDelete.Text = "Удалить столбец"
        '
        'tsResult
        '
        Me.tsResult.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsResult.Image = CType(resources.GetObject("tsResult.Image"), System.Drawing.Image)
        Me.tsResult.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsResult.Name = "tsResult"
        Me.tsResult.Size = New System.Drawing.Size(28, 20)
        Me.tsResult.Text = "Перенести данные"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(28, 6)
        '
        'tsFormuly
        '
        Me.tsFormuly.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsFormuly.Image = CType(resources.GetObject("tsFormuly.Image"), System.Drawing.Image)
        Me.tsFormuly.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsFormuly.Name = "tsFormuly"
        Me.tsFormuly.Size = New System.Drawing.Size(28, 20)
        Me.tsFormuly.Text = "ToolStripButton1"
        Me.tsFormuly.ToolTipText = "Показать формулы"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(28, 6)
        '
        'tsWord
        '
        Me.tsWord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsWord.Image = CType(resources.GetObject("tsWord.Image"), System.Drawing.Image)
        Me.tsWord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsWord.Name = "tsWord"
        Me.tsWord.Size = New System.Drawing.Size(28, 20)
        Me.tsWord.Text = "ToolStripButton1"
        '
        'Panel5
        '
        Me.Panel5.AutoScroll = True
        Me.Panel5.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(444, 520)
        Me.Panel5.TabIndex = 8
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox11, 0, 10)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox10, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox9, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox3, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox8, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox4, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox7, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox5, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox6, 0, 5)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel4.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 11
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 265.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 255.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 430.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(427, 2050)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn1.HeaderText = "№ п/п"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 45
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "Наименование показателя"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 176
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn3.HeaderText = "Zi"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn4.HeaderText = "Ψi"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn5.HeaderText = "га"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn6.HeaderText = "Наименование показателя"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 425
        '
        'F_Liven
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1234, 561)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "F_Liven"
        Me.Text = "F_EnergoID"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.numWM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.grdPoverh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
