Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Threading
Imports MySql.Data
Imports netDxf
Imports OxyPlot
Imports OxyPlot.Series
Imports OxyPlot.Wpf
Imports SpecPomosch.MenuStrip_Sostav_Graf_Table

Namespace SpecPomosch
Partial Public Class F_Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Main))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.lblTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsRAM = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pbStatus = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pbMain = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblTemp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TsProgr = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.cmdActivate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSpec = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmVyborka = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.РасчётРезервуараToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmBalance = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmNagruzki_VK = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmSkv_Nasos = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmRezervuar = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmNasosII = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmKNS = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmHlor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmEnergoID = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.ПодборШвеллераToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmLukin = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSchevelev = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmRIK = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmLine = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGidra = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAcadLst = New System.Windows.Forms.ToolStripMenuItem()
        Me.РедакторПодшивокВЫЕToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmECV = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmNulevaya = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmLitra = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSbornik_39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolsStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNavigate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsVert = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsGorizont = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsViewTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsVievButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsAdminLin = New System.Windows.Forms.ToolStripSeparator()
        Me.tsAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsDate_Patent = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsSpecPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.ПроверкаDataДрайверовToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPromile = New System.Windows.Forms.ToolStripMenuItem()
        Me.УклонПромилиВГрадусыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.УклонГрадусыВПромилиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.КоординатыИзКартинкиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ИзвлечьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Spec_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.VK = New System.Windows.Forms.ToolStripMenuItem()
        Me.VV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.BF = New System.Windows.Forms.ToolStripMenuItem()
        Me.grdUser = New System.Windows.Forms.DataGridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.grpNavigate = New System.Windows.Forms.GroupBox()
        Me.rbtnBrowser = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rbtnDST = New System.Windows.Forms.RadioButton()
        Me.rbtnVKK = New System.Windows.Forms.RadioButton()
        Me.rbtnRIK = New System.Windows.Forms.RadioButton()
        Me.rbtnAcadLst = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbtnVyborka = New System.Windows.Forms.RadioButton()
        Me.rbtnNasosECV = New System.Windows.Forms.RadioButton()
        Me.rbtnCivil_Data = New System.Windows.Forms.RadioButton()
        Me.rbtnLine = New System.Windows.Forms.RadioButton()
        Me.rbtnSpec = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtnMeteo = New System.Windows.Forms.RadioButton()
        Me.rbtnSbornik_39 = New System.Windows.Forms.RadioButton()
        Me.rbtnGidr = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtnKNS = New System.Windows.Forms.RadioButton()
        Me.rbtnEnergoID = New System.Windows.Forms.RadioButton()
        Me.rbtnNasosII = New System.Windows.Forms.RadioButton()
        Me.rbtnRezervuar = New System.Windows.Forms.RadioButton()
        Me.rbtnVK_Nagruzki = New System.Windows.Forms.RadioButton()
        Me.rbtnNasosSKV = New System.Windows.Forms.RadioButton()
        Me.rbtnNVK_Nagruzki = New System.Windows.Forms.RadioButton()
        Me.rbtnHlor = New System.Windows.Forms.RadioButton()
        Me.StatusStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        CType(Me.grdUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNavigate.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblTime, Me.tsRAM, Me.pbStatus, Me.lblStatus, Me.pbMain, Me.lblTemp})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 656)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1264, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'lblTime
        '
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(22, 17)
        Me.lblTime.Text = "___"
        '
        'tsRAM
        '
        Me.tsRAM.Name = "tsRAM"
        Me.tsRAM.Size = New System.Drawing.Size(120, 17)
        Me.tsRAM.Text = "ToolStripStatusLabel1"
        '
        'pbStatus
        '
        Me.pbStatus.Name = "pbStatus"
        Me.pbStatus.Size = New System.Drawing.Size(250, 16)
        Me.pbStatus.Visible = False
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = False
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(300, 17)
        Me.lblStatus.Text = "ToolStripStatusLabel1"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatus.Visible = False
        '
        'pbMain
        '
        Me.pbMain.Name = "pbMain"
        Me.pbMain.Size = New System.Drawing.Size(100, 16)
        Me.pbMain.Visible = False
        '
        'lblTemp
        '
        Me.lblTemp.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTemp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(123, 17)
        Me.lblTemp.Text = "ToolStripStatusLabel1"
        Me.lblTemp.Visible = False
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(66, 17)
        Me.ToolStripStatusLabel.Text = "Состояние"
        '
        'TsProgr
        '
        Me.TsProgr.Name = "TsProgr"
        Me.TsProgr.Size = New System.Drawing.Size(100, 16)
        '
        'MenuStrip
        '
        Me.MenuStrip.AutoSize = False
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdActivate, Me.mnuMain, Me.ToolStripMenuItem11, Me.ToolStripMenuItem15, Me.ToolStripMenuItem18, Me.ToolStripMenuItem20, Me.ToolStripMenuItem26, Me.ИзвлечьToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.ToolStripMenuItem20
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1264, 32)
        Me.MenuStrip.TabIndex = 9
        Me.MenuStrip.Text = "MenuStrip"
        '
        'cmdActivate
        '
        Me.cmdActivate.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdActivate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSpec, Me.ToolStripSeparator20, Me.tsmVyborka, Me.ToolStripSeparator22, Me.РасчётРезервуараToolStripMenuItem, Me.ToolStripSeparator23, Me.tsmLukin, Me.tsmSchevelev, Me.tsmRIK, Me.ToolStripSeparator24, Me.tsmLine, Me.ToolStripSeparator10, Me.ToolStripMenuItem3, Me.ToolStripSeparator26, Me.tsmECV, Me.tsmNulevaya, Me.ToolStripSeparator27, Me.tsmLitra, Me.tsmSbornik_39})
        Me.cmdActivate.Name = "cmdActivate"
        Me.cmdActivate.Size = New System.Drawing.Size(130, 28)
        Me.cmdActivate.Text = "Вкладки для работы"
        '
        'tsmSpec
        '
        Me.tsmSpec.Image = CType(resources.GetObject("tsmSpec.Image"), System.Drawing.Image)
        Me.tsmSpec.Name = "tsmSpec"
        Me.tsmSpec.Size = New System.Drawing.Size(269, 22)
        Me.tsmSpec.Text = "Спецификация"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(266, 6)
        '
        'tsmVyborka
        '
        Me.tsmVyborka.Image = CType(resources.GetObject("tsmVyborka.Image"), System.Drawing.Image)
        Me.tsmVyborka.Name = "tsmVyborka"
        Me.tsmVyborka.Size = New System.Drawing.Size(269, 22)
        Me.tsmVyborka.Text = "Выборка ж/б элементов колодцев"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(266, 6)
        '
        'РасчётРезервуараToolStripMenuItem
        '
        Me.РасчётРезервуараToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmBalance, Me.tsmNagruzki_VK, Me.ToolStripSeparator28, Me.tsmSkv_Nasos, Me.tsmRezervuar, Me.tsmNasosII, Me.tsmKNS, Me.tsmHlor, Me.ToolStripSeparator25, Me.tsmEnergoID, Me.ToolStripSeparator33, Me.ПодборШвеллераToolStripMenuItem})
        Me.РасчётРезервуараToolStripMenuItem.Name = "РасчётРезервуараToolStripMenuItem"
        Me.РасчётРезервуараToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.РасчётРезервуараToolStripMenuItem.Text = "Расчёты"
        '
        'tsmBalance
        '
        Me.tsmBalance.Name = "tsmBalance"
        Me.tsmBalance.Size = New System.Drawing.Size(226, 22)
        Me.tsmBalance.Text = "Нагрузки НВК"
        '
        'tsmNagruzki_VK
        '
        Me.tsmNagruzki_VK.Name = "tsmNagruzki_VK"
        Me.tsmNagruzki_VK.Size = New System.Drawing.Size(226, 22)
        Me.tsmNagruzki_VK.Text = "Нагрузки ВК"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(223, 6)
        '
        'tsmSkv_Nasos
        '
        Me.tsmSkv_Nasos.Name = "tsmSkv_Nasos"
        Me.tsmSkv_Nasos.Size = New System.Drawing.Size(226, 22)
        Me.tsmSkv_Nasos.Text = "Скважинный насос"
        '
        'tsmRezervuar
        '
        Me.tsmRezervuar.Name = "tsmRezervuar"
        Me.tsmRezervuar.Size = New System.Drawing.Size(226, 22)
        Me.tsmRezervuar.Text = "Резервуар"
        '
        'tsmNasosII
        '
        Me.tsmNasosII.Name = "tsmNasosII"
        Me.tsmNasosII.Size = New System.Drawing.Size(226, 22)
        Me.tsmNasosII.Text = "Насосная II подъёма"
        '
        'tsmKNS
        '
        Me.tsmKNS.Name = "tsmKNS"
        Me.tsmKNS.Size = New System.Drawing.Size(226, 22)
        Me.tsmKNS.Text = "Канализационная насосная"
        '
        'tsmHlor
        '
        Me.tsmHlor.Name = "tsmHlor"
        Me.tsmHlor.Size = New System.Drawing.Size(226, 22)
        Me.tsmHlor.Text = "Хлораторная"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(223, 6)
        '
        'tsmEnergoID
        '
        Me.tsmEnergoID.Name = "tsmEnergoID"
        Me.tsmEnergoID.Size = New System.Drawing.Size(226, 22)
        Me.tsmEnergoID.Text = "Ливневые стоки"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(223, 6)
        '
        'ПодборШвеллераToolStripMenuItem
        '
        Me.ПодборШвеллераToolStripMenuItem.Name = "ПодборШвеллераToolStripMenuItem"
        Me.ПодборШвеллераToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ПодборШвеллераToolStripMenuItem.Text = "Подбор швеллера"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(266, 6)
        '
        'tsmLukin
        '
        Me.tsmLukin.Name = "tsmLukin"
        Me.tsmLukin.Size = New System.Drawing.Size(269, 22)
        Me.tsmLukin.Text = "Гидравлические таблицы"
        '
        'tsmSchevelev
        '
        Me.tsmSchevelev.Name = "tsmSchevelev"
        Me.tsmSchevelev.Size = New System.Drawing.Size(269, 22)
        Me.tsmSchevelev.Text = "Таблицы Шевелева"
        '
        'tsmRIK
        '
        Me.tsmRIK.Name = "tsmRIK"
        Me.tsmRIK.Size = New System.Drawing.Size(269, 22)
        Me.tsmRIK.Text = "Просмотр DBF"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(266, 6)
        '
        'tsmLine
        '
        Me.tsmLine.Name = "tsmLine"
        Me.tsmLine.Size = New System.Drawing.Size(269, 22)
        Me.tsmLine.Text = "Типы линий для AutoCAD"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(266, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGidra, Me.mnuAcadLst, Me.РедакторПодшивокВЫЕToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(269, 22)
        Me.ToolStripMenuItem3.Text = "Конвертация"
        '
        'mnuGidra
        '
        Me.mnuGidra.Name = "mnuGidra"
        Me.mnuGidra.Size = New System.Drawing.Size(230, 22)
        Me.mnuGidra.Text = "Данные сети Civil"
        '
        'mnuAcadLst
        '
        Me.mnuAcadLst.Name = "mnuAcadLst"
        Me.mnuAcadLst.Size = New System.Drawing.Size(230, 22)
        Me.mnuAcadLst.Text = "Разбивка на листы AutoCAD"
        '
        'РедакторПодшивокВЫЕToolStripMenuItem
        '
        Me.РедакторПодшивокВЫЕToolStripMenuItem.Name = "РедакторПодшивокВЫЕToolStripMenuItem"
        Me.РедакторПодшивокВЫЕToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.РедакторПодшивокВЫЕToolStripMenuItem.Text = "Редактор подшивок DST"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(266, 6)
        '
        'tsmECV
        '
        Me.tsmECV.Name = "tsmECV"
        Me.tsmECV.Size = New System.Drawing.Size(269, 22)
        Me.tsmECV.Text = "Насосы ЭЦВ"
        '
        'tsmNulevaya
        '
        Me.tsmNulevaya.Name = "tsmNulevaya"
        Me.tsmNulevaya.Size = New System.Drawing.Size(269, 22)
        Me.tsmNulevaya.Text = "Глубина промерзания грунта"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(266, 6)
        '
        'tsmLitra
        '
        Me.tsmLitra.Name = "tsmLitra"
        Me.tsmLitra.Size = New System.Drawing.Size(269, 22)
        Me.tsmLitra.Text = "Справочная литература"
        '
        'tsmSbornik_39
        '
        Me.tsmSbornik_39.Name = "tsmSbornik_39"
        Me.tsmSbornik_39.Size = New System.Drawing.Size(269, 22)
        Me.tsmSbornik_39.Text = "Сборник цен на проектные работы"
        '
        'mnuMain
        '
        Me.mnuMain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpen, Me.ToolStripSeparator1, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator2, Me.tsExport, Me.ToolStripSeparator9, Me.ExitToolsStripMenuItem})
        Me.mnuMain.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(48, 28)
        Me.mnuMain.Text = "&Файл"
        '
        'mnuOpen
        '
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(181, 22)
        Me.mnuOpen.Text = "&Открыть"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(178, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.SaveToolStripMenuItem.Text = "&Сохранить"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.SaveAsToolStripMenuItem.Text = "Сохранить &как"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(178, 6)
        '
        'tsExport
        '
        Me.tsExport.Image = CType(resources.GetObject("tsExport.Image"), System.Drawing.Image)
        Me.tsExport.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsExport.Name = "tsExport"
        Me.tsExport.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.tsExport.Size = New System.Drawing.Size(181, 22)
        Me.tsExport.Text = "Экспорт"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(178, 6)
        '
        'ExitToolsStripMenuItem
        '
        Me.ExitToolsStripMenuItem.Name = "ExitToolsStripMenuItem"
        Me.ExitToolsStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ExitToolsStripMenuItem.Text = "В&ыход"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator17, Me.mnuUndo, Me.mnuRedo})
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(59, 28)
        Me.ToolStripMenuItem11.Text = "&Правка"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.CutToolStripMenuItem.Text = "&Вырезать"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.CopyToolStripMenuItem.Text = "&Копировать"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.PasteToolStripMenuItem.Text = "&Вставить"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(187, 6)
        '
        'mnuUndo
        '
        Me.mnuUndo.Image = Global.My.Resources.Resources.Undo
        Me.mnuUndo.Name = "mnuUndo"
        Me.mnuUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mnuUndo.Size = New System.Drawing.Size(190, 22)
        Me.mnuUndo.Text = "Отменить"
        '
        'mnuRedo
        '
        Me.mnuRedo.Image = Global.My.Resources.Resources.Redo
        Me.mnuRedo.Name = "mnuRedo"
        Me.mnuRedo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnuRedo.Size = New System.Drawing.Size(190, 22)
        Me.mnuRedo.Text = "Вернуть"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNavigate, Me.ToolStripSeparator16, Me.tsVert, Me.tsGorizont, Me.ToolStripSeparator30, Me.tsViewTop, Me.tsVievButton})
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(39, 28)
        Me.ToolStripMenuItem15.Text = "&Вид"
        '
        'mnuNavigate
        '
        Me.mnuNavigate.Checked = True
        Me.mnuNavigate.CheckOnClick = True
        Me.mnuNavigate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuNavigate.Name = "mnuNavigate"
        Me.mnuNavigate.Size = New System.Drawing.Size(232, 22)
        Me.mnuNavigate.Text = "Навигация"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(229, 6)
        '
        'tsVert
        '
        Me.tsVert.Enabled = False
        Me.tsVert.Name = "tsVert"
        Me.tsVert.Size = New System.Drawing.Size(232, 22)
        Me.tsVert.Text = "Вертикально"
        '
        'tsGorizont
        '
        Me.tsGorizont.Checked = True
        Me.tsGorizont.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsGorizont.Enabled = False
        Me.tsGorizont.Name = "tsGorizont"
        Me.tsGorizont.Size = New System.Drawing.Size(232, 22)
        Me.tsGorizont.Text = "Горизонтально"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(229, 6)
        '
        'tsViewTop
        '
        Me.tsViewTop.CheckOnClick = True
        Me.tsViewTop.Enabled = False
        Me.tsViewTop.Name = "tsViewTop"
        Me.tsViewTop.Size = New System.Drawing.Size(232, 22)
        Me.tsViewTop.Text = "Видимость верхней таблицы"
        '
        'tsVievButton
        '
        Me.tsVievButton.CheckOnClick = True
        Me.tsVievButton.Enabled = False
        Me.tsVievButton.Name = "tsVievButton"
        Me.tsVievButton.Size = New System.Drawing.Size(232, 22)
        Me.tsVievButton.Text = "Видимость нижней таблицы"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.tsPassword, Me.tsAdminLin, Me.tsAdmin, Me.tsDate_Patent, Me.tsSpecPic, Me.ToolStripSeparator31, Me.ПроверкаDataДрайверовToolStripMenuItem, Me.ToolStripSeparator21, Me.mnuPromile, Me.УклонПромилиВГрадусыToolStripMenuItem, Me.УклонГрадусыВПромилиToolStripMenuItem, Me.ToolStripSeparator32, Me.КоординатыИзКартинкиToolStripMenuItem})
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(59, 28)
        Me.ToolStripMenuItem18.Text = "&Сервис"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(309, 22)
        Me.OptionsToolStripMenuItem.Text = "&Параметры"
        '
        'tsPassword
        '
        Me.tsPassword.Name = "tsPassword"
        Me.tsPassword.Size = New System.Drawing.Size(309, 22)
        Me.tsPassword.Text = "Придумать пароль"
        '
        'tsAdminLin
        '
        Me.tsAdminLin.Name = "tsAdminLin"
        Me.tsAdminLin.Size = New System.Drawing.Size(306, 6)
        Me.tsAdminLin.Visible = False
        '
        'tsAdmin
        '
        Me.tsAdmin.Name = "tsAdmin"
        Me.tsAdmin.Size = New System.Drawing.Size(309, 22)
        Me.tsAdmin.Text = "Управление (только для администратора)"
        Me.tsAdmin.Visible = False
        '
        'tsDate_Patent
        '
        Me.tsDate_Patent.Name = "tsDate_Patent"
        Me.tsDate_Patent.Size = New System.Drawing.Size(309, 22)
        Me.tsDate_Patent.Text = "Разница дат"
        '
        'tsSpecPic
        '
        Me.tsSpecPic.Name = "tsSpecPic"
        Me.tsSpecPic.Size = New System.Drawing.Size(309, 22)
        Me.tsSpecPic.Text = "Редактирование миниатюр спецификации"
        Me.tsSpecPic.Visible = False
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(306, 6)
        '
        'ПроверкаDataДрайверовToolStripMenuItem
        '
        Me.ПроверкаDataДрайверовToolStripMenuItem.Name = "ПроверкаDataДрайверовToolStripMenuItem"
        Me.ПроверкаDataДрайверовToolStripMenuItem.Size = New System.Drawing.Size(309, 22)
        Me.ПроверкаDataДрайверовToolStripMenuItem.Text = "Проверка Data драйверов"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(306, 6)
        '
        'mnuPromile
        '
        Me.mnuPromile.Checked = True
        Me.mnuPromile.CheckOnClick = True
        Me.mnuPromile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPromile.Name = "mnuPromile"
        Me.mnuPromile.Size = New System.Drawing.Size(309, 22)
        Me.mnuPromile.Text = "Уклон указан в промилях"
        '
        'УклонПромилиВГрадусыToolStripMenuItem
        '
        Me.УклонПромилиВГрадусыToolStripMenuItem.Name = "УклонПромилиВГрадусыToolStripMenuItem"
        Me.УклонПромилиВГрадусыToolStripMenuItem.Size = New System.Drawing.Size(309, 22)
        Me.УклонПромилиВГрадусыToolStripMenuItem.Text = "Уклон промили в градусы"
        '
        'УклонГрадусыВПромилиToolStripMenuItem
        '
        Me.УклонГрадусыВПромилиToolStripMenuItem.Name = "УклонГрадусыВПромилиToolStripMenuItem"
        Me.УклонГрадусыВПромилиToolStripMenuItem.Size = New System.Drawing.Size(309, 22)
        Me.УклонГрадусыВПромилиToolStripMenuItem.Text = "Уклон градусы в промили"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(306, 6)
        '
        'КоординатыИзКартинкиToolStripMenuItem
        '
        Me.КоординатыИзКартинкиToolStripMenuItem.Name = "КоординатыИзКартинкиToolStripMenuItem"
        Me.КоординатыИзКартинкиToolStripMenuItem.Size = New System.Drawing.Size(309, 22)
        Me.КоординатыИзКартинкиToolStripMenuItem.Text = "Координаты из картинки"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(47, 28)
        Me.ToolStripMenuItem20.Text = "&Окна"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.CascadeToolStripMenuItem.Text = "&Каскадом"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.TileVerticalToolStripMenuItem.Text = "С&лева направо"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "С&верху вниз"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.CloseAllToolStripMenuItem.Text = "&Закрыть все"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ArrangeIconsToolStripMenuItem.Text = "&Упорядочить значки"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.ToolStripSeparator18, Me.SearchToolStripMenuItem})
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(65, 28)
        Me.ToolStripMenuItem26.Text = "&Справка"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.ContentsToolStripMenuItem.Text = "Содер&жание"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.IndexToolStripMenuItem.Text = "Пользователь"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(195, 6)
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.SearchToolStripMenuItem.Text = "Справка"
        '
        'ИзвлечьToolStripMenuItem
        '
        Me.ИзвлечьToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ИзвлечьToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Spec_3, Me.ToolStripSeparator19, Me.VK, Me.VV, Me.ToolStripSeparator29, Me.BF})
        Me.ИзвлечьToolStripMenuItem.Name = "ИзвлечьToolStripMenuItem"
        Me.ИзвлечьToolStripMenuItem.Size = New System.Drawing.Size(65, 28)
        Me.ИзвлечьToolStripMenuItem.Text = "Извлечь"
        '
        'Spec_3
        '
        Me.Spec_3.Name = "Spec_3"
        Me.Spec_3.Size = New System.Drawing.Size(160, 22)
        Me.Spec_3.Text = "Спецификация"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(157, 6)
        '
        'VK
        '
        Me.VK.Name = "VK"
        Me.VK.Size = New System.Drawing.Size(160, 22)
        Me.VK.Text = "Выборка ВК"
        '
        'VV
        '
        Me.VV.Name = "VV"
        Me.VV.Size = New System.Drawing.Size(160, 22)
        Me.VV.Text = "Выборка ВВ"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(157, 6)
        '
        'BF
        '
        Me.BF.Name = "BF"
        Me.BF.Size = New System.Drawing.Size(160, 22)
        Me.BF.Text = "Блок форматов"
        '
        'grdUser
        '
        Me.grdUser.AllowUserToAddRows = False
        Me.grdUser.AllowUserToDeleteRows = False
        Me.grdUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdUser.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdUser.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdUser.Location = New System.Drawing.Point(0, 548)
        Me.grdUser.Name = "grdUser"
        Me.grdUser.ReadOnly = True
        Me.grdUser.Size = New System.Drawing.Size(1083, 105)
        Me.grdUser.TabIndex = 11
        Me.grdUser.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'grpNavigate
        '
        Me.grpNavigate.Controls.Add(Me.rbtnBrowser)
        Me.grpNavigate.Controls.Add(Me.GroupBox4)
        Me.grpNavigate.Controls.Add(Me.GroupBox3)
        Me.grpNavigate.Controls.Add(Me.GroupBox2)
        Me.grpNavigate.Controls.Add(Me.GroupBox1)
        Me.grpNavigate.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpNavigate.Location = New System.Drawing.Point(1089, 32)
        Me.grpNavigate.Name = "grpNavigate"
        Me.grpNavigate.Size = New System.Drawing.Size(175, 624)
        Me.grpNavigate.TabIndex = 13
        Me.grpNavigate.TabStop = False
        Me.grpNavigate.Text = "Навигация"
        '
        'rbtnBrowser
        '
        Me.rbtnBrowser.Checked = True
        Me.rbtnBrowser.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbtnBrowser.Location = New System.Drawing.Point(3, 538)
        Me.rbtnBrowser.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnBrowser.Name = "rbtnBrowser"
        Me.rbtnBrowser.Size = New System.Drawing.Size(169, 17)
        Me.rbtnBrowser.TabIndex = 0
        Me.rbtnBrowser.TabStop = True
        Me.rbtnBrowser.Tag = ""
        Me.rbtnBrowser.Text = "Что нового"
        Me.rbtnBrowser.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbtnDST)
        Me.GroupBox4.Controls.Add(Me.rbtnVKK)
        Me.GroupBox4.Controls.Add(Me.rbtnRIK)
        Me.GroupBox4.Controls.Add(Me.rbtnAcadLst)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(3, 428)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox4.Size = New System.Drawing.Size(169, 110)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Наброски"
        '
        'rbtnDST
        '
        Me.rbtnDST.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnDST.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnDST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnDST.Location = New System.Drawing.Point(9, 82)
        Me.rbtnDST.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnDST.Name = "rbtnDST"
        Me.rbtnDST.Size = New System.Drawing.Size(157, 17)
        Me.rbtnDST.TabIndex = 24
        Me.rbtnDST.TabStop = True
        Me.rbtnDST.Tag = ""
        Me.rbtnDST.Text = "Редактор подшивки DST"
        Me.rbtnDST.UseVisualStyleBackColor = False
        '
        'rbtnVKK
        '
        Me.rbtnVKK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnVKK.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnVKK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnVKK.Location = New System.Drawing.Point(9, 61)
        Me.rbtnVKK.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnVKK.Name = "rbtnVKK"
        Me.rbtnVKK.Size = New System.Drawing.Size(157, 17)
        Me.rbtnVKK.TabIndex = 23
        Me.rbtnVKK.TabStop = True
        Me.rbtnVKK.Tag = ""
        Me.rbtnVKK.Text = "Выборка КК 2.0"
        Me.rbtnVKK.UseVisualStyleBackColor = False
        '
        'rbtnRIK
        '
        Me.rbtnRIK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnRIK.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnRIK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnRIK.Location = New System.Drawing.Point(9, 40)
        Me.rbtnRIK.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnRIK.Name = "rbtnRIK"
        Me.rbtnRIK.Size = New System.Drawing.Size(157, 17)
        Me.rbtnRIK.TabIndex = 20
        Me.rbtnRIK.TabStop = True
        Me.rbtnRIK.Tag = ""
        Me.rbtnRIK.Text = "Просмотр DBF"
        Me.rbtnRIK.UseVisualStyleBackColor = False
        '
        'rbtnAcadLst
        '
        Me.rbtnAcadLst.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnAcadLst.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnAcadLst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnAcadLst.Location = New System.Drawing.Point(9, 19)
        Me.rbtnAcadLst.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnAcadLst.Name = "rbtnAcadLst"
        Me.rbtnAcadLst.Size = New System.Drawing.Size(157, 17)
        Me.rbtnAcadLst.TabIndex = 22
        Me.rbtnAcadLst.TabStop = True
        Me.rbtnAcadLst.Tag = ""
        Me.rbtnAcadLst.Text = "Разбивка на листы ACAD"
        Me.rbtnAcadLst.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbtnVyborka)
        Me.GroupBox3.Controls.Add(Me.rbtnNasosECV)
        Me.GroupBox3.Controls.Add(Me.rbtnCivil_Data)
        Me.GroupBox3.Controls.Add(Me.rbtnLine)
        Me.GroupBox3.Controls.Add(Me.rbtnSpec)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 283)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox3.Size = New System.Drawing.Size(169, 145)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Помощники"
        '
        'rbtnVyborka
        '
        Me.rbtnVyborka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnVyborka.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnVyborka.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnVyborka.Location = New System.Drawing.Point(9, 18)
        Me.rbtnVyborka.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnVyborka.Name = "rbtnVyborka"
        Me.rbtnVyborka.Size = New System.Drawing.Size(157, 38)
        Me.rbtnVyborka.TabIndex = 6
        Me.rbtnVyborka.TabStop = True
        Me.rbtnVyborka.Tag = ""
        Me.rbtnVyborka.Text = "Выборка ж/б элементов" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "колодцев"
        Me.rbtnVyborka.UseVisualStyleBackColor = False
        '
        'rbtnNasosECV
        '
        Me.rbtnNasosECV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnNasosECV.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnNasosECV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnNasosECV.Location = New System.Drawing.Point(9, 60)
        Me.rbtnNasosECV.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnNasosECV.Name = "rbtnNasosECV"
        Me.rbtnNasosECV.Size = New System.Drawing.Size(157, 17)
        Me.rbtnNasosECV.TabIndex = 17
        Me.rbtnNasosECV.TabStop = True
        Me.rbtnNasosECV.Tag = ""
        Me.rbtnNasosECV.Text = "Насосы ЭЦВ"
        Me.rbtnNasosECV.UseVisualStyleBackColor = False
        '
        'rbtnCivil_Data
        '
        Me.rbtnCivil_Data.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnCivil_Data.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnCivil_Data.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnCivil_Data.Location = New System.Drawing.Point(9, 102)
        Me.rbtnCivil_Data.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnCivil_Data.Name = "rbtnCivil_Data"
        Me.rbtnCivil_Data.Size = New System.Drawing.Size(157, 17)
        Me.rbtnCivil_Data.TabIndex = 16
        Me.rbtnCivil_Data.TabStop = True
        Me.rbtnCivil_Data.Tag = ""
        Me.rbtnCivil_Data.Text = "Данные сети Civil"
        Me.rbtnCivil_Data.UseVisualStyleBackColor = False
        '
        'rbtnLine
        '
        Me.rbtnLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnLine.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnLine.Location = New System.Drawing.Point(9, 123)
        Me.rbtnLine.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnLine.Name = "rbtnLine"
        Me.rbtnLine.Size = New System.Drawing.Size(157, 17)
        Me.rbtnLine.TabIndex = 14
        Me.rbtnLine.TabStop = True
        Me.rbtnLine.Tag = ""
        Me.rbtnLine.Text = "Линии Autocad"
        Me.rbtnLine.UseVisualStyleBackColor = False
        '
        'rbtnSpec
        '
        Me.rbtnSpec.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnSpec.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnSpec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnSpec.Location = New System.Drawing.Point(9, 81)
        Me.rbtnSpec.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnSpec.Name = "rbtnSpec"
        Me.rbtnSpec.Size = New System.Drawing.Size(157, 17)
        Me.rbtnSpec.TabIndex = 1
        Me.rbtnSpec.TabStop = True
        Me.rbtnSpec.Tag = ""
        Me.rbtnSpec.Text = "Спецификация"
        Me.rbtnSpec.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtnMeteo)
        Me.GroupBox2.Controls.Add(Me.rbtnSbornik_39)
        Me.GroupBox2.Controls.Add(Me.rbtnGidr)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 201)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox2.Size = New System.Drawing.Size(169, 82)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Справочники"
        '
        'rbtnMeteo
        '
        Me.rbtnMeteo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnMeteo.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnMeteo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnMeteo.Location = New System.Drawing.Point(9, 40)
        Me.rbtnMeteo.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnMeteo.Name = "rbtnMeteo"
        Me.rbtnMeteo.Size = New System.Drawing.Size(157, 17)
        Me.rbtnMeteo.TabIndex = 18
        Me.rbtnMeteo.TabStop = True
        Me.rbtnMeteo.Tag = ""
        Me.rbtnMeteo.Text = "Глубина промерзания"
        Me.rbtnMeteo.UseVisualStyleBackColor = False
        '
        'rbtnSbornik_39
        '
        Me.rbtnSbornik_39.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnSbornik_39.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnSbornik_39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnSbornik_39.Location = New System.Drawing.Point(9, 61)
        Me.rbtnSbornik_39.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnSbornik_39.Name = "rbtnSbornik_39"
        Me.rbtnSbornik_39.Size = New System.Drawing.Size(157, 17)
        Me.rbtnSbornik_39.TabIndex = 21
        Me.rbtnSbornik_39.TabStop = True
        Me.rbtnSbornik_39.Tag = ""
        Me.rbtnSbornik_39.Text = "Сборник цен №39"
        Me.rbtnSbornik_39.UseVisualStyleBackColor = False
        '
        'rbtnGidr
        '
        Me.rbtnGidr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnGidr.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnGidr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnGidr.Location = New System.Drawing.Point(9, 19)
        Me.rbtnGidr.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnGidr.Name = "rbtnGidr"
        Me.rbtnGidr.Size = New System.Drawing.Size(157, 17)
        Me.rbtnGidr.TabIndex = 12
        Me.rbtnGidr.TabStop = True
        Me.rbtnGidr.Tag = ""
        Me.rbtnGidr.Text = "Гидравлические таблицы"
        Me.rbtnGidr.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtnKNS)
        Me.GroupBox1.Controls.Add(Me.rbtnEnergoID)
        Me.GroupBox1.Controls.Add(Me.rbtnNasosII)
        Me.GroupBox1.Controls.Add(Me.rbtnRezervuar)
        Me.GroupBox1.Controls.Add(Me.rbtnVK_Nagruzki)
        Me.GroupBox1.Controls.Add(Me.rbtnNasosSKV)
        Me.GroupBox1.Controls.Add(Me.rbtnNVK_Nagruzki)
        Me.GroupBox1.Controls.Add(Me.rbtnHlor)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox1.Size = New System.Drawing.Size(169, 185)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Расчёты"
        '
        'rbtnKNS
        '
        Me.rbtnKNS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnKNS.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnKNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnKNS.Location = New System.Drawing.Point(9, 102)
        Me.rbtnKNS.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnKNS.Name = "rbtnKNS"
        Me.rbtnKNS.Size = New System.Drawing.Size(157, 17)
        Me.rbtnKNS.TabIndex = 24
        Me.rbtnKNS.TabStop = True
        Me.rbtnKNS.Tag = ""
        Me.rbtnKNS.Text = "КНС"
        Me.rbtnKNS.UseVisualStyleBackColor = False
        '
        'rbtnEnergoID
        '
        Me.rbtnEnergoID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnEnergoID.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnEnergoID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnEnergoID.Location = New System.Drawing.Point(9, 18)
        Me.rbtnEnergoID.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnEnergoID.Name = "rbtnEnergoID"
        Me.rbtnEnergoID.Size = New System.Drawing.Size(157, 17)
        Me.rbtnEnergoID.TabIndex = 23
        Me.rbtnEnergoID.TabStop = True
        Me.rbtnEnergoID.Tag = ""
        Me.rbtnEnergoID.Text = "Ливневка"
        Me.rbtnEnergoID.UseVisualStyleBackColor = False
        '
        'rbtnNasosII
        '
        Me.rbtnNasosII.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnNasosII.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnNasosII.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnNasosII.Location = New System.Drawing.Point(9, 81)
        Me.rbtnNasosII.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnNasosII.Name = "rbtnNasosII"
        Me.rbtnNasosII.Size = New System.Drawing.Size(157, 17)
        Me.rbtnNasosII.TabIndex = 10
        Me.rbtnNasosII.TabStop = True
        Me.rbtnNasosII.Tag = ""
        Me.rbtnNasosII.Text = "Насосы II подъёма"
        Me.rbtnNasosII.UseVisualStyleBackColor = False
        '
        'rbtnRezervuar
        '
        Me.rbtnRezervuar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnRezervuar.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnRezervuar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnRezervuar.Location = New System.Drawing.Point(9, 123)
        Me.rbtnRezervuar.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnRezervuar.Name = "rbtnRezervuar"
        Me.rbtnRezervuar.Size = New System.Drawing.Size(157, 17)
        Me.rbtnRezervuar.TabIndex = 9
        Me.rbtnRezervuar.TabStop = True
        Me.rbtnRezervuar.Tag = ""
        Me.rbtnRezervuar.Text = "Резервуар"
        Me.rbtnRezervuar.UseVisualStyleBackColor = False
        '
        'rbtnVK_Nagruzki
        '
        Me.rbtnVK_Nagruzki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnVK_Nagruzki.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnVK_Nagruzki.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnVK_Nagruzki.Location = New System.Drawing.Point(15, 39)
        Me.rbtnVK_Nagruzki.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnVK_Nagruzki.Name = "rbtnVK_Nagruzki"
        Me.rbtnVK_Nagruzki.Size = New System.Drawing.Size(151, 17)
        Me.rbtnVK_Nagruzki.TabIndex = 4
        Me.rbtnVK_Nagruzki.TabStop = True
        Me.rbtnVK_Nagruzki.Tag = ""
        Me.rbtnVK_Nagruzki.Text = "Нагрузки ВК"
        Me.rbtnVK_Nagruzki.UseVisualStyleBackColor = False
        '
        'rbtnNasosSKV
        '
        Me.rbtnNasosSKV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnNasosSKV.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnNasosSKV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnNasosSKV.Location = New System.Drawing.Point(9, 144)
        Me.rbtnNasosSKV.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnNasosSKV.Name = "rbtnNasosSKV"
        Me.rbtnNasosSKV.Size = New System.Drawing.Size(157, 17)
        Me.rbtnNasosSKV.TabIndex = 8
        Me.rbtnNasosSKV.TabStop = True
        Me.rbtnNasosSKV.Tag = ""
        Me.rbtnNasosSKV.Text = "Скважинный насос"
        Me.rbtnNasosSKV.UseVisualStyleBackColor = False
        '
        'rbtnNVK_Nagruzki
        '
        Me.rbtnNVK_Nagruzki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnNVK_Nagruzki.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnNVK_Nagruzki.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnNVK_Nagruzki.Location = New System.Drawing.Point(9, 60)
        Me.rbtnNVK_Nagruzki.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnNVK_Nagruzki.Name = "rbtnNVK_Nagruzki"
        Me.rbtnNVK_Nagruzki.Size = New System.Drawing.Size(157, 17)
        Me.rbtnNVK_Nagruzki.TabIndex = 3
        Me.rbtnNVK_Nagruzki.TabStop = True
        Me.rbtnNVK_Nagruzki.Tag = ""
        Me.rbtnNVK_Nagruzki.Text = "Нагрузки НВК"
        Me.rbtnNVK_Nagruzki.UseVisualStyleBackColor = False
        '
        'rbtnHlor
        '
        Me.rbtnHlor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnHlor.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnHlor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnHlor.Location = New System.Drawing.Point(9, 165)
        Me.rbtnHlor.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnHlor.Name = "rbtnHlor"
        Me.rbtnHlor.Size = New System.Drawing.Size(157, 17)
        Me.rbtnHlor.TabIndex = 11
        Me.rbtnHlor.TabStop = True
        Me.rbtnHlor.Tag = ""
        Me.rbtnHlor.Text = "Хлораторная"
        Me.rbtnHlor.UseVisualStyleBackColor = False
        '
        'F_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 678)
        Me.Controls.Add(Me.grpNavigate)
        Me.Controls.Add(Me.grdUser)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "F_Main"
        Me.Text = "Спец. помощник"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.grdUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNavigate.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
