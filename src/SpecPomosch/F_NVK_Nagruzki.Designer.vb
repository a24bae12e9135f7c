Namespace SpecPomosch
Partial Class F_NVK_Nagruzki
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(2.0R, 0.0R)
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(4.0R, 0.0R)
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(6.0R, 0.0R)
        Dim DataPoint4 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(8.0R, 0.0R)
        Dim DataPoint5 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(10.0R, 0.0R)
        Dim DataPoint6 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(12.0R, 0.0R)
        Dim DataPoint7 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(14.0R, 0.0R)
        Dim DataPoint8 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(16.0R, 0.0R)
        Dim DataPoint9 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(18.0R, 0.0R)
        Dim DataPoint10 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(20.0R, 0.0R)
        Dim DataPoint11 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(22.0R, 0.0R)
        Dim DataPoint12 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(24.0R, 0.0R)
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_NVK_Nagruzki))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.chrtGraf = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblSummLitr = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.numKolodec = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.numBmax = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.numBmin = New System.Windows.Forms.NumericUpDown()
        Me.lblKmin = New System.Windows.Forms.Label()
        Me.lblKmax = New System.Windows.Forms.Label()
        Me.numChel = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.numAmax = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numAmin = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.grdRaschyot = New System.Windows.Forms.DataGridView()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.grdBeta = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.grdK = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.prMain = New System.Windows.Forms.ProgressBar()
        Me.txtExport = New System.Windows.Forms.TextBox()
        Me.grpAfter = New System.Windows.Forms.GroupBox()
        Me.lblQminChasA = New System.Windows.Forms.Label()
        Me.lblQmaxChasA = New System.Windows.Forms.Label()
        Me.lblQsrChasA = New System.Windows.Forms.Label()
        Me.lblQmaxSA = New System.Windows.Forms.Label()
        Me.lblQSumA = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.grpNow = New System.Windows.Forms.GroupBox()
        Me.lblQminChas = New System.Windows.Forms.Label()
        Me.lblQmaxChas = New System.Windows.Forms.Label()
        Me.lblQsrChas = New System.Windows.Forms.Label()
        Me.lblQmaxSNow = New System.Windows.Forms.Label()
        Me.lblQSumNow = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.tsEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tsGod = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.tsNaimen = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.grdVoda = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.pnlMain.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.chrtGraf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numKolodec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.numBmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numChel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.numAmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAmin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.grdRaschyot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.grdBeta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.grdK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.grpAfter.SuspendLayout()
        Me.grpNow.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.grdVoda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.AutoScroll = True
        Me.pnlMain.Controls.Add(Me.TableLayoutPanel2)
        Me.pnlMain.Controls.Add(Me.GroupBox1)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1370, 561)
        Me.pnlMain.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 700.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel1, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 321)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1353, 1100)
        Me.TableLayoutPanel2.TabIndex = 9
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox9, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(647, 1094)
        Me.TableLayoutPanel3.TabIndex = 8
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.chrtGraf)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Location = New System.Drawing.Point(3, 203)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(641, 888)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "График суточного водопотребления"
        '
        'chrtGraf
        '
        ChartArea1.Name = "ChartArea1"
        Me.chrtGraf.ChartAreas.Add(ChartArea1)
        Me.chrtGraf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chrtGraf.Location = New System.Drawing.Point(3, 16)
        Me.chrtGraf.Name = "chrtGraf"
        Series1.ChartArea = "ChartArea1"
        Series1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Series1.IsXValueIndexed = True
        Series1.Name = "Chet"
        Series1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Berry
        DataPoint1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Series1.Points.Add(DataPoint1)
        Series1.Points.Add(DataPoint2)
        Series1.Points.Add(DataPoint3)
        Series1.Points.Add(DataPoint4)
        Series1.Points.Add(DataPoint5)
        Series1.Points.Add(DataPoint6)
        Series1.Points.Add(DataPoint7)
        Series1.Points.Add(DataPoint8)
        Series1.Points.Add(DataPoint9)
        Series1.Points.Add(DataPoint10)
        Series1.Points.Add(DataPoint11)
        Series1.Points.Add(DataPoint12)
        Me.chrtGraf.Series.Add(Series1)
        Me.chrtGraf.Size = New System.Drawing.Size(635, 869)
        Me.chrtGraf.TabIndex = 1
        Me.chrtGraf.Text = "Chart1"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.lblSummLitr)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.numKolodec)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.lblKmin)
        Me.GroupBox2.Controls.Add(Me.lblKmax)
        Me.GroupBox2.Controls.Add(Me.numChel)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(641, 194)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Часовой график"
        '
        'lblSummLitr
        '
        Me.lblSummLitr.AutoSize = True
        Me.lblSummLitr.Location = New System.Drawing.Point(296, 29)
        Me.lblSummLitr.Name = "lblSummLitr"
        Me.lblSummLitr.Size = New System.Drawing.Size(65, 13)
        Me.lblSummLitr.TabIndex = 52
        Me.lblSummLitr.Text = "К час. min ="
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(220, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(0, 13)
        Me.Label27.TabIndex = 51
        '
        'numKolodec
        '
        Me.numKolodec.Location = New System.Drawing.Point(157, 35)
        Me.numKolodec.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numKolodec.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numKolodec.Name = "numKolodec"
        Me.numKolodec.Size = New System.Drawing.Size(57, 20)
        Me.numKolodec.TabIndex = 50
        Me.numKolodec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numKolodec.Value = New Decimal(New Integer() {190, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 37)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(154, 13)
        Me.Label25.TabIndex = 49
        Me.Label25.Text = "Кол-во водоразборных точек"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.numBmax)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.numBmin)
        Me.GroupBox6.Location = New System.Drawing.Point(9, 133)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(388, 54)
        Me.GroupBox6.TabIndex = 48
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Коэффициент суточной неравномерности"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(107, 13)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Бета max_________"
        '
        'numBmax
        '
        Me.numBmax.DecimalPlaces = 3
        Me.numBmax.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numBmax.Location = New System.Drawing.Point(127, 14)
        Me.numBmax.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numBmax.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numBmax.Name = "numBmax"
        Me.numBmax.Size = New System.Drawing.Size(57, 20)
        Me.numBmax.TabIndex = 4
        Me.numBmax.Value = New Decimal(New Integer() {12, 0, 0, 65536})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(190, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Бета min_________"
        '
        'numBmin
        '
        Me.numBmin.DecimalPlaces = 3
        Me.numBmin.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numBmin.Location = New System.Drawing.Point(311, 14)
        Me.numBmin.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numBmin.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numBmin.Name = "numBmin"
        Me.numBmin.Size = New System.Drawing.Size(57, 20)
        Me.numBmin.TabIndex = 2
        Me.numBmin.Value = New Decimal(New Integer() {8, 0, 0, 65536})
        '
        'lblKmin
        '
        Me.lblKmin.AutoSize = True
        Me.lblKmin.Location = New System.Drawing.Point(228, 66)
        Me.lblKmin.Name = "lblKmin"
        Me.lblKmin.Size = New System.Drawing.Size(65, 13)
        Me.lblKmin.TabIndex = 33
        Me.lblKmin.Text = "К час. min ="
        '
        'lblKmax
        '
        Me.lblKmax.AutoSize = True
        Me.lblKmax.Location = New System.Drawing.Point(80, 66)
        Me.lblKmax.Name = "lblKmax"
        Me.lblKmax.Size = New System.Drawing.Size(68, 13)
        Me.lblKmax.TabIndex = 32
        Me.lblKmax.Text = "К час. max ="
        '
        'numChel
        '
        Me.numChel.DecimalPlaces = 3
        Me.numChel.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numChel.Location = New System.Drawing.Point(157, 14)
        Me.numChel.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numChel.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.numChel.Name = "numChel"
        Me.numChel.Size = New System.Drawing.Size(57, 20)
        Me.numChel.TabIndex = 31
        Me.numChel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numChel.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(154, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "К час. min   ="
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Численность, тыс. чел."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "К час. max   ="
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.numAmax)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.numAmin)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 88)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(388, 39)
        Me.GroupBox5.TabIndex = 27
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Коэффициент, учитывающий степень благоустройства зданий"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Альфа max_________"
        '
        'numAmax
        '
        Me.numAmax.DecimalPlaces = 3
        Me.numAmax.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numAmax.Location = New System.Drawing.Point(127, 14)
        Me.numAmax.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numAmax.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAmax.Name = "numAmax"
        Me.numAmax.Size = New System.Drawing.Size(57, 20)
        Me.numAmax.TabIndex = 4
        Me.numAmax.Value = New Decimal(New Integer() {13, 0, 0, 65536})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(190, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Альфа min_________"
        '
        'numAmin
        '
        Me.numAmin.DecimalPlaces = 3
        Me.numAmin.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numAmin.Location = New System.Drawing.Point(311, 14)
        Me.numAmin.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAmin.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numAmin.Name = "numAmin"
        Me.numAmin.Size = New System.Drawing.Size(57, 20)
        Me.numAmin.TabIndex = 2
        Me.numAmin.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox7, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(656, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 450.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(694, 1094)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.grdRaschyot)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(3, 533)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(688, 558)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Расчет района"
        '
        'grdRaschyot
        '
        Me.grdRaschyot.AllowUserToAddRows = False
        Me.grdRaschyot.AllowUserToDeleteRows = False
        Me.grdRaschyot.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdRaschyot.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdRaschyot.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdRaschyot.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdRaschyot.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column15, Me.Column16, Me.Column17, Me.Column18})
        Me.grdRaschyot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRaschyot.Location = New System.Drawing.Point(3, 16)
        Me.grdRaschyot.Name = "grdRaschyot"
        Me.grdRaschyot.ReadOnly = True
        Me.grdRaschyot.RowHeadersWidth = 25
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grdRaschyot.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdRaschyot.Size = New System.Drawing.Size(682, 539)
        Me.grdRaschyot.TabIndex = 0
        '
        'Column15
        '
        Me.Column15.HeaderText = "Часы суток"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        '
        'Column16
        '
        Me.Column16.HeaderText = "Рассчетное водопотребление по часам суток, м3/час"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        '
        'Column17
        '
        Me.Column17.HeaderText = "Рассчетное водопотребление по часам суток, л/с"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        '
        'Column18
        '
        Me.Column18.HeaderText = "Рассчетное водопотребление по каждой колонке л/сек"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.grdBeta)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(688, 74)
        Me.GroupBox4.TabIndex = 26
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Значение коэффициента бэта при количестве жителей в населённом пункте, тыс. чел. ("& _ 
            "до)"
        '
        'grdBeta
        '
        Me.grdBeta.AllowUserToAddRows = False
        Me.grdBeta.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grdBeta.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdBeta.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdBeta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdBeta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn13, Me.Column12})
        Me.grdBeta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdBeta.Location = New System.Drawing.Point(3, 16)
        Me.grdBeta.Name = "grdBeta"
        Me.grdBeta.ReadOnly = True
        Me.grdBeta.RowHeadersWidth = 25
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grdBeta.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grdBeta.Size = New System.Drawing.Size(682, 55)
        Me.grdBeta.TabIndex = 0
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Коэффициент бэта"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "1"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "1,5"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "2,5"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "4"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "6"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "10"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "20"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "50"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "100"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "300"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column12
        '
        Me.Column12.HeaderText = "1000 и более"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.grdK)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 83)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(688, 444)
        Me.GroupBox3.TabIndex = 34
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Расходы по населённым пунктам при коэффициенте часовой неравномерности водопотреб" & _
            "ления"
        '
        'grdK
        '
        Me.grdK.AllowUserToAddRows = False
        Me.grdK.AllowUserToDeleteRows = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grdK.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdK.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdK.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdK.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.Column13})
        Me.grdK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdK.Location = New System.Drawing.Point(3, 16)
        Me.grdK.Name = "grdK"
        Me.grdK.RowHeadersWidth = 25
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grdK.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.grdK.Size = New System.Drawing.Size(682, 425)
        Me.grdK.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Часы суток"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "1,2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "1,25"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "1,3"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "1,35"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "1,4"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "1,45"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "1,5"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "1,7"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "1,8"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "1,9"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "2"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column13
        '
        Me.Column13.HeaderText = "2,5"
        Me.Column13.Name = "Column13"
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.prMain)
        Me.GroupBox1.Controls.Add(Me.txtExport)
        Me.GroupBox1.Controls.Add(Me.grpAfter)
        Me.GroupBox1.Controls.Add(Me.grpNow)
        Me.GroupBox1.Controls.Add(Me.BindingNavigator1)
        Me.GroupBox1.Controls.Add(Me.grdVoda)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1353, 321)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Таблица водопотребления"
        '
        'prMain
        '
        Me.prMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prMain.Location = New System.Drawing.Point(863, 16)
        Me.prMain.Name = "prMain"
        Me.prMain.Size = New System.Drawing.Size(487, 25)
        Me.prMain.TabIndex = 7
        Me.prMain.Visible = False
        '
        'txtExport
        '
        Me.txtExport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExport.Location = New System.Drawing.Point(6, 192)
        Me.txtExport.Multiline = True
        Me.txtExport.Name = "txtExport"
        Me.txtExport.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtExport.Size = New System.Drawing.Size(1118, 108)
        Me.txtExport.TabIndex = 6
        Me.txtExport.Visible = False
        '
        'grpAfter
        '
        Me.grpAfter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpAfter.Controls.Add(Me.lblQminChasA)
        Me.grpAfter.Controls.Add(Me.lblQmaxChasA)
        Me.grpAfter.Controls.Add(Me.lblQsrChasA)
        Me.grpAfter.Controls.Add(Me.lblQmaxSA)
        Me.grpAfter.Controls.Add(Me.lblQSumA)
        Me.grpAfter.Controls.Add(Me.Label30)
        Me.grpAfter.Controls.Add(Me.Label31)
        Me.grpAfter.Controls.Add(Me.Label32)
        Me.grpAfter.Controls.Add(Me.Label33)
        Me.grpAfter.Controls.Add(Me.Label34)
        Me.grpAfter.Location = New System.Drawing.Point(1130, 172)
        Me.grpAfter.Name = "grpAfter"
        Me.grpAfter.Size = New System.Drawing.Size(220, 122)
        Me.grpAfter.TabIndex = 3
        Me.grpAfter.TabStop = False
        Me.grpAfter.Text = "GroupBox7"
        '
        'lblQminChasA
        '
        Me.lblQminChasA.AutoSize = True
        Me.lblQminChasA.Location = New System.Drawing.Point(163, 100)
        Me.lblQminChasA.Name = "lblQminChasA"
        Me.lblQminChasA.Size = New System.Drawing.Size(13, 13)
        Me.lblQminChasA.TabIndex = 9
        Me.lblQminChasA.Text = "1"
        '
        'lblQmaxChasA
        '
        Me.lblQmaxChasA.AutoSize = True
        Me.lblQmaxChasA.Location = New System.Drawing.Point(163, 80)
        Me.lblQmaxChasA.Name = "lblQmaxChasA"
        Me.lblQmaxChasA.Size = New System.Drawing.Size(13, 13)
        Me.lblQmaxChasA.TabIndex = 8
        Me.lblQmaxChasA.Text = "1"
        '
        'lblQsrChasA
        '
        Me.lblQsrChasA.AutoSize = True
        Me.lblQsrChasA.Location = New System.Drawing.Point(163, 60)
        Me.lblQsrChasA.Name = "lblQsrChasA"
        Me.lblQsrChasA.Size = New System.Drawing.Size(13, 13)
        Me.lblQsrChasA.TabIndex = 7
        Me.lblQsrChasA.Text = "1"
        '
        'lblQmaxSA
        '
        Me.lblQmaxSA.AutoSize = True
        Me.lblQmaxSA.Location = New System.Drawing.Point(163, 40)
        Me.lblQmaxSA.Name = "lblQmaxSA"
        Me.lblQmaxSA.Size = New System.Drawing.Size(13, 13)
        Me.lblQmaxSA.TabIndex = 6
        Me.lblQmaxSA.Text = "1"
        '
        'lblQSumA
        '
        Me.lblQSumA.AutoSize = True
        Me.lblQSumA.Location = New System.Drawing.Point(163, 20)
        Me.lblQSumA.Name = "lblQSumA"
        Me.lblQSumA.Size = New System.Drawing.Size(13, 13)
        Me.lblQSumA.TabIndex = 5
        Me.lblQSumA.Text = "1"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 100)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(165, 13)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "Q min. час, м3/час___________"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 80)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(162, 13)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Q max. час, м3/час__________"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 60)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(161, 13)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "Q ср. час, м3/час___________"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(160, 13)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "Q сут. max, м3/сут__________"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(158, 13)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Суммарный расход, м3/сут__"
        '
        'grpNow
        '
        Me.grpNow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpNow.Controls.Add(Me.lblQminChas)
        Me.grpNow.Controls.Add(Me.lblQmaxChas)
        Me.grpNow.Controls.Add(Me.lblQsrChas)
        Me.grpNow.Controls.Add(Me.lblQmaxSNow)
        Me.grpNow.Controls.Add(Me.lblQSumNow)
        Me.grpNow.Controls.Add(Me.Label24)
        Me.grpNow.Controls.Add(Me.Label23)
        Me.grpNow.Controls.Add(Me.Label22)
        Me.grpNow.Controls.Add(Me.Label21)
        Me.grpNow.Controls.Add(Me.Label20)
        Me.grpNow.Location = New System.Drawing.Point(1130, 44)
        Me.grpNow.Name = "grpNow"
        Me.grpNow.Size = New System.Drawing.Size(220, 122)
        Me.grpNow.TabIndex = 2
        Me.grpNow.TabStop = False
        Me.grpNow.Text = "GroupBox7"
        '
        'lblQminChas
        '
        Me.lblQminChas.AutoSize = True
        Me.lblQminChas.Location = New System.Drawing.Point(163, 100)
        Me.lblQminChas.Name = "lblQminChas"
        Me.lblQminChas.Size = New System.Drawing.Size(13, 13)
        Me.lblQminChas.TabIndex = 9
        Me.lblQminChas.Text = "1"
        '
        'lblQmaxChas
        '
        Me.lblQmaxChas.AutoSize = True
        Me.lblQmaxChas.Location = New System.Drawing.Point(163, 80)
        Me.lblQmaxChas.Name = "lblQmaxChas"
        Me.lblQmaxChas.Size = New System.Drawing.Size(13, 13)
        Me.lblQmaxChas.TabIndex = 8
        Me.lblQmaxChas.Text = "1"
        '
        'lblQsrChas
        '
        Me.lblQsrChas.AutoSize = True
        Me.lblQsrChas.Location = New System.Drawing.Point(163, 60)
        Me.lblQsrChas.Name = "lblQsrChas"
        Me.lblQsrChas.Size = New System.Drawing.Size(13, 13)
        Me.lblQsrChas.TabIndex = 7
        Me.lblQsrChas.Text = "1"
        '
        'lblQmaxSNow
        '
        Me.lblQmaxSNow.AutoSize = True
        Me.lblQmaxSNow.Location = New System.Drawing.Point(163, 40)
        Me.lblQmaxSNow.Name = "lblQmaxSNow"
        Me.lblQmaxSNow.Size = New System.Drawing.Size(13, 13)
        Me.lblQmaxSNow.TabIndex = 6
        Me.lblQmaxSNow.Text = "1"
        '
        'lblQSumNow
        '
        Me.lblQSumNow.AutoSize = True
        Me.lblQSumNow.Location = New System.Drawing.Point(163, 20)
        Me.lblQSumNow.Name = "lblQSumNow"
        Me.lblQSumNow.Size = New System.Drawing.Size(13, 13)
        Me.lblQSumNow.TabIndex = 5
        Me.lblQSumNow.Text = "1"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 100)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(165, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Q min. час, м3/час___________"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(162, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Q max. час, м3/час__________"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 60)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(161, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Q ср. час, м3/час___________"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(160, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Q сут. max, м3/сут__________"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(158, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Суммарный расход, м3/сут__"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsEdit, Me.ToolStripLabel1, Me.tsGod, Me.ToolStripSeparator2, Me.ToolStripLabel2, Me.tsNaimen, Me.ToolStripSeparator3})
        Me.BindingNavigator1.Location = New System.Drawing.Point(3, 16)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(1347, 25)
        Me.BindingNavigator1.TabIndex = 1
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'tsEdit
        '
        Me.tsEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsEdit.Image = CType(resources.GetObject("tsEdit.Image"), System.Drawing.Image)
        Me.tsEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsEdit.Name = "tsEdit"
        Me.tsEdit.Size = New System.Drawing.Size(23, 22)
        Me.tsEdit.Text = "Настройка"
        Me.tsEdit.ToolTipText = "Изменение значений по умолчанию"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripLabel1.Text = "Рассчётный год"
        '
        'tsGod
        '
        Me.tsGod.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.tsGod.Name = "tsGod"
        Me.tsGod.Size = New System.Drawing.Size(50, 25)
        Me.tsGod.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(137, 22)
        Me.ToolStripLabel2.Text = "Наименование объекта"
        '
        'tsNaimen
        '
        Me.tsNaimen.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.tsNaimen.Name = "tsNaimen"
        Me.tsNaimen.Size = New System.Drawing.Size(500, 25)
        Me.tsNaimen.Text = "Объект"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'grdVoda
        '
        Me.grdVoda.AllowUserToAddRows = False
        Me.grdVoda.AllowUserToDeleteRows = False
        Me.grdVoda.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdVoda.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.grdVoda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdVoda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column14})
        Me.grdVoda.Location = New System.Drawing.Point(3, 44)
        Me.grdVoda.Name = "grdVoda"
        Me.grdVoda.RowHeadersWidth = 25
        Me.grdVoda.Size = New System.Drawing.Size(1121, 277)
        Me.grdVoda.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "Наименование"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column2.Frozen = True
        Me.Column2.HeaderText = "Темп роста населения"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Format = "N1"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column3.Frozen = True
        Me.Column3.HeaderText = "Норма водопотребления на 1 жителя, литр/сутки"
        Me.Column3.Name = "Column3"
        '
        'Column4
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column4.Frozen = True
        Me.Column4.HeaderText = "Соотношение"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column5.Frozen = True
        Me.Column5.HeaderText = "Количество потребителей"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.Format = "N2"
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column6.Frozen = True
        Me.Column6.HeaderText = "м3/сут"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.NullValue = Nothing
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column7.Frozen = True
        Me.Column7.HeaderText = "Соотношение"
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.Format = "N0"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column8.Frozen = True
        Me.Column8.HeaderText = "Количество потребителей"
        Me.Column8.Name = "Column8"
        '
        'Column9
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Format = "N2"
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column9.Frozen = True
        Me.Column9.HeaderText = "м3/сут"
        Me.Column9.Name = "Column9"
        '
        'Column10
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.Format = "N2"
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle18
        Me.Column10.Frozen = True
        Me.Column10.HeaderText = "Кч max"
        Me.Column10.Name = "Column10"
        '
        'Column11
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle19
        Me.Column11.Frozen = True
        Me.Column11.HeaderText = "Кч min"
        Me.Column11.Name = "Column11"
        '
        'Column14
        '
        Me.Column14.FalseValue = "False"
        Me.Column14.Frozen = True
        Me.Column14.HeaderText = "Сумма потерь"
        Me.Column14.IndeterminateValue = "False"
        Me.Column14.Name = "Column14"
        Me.Column14.TrueValue = "True"
        '
        'F_NVK_Nagruzki
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 561)
        Me.Controls.Add(Me.pnlMain)
        Me.Name = "F_NVK_Nagruzki"
        Me.Text = "Нагрузки НВК"
        Me.pnlMain.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.chrtGraf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numKolodec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.numBmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numChel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.numAmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAmin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.grdRaschyot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.grdBeta.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullColumnSelect
        CType(Me.grdBeta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.grdK.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullColumnSelect
        CType(Me.grdK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpAfter.ResumeLayout(False)
        Me.grpAfter.PerformLayout()
        Me.grpNow.ResumeLayout(False)
        Me.grpNow.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.grdVoda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
