Namespace WindowsApplication1
Partial Class F_Welmevel
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txt18599_diam_val = New System.Windows.Forms.TextBox()
        Me.txt18599_vyazkost = New System.Windows.Forms.TextBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.lbl18599_poteri = New System.Windows.Forms.LinkLabel()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.num18599_dlina = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txt18599_soprotivlenie = New System.Windows.Forms.TextBox()
        Me.grp18599_skorost = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt18599_skorost = New System.Windows.Forms.TextBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txt18599_metr = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txt18599_litr = New System.Windows.Forms.TextBox()
        Me.txt18599_sk_Val = New System.Windows.Forms.TextBox()
        Me.cmb18599 = New System.Windows.Forms.ComboBox()
        Me.lst18599_S = New System.Windows.Forms.ListBox()
        Me.txt18599_diam = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbl10704Pres = New System.Windows.Forms.Label()
        Me.txt10704_diam_val = New System.Windows.Forms.TextBox()
        Me.txt10704_vyazkost = New System.Windows.Forms.TextBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.lbl10704_poteri = New System.Windows.Forms.LinkLabel()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.num10704_dlina = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt10704_soprotivlenie = New System.Windows.Forms.TextBox()
        Me.grp10704_skorost = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt10704_skorost = New System.Windows.Forms.TextBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt10704_metr = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt10704_litr = New System.Windows.Forms.TextBox()
        Me.txt10704_sk_Val = New System.Windows.Forms.TextBox()
        Me.cmb10704 = New System.Windows.Forms.ComboBox()
        Me.lst10704_S = New System.Windows.Forms.ListBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.rbtn10704New = New System.Windows.Forms.RadioButton()
        Me.rbtn10704Old = New System.Windows.Forms.RadioButton()
        Me.txt10704_diam = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPrandl = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblRasshiren = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblTeployom = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblK_vyaz = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblD_vyaz = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblPlotn = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lstTemp = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt3262_diam_val = New System.Windows.Forms.TextBox()
        Me.txt3262_vyazkost = New System.Windows.Forms.TextBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.lbl3262_poteri = New System.Windows.Forms.LinkLabel()
        Me.grp3262_soprotivlenie = New System.Windows.Forms.GroupBox()
        Me.num3262_dlina = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt3262_soprotivlenie = New System.Windows.Forms.TextBox()
        Me.grp3262_skorost = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt3262_skorost = New System.Windows.Forms.TextBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt3262_metr = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt3262_litr = New System.Windows.Forms.TextBox()
        Me.txt3262_sk_Val = New System.Windows.Forms.TextBox()
        Me.cmb3262 = New System.Windows.Forms.ComboBox()
        Me.lst3262_S = New System.Windows.Forms.ListBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.rbtn3262New = New System.Windows.Forms.RadioButton()
        Me.rbtn3262Old = New System.Windows.Forms.RadioButton()
        Me.lbl3262_Nar_Diam = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt3262_diam = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbSystem = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        CType(Me.num18599_dlina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp18599_skorost.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.num10704_dlina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp10704_skorost.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.grp3262_soprotivlenie.SuspendLayout()
        CType(Me.num3262_dlina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp3262_skorost.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox12, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox11, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox10, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox9, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox8, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox7, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox6, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox5, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox4, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 39)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1424, 822)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.White
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(1071, 551)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(350, 268)
        Me.GroupBox12.TabIndex = 11
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Трубы металлополимерные (PEX-AL-PEX)"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.White
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(715, 551)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(350, 268)
        Me.GroupBox11.TabIndex = 10
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Трубы из ""сшитого"" (РЕХ) полиэтилена"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.White
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(359, 551)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(350, 268)
        Me.GroupBox10.TabIndex = 9
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Трубы медные СП 40-108-2004"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.White
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(3, 551)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(350, 268)
        Me.GroupBox9.TabIndex = 8
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Трубы стеклянные ГОСТ 8894-86"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.White
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(1071, 277)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(350, 268)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Трубы стеклопласкиковые СП 40-104-2001"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(715, 277)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(350, 268)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Трубы железобетонные ГОСТ 12586.0-83"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.White
        Me.GroupBox6.Controls.Add(Me.txt18599_diam_val)
        Me.GroupBox6.Controls.Add(Me.txt18599_vyazkost)
        Me.GroupBox6.Controls.Add(Me.GroupBox18)
        Me.GroupBox6.Controls.Add(Me.GroupBox21)
        Me.GroupBox6.Controls.Add(Me.grp18599_skorost)
        Me.GroupBox6.Controls.Add(Me.GroupBox23)
        Me.GroupBox6.Controls.Add(Me.txt18599_sk_Val)
        Me.GroupBox6.Controls.Add(Me.cmb18599)
        Me.GroupBox6.Controls.Add(Me.lst18599_S)
        Me.GroupBox6.Controls.Add(Me.txt18599_diam)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(359, 277)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(350, 268)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Трубы пластмассовые ГОСТ 18599-2001"
        '
        'txt18599_diam_val
        '
        Me.txt18599_diam_val.Location = New System.Drawing.Point(313, 237)
        Me.txt18599_diam_val.Name = "txt18599_diam_val"
        Me.txt18599_diam_val.ReadOnly = True
        Me.txt18599_diam_val.Size = New System.Drawing.Size(30, 22)
        Me.txt18599_diam_val.TabIndex = 47
        Me.txt18599_diam_val.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt18599_diam_val.Visible = False
        '
        'txt18599_vyazkost
        '
        Me.txt18599_vyazkost.Location = New System.Drawing.Point(277, 237)
        Me.txt18599_vyazkost.Name = "txt18599_vyazkost"
        Me.txt18599_vyazkost.ReadOnly = True
        Me.txt18599_vyazkost.Size = New System.Drawing.Size(30, 22)
        Me.txt18599_vyazkost.TabIndex = 46
        Me.txt18599_vyazkost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt18599_vyazkost.Visible = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox18.Controls.Add(Me.lbl18599_poteri)
        Me.GroupBox18.Location = New System.Drawing.Point(246, 155)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(98, 42)
        Me.GroupBox18.TabIndex = 45
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Потери"
        '
        'lbl18599_poteri
        '
        Me.lbl18599_poteri.AutoSize = True
        Me.lbl18599_poteri.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lbl18599_poteri.Location = New System.Drawing.Point(6, 18)
        Me.lbl18599_poteri.Name = "lbl18599_poteri"
        Me.lbl18599_poteri.Size = New System.Drawing.Size(55, 16)
        Me.lbl18599_poteri.TabIndex = 0
        Me.lbl18599_poteri.TabStop = True
        Me.lbl18599_poteri.Text = "потери"
        '
        'GroupBox21
        '
        Me.GroupBox21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox21.Controls.Add(Me.num18599_dlina)
        Me.GroupBox21.Controls.Add(Me.Label23)
        Me.GroupBox21.Controls.Add(Me.Label28)
        Me.GroupBox21.Controls.Add(Me.txt18599_soprotivlenie)
        Me.GroupBox21.Location = New System.Drawing.Point(246, 71)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(98, 78)
        Me.GroupBox21.TabIndex = 44
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Сопрот."
        '
        'num18599_dlina
        '
        Me.num18599_dlina.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num18599_dlina.DecimalPlaces = 3
        Me.num18599_dlina.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.num18599_dlina.Location = New System.Drawing.Point(76, 48)
        Me.num18599_dlina.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num18599_dlina.Name = "num18599_dlina"
        Me.num18599_dlina.Size = New System.Drawing.Size(16, 22)
        Me.num18599_dlina.TabIndex = 10
        Me.num18599_dlina.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.num18599_dlina.Value = New Decimal(New Integer() {35, 0, 0, 131072})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 52)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 16)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Длина, м"
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(47, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 16)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "м.в.ст."
        '
        'txt18599_soprotivlenie
        '
        Me.txt18599_soprotivlenie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt18599_soprotivlenie.Location = New System.Drawing.Point(6, 21)
        Me.txt18599_soprotivlenie.Name = "txt18599_soprotivlenie"
        Me.txt18599_soprotivlenie.ReadOnly = True
        Me.txt18599_soprotivlenie.Size = New System.Drawing.Size(35, 22)
        Me.txt18599_soprotivlenie.TabIndex = 6
        Me.txt18599_soprotivlenie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grp18599_skorost
        '
        Me.grp18599_skorost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp18599_skorost.Controls.Add(Me.Label29)
        Me.grp18599_skorost.Controls.Add(Me.txt18599_skorost)
        Me.grp18599_skorost.Location = New System.Drawing.Point(246, 15)
        Me.grp18599_skorost.Name = "grp18599_skorost"
        Me.grp18599_skorost.Size = New System.Drawing.Size(98, 50)
        Me.grp18599_skorost.TabIndex = 43
        Me.grp18599_skorost.TabStop = False
        Me.grp18599_skorost.Text = "Скорость"
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(53, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(43, 16)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "м/сек"
        '
        'txt18599_skorost
        '
        Me.txt18599_skorost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt18599_skorost.Location = New System.Drawing.Point(6, 21)
        Me.txt18599_skorost.Name = "txt18599_skorost"
        Me.txt18599_skorost.ReadOnly = True
        Me.txt18599_skorost.Size = New System.Drawing.Size(43, 22)
        Me.txt18599_skorost.TabIndex = 6
        Me.txt18599_skorost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label30)
        Me.GroupBox23.Controls.Add(Me.txt18599_metr)
        Me.GroupBox23.Controls.Add(Me.Label31)
        Me.GroupBox23.Controls.Add(Me.txt18599_litr)
        Me.GroupBox23.Location = New System.Drawing.Point(9, 68)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(168, 79)
        Me.GroupBox23.TabIndex = 42
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Расход"
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(123, 52)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(36, 16)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "м3/ч"
        '
        'txt18599_metr
        '
        Me.txt18599_metr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt18599_metr.Location = New System.Drawing.Point(6, 49)
        Me.txt18599_metr.Name = "txt18599_metr"
        Me.txt18599_metr.Size = New System.Drawing.Size(113, 22)
        Me.txt18599_metr.TabIndex = 2
        Me.txt18599_metr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(123, 24)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(42, 16)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "л/сек"
        '
        'txt18599_litr
        '
        Me.txt18599_litr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt18599_litr.Location = New System.Drawing.Point(6, 21)
        Me.txt18599_litr.Name = "txt18599_litr"
        Me.txt18599_litr.Size = New System.Drawing.Size(113, 22)
        Me.txt18599_litr.TabIndex = 0
        Me.txt18599_litr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt18599_sk_Val
        '
        Me.txt18599_sk_Val.Location = New System.Drawing.Point(241, 237)
        Me.txt18599_sk_Val.Name = "txt18599_sk_Val"
        Me.txt18599_sk_Val.ReadOnly = True
        Me.txt18599_sk_Val.Size = New System.Drawing.Size(30, 22)
        Me.txt18599_sk_Val.TabIndex = 36
        Me.txt18599_sk_Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt18599_sk_Val.Visible = False
        '
        'cmb18599
        '
        Me.cmb18599.FormattingEnabled = True
        Me.cmb18599.Location = New System.Drawing.Point(180, 19)
        Me.cmb18599.Name = "cmb18599"
        Me.cmb18599.Size = New System.Drawing.Size(60, 24)
        Me.cmb18599.TabIndex = 32
        '
        'lst18599_S
        '
        Me.lst18599_S.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lst18599_S.FormattingEnabled = True
        Me.lst18599_S.ItemHeight = 16
        Me.lst18599_S.Location = New System.Drawing.Point(180, 49)
        Me.lst18599_S.Name = "lst18599_S"
        Me.lst18599_S.Size = New System.Drawing.Size(60, 180)
        Me.lst18599_S.TabIndex = 34
        '
        'txt18599_diam
        '
        Me.txt18599_diam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt18599_diam.Location = New System.Drawing.Point(180, 237)
        Me.txt18599_diam.Name = "txt18599_diam"
        Me.txt18599_diam.ReadOnly = True
        Me.txt18599_diam.Size = New System.Drawing.Size(60, 22)
        Me.txt18599_diam.TabIndex = 38
        Me.txt18599_diam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 243)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(181, 16)
        Me.Label34.TabIndex = 37
        Me.Label34.Text = "Рассчётный диаметр_____"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 49)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(184, 16)
        Me.Label35.TabIndex = 35
        Me.Label35.Text = "Толщина стенки__________"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(184, 16)
        Me.Label36.TabIndex = 33
        Me.Label36.Text = "Наружный диаметр_______"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(3, 277)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(350, 268)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Трубы асбестоцементые ГОСТ 593-80"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(1071, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(350, 268)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Трубы чугунные ГОСТ 9583-75"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.lbl10704Pres)
        Me.GroupBox3.Controls.Add(Me.txt10704_diam_val)
        Me.GroupBox3.Controls.Add(Me.txt10704_vyazkost)
        Me.GroupBox3.Controls.Add(Me.GroupBox16)
        Me.GroupBox3.Controls.Add(Me.GroupBox17)
        Me.GroupBox3.Controls.Add(Me.grp10704_skorost)
        Me.GroupBox3.Controls.Add(Me.GroupBox19)
        Me.GroupBox3.Controls.Add(Me.txt10704_sk_Val)
        Me.GroupBox3.Controls.Add(Me.cmb10704)
        Me.GroupBox3.Controls.Add(Me.lst10704_S)
        Me.GroupBox3.Controls.Add(Me.GroupBox20)
        Me.GroupBox3.Controls.Add(Me.txt10704_diam)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(715, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(350, 268)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Трубы стальные ГОСТ 10704-91"
        '
        'lbl10704Pres
        '
        Me.lbl10704Pres.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl10704Pres.AutoSize = True
        Me.lbl10704Pres.Location = New System.Drawing.Point(246, 200)
        Me.lbl10704Pres.Name = "lbl10704Pres"
        Me.lbl10704Pres.Size = New System.Drawing.Size(96, 16)
        Me.lbl10704Pres.TabIndex = 32
        Me.lbl10704Pres.Text = "Допуст. давл."
        '
        'txt10704_diam_val
        '
        Me.txt10704_diam_val.Location = New System.Drawing.Point(313, 237)
        Me.txt10704_diam_val.Name = "txt10704_diam_val"
        Me.txt10704_diam_val.ReadOnly = True
        Me.txt10704_diam_val.Size = New System.Drawing.Size(30, 22)
        Me.txt10704_diam_val.TabIndex = 31
        Me.txt10704_diam_val.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt10704_diam_val.Visible = False
        '
        'txt10704_vyazkost
        '
        Me.txt10704_vyazkost.Location = New System.Drawing.Point(277, 237)
        Me.txt10704_vyazkost.Name = "txt10704_vyazkost"
        Me.txt10704_vyazkost.ReadOnly = True
        Me.txt10704_vyazkost.Size = New System.Drawing.Size(30, 22)
        Me.txt10704_vyazkost.TabIndex = 30
        Me.txt10704_vyazkost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt10704_vyazkost.Visible = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox16.Controls.Add(Me.lbl10704_poteri)
        Me.GroupBox16.Location = New System.Drawing.Point(246, 155)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(98, 42)
        Me.GroupBox16.TabIndex = 29
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Потери"
        '
        'lbl10704_poteri
        '
        Me.lbl10704_poteri.AutoSize = True
        Me.lbl10704_poteri.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lbl10704_poteri.Location = New System.Drawing.Point(6, 18)
        Me.lbl10704_poteri.Name = "lbl10704_poteri"
        Me.lbl10704_poteri.Size = New System.Drawing.Size(55, 16)
        Me.lbl10704_poteri.TabIndex = 0
        Me.lbl10704_poteri.TabStop = True
        Me.lbl10704_poteri.Text = "потери"
        '
        'GroupBox17
        '
        Me.GroupBox17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox17.Controls.Add(Me.num10704_dlina)
        Me.GroupBox17.Controls.Add(Me.Label18)
        Me.GroupBox17.Controls.Add(Me.Label19)
        Me.GroupBox17.Controls.Add(Me.txt10704_soprotivlenie)
        Me.GroupBox17.Location = New System.Drawing.Point(246, 71)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(98, 78)
        Me.GroupBox17.TabIndex = 28
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Сопрот."
        '
        'num10704_dlina
        '
        Me.num10704_dlina.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num10704_dlina.DecimalPlaces = 3
        Me.num10704_dlina.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.num10704_dlina.Location = New System.Drawing.Point(76, 48)
        Me.num10704_dlina.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num10704_dlina.Name = "num10704_dlina"
        Me.num10704_dlina.Size = New System.Drawing.Size(16, 22)
        Me.num10704_dlina.TabIndex = 10
        Me.num10704_dlina.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.num10704_dlina.Value = New Decimal(New Integer() {35, 0, 0, 131072})
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 52)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 16)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Длина, м"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(47, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 16)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "м.в.ст."
        '
        'txt10704_soprotivlenie
        '
        Me.txt10704_soprotivlenie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt10704_soprotivlenie.Location = New System.Drawing.Point(6, 21)
        Me.txt10704_soprotivlenie.Name = "txt10704_soprotivlenie"
        Me.txt10704_soprotivlenie.ReadOnly = True
        Me.txt10704_soprotivlenie.Size = New System.Drawing.Size(35, 22)
        Me.txt10704_soprotivlenie.TabIndex = 6
        Me.txt10704_soprotivlenie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grp10704_skorost
        '
        Me.grp10704_skorost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp10704_skorost.Controls.Add(Me.Label20)
        Me.grp10704_skorost.Controls.Add(Me.txt10704_skorost)
        Me.grp10704_skorost.Location = New System.Drawing.Point(246, 15)
        Me.grp10704_skorost.Name = "grp10704_skorost"
        Me.grp10704_skorost.Size = New System.Drawing.Size(98, 50)
        Me.grp10704_skorost.TabIndex = 27
        Me.grp10704_skorost.TabStop = False
        Me.grp10704_skorost.Text = "Скорость"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(53, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(43, 16)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "м/сек"
        '
        'txt10704_skorost
        '
        Me.txt10704_skorost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt10704_skorost.Location = New System.Drawing.Point(6, 21)
        Me.txt10704_skorost.Name = "txt10704_skorost"
        Me.txt10704_skorost.ReadOnly = True
        Me.txt10704_skorost.Size = New System.Drawing.Size(43, 22)
        Me.txt10704_skorost.TabIndex = 6
        Me.txt10704_skorost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label21)
        Me.GroupBox19.Controls.Add(Me.txt10704_metr)
        Me.GroupBox19.Controls.Add(Me.Label22)
        Me.GroupBox19.Controls.Add(Me.txt10704_litr)
        Me.GroupBox19.Location = New System.Drawing.Point(9, 68)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(168, 79)
        Me.GroupBox19.TabIndex = 26
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Расход"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(123, 52)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(36, 16)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "м3/ч"
        '
        'txt10704_metr
        '
        Me.txt10704_metr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt10704_metr.Location = New System.Drawing.Point(6, 49)
        Me.txt10704_metr.Name = "txt10704_metr"
        Me.txt10704_metr.Size = New System.Drawing.Size(113, 22)
        Me.txt10704_metr.TabIndex = 2
        Me.txt10704_metr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(123, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 16)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "л/сек"
        '
        'txt10704_litr
        '
        Me.txt10704_litr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt10704_litr.Location = New System.Drawing.Point(6, 21)
        Me.txt10704_litr.Name = "txt10704_litr"
        Me.txt10704_litr.Size = New System.Drawing.Size(113, 22)
        Me.txt10704_litr.TabIndex = 0
        Me.txt10704_litr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt10704_sk_Val
        '
        Me.txt10704_sk_Val.Location = New System.Drawing.Point(241, 237)
        Me.txt10704_sk_Val.Name = "txt10704_sk_Val"
        Me.txt10704_sk_Val.ReadOnly = True
        Me.txt10704_sk_Val.Size = New System.Drawing.Size(30, 22)
        Me.txt10704_sk_Val.TabIndex = 20
        Me.txt10704_sk_Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt10704_sk_Val.Visible = False
        '
        'cmb10704
        '
        Me.cmb10704.FormattingEnabled = True
        Me.cmb10704.Location = New System.Drawing.Point(180, 19)
        Me.cmb10704.Name = "cmb10704"
        Me.cmb10704.Size = New System.Drawing.Size(60, 24)
        Me.cmb10704.TabIndex = 16
        '
        'lst10704_S
        '
        Me.lst10704_S.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lst10704_S.FormattingEnabled = True
        Me.lst10704_S.ItemHeight = 16
        Me.lst10704_S.Location = New System.Drawing.Point(180, 49)
        Me.lst10704_S.Name = "lst10704_S"
        Me.lst10704_S.Size = New System.Drawing.Size(60, 180)
        Me.lst10704_S.TabIndex = 18
        '
        'GroupBox20
        '
        Me.GroupBox20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox20.Controls.Add(Me.rbtn10704New)
        Me.GroupBox20.Controls.Add(Me.rbtn10704Old)
        Me.GroupBox20.Location = New System.Drawing.Point(9, 169)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(165, 71)
        Me.GroupBox20.TabIndex = 25
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Состояние труб"
        '
        'rbtn10704New
        '
        Me.rbtn10704New.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbtn10704New.AutoSize = True
        Me.rbtn10704New.Location = New System.Drawing.Point(6, 45)
        Me.rbtn10704New.Name = "rbtn10704New"
        Me.rbtn10704New.Size = New System.Drawing.Size(67, 20)
        Me.rbtn10704New.TabIndex = 1
        Me.rbtn10704New.TabStop = True
        Me.rbtn10704New.Text = "новые"
        Me.rbtn10704New.UseVisualStyleBackColor = True
        '
        'rbtn10704Old
        '
        Me.rbtn10704Old.AutoSize = True
        Me.rbtn10704Old.Checked = True
        Me.rbtn10704Old.Location = New System.Drawing.Point(6, 21)
        Me.rbtn10704Old.Name = "rbtn10704Old"
        Me.rbtn10704Old.Size = New System.Drawing.Size(86, 20)
        Me.rbtn10704Old.TabIndex = 0
        Me.rbtn10704Old.TabStop = True
        Me.rbtn10704Old.Text = "не новые"
        Me.rbtn10704Old.UseVisualStyleBackColor = True
        '
        'txt10704_diam
        '
        Me.txt10704_diam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt10704_diam.Location = New System.Drawing.Point(180, 237)
        Me.txt10704_diam.Name = "txt10704_diam"
        Me.txt10704_diam.ReadOnly = True
        Me.txt10704_diam.Size = New System.Drawing.Size(60, 22)
        Me.txt10704_diam.TabIndex = 22
        Me.txt10704_diam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 243)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(181, 16)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "Рассчётный диаметр_____"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 49)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(184, 16)
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "Толщина стенки__________"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(184, 16)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "Наружный диаметр_______"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Controls.Add(Me.lstTemp)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(350, 268)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Физические свойсва воды"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblPrandl, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRasshiren, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTeployom, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblK_vyaz, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblD_vyaz, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPlotn, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(112, 21)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(232, 241)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'lblPrandl
        '
        Me.lblPrandl.AutoSize = True
        Me.lblPrandl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPrandl.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPrandl.Location = New System.Drawing.Point(157, 200)
        Me.lblPrandl.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPrandl.Name = "lblPrandl"
        Me.lblPrandl.Size = New System.Drawing.Size(58, 41)
        Me.lblPrandl.TabIndex = 11
        Me.lblPrandl.Text = "Label13"
        Me.lblPrandl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Location = New System.Drawing.Point(0, 200)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(108, 41)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Число Прандля"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRasshiren
        '
        Me.lblRasshiren.AutoSize = True
        Me.lblRasshiren.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRasshiren.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRasshiren.Location = New System.Drawing.Point(157, 160)
        Me.lblRasshiren.Margin = New System.Windows.Forms.Padding(0)
        Me.lblRasshiren.Name = "lblRasshiren"
        Me.lblRasshiren.Size = New System.Drawing.Size(58, 40)
        Me.lblRasshiren.TabIndex = 9
        Me.lblRasshiren.Text = "Label11"
        Me.lblRasshiren.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Location = New System.Drawing.Point(3, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 40)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Коеф. темп. линейного расширения"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTeployom
        '
        Me.lblTeployom.AutoSize = True
        Me.lblTeployom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTeployom.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTeployom.Location = New System.Drawing.Point(157, 120)
        Me.lblTeployom.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTeployom.Name = "lblTeployom"
        Me.lblTeployom.Size = New System.Drawing.Size(51, 40)
        Me.lblTeployom.TabIndex = 7
        Me.lblTeployom.Text = "Label9"
        Me.lblTeployom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Location = New System.Drawing.Point(0, 120)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 40)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Удельная теплоёмкость"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblK_vyaz
        '
        Me.lblK_vyaz.AutoSize = True
        Me.lblK_vyaz.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblK_vyaz.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblK_vyaz.Location = New System.Drawing.Point(157, 80)
        Me.lblK_vyaz.Margin = New System.Windows.Forms.Padding(0)
        Me.lblK_vyaz.Name = "lblK_vyaz"
        Me.lblK_vyaz.Size = New System.Drawing.Size(51, 40)
        Me.lblK_vyaz.TabIndex = 5
        Me.lblK_vyaz.Text = "Label7"
        Me.lblK_vyaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Location = New System.Drawing.Point(0, 80)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 40)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Кинематическая вязкость"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblD_vyaz
        '
        Me.lblD_vyaz.AutoSize = True
        Me.lblD_vyaz.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblD_vyaz.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblD_vyaz.Location = New System.Drawing.Point(157, 40)
        Me.lblD_vyaz.Margin = New System.Windows.Forms.Padding(0)
        Me.lblD_vyaz.Name = "lblD_vyaz"
        Me.lblD_vyaz.Size = New System.Drawing.Size(51, 40)
        Me.lblD_vyaz.TabIndex = 3
        Me.lblD_vyaz.Text = "Label5"
        Me.lblD_vyaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Location = New System.Drawing.Point(0, 40)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 40)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Динамическая вязкость"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlotn
        '
        Me.lblPlotn.AutoSize = True
        Me.lblPlotn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPlotn.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPlotn.Location = New System.Drawing.Point(157, 0)
        Me.lblPlotn.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPlotn.Name = "lblPlotn"
        Me.lblPlotn.Size = New System.Drawing.Size(51, 40)
        Me.lblPlotn.TabIndex = 1
        Me.lblPlotn.Text = "Label3"
        Me.lblPlotn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 40)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Плотность, кг/м3"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstTemp
        '
        Me.lstTemp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstTemp.FormattingEnabled = True
        Me.lstTemp.ItemHeight = 16
        Me.lstTemp.Location = New System.Drawing.Point(6, 43)
        Me.lstTemp.Name = "lstTemp"
        Me.lstTemp.Size = New System.Drawing.Size(100, 212)
        Me.lstTemp.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Температура"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.txt3262_diam_val)
        Me.GroupBox2.Controls.Add(Me.txt3262_vyazkost)
        Me.GroupBox2.Controls.Add(Me.GroupBox15)
        Me.GroupBox2.Controls.Add(Me.grp3262_soprotivlenie)
        Me.GroupBox2.Controls.Add(Me.grp3262_skorost)
        Me.GroupBox2.Controls.Add(Me.GroupBox14)
        Me.GroupBox2.Controls.Add(Me.txt3262_sk_Val)
        Me.GroupBox2.Controls.Add(Me.cmb3262)
        Me.GroupBox2.Controls.Add(Me.lst3262_S)
        Me.GroupBox2.Controls.Add(Me.GroupBox13)
        Me.GroupBox2.Controls.Add(Me.lbl3262_Nar_Diam)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txt3262_diam)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(359, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(350, 268)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Трубы стальные (газовые) ГОСТ 3262-75"
        '
        'txt3262_diam_val
        '
        Me.txt3262_diam_val.Location = New System.Drawing.Point(313, 240)
        Me.txt3262_diam_val.Name = "txt3262_diam_val"
        Me.txt3262_diam_val.ReadOnly = True
        Me.txt3262_diam_val.Size = New System.Drawing.Size(30, 22)
        Me.txt3262_diam_val.TabIndex = 15
        Me.txt3262_diam_val.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt3262_diam_val.Visible = False
        '
        'txt3262_vyazkost
        '
        Me.txt3262_vyazkost.Location = New System.Drawing.Point(277, 240)
        Me.txt3262_vyazkost.Name = "txt3262_vyazkost"
        Me.txt3262_vyazkost.ReadOnly = True
        Me.txt3262_vyazkost.Size = New System.Drawing.Size(30, 22)
        Me.txt3262_vyazkost.TabIndex = 14
        Me.txt3262_vyazkost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt3262_vyazkost.Visible = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox15.Controls.Add(Me.lbl3262_poteri)
        Me.GroupBox15.Location = New System.Drawing.Point(246, 158)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(98, 42)
        Me.GroupBox15.TabIndex = 13
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Потери"
        '
        'lbl3262_poteri
        '
        Me.lbl3262_poteri.AutoSize = True
        Me.lbl3262_poteri.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lbl3262_poteri.Location = New System.Drawing.Point(6, 18)
        Me.lbl3262_poteri.Name = "lbl3262_poteri"
        Me.lbl3262_poteri.Size = New System.Drawing.Size(55, 16)
        Me.lbl3262_poteri.TabIndex = 0
        Me.lbl3262_poteri.TabStop = True
        Me.lbl3262_poteri.Text = "потери"
        '
        'grp3262_soprotivlenie
        '
        Me.grp3262_soprotivlenie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp3262_soprotivlenie.Controls.Add(Me.num3262_dlina)
        Me.grp3262_soprotivlenie.Controls.Add(Me.Label16)
        Me.grp3262_soprotivlenie.Controls.Add(Me.Label14)
        Me.grp3262_soprotivlenie.Controls.Add(Me.txt3262_soprotivlenie)
        Me.grp3262_soprotivlenie.Location = New System.Drawing.Point(246, 74)
        Me.grp3262_soprotivlenie.Name = "grp3262_soprotivlenie"
        Me.grp3262_soprotivlenie.Size = New System.Drawing.Size(98, 78)
        Me.grp3262_soprotivlenie.TabIndex = 12
        Me.grp3262_soprotivlenie.TabStop = False
        Me.grp3262_soprotivlenie.Text = "Сопрот."
        '
        'num3262_dlina
        '
        Me.num3262_dlina.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num3262_dlina.DecimalPlaces = 3
        Me.num3262_dlina.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.num3262_dlina.Location = New System.Drawing.Point(76, 48)
        Me.num3262_dlina.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num3262_dlina.Name = "num3262_dlina"
        Me.num3262_dlina.Size = New System.Drawing.Size(16, 22)
        Me.num3262_dlina.TabIndex = 10
        Me.num3262_dlina.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.num3262_dlina.Value = New Decimal(New Integer() {35, 0, 0, 131072})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 52)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 16)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "Длина, м"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(47, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 16)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "м.в.ст."
        '
        'txt3262_soprotivlenie
        '
        Me.txt3262_soprotivlenie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt3262_soprotivlenie.Location = New System.Drawing.Point(6, 21)
        Me.txt3262_soprotivlenie.Name = "txt3262_soprotivlenie"
        Me.txt3262_soprotivlenie.ReadOnly = True
        Me.txt3262_soprotivlenie.Size = New System.Drawing.Size(35, 22)
        Me.txt3262_soprotivlenie.TabIndex = 6
        Me.txt3262_soprotivlenie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grp3262_skorost
        '
        Me.grp3262_skorost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp3262_skorost.Controls.Add(Me.Label15)
        Me.grp3262_skorost.Controls.Add(Me.txt3262_skorost)
        Me.grp3262_skorost.Location = New System.Drawing.Point(246, 18)
        Me.grp3262_skorost.Name = "grp3262_skorost"
        Me.grp3262_skorost.Size = New System.Drawing.Size(98, 50)
        Me.grp3262_skorost.TabIndex = 11
        Me.grp3262_skorost.TabStop = False
        Me.grp3262_skorost.Text = "Скорость"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(53, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 16)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "м/сек"
        '
        'txt3262_skorost
        '
        Me.txt3262_skorost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt3262_skorost.Location = New System.Drawing.Point(6, 21)
        Me.txt3262_skorost.Name = "txt3262_skorost"
        Me.txt3262_skorost.ReadOnly = True
        Me.txt3262_skorost.Size = New System.Drawing.Size(43, 22)
        Me.txt3262_skorost.TabIndex = 6
        Me.txt3262_skorost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label13)
        Me.GroupBox14.Controls.Add(Me.txt3262_metr)
        Me.GroupBox14.Controls.Add(Me.Label11)
        Me.GroupBox14.Controls.Add(Me.txt3262_litr)
        Me.GroupBox14.Location = New System.Drawing.Point(9, 71)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(168, 79)
        Me.GroupBox14.TabIndex = 10
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Расход"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(123, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 16)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "м3/ч"
        '
        'txt3262_metr
        '
        Me.txt3262_metr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt3262_metr.Location = New System.Drawing.Point(6, 49)
        Me.txt3262_metr.Name = "txt3262_metr"
        Me.txt3262_metr.Size = New System.Drawing.Size(113, 22)
        Me.txt3262_metr.TabIndex = 2
        Me.txt3262_metr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(123, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "л/сек"
        '
        'txt3262_litr
        '
        Me.txt3262_litr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt3262_litr.Location = New System.Drawing.Point(6, 21)
        Me.txt3262_litr.Name = "txt3262_litr"
        Me.txt3262_litr.Size = New System.Drawing.Size(113, 22)
        Me.txt3262_litr.TabIndex = 0
        Me.txt3262_litr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt3262_sk_Val
        '
        Me.txt3262_sk_Val.Location = New System.Drawing.Point(241, 240)
        Me.txt3262_sk_Val.Name = "txt3262_sk_Val"
        Me.txt3262_sk_Val.ReadOnly = True
        Me.txt3262_sk_Val.Size = New System.Drawing.Size(30, 22)
        Me.txt3262_sk_Val.TabIndex = 4
        Me.txt3262_sk_Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt3262_sk_Val.Visible = False
        '
        'cmb3262
        '
        Me.cmb3262.FormattingEnabled = True
        Me.cmb3262.Location = New System.Drawing.Point(180, 22)
        Me.cmb3262.Name = "cmb3262"
        Me.cmb3262.Size = New System.Drawing.Size(60, 24)
        Me.cmb3262.TabIndex = 0
        '
        'lst3262_S
        '
        Me.lst3262_S.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lst3262_S.FormattingEnabled = True
        Me.lst3262_S.ItemHeight = 16
        Me.lst3262_S.Location = New System.Drawing.Point(180, 52)
        Me.lst3262_S.Name = "lst3262_S"
        Me.lst3262_S.Size = New System.Drawing.Size(60, 180)
        Me.lst3262_S.TabIndex = 2
        '
        'GroupBox13
        '
        Me.GroupBox13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.Controls.Add(Me.rbtn3262New)
        Me.GroupBox13.Controls.Add(Me.rbtn3262Old)
        Me.GroupBox13.Location = New System.Drawing.Point(9, 172)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(165, 71)
        Me.GroupBox13.TabIndex = 9
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Состояние труб"
        '
        'rbtn3262New
        '
        Me.rbtn3262New.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbtn3262New.AutoSize = True
        Me.rbtn3262New.Location = New System.Drawing.Point(6, 45)
        Me.rbtn3262New.Name = "rbtn3262New"
        Me.rbtn3262New.Size = New System.Drawing.Size(67, 20)
        Me.rbtn3262New.TabIndex = 1
        Me.rbtn3262New.TabStop = True
        Me.rbtn3262New.Text = "новые"
        Me.rbtn3262New.UseVisualStyleBackColor = True
        '
        'rbtn3262Old
        '
        Me.rbtn3262Old.AutoSize = True
        Me.rbtn3262Old.Checked = True
        Me.rbtn3262Old.Location = New System.Drawing.Point(6, 21)
        Me.rbtn3262Old.Name = "rbtn3262Old"
        Me.rbtn3262Old.Size = New System.Drawing.Size(86, 20)
        Me.rbtn3262Old.TabIndex = 0
        Me.rbtn3262Old.TabStop = True
        Me.rbtn3262Old.Text = "не новые"
        Me.rbtn3262Old.UseVisualStyleBackColor = True
        '
        'lbl3262_Nar_Diam
        '
        Me.lbl3262_Nar_Diam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl3262_Nar_Diam.AutoSize = True
        Me.lbl3262_Nar_Diam.Location = New System.Drawing.Point(145, 153)
        Me.lbl3262_Nar_Diam.Name = "lbl3262_Nar_Diam"
        Me.lbl3262_Nar_Diam.Size = New System.Drawing.Size(29, 16)
        Me.lbl3262_Nar_Diam.TabIndex = 8
        Me.lbl3262_Nar_Diam.Text = "165"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 153)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(145, 16)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Наружный диаметр ="
        '
        'txt3262_diam
        '
        Me.txt3262_diam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt3262_diam.Location = New System.Drawing.Point(180, 240)
        Me.txt3262_diam.Name = "txt3262_diam"
        Me.txt3262_diam.ReadOnly = True
        Me.txt3262_diam.Size = New System.Drawing.Size(60, 22)
        Me.txt3262_diam.TabIndex = 6
        Me.txt3262_diam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 246)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(181, 16)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Рассчётный диаметр_____"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(184, 16)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Толщина стенки__________"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(181, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Условный диаметр_______"
        '
        'cmbSystem
        '
        Me.cmbSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSystem.FormattingEnabled = True
        Me.cmbSystem.Items.AddRange(New Object() {"хозяйственно-питьевой водопровод жилых и общественных зданий k=0.3", "объединенный хоз-противопожарный жил. и общ. зданий или производственный k=0.2", "объединенный производственный противопожарный водопровод k=0.15", "противопожарный водопровод k=0.1", "без учёта потерь k=0"})
        Me.cmbSystem.Location = New System.Drawing.Point(205, 12)
        Me.cmbSystem.Name = "cmbSystem"
        Me.cmbSystem.Size = New System.Drawing.Size(1219, 21)
        Me.cmbSystem.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(187, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Потери на местные сопротивления"
        '
        'F_Welmevel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1424, 861)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cmbSystem)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimumSize = New System.Drawing.Size(1440, 900)
        Me.Name = "F_Welmevel"
        Me.Text = "Таблицы Шевелева"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.num18599_dlina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp18599_skorost.ResumeLayout(False)
        Me.grp18599_skorost.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.num10704_dlina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp10704_skorost.ResumeLayout(False)
        Me.grp10704_skorost.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.grp3262_soprotivlenie.ResumeLayout(False)
        Me.grp3262_soprotivlenie.PerformLayout()
        CType(Me.num3262_dlina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp3262_skorost.ResumeLayout(False)
        Me.grp3262_skorost.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
