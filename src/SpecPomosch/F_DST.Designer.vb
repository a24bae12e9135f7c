Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class F_DST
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
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_DST))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.grdView = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTable = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.chkFind = New System.Windows.Forms.CheckBox()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.btnRep = New System.Windows.Forms.Button()
        Me.txtRep = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.grdDst = New System.Windows.Forms.DataGridView()
        Me.grdSort = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbFiltr = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.grdMain = New System.Windows.Forms.DataGridView()
        Me.colMCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMIssuePurpose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMAcDbHandle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMEnviron_FileName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMFileName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMRelative_FileName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMSpecialFolder_FileName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMUnc_FileName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMRevisionDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMRevisionNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMClass1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMClass2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.rtfXml = New System.Windows.Forms.RichTextBox()
        Me.grdSelect = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsReload = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsPref = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsSuf = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsAutoNum = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsKategoriya = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsOpisanie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsCel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsCopy = New System.Windows.Forms.ToolStripButton()
        Me.tsCut = New System.Windows.Forms.ToolStripButton()
        Me.tsPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtFindVal = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.txtRepVal = New System.Windows.Forms.ToolStripTextBox()
        Me.tsFindVal = New System.Windows.Forms.ToolStripButton()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.rtfView = New System.Windows.Forms.RichTextBox()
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
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TitleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.grdDst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.grdSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(800, 450)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.grdView)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.cmbTable)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(792, 424)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Обзор содержимого"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'grdView
        '
        Me.grdView.AllowUserToAddRows = False
        Me.grdView.AllowUserToDeleteRows = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle25
        Me.grdView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdView.BackgroundColor = System.Drawing.Color.White
        Me.grdView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdView.GridColor = System.Drawing.Color.Navy
        Me.grdView.Location = New System.Drawing.Point(3, 30)
        Me.grdView.Name = "grdView"
        Me.grdView.ReadOnly = True
        Me.grdView.Size = New System.Drawing.Size(786, 391)
        Me.grdView.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Разделы открытого файла"
        '
        'cmbTable
        '
        Me.cmbTable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTable.FormattingEnabled = True
        Me.cmbTable.Location = New System.Drawing.Point(157, 5)
        Me.cmbTable.Name = "cmbTable"
        Me.cmbTable.Size = New System.Drawing.Size(200, 21)
        Me.cmbTable.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.chkFind)
        Me.TabPage2.Controls.Add(Me.chkAll)
        Me.TabPage2.Controls.Add(Me.btnRep)
        Me.TabPage2.Controls.Add(Me.txtRep)
        Me.TabPage2.Controls.Add(Me.btnFind)
        Me.TabPage2.Controls.Add(Me.txtFind)
        Me.TabPage2.Controls.Add(Me.SplitContainer1)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.cmbFiltr)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(792, 424)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Фильтр"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 31)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chkFind
        '
        Me.chkFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkFind.AutoSize = True
        Me.chkFind.Checked = True
        Me.chkFind.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFind.Location = New System.Drawing.Point(304, 35)
        Me.chkFind.Name = "chkFind"
        Me.chkFind.Size = New System.Drawing.Size(147, 17)
        Me.chkFind.TabIndex = 15
        Me.chkFind.Text = "Искать по части строки"
        Me.chkFind.UseVisualStyleBackColor = True
        '
        'chkAll
        '
        Me.chkAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAll.AutoSize = True
        Me.chkAll.Location = New System.Drawing.Point(304, 6)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(194, 17)
        Me.chkAll.TabIndex = 14
        Me.chkAll.Text = "Найти (заменить) все вхождения"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'btnRep
        '
        Me.btnRep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRep.Location = New System.Drawing.Point(711, 31)
        Me.btnRep.Name = "btnRep"
        Me.btnRep.Size = New System.Drawing.Size(75, 23)
        Me.btnRep.TabIndex = 13
        Me.btnRep.Text = "Заменить"
        Me.btnRep.UseVisualStyleBackColor = True
        '
        'txtRep
        '
        Me.txtRep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRep.Location = New System.Drawing.Point(505, 33)
        Me.txtRep.Name = "txtRep"
        Me.txtRep.Size = New System.Drawing.Size(200, 20)
        Me.txtRep.TabIndex = 12
        '
        'btnFind
        '
        Me.btnFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFind.Location = New System.Drawing.Point(711, 2)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(75, 23)
        Me.btnFind.TabIndex = 11
        Me.btnFind.Text = "Найти"
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'txtFind
        '
        Me.txtFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFind.Location = New System.Drawing.Point(505, 4)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(200, 20)
        Me.txtFind.TabIndex = 10
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 60)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.grdDst)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.grdSort)
        Me.SplitContainer1.Size = New System.Drawing.Size(780, 358)
        Me.SplitContainer1.SplitterDistance = 260
        Me.SplitContainer1.TabIndex = 9
        '
        'grdDst
        '
        Me.grdDst.AllowUserToAddRows = False
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdDst.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle26
        Me.grdDst.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdDst.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdDst.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.grdDst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdDst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDst.GridColor = System.Drawing.Color.Navy
        Me.grdDst.Location = New System.Drawing.Point(0, 0)
        Me.grdDst.Name = "grdDst"
        Me.grdDst.RowHeadersWidth = 75
        Me.grdDst.Size = New System.Drawing.Size(260, 358)
        Me.grdDst.TabIndex = 6
        '
        'grdSort
        '
        Me.grdSort.AllowUserToAddRows = False
        Me.grdSort.AllowUserToDeleteRows = False
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdSort.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle28
        Me.grdSort.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdSort.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSort.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.grdSort.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSort.GridColor = System.Drawing.Color.Navy
        Me.grdSort.Location = New System.Drawing.Point(0, 0)
        Me.grdSort.Name = "grdSort"
        Me.grdSort.RowHeadersWidth = 75
        Me.grdSort.Size = New System.Drawing.Size(516, 358)
        Me.grdSort.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Отфильтровать значения"
        '
        'cmbFiltr
        '
        Me.cmbFiltr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFiltr.FormattingEnabled = True
        Me.cmbFiltr.Location = New System.Drawing.Point(148, 4)
        Me.cmbFiltr.Name = "cmbFiltr"
        Me.cmbFiltr.Size = New System.Drawing.Size(150, 21)
        Me.cmbFiltr.TabIndex = 7
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage3.Controls.Add(Me.ToolStrip1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(792, 424)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Листы"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.grdMain, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 28)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(786, 393)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToDeleteRows = False
        Me.grdMain.AllowUserToOrderColumns = True
        Me.grdMain.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colMCategory, Me.colMDesc, Me.colMIssuePurpose, Me.colMAcDbHandle, Me.colMEnviron_FileName, Me.colMFileName, Me.colMName, Me.colMRelative_FileName, Me.colMSpecialFolder_FileName, Me.colMUnc_FileName, Me.colMNumber, Me.colMRevisionDate, Me.colMRevisionNumber, Me.colMTitle, Me.colMClass1, Me.colMClass2})
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.GridColor = System.Drawing.Color.Blue
        Me.grdMain.Location = New System.Drawing.Point(3, 3)
        Me.grdMain.Name = "grdMain"
        Me.grdMain.RowHeadersWidth = 50
        Me.grdMain.Size = New System.Drawing.Size(780, 137)
        Me.grdMain.TabIndex = 1
        '
        'colMCategory
        '
        Me.colMCategory.HeaderText = "Категория"
        Me.colMCategory.Name = "colMCategory"
        '
        'colMDesc
        '
        Me.colMDesc.HeaderText = "Описание"
        Me.colMDesc.Name = "colMDesc"
        '
        'colMIssuePurpose
        '
        Me.colMIssuePurpose.HeaderText = "Цель выпуска листа"
        Me.colMIssuePurpose.Name = "colMIssuePurpose"
        '
        'colMAcDbHandle
        '
        Me.colMAcDbHandle.HeaderText = "AcDbHandle"
        Me.colMAcDbHandle.Name = "colMAcDbHandle"
        Me.colMAcDbHandle.ReadOnly = True
        '
        'colMEnviron_FileName
        '
        Me.colMEnviron_FileName.HeaderText = "Относительный путь"
        Me.colMEnviron_FileName.Name = "colMEnviron_FileName"
        '
        'colMFileName
        '
        Me.colMFileName.HeaderText = "Абсолютный путь"
        Me.colMFileName.Name = "colMFileName"
        '
        'colMName
        '
        Me.colMName.HeaderText = "Имя листа"
        Me.colMName.Name = "colMName"
        '
        'colMRelative_FileName
        '
        Me.colMRelative_FileName.HeaderText = "Имя документа"
        Me.colMRelative_FileName.Name = "colMRelative_FileName"
        '
        'colMSpecialFolder_FileName
        '
        Me.colMSpecialFolder_FileName.HeaderText = "Специальный путь"
        Me.colMSpecialFolder_FileName.Name = "colMSpecialFolder_FileName"
        '
        'colMUnc_FileName
        '
        Me.colMUnc_FileName.HeaderText = "Unc_FileName"
        Me.colMUnc_FileName.Name = "colMUnc_FileName"
        '
        'colMNumber
        '
        Me.colMNumber.HeaderText = "Номер листа"
        Me.colMNumber.Name = "colMNumber"
        '
        'colMRevisionDate
        '
        Me.colMRevisionDate.HeaderText = "Дата редакции листа"
        Me.colMRevisionDate.Name = "colMRevisionDate"
        '
        'colMRevisionNumber
        '
        Me.colMRevisionNumber.HeaderText = "Номер редакции"
        Me.colMRevisionNumber.Name = "colMRevisionNumber"
        '
        'colMTitle
        '
        Me.colMTitle.HeaderText = "Title"
        Me.colMTitle.Name = "colMTitle"
        '
        'colMClass1
        '
        Me.colMClass1.HeaderText = "Class 1"
        Me.colMClass1.Name = "colMClass1"
        Me.colMClass1.ReadOnly = True
        Me.colMClass1.Visible = False
        '
        'colMClass2
        '
        Me.colMClass2.HeaderText = "Class 2"
        Me.colMClass2.Name = "colMClass2"
        Me.colMClass2.ReadOnly = True
        Me.colMClass2.Visible = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 146)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.rtfXml)
        Me.SplitContainer2.Panel1MinSize = 500
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.grdSelect)
        Me.SplitContainer2.Size = New System.Drawing.Size(780, 244)
        Me.SplitContainer2.SplitterDistance = 576
        Me.SplitContainer2.TabIndex = 2
        '
        'rtfXml
        '
        Me.rtfXml.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfXml.Location = New System.Drawing.Point(0, 0)
        Me.rtfXml.Name = "rtfXml"
        Me.rtfXml.Size = New System.Drawing.Size(576, 244)
        Me.rtfXml.TabIndex = 0
        Me.rtfXml.Text = ""
        '
        'grdSelect
        '
        Me.grdSelect.AllowUserToAddRows = False
        Me.grdSelect.AllowUserToDeleteRows = False
        Me.grdSelect.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdSelect.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSelect.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.grdSelect.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSelect.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn24})
        Me.grdSelect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSelect.GridColor = System.Drawing.Color.Blue
        Me.grdSelect.Location = New System.Drawing.Point(0, 0)
        Me.grdSelect.Name = "grdSelect"
        Me.grdSelect.ReadOnly = True
        Me.grdSelect.RowHeadersWidth = 150
        Me.grdSelect.Size = New System.Drawing.Size(200, 244)
        Me.grdSelect.TabIndex = 2
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Значение"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 88
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsReload, Me.ToolStripSeparator1, Me.ToolStripSplitButton1, Me.ToolStripSeparator4, Me.tsCopy, Me.tsCut, Me.tsPaste, Me.ToolStripSeparator3, Me.ToolStripLabel1, Me.txtFindVal, Me.ToolStripLabel2, Me.txtRepVal, Me.tsFindVal})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(786, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsReload
        '
        Me.tsReload.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsReload.Image = My.Resources.Resources.refresh_over
        Me.tsReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsReload.Name = "tsReload"
        Me.tsReload.Size = New System.Drawing.Size(23, 22)
        Me.tsReload.Text = "Обновить"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsPref, Me.tsSuf, Me.tsAutoNum, Me.ToolStripSeparator2, Me.tsKategoriya, Me.tsOpisanie, Me.tsCel, Me.TitleToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(117, 22)
        Me.ToolStripSplitButton1.Text = "Авто заполнение"
        '
        'tsPref
        '
        Me.tsPref.Name = "tsPref"
        Me.tsPref.Size = New System.Drawing.Size(227, 22)
        Me.tsPref.Text = "Префикс"
        '
        'tsSuf
        '
        Me.tsSuf.Name = "tsSuf"
        Me.tsSuf.Size = New System.Drawing.Size(227, 22)
        Me.tsSuf.Text = "Суффикс"
        '
        'tsAutoNum
        '
        Me.tsAutoNum.Name = "tsAutoNum"
        Me.tsAutoNum.Size = New System.Drawing.Size(227, 22)
        Me.tsAutoNum.Text = "Пронумеровать выбранное"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(224, 6)
        '
        'tsKategoriya
        '
        Me.tsKategoriya.Name = "tsKategoriya"
        Me.tsKategoriya.Size = New System.Drawing.Size(227, 22)
        Me.tsKategoriya.Text = "Категория"
        '
        'tsOpisanie
        '
        Me.tsOpisanie.Name = "tsOpisanie"
        Me.tsOpisanie.Size = New System.Drawing.Size(227, 22)
        Me.tsOpisanie.Text = "Описание"
        '
        'tsCel
        '
        Me.tsCel.Name = "tsCel"
        Me.tsCel.Size = New System.Drawing.Size(227, 22)
        Me.tsCel.Text = "Цель выпуска"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsCopy
        '
        Me.tsCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsCopy.Image = My.Resources.Resources.CopyHS
        Me.tsCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsCopy.Name = "tsCopy"
        Me.tsCopy.Size = New System.Drawing.Size(23, 22)
        Me.tsCopy.Text = "ToolStripButton3"
        '
        'tsCut
        '
        Me.tsCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsCut.Image = My.Resources.Resources.CutHS
        Me.tsCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsCut.Name = "tsCut"
        Me.tsCut.Size = New System.Drawing.Size(23, 22)
        Me.tsCut.Text = "ToolStripButton2"
        '
        'tsPaste
        '
        Me.tsPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsPaste.Image = My.Resources.Resources.PasteHS
        Me.tsPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsPaste.Name = "tsPaste"
        Me.tsPaste.Size = New System.Drawing.Size(23, 22)
        Me.tsPaste.Text = "ToolStripButton1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripLabel1.Text = "Поиск по выбранным ячейкам"
        '
        'txtFindVal
        '
        Me.txtFindVal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtFindVal.Name = "txtFindVal"
        Me.txtFindVal.Size = New System.Drawing.Size(200, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripLabel2.Text = "Заменить"
        '
        'txtRepVal
        '
        Me.txtRepVal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRepVal.Name = "txtRepVal"
        Me.txtRepVal.Size = New System.Drawing.Size(200, 23)
        '
        'tsFindVal
        '
        Me.tsFindVal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsFindVal.Image = My.Resources.Resources.FindHS
        Me.tsFindVal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsFindVal.Name = "tsFindVal"
        Me.tsFindVal.Size = New System.Drawing.Size(23, 20)
        Me.tsFindVal.Text = "Найти и заменить"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.rtfView)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(792, 424)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Код"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'rtfView
        '
        Me.rtfView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfView.Location = New System.Drawing.Point(0, 0)
        Me.rtfView.Name = "rtfView"
        Me.rtfView.Size = New System.Drawing.Size(792, 424)
        Me.rtfView.TabIndex = 0
        Me.rtfView.Text = ""
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Описание"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Цель выпуска листа"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "AcDbHandle"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Относительный путь"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Абсолютный путь"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Имя листа"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Имя документа"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Специальный путь"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Номер листа"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Дата редакции листа"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Номер редакции"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Title"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Значение"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 88
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Значение"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 88
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Значение"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 88
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Значение"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 88
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Значение"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 88
        '
        'TitleToolStripMenuItem
        '
        Me.TitleToolStripMenuItem.Name = "TitleToolStripMenuItem"
        Me.TitleToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.TitleToolStripMenuItem.Text = "Title"
        '
        'F_DST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "F_DST"
        Me.Text = "F_DST"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.grdDst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.grdSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbTable As ComboBox
    Friend WithEvents grdView As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbFiltr As ComboBox
    Friend WithEvents grdDst As DataGridView
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents grdSort As DataGridView
    Friend WithEvents chkAll As CheckBox
    Friend WithEvents btnRep As Button
    Friend WithEvents txtRep As TextBox
    Friend WithEvents btnFind As Button
    Friend WithEvents txtFind As TextBox
    Friend WithEvents chkFind As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents grdMain As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents rtfXml As RichTextBox
    Friend WithEvents grdSelect As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents tsReload As ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents colMCategory As DataGridViewTextBoxColumn
    Friend WithEvents colMDesc As DataGridViewTextBoxColumn
    Friend WithEvents colMIssuePurpose As DataGridViewTextBoxColumn
    Friend WithEvents colMAcDbHandle As DataGridViewTextBoxColumn
    Friend WithEvents colMEnviron_FileName As DataGridViewTextBoxColumn
    Friend WithEvents colMFileName As DataGridViewTextBoxColumn
    Friend WithEvents colMName As DataGridViewTextBoxColumn
    Friend WithEvents colMRelative_FileName As DataGridViewTextBoxColumn
    Friend WithEvents colMSpecialFolder_FileName As DataGridViewTextBoxColumn
    Friend WithEvents colMUnc_FileName As DataGridViewTextBoxColumn
    Friend WithEvents colMNumber As DataGridViewTextBoxColumn
    Friend WithEvents colMRevisionDate As DataGridViewTextBoxColumn
    Friend WithEvents colMRevisionNumber As DataGridViewTextBoxColumn
    Friend WithEvents colMTitle As DataGridViewTextBoxColumn
    Friend WithEvents colMClass1 As DataGridViewTextBoxColumn
    Friend WithEvents colMClass2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSplitButton1 As ToolStripSplitButton
    Friend WithEvents tsPref As ToolStripMenuItem
    Friend WithEvents tsSuf As ToolStripMenuItem
    Friend WithEvents tsAutoNum As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tsKategoriya As ToolStripMenuItem
    Friend WithEvents tsOpisanie As ToolStripMenuItem
    Friend WithEvents tsCel As ToolStripMenuItem
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents rtfView As RichTextBox
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents txtFindVal As ToolStripTextBox
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents txtRepVal As ToolStripTextBox
    Friend WithEvents tsFindVal As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents tsCopy As ToolStripButton
    Friend WithEvents tsCut As ToolStripButton
    Friend WithEvents tsPaste As ToolStripButton
    Friend WithEvents TitleToolStripMenuItem As ToolStripMenuItem
End Class
End Namespace
