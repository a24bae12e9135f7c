Namespace SpecPomosch
Partial Class F_KNS
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_KNS))
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabGrafik = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.pnlGraf = New System.Windows.Forms.Panel()
        Me.chrtGraf = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.grdTime = New System.Windows.Forms.DataGridView()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.pnlGrafik = New System.Windows.Forms.Panel()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.grdSave = New System.Windows.Forms.DataGridView()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.grdRaschet = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.grdNeravnomern = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNasos = New System.Windows.Forms.TextBox()
        Me.numQDop = New System.Windows.Forms.NumericUpDown()
        Me.txtNasosCount = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numMash = New System.Windows.Forms.NumericUpDown()
        Me.lblNasosMin = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.numPloshEmk = New System.Windows.Forms.NumericUpDown()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.num1on = New System.Windows.Forms.NumericUpDown()
        Me.num2off = New System.Windows.Forms.NumericUpDown()
        Me.num2on = New System.Windows.Forms.NumericUpDown()
        Me.num1off = New System.Windows.Forms.NumericUpDown()
        Me.lbl1off = New System.Windows.Forms.Label()
        Me.num3on = New System.Windows.Forms.NumericUpDown()
        Me.lbl2off = New System.Windows.Forms.Label()
        Me.numAvr = New System.Windows.Forms.NumericUpDown()
        Me.lbl1on = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl2on = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl3on = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblAvr = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.grdNapor = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblKmax = New System.Windows.Forms.Label()
        Me.lblKmin = New System.Windows.Forms.Label()
        Me.lblRashSut = New System.Windows.Forms.Label()
        Me.lblCasMax = New System.Windows.Forms.Label()
        Me.lblChas = New System.Windows.Forms.Label()
        Me.lblCasMin = New System.Windows.Forms.Label()
        Me.lblSecMax = New System.Windows.Forms.Label()
        Me.lblSecSr = New System.Windows.Forms.Label()
        Me.lblSecMin = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grdRashK = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.numDop = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.numNorma = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.numPlotnost = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.numDvor = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.numPerspektiva = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.numAbonent = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.numRashod = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.numStokAbonent = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnRenameVar = New System.Windows.Forms.Button()
        Me.btnDeleteVar = New System.Windows.Forms.Button()
        Me.btnAddVar = New System.Windows.Forms.Button()
        Me.cmbVar = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tabGrafik.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.pnlGraf.SuspendLayout()
        CType(Me.chrtGraf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.grdTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.grdSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.grdRaschet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.grdNeravnomern, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.numQDop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPloshEmk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.num1on, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num2off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num2on, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num1off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num3on, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAvr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.grdNapor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdRashK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.numDop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.numNorma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.numPlotnost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.numDvor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.numPerspektiva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.numAbonent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.numRashod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.numStokAbonent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 650.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabGrafik, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1193, 561)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'tabGrafik
        '
        Me.tabGrafik.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.tabGrafik.Controls.Add(Me.TabPage3)
        Me.tabGrafik.Controls.Add(Me.TabPage1)
        Me.tabGrafik.Controls.Add(Me.TabPage2)
        Me.tabGrafik.Controls.Add(Me.TabPage4)
        Me.tabGrafik.Controls.Add(Me.TabPage5)
        Me.tabGrafik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabGrafik.Location = New System.Drawing.Point(653, 3)
        Me.tabGrafik.Multiline = True
        Me.tabGrafik.Name = "tabGrafik"
        Me.tabGrafik.SelectedIndex = 0
        Me.tabGrafik.Size = New System.Drawing.Size(537, 555)
        Me.tabGrafik.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.pnlGraf)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(529, 529)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Наполнение"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'pnlGraf
        '
        Me.pnlGraf.AutoScroll = True
        Me.pnlGraf.Controls.Add(Me.chrtGraf)
        Me.pnlGraf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGraf.Location = New System.Drawing.Point(3, 3)
        Me.pnlGraf.Name = "pnlGraf"
        Me.pnlGraf.Size = New System.Drawing.Size(523, 523)
        Me.pnlGraf.TabIndex = 0
        '
        'chrtGraf
        '
        ChartArea1.AxisX.Title = "Время, ч"
        ChartArea1.AxisX.TitleForeColor = System.Drawing.Color.Maroon
        ChartArea1.AxisX2.TitleForeColor = System.Drawing.Color.Maroon
        ChartArea1.AxisY.Title = "Наполнение, м3"
        ChartArea1.AxisY.TitleForeColor = System.Drawing.Color.Maroon
        ChartArea1.AxisY2.TitleForeColor = System.Drawing.Color.Maroon
        ChartArea1.Name = "ChartArea1"
        Me.chrtGraf.ChartAreas.Add(ChartArea1)
        Me.chrtGraf.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Legend1.TextWrapThreshold = 0
        Legend1.Title = "Легенда"
        Me.chrtGraf.Legends.Add(Legend1)
        Me.chrtGraf.Location = New System.Drawing.Point(0, 0)
        Me.chrtGraf.Margin = New System.Windows.Forms.Padding(0)
        Me.chrtGraf.Name = "chrtGraf"
        Me.chrtGraf.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series1.BorderWidth = 5
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Series1.Legend = "Legend1"
        Series1.MarkerSize = 4
        Series1.Name = "Наполнение"
        Series2.ChartArea = "ChartArea1"
        Series2.Color = System.Drawing.Color.Blue
        Series2.Legend = "Legend1"
        Series2.MarkerSize = 4
        Series2.Name = "Насос I"
        Series2.YValuesPerPoint = 2
        Series4.ChartArea = "ChartArea1"
        Series4.Color = System.Drawing.Color.Lime
        Series4.Legend = "Legend1"
        Series4.MarkerSize = 4
        Series4.Name = "Насос II"
        Series5.ChartArea = "ChartArea1"
        Series5.Color = System.Drawing.Color.Fuchsia
        Series5.Legend = "Legend1"
        Series5.MarkerSize = 4
        Series5.Name = "Насос III"
        Series7.ChartArea = "ChartArea1"
        Series7.Color = System.Drawing.Color.Red
        Series7.Legend = "Legend1"
        Series7.MarkerSize = 4
        Series7.Name = "Авария"
        Series8.BorderWidth = 5
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series8.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Series8.Legend = "Legend1"
        Series8.MarkerSize = 4
        Series8.Name = "Поступление"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Color = System.Drawing.Color.Red
        Series9.Legend = "Legend1"
        Series9.Name = "Аварийный объем"
        Series10.ChartArea = "ChartArea1"
        Series10.Color = System.Drawing.Color.White
        Series10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Series10.Legend = "Legend1"
        Series10.Name = "Data"
        Me.chrtGraf.Series.Add(Series1)
        Me.chrtGraf.Series.Add(Series2)
        Me.chrtGraf.Series.Add(Series4)
        Me.chrtGraf.Series.Add(Series5)
        Me.chrtGraf.Series.Add(Series7)
        Me.chrtGraf.Series.Add(Series8)
        Me.chrtGraf.Series.Add(Series9)
        Me.chrtGraf.Series.Add(Series10)
        Me.chrtGraf.Size = New System.Drawing.Size(523, 523)
        Me.chrtGraf.TabIndex = 0
        Me.chrtGraf.Text = "Chart1"
        Title1.Name = "Title"
        Title1.Text = "Наполнение приемного резервуара"
        Me.chrtGraf.Titles.Add(Title1)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.grdTime)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(529, 529)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Таблица"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'grdTime
        '
        Me.grdTime.AllowUserToAddRows = False
        Me.grdTime.AllowUserToDeleteRows = False
        Me.grdTime.BackgroundColor = System.Drawing.Color.White
        Me.grdTime.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTime.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column24, Me.Column25})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdTime.DefaultCellStyle = DataGridViewCellStyle22
        Me.grdTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTime.GridColor = System.Drawing.Color.Navy
        Me.grdTime.Location = New System.Drawing.Point(3, 3)
        Me.grdTime.Name = "grdTime"
        Me.grdTime.ReadOnly = True
        Me.grdTime.RowHeadersWidth = 75
        Me.grdTime.Size = New System.Drawing.Size(523, 523)
        Me.grdTime.TabIndex = 2
        '
        'Column19
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle23
        Me.Column19.HeaderText = "Время"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        '
        'Column20
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.Format = "###0.00000м3/мин"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.Column20.DefaultCellStyle = DataGridViewCellStyle24
        Me.Column20.HeaderText = "Поступление"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        '
        'Column21
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.Format = "###0.00000м3"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.Column21.DefaultCellStyle = DataGridViewCellStyle25
        Me.Column21.HeaderText = "Наполнение"
        Me.Column21.Name = "Column21"
        Me.Column21.ReadOnly = True
        '
        'Column22
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.NullValue = Nothing
        Me.Column22.DefaultCellStyle = DataGridViewCellStyle26
        Me.Column22.HeaderText = "1 насос"
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        Me.Column22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column23
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.NullValue = Nothing
        Me.Column23.DefaultCellStyle = DataGridViewCellStyle27
        Me.Column23.HeaderText = "2 насос"
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        Me.Column23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column24
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.NullValue = Nothing
        Me.Column24.DefaultCellStyle = DataGridViewCellStyle28
        Me.Column24.HeaderText = "3 насос"
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        Me.Column24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column25
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column25.DefaultCellStyle = DataGridViewCellStyle29
        Me.Column25.HeaderText = "Авария"
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        Me.Column25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.pnlGrafik)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(529, 529)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "График"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'pnlGrafik
        '
        Me.pnlGrafik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGrafik.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlGrafik.Location = New System.Drawing.Point(3, 3)
        Me.pnlGrafik.Name = "pnlGrafik"
        Me.pnlGrafik.Size = New System.Drawing.Size(7200, 506)
        Me.pnlGrafik.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.grdSave)
        Me.TabPage4.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(529, 529)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'grdSave
        '
        Me.grdSave.AllowUserToAddRows = False
        Me.grdSave.AllowUserToDeleteRows = False
        Me.grdSave.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSave.Location = New System.Drawing.Point(0, 0)
        Me.grdSave.Name = "grdSave"
        Me.grdSave.ReadOnly = True
        Me.grdSave.Size = New System.Drawing.Size(529, 529)
        Me.grdSave.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grdRaschet)
        Me.TabPage5.Location = New System.Drawing.Point(4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(529, 529)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Ручной режим"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'grdRaschet
        '
        Me.grdRaschet.AllowUserToAddRows = False
        Me.grdRaschet.AllowUserToDeleteRows = False
        Me.grdRaschet.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdRaschet.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.grdRaschet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdRaschet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn21, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column26})
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = Nothing
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdRaschet.DefaultCellStyle = DataGridViewCellStyle31
        Me.grdRaschet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRaschet.GridColor = System.Drawing.Color.Navy
        Me.grdRaschet.Location = New System.Drawing.Point(0, 0)
        Me.grdRaschet.Name = "grdRaschet"
        Me.grdRaschet.RowHeadersWidth = 70
        Me.grdRaschet.Size = New System.Drawing.Size(529, 529)
        Me.grdRaschet.TabIndex = 2
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle32.Format = "N2"
        DataGridViewCellStyle32.NullValue = Nothing
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn21.HeaderText = "К"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 50
        '
        'Column13
        '
        DataGridViewCellStyle33.Format = "N5"
        DataGridViewCellStyle33.NullValue = Nothing
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle33
        Me.Column13.HeaderText = "Поступление, м3/час"
        Me.Column13.Name = "Column13"
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column13.Width = 85
        '
        'Column14
        '
        DataGridViewCellStyle34.Format = "N5"
        DataGridViewCellStyle34.NullValue = Nothing
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle34
        Me.Column14.HeaderText = "Поступление, л/сек"
        Me.Column14.Name = "Column14"
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column14.Width = 85
        '
        'Column15
        '
        Me.Column15.HeaderText = "Количество насосов в работе"
        Me.Column15.Name = "Column15"
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column15.Width = 85
        '
        'Column16
        '
        Me.Column16.HeaderText = "Время работы насоса, мин"
        Me.Column16.Name = "Column16"
        Me.Column16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column16.Width = 85
        '
        'Column17
        '
        Me.Column17.HeaderText = "Остаток в приемнике"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        Me.Column17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column17.Width = 85
        '
        'Column18
        '
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Gray
        Me.Column18.DefaultCellStyle = DataGridViewCellStyle35
        Me.Column18.HeaderText = "Возможно надо, мин"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        Me.Column18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column18.Width = 85
        '
        'Column26
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column26.DefaultCellStyle = DataGridViewCellStyle36
        Me.Column26.HeaderText = "Примечание"
        Me.Column26.Name = "Column26"
        Me.Column26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.GroupBox10)
        Me.Panel1.Controls.Add(Me.GroupBox14)
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(644, 555)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.grdNeravnomern)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox10.Location = New System.Drawing.Point(0, 1399)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(627, 570)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Часовая неравномерность"
        '
        'grdNeravnomern
        '
        Me.grdNeravnomern.AllowUserToAddRows = False
        Me.grdNeravnomern.AllowUserToDeleteRows = False
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdNeravnomern.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle37
        Me.grdNeravnomern.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdNeravnomern.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdNeravnomern.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.grdNeravnomern.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdNeravnomern.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.Column10, Me.Column11, Me.Column12})
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle39.Format = "N2"
        DataGridViewCellStyle39.NullValue = Nothing
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdNeravnomern.DefaultCellStyle = DataGridViewCellStyle39
        Me.grdNeravnomern.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdNeravnomern.GridColor = System.Drawing.Color.Navy
        Me.grdNeravnomern.Location = New System.Drawing.Point(3, 16)
        Me.grdNeravnomern.Name = "grdNeravnomern"
        Me.grdNeravnomern.ReadOnly = True
        Me.grdNeravnomern.RowHeadersWidth = 70
        Me.grdNeravnomern.Size = New System.Drawing.Size(621, 551)
        Me.grdNeravnomern.TabIndex = 1
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle40.Format = "N2"
        DataGridViewCellStyle40.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn10.HeaderText = "1.2"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "1,25"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "1.3"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "1.35"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "1.4"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "1.45"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "1.5"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "1.7"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "1.8"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column10
        '
        Me.Column10.HeaderText = "1.9"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column11
        '
        Me.Column11.HeaderText = "2"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column12
        '
        Me.Column12.HeaderText = "2.5"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        ' Set after the columns' sort modes: Mono checks them at once, not at EndInit.
        Me.grdNeravnomern.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullColumnSelect
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox14.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox14.Location = New System.Drawing.Point(0, 1209)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(627, 190)
        Me.GroupBox14.TabIndex = 4
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Настройки анализа"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Panel4, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel3, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 171.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 171.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 171.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 171.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 171.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 171.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(621, 171)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.txtNasos)
        Me.Panel4.Controls.Add(Me.numQDop)
        Me.Panel4.Controls.Add(Me.txtNasosCount)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.numMash)
        Me.Panel4.Controls.Add(Me.lblNasosMin)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.numPloshEmk)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(313, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(305, 165)
        Me.Panel4.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(253, 114)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 13)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "м3/ч"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(163, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Подача одного насоса, м3/час"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 114)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(133, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Доп. постоянный приток"
        '
        'txtNasos
        '
        Me.txtNasos.Location = New System.Drawing.Point(172, 7)
        Me.txtNasos.Name = "txtNasos"
        Me.txtNasos.ReadOnly = True
        Me.txtNasos.Size = New System.Drawing.Size(75, 20)
        Me.txtNasos.TabIndex = 8
        Me.txtNasos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numQDop
        '
        Me.numQDop.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numQDop.Location = New System.Drawing.Point(172, 112)
        Me.numQDop.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numQDop.Name = "numQDop"
        Me.numQDop.Size = New System.Drawing.Size(75, 20)
        Me.numQDop.TabIndex = 30
        Me.numQDop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNasosCount
        '
        Me.txtNasosCount.Location = New System.Drawing.Point(172, 33)
        Me.txtNasosCount.Name = "txtNasosCount"
        Me.txtNasosCount.ReadOnly = True
        Me.txtNasosCount.Size = New System.Drawing.Size(75, 20)
        Me.txtNasosCount.TabIndex = 9
        Me.txtNasosCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(121, 13)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "Поступление масштаб"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Количество насосов, шт"
        '
        'numMash
        '
        Me.numMash.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numMash.Location = New System.Drawing.Point(172, 86)
        Me.numMash.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numMash.Name = "numMash"
        Me.numMash.Size = New System.Drawing.Size(75, 20)
        Me.numMash.TabIndex = 28
        Me.numMash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numMash.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblNasosMin
        '
        Me.lblNasosMin.AutoSize = True
        Me.lblNasosMin.Location = New System.Drawing.Point(253, 10)
        Me.lblNasosMin.Name = "lblNasosMin"
        Me.lblNasosMin.Size = New System.Drawing.Size(13, 13)
        Me.lblNasosMin.TabIndex = 21
        Me.lblNasosMin.Text = "1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Площадь емкости"
        '
        'numPloshEmk
        '
        Me.numPloshEmk.DecimalPlaces = 3
        Me.numPloshEmk.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numPloshEmk.Location = New System.Drawing.Point(172, 60)
        Me.numPloshEmk.Name = "numPloshEmk"
        Me.numPloshEmk.Size = New System.Drawing.Size(75, 20)
        Me.numPloshEmk.TabIndex = 19
        Me.numPloshEmk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numPloshEmk.Value = New Decimal(New Integer() {75, 0, 0, 65536})
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(172, 138)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Применить"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.num1on)
        Me.Panel3.Controls.Add(Me.num2off)
        Me.Panel3.Controls.Add(Me.num2on)
        Me.Panel3.Controls.Add(Me.num1off)
        Me.Panel3.Controls.Add(Me.lbl1off)
        Me.Panel3.Controls.Add(Me.num3on)
        Me.Panel3.Controls.Add(Me.lbl2off)
        Me.Panel3.Controls.Add(Me.numAvr)
        Me.Panel3.Controls.Add(Me.lbl1on)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.lbl2on)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.lbl3on)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.lblAvr)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(304, 165)
        Me.Panel3.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Аварийный уровень, м"
        '
        'num1on
        '
        Me.num1on.DecimalPlaces = 3
        Me.num1on.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.num1on.Location = New System.Drawing.Point(172, 86)
        Me.num1on.Name = "num1on"
        Me.num1on.Size = New System.Drawing.Size(75, 20)
        Me.num1on.TabIndex = 4
        Me.num1on.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.num1on.Value = New Decimal(New Integer() {11, 0, 0, 65536})
        '
        'num2off
        '
        Me.num2off.DecimalPlaces = 3
        Me.num2off.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.num2off.Location = New System.Drawing.Point(172, 112)
        Me.num2off.Name = "num2off"
        Me.num2off.Size = New System.Drawing.Size(75, 20)
        Me.num2off.TabIndex = 5
        Me.num2off.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.num2off.Value = New Decimal(New Integer() {8, 0, 0, 65536})
        '
        'num2on
        '
        Me.num2on.DecimalPlaces = 3
        Me.num2on.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.num2on.Location = New System.Drawing.Point(172, 60)
        Me.num2on.Name = "num2on"
        Me.num2on.Size = New System.Drawing.Size(75, 20)
        Me.num2on.TabIndex = 3
        Me.num2on.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.num2on.Value = New Decimal(New Integer() {14, 0, 0, 65536})
        '
        'num1off
        '
        Me.num1off.DecimalPlaces = 3
        Me.num1off.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.num1off.Location = New System.Drawing.Point(172, 138)
        Me.num1off.Name = "num1off"
        Me.num1off.Size = New System.Drawing.Size(75, 20)
        Me.num1off.TabIndex = 6
        Me.num1off.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.num1off.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'lbl1off
        '
        Me.lbl1off.AutoSize = True
        Me.lbl1off.Location = New System.Drawing.Point(253, 140)
        Me.lbl1off.Name = "lbl1off"
        Me.lbl1off.Size = New System.Drawing.Size(13, 13)
        Me.lbl1off.TabIndex = 27
        Me.lbl1off.Text = "1"
        '
        'num3on
        '
        Me.num3on.DecimalPlaces = 3
        Me.num3on.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.num3on.Location = New System.Drawing.Point(172, 34)
        Me.num3on.Name = "num3on"
        Me.num3on.Size = New System.Drawing.Size(75, 20)
        Me.num3on.TabIndex = 2
        Me.num3on.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.num3on.Value = New Decimal(New Integer() {17, 0, 0, 65536})
        '
        'lbl2off
        '
        Me.lbl2off.AutoSize = True
        Me.lbl2off.Location = New System.Drawing.Point(253, 114)
        Me.lbl2off.Name = "lbl2off"
        Me.lbl2off.Size = New System.Drawing.Size(13, 13)
        Me.lbl2off.TabIndex = 26
        Me.lbl2off.Text = "1"
        '
        'numAvr
        '
        Me.numAvr.DecimalPlaces = 3
        Me.numAvr.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numAvr.Location = New System.Drawing.Point(172, 8)
        Me.numAvr.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numAvr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAvr.Name = "numAvr"
        Me.numAvr.Size = New System.Drawing.Size(75, 20)
        Me.numAvr.TabIndex = 10
        Me.numAvr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numAvr.Value = New Decimal(New Integer() {27, 0, 0, 65536})
        '
        'lbl1on
        '
        Me.lbl1on.AutoSize = True
        Me.lbl1on.Location = New System.Drawing.Point(253, 88)
        Me.lbl1on.Name = "lbl1on"
        Me.lbl1on.Size = New System.Drawing.Size(13, 13)
        Me.lbl1on.TabIndex = 25
        Me.lbl1on.Text = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Включение III-го насоса, м"
        '
        'lbl2on
        '
        Me.lbl2on.AutoSize = True
        Me.lbl2on.Location = New System.Drawing.Point(253, 62)
        Me.lbl2on.Name = "lbl2on"
        Me.lbl2on.Size = New System.Drawing.Size(13, 13)
        Me.lbl2on.TabIndex = 24
        Me.lbl2on.Text = "1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 13)
        Me.Label7.TabIndex = MAX_RECENT_FILES
        Me.Label7.Text = "Включение II-го насоса, м"
        '
        'lbl3on
        '
        Me.lbl3on.AutoSize = True
        Me.lbl3on.Location = New System.Drawing.Point(253, 36)
        Me.lbl3on.Name = "lbl3on"
        Me.lbl3on.Size = New System.Drawing.Size(13, 13)
        Me.lbl3on.TabIndex = 23
        Me.lbl3on.Text = "1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Включение I-го насоса, м"
        '
        'lblAvr
        '
        Me.lblAvr.AutoSize = True
        Me.lblAvr.Location = New System.Drawing.Point(253, 10)
        Me.lblAvr.Name = "lblAvr"
        Me.lblAvr.Size = New System.Drawing.Size(13, 13)
        Me.lblAvr.TabIndex = 22
        Me.lblAvr.Text = "1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 114)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Отключение II-го насоса, м "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 140)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(138, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Минимальный уровень, м"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.grdNapor)
        Me.GroupBox9.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(0, 709)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(627, 500)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Расчётные показатели"
        '
        'grdNapor
        '
        Me.grdNapor.AllowUserToAddRows = False
        Me.grdNapor.AllowUserToDeleteRows = False
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdNapor.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle41
        Me.grdNapor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdNapor.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdNapor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle42
        Me.grdNapor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdNapor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20})
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdNapor.DefaultCellStyle = DataGridViewCellStyle43
        Me.grdNapor.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdNapor.GridColor = System.Drawing.Color.Navy
        Me.grdNapor.Location = New System.Drawing.Point(3, 143)
        Me.grdNapor.Name = "grdNapor"
        Me.grdNapor.RowHeadersWidth = 325
        Me.grdNapor.Size = New System.Drawing.Size(621, 354)
        Me.grdNapor.TabIndex = 2
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle44.Format = "N3"
        DataGridViewCellStyle44.NullValue = Nothing
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn19.HeaderText = "Расчётные данные"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle45.Format = "N3"
        DataGridViewCellStyle45.NullValue = Nothing
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn20.HeaderText = "Пользовательские данные"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.lblKmax, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblKmin, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblRashSut, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblCasMax, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblChas, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblCasMin, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblSecMax, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblSecSr, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblSecMin, 3, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(621, 121)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'lblKmax
        '
        Me.lblKmax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKmax.Location = New System.Drawing.Point(5, 41)
        Me.lblKmax.Name = "lblKmax"
        Me.lblKmax.Size = New System.Drawing.Size(116, 37)
        Me.lblKmax.TabIndex = 0
        Me.lblKmax.Text = "Label3"
        Me.lblKmax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKmin
        '
        Me.lblKmin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKmin.Location = New System.Drawing.Point(5, 80)
        Me.lblKmin.Name = "lblKmin"
        Me.lblKmin.Size = New System.Drawing.Size(116, 39)
        Me.lblKmin.TabIndex = 1
        Me.lblKmin.Text = "Label4"
        Me.lblKmin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRashSut
        '
        Me.lblRashSut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRashSut.Location = New System.Drawing.Point(129, 2)
        Me.lblRashSut.Name = "lblRashSut"
        Me.lblRashSut.Size = New System.Drawing.Size(116, 37)
        Me.lblRashSut.TabIndex = 2
        Me.lblRashSut.Text = "Label5"
        Me.lblRashSut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCasMax
        '
        Me.lblCasMax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCasMax.Location = New System.Drawing.Point(253, 2)
        Me.lblCasMax.Name = "lblCasMax"
        Me.lblCasMax.Size = New System.Drawing.Size(177, 37)
        Me.lblCasMax.TabIndex = 3
        Me.lblCasMax.Text = "Label6"
        Me.lblCasMax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChas
        '
        Me.lblChas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChas.Location = New System.Drawing.Point(253, 41)
        Me.lblChas.Name = "lblChas"
        Me.lblChas.Size = New System.Drawing.Size(177, 37)
        Me.lblChas.TabIndex = 4
        Me.lblChas.Text = "Label7"
        Me.lblChas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCasMin
        '
        Me.lblCasMin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCasMin.Location = New System.Drawing.Point(253, 80)
        Me.lblCasMin.Name = "lblCasMin"
        Me.lblCasMin.Size = New System.Drawing.Size(177, 39)
        Me.lblCasMin.TabIndex = 5
        Me.lblCasMin.Text = "Label8"
        Me.lblCasMin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecMax
        '
        Me.lblSecMax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSecMax.Location = New System.Drawing.Point(438, 2)
        Me.lblSecMax.Name = "lblSecMax"
        Me.lblSecMax.Size = New System.Drawing.Size(178, 37)
        Me.lblSecMax.TabIndex = 6
        Me.lblSecMax.Text = "Label9"
        Me.lblSecMax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecSr
        '
        Me.lblSecSr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSecSr.Location = New System.Drawing.Point(438, 41)
        Me.lblSecSr.Name = "lblSecSr"
        Me.lblSecSr.Size = New System.Drawing.Size(178, 37)
        Me.lblSecSr.TabIndex = 7
        Me.lblSecSr.Text = "Label10"
        Me.lblSecSr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecMin
        '
        Me.lblSecMin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSecMin.Location = New System.Drawing.Point(438, 80)
        Me.lblSecMin.Name = "lblSecMin"
        Me.lblSecMin.Size = New System.Drawing.Size(178, 39)
        Me.lblSecMin.TabIndex = 8
        Me.lblSecMin.Text = "Label11"
        Me.lblSecMin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.grdRashK)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 480)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(627, 229)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Общий коэффициент неравномерности притока сточных вод СНиП 2.04.03-85 п.2.2 табли" &
    "ца 2"
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(621, 125)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'grdRashK
        '
        Me.grdRashK.AllowUserToAddRows = False
        Me.grdRashK.AllowUserToDeleteRows = False
        Me.grdRashK.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdRashK.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle46
        Me.grdRashK.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdRashK.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9})
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle47.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle47.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdRashK.DefaultCellStyle = DataGridViewCellStyle47
        Me.grdRashK.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdRashK.Location = New System.Drawing.Point(3, 16)
        Me.grdRashK.Name = "grdRashK"
        Me.grdRashK.ReadOnly = True
        Me.grdRashK.RowHeadersWidth = 70
        Me.grdRashK.Size = New System.Drawing.Size(621, 85)
        Me.grdRashK.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "5л/с"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.HeaderText = "10л/с"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.HeaderText = "20л/с"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        Me.Column4.HeaderText = "50л/с"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column5
        '
        Me.Column5.HeaderText = "100л/с"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        Me.Column6.HeaderText = "300л/с"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column7
        '
        Me.Column7.HeaderText = "500л/с"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column8
        '
        Me.Column8.HeaderText = "1000л/с"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column9
        '
        Me.Column9.HeaderText = "5000л/с и более"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        ' Set after the columns' sort modes: Mono checks them at once, not at EndInit.
        Me.grdRashK.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullColumnSelect
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox13, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox8, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox4, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox5, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox6, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox7, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox12, 2, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 350)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(627, 130)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.numDop)
        Me.GroupBox13.Location = New System.Drawing.Point(3, 89)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(202, 38)
        Me.GroupBox13.TabIndex = 4
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Добавочный расход, м3/сут"
        '
        'numDop
        '
        Me.numDop.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.numDop.DecimalPlaces = 2
        Me.numDop.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.numDop.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numDop.Location = New System.Drawing.Point(3, MAX_RECENT_FILES)
        Me.numDop.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numDop.Name = "numDop"
        Me.numDop.Size = New System.Drawing.Size(196, 20)
        Me.numDop.TabIndex = 1
        Me.numDop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.numNorma)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Location = New System.Drawing.Point(3, 46)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(203, 37)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Норма водопотребления"
        '
        'numNorma
        '
        Me.numNorma.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.numNorma.DecimalPlaces = 1
        Me.numNorma.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.numNorma.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.numNorma.Location = New System.Drawing.Point(3, 14)
        Me.numNorma.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numNorma.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numNorma.Name = "numNorma"
        Me.numNorma.Size = New System.Drawing.Size(197, 20)
        Me.numNorma.TabIndex = 1
        Me.numNorma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numNorma.Value = New Decimal(New Integer() {125, 0, 0, 0})
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.numPlotnost)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(212, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(203, 37)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Плотность, жителей на двор"
        '
        'numPlotnost
        '
        Me.numPlotnost.DecimalPlaces = 5
        Me.numPlotnost.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.numPlotnost.Location = New System.Drawing.Point(3, 14)
        Me.numPlotnost.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numPlotnost.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numPlotnost.Name = "numPlotnost"
        Me.numPlotnost.Size = New System.Drawing.Size(197, 20)
        Me.numPlotnost.TabIndex = 2
        Me.numPlotnost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numPlotnost.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.numDvor)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(203, 37)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Количество дворов"
        '
        'numDvor
        '
        Me.numDvor.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.numDvor.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numDvor.Location = New System.Drawing.Point(3, 14)
        Me.numDvor.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numDvor.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDvor.Name = "numDvor"
        Me.numDvor.Size = New System.Drawing.Size(197, 20)
        Me.numDvor.TabIndex = 1
        Me.numDvor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numDvor.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.numPerspektiva)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(421, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(203, 37)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Перспектива"
        '
        'numPerspektiva
        '
        Me.numPerspektiva.DecimalPlaces = 2
        Me.numPerspektiva.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.numPerspektiva.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numPerspektiva.Location = New System.Drawing.Point(3, 14)
        Me.numPerspektiva.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numPerspektiva.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numPerspektiva.Name = "numPerspektiva"
        Me.numPerspektiva.Size = New System.Drawing.Size(197, 20)
        Me.numPerspektiva.TabIndex = 3
        Me.numPerspektiva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numPerspektiva.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.numAbonent)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(212, 46)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(203, 37)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Количество абонентов"
        '
        'numAbonent
        '
        Me.numAbonent.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.numAbonent.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.numAbonent.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numAbonent.Location = New System.Drawing.Point(3, 14)
        Me.numAbonent.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numAbonent.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAbonent.Name = "numAbonent"
        Me.numAbonent.Size = New System.Drawing.Size(197, 20)
        Me.numAbonent.TabIndex = 4
        Me.numAbonent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numAbonent.Value = New Decimal(New Integer() {9600, 0, 0, 0})
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.numRashod)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(421, 89)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(203, 38)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Расётное кол-во стоков, м3/сут"
        '
        'numRashod
        '
        Me.numRashod.DecimalPlaces = 2
        Me.numRashod.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.numRashod.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numRashod.Location = New System.Drawing.Point(3, MAX_RECENT_FILES)
        Me.numRashod.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numRashod.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numRashod.Name = "numRashod"
        Me.numRashod.Size = New System.Drawing.Size(197, 20)
        Me.numRashod.TabIndex = 1
        Me.numRashod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numRashod.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.numStokAbonent)
        Me.GroupBox12.Location = New System.Drawing.Point(421, 46)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(202, 37)
        Me.GroupBox12.TabIndex = 3
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Количество стоков, м3/сут"
        '
        'numStokAbonent
        '
        Me.numStokAbonent.DecimalPlaces = 2
        Me.numStokAbonent.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.numStokAbonent.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numStokAbonent.Location = New System.Drawing.Point(3, 14)
        Me.numStokAbonent.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numStokAbonent.Name = "numStokAbonent"
        Me.numStokAbonent.Size = New System.Drawing.Size(196, 20)
        Me.numStokAbonent.TabIndex = 1
        Me.numStokAbonent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.btnRenameVar)
        Me.GroupBox1.Controls.Add(Me.btnDeleteVar)
        Me.GroupBox1.Controls.Add(Me.btnAddVar)
        Me.GroupBox1.Controls.Add(Me.cmbVar)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(627, 350)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Норма водопотребления СНиП 2.04.02-84* п.2.1 таблица 1"
        '
        'Button2
        '
        Me.Button2.Image = Global.My.Resources.Resources.PrintPreviewHS
        Me.Button2.Location = New System.Drawing.Point(432, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(21, 21)
        Me.Button2.TabIndex = 5
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnRenameVar
        '
        Me.btnRenameVar.Image = Global.My.Resources.Resources.RenameFolderHS
        Me.btnRenameVar.Location = New System.Drawing.Point(405, 18)
        Me.btnRenameVar.Name = "btnRenameVar"
        Me.btnRenameVar.Size = New System.Drawing.Size(21, 21)
        Me.btnRenameVar.TabIndex = 4
        Me.btnRenameVar.UseVisualStyleBackColor = True
        '
        'btnDeleteVar
        '
        Me.btnDeleteVar.Image = Global.My.Resources.Resources.DeleteHS
        Me.btnDeleteVar.Location = New System.Drawing.Point(378, 18)
        Me.btnDeleteVar.Name = "btnDeleteVar"
        Me.btnDeleteVar.Size = New System.Drawing.Size(21, 21)
        Me.btnDeleteVar.TabIndex = 3
        Me.btnDeleteVar.UseVisualStyleBackColor = True
        '
        'btnAddVar
        '
        Me.btnAddVar.Image = Global.My.Resources.Resources.Add1
        Me.btnAddVar.Location = New System.Drawing.Point(351, 18)
        Me.btnAddVar.Name = "btnAddVar"
        Me.btnAddVar.Size = New System.Drawing.Size(21, 21)
        Me.btnAddVar.TabIndex = 2
        Me.btnAddVar.UseVisualStyleBackColor = True
        '
        'cmbVar
        '
        Me.cmbVar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVar.FormattingEnabled = True
        Me.cmbVar.Location = New System.Drawing.Point(65, 18)
        Me.cmbVar.Name = "cmbVar"
        Me.cmbVar.Size = New System.Drawing.Size(280, 21)
        Me.cmbVar.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(621, 331)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "5л/с"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 54
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "10л/с"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 54
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "20л/с"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 54
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "50л/с"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 54
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "100л/с"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 54
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "300л/с"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 54
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "500л/с"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 54
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "1000л/с"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 54
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "5000л/с и более"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 54
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'F_KNS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1193, 561)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DoubleBuffered = True
        Me.Name = "F_KNS"
        Me.Text = "Расчёт КНС"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tabGrafik.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.pnlGraf.ResumeLayout(False)
        CType(Me.chrtGraf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.grdTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.grdSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.grdRaschet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.grdNeravnomern, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.numQDop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPloshEmk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.num1on, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num2off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num2on, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num1off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num3on, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAvr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.grdNapor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.grdRashK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        CType(Me.numDop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.numNorma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.numPlotnost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.numDvor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.numPerspektiva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.numAbonent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.numRashod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.numStokAbonent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
