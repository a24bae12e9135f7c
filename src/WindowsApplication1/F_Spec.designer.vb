Namespace WindowsApplication1
Partial Class F_Spec
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Spec))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Демонтажная вставка")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Муфтовая")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Фланцевая")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Вставки", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3})
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Кран")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Кран для горячей воды")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Задвижка")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Затвор ""бабочка""")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Задвижка для горячей воды")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Обратный клапан")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Запорно регулирующая арматура", New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10})
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ру=1,0МПа")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ру=1,6МПа")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ру=2,5МПа")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ру=4,0МПа")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Заглушка", New System.Windows.Forms.TreeNode() {TreeNode12, TreeNode13, TreeNode14, TreeNode15})
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Горловина")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Рабочая часть")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Днище")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Разное")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Колодцы ж/б", New System.Windows.Forms.TreeNode() {TreeNode17, TreeNode18, TreeNode19, TreeNode20})
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Серый чугун")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Высокопрочный чугун")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Крышка люка", New System.Windows.Forms.TreeNode() {TreeNode22, TreeNode23})
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Бактерицидная установка")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Приборы")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Расходомеры")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Теплоизоляция")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Электроводонагреватели")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Оборудование", New System.Windows.Forms.TreeNode() {TreeNode25, TreeNode26, TreeNode27, TreeNode28, TreeNode29})
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("45 градусов")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("90 градусов")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("180 градусов")
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("25-100 исполнения II")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("100-400 исполнения II")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("400-800 исполнения II")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Отвод стальной", New System.Windows.Forms.TreeNode() {TreeNode31, TreeNode32, TreeNode33, TreeNode34, TreeNode35, TreeNode36})
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 20-100")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 125-1000")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("20-100 исполнения II")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("125-250 исполнения II")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Концентрический", New System.Windows.Forms.TreeNode() {TreeNode38, TreeNode39, TreeNode40, TreeNode41})
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 20-100")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 125-1000")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("20-100 исполнения II")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("125-250 исполнения II")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Эксцентрический", New System.Windows.Forms.TreeNode() {TreeNode43, TreeNode44, TreeNode45, TreeNode46})
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Переход стальной", New System.Windows.Forms.TreeNode() {TreeNode42, TreeNode47})
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Цапковая головка")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Пожарная арматура")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Пожарная подставка")
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Пожарная подставка с тройником")
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Пожарная подставка с крестом")
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Пожарный подставки (чугун)", New System.Windows.Forms.TreeNode() {TreeNode51, TreeNode52, TreeNode53})
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Пожаротушение", New System.Windows.Forms.TreeNode() {TreeNode49, TreeNode50, TreeNode54})
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("L=200")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("L=300")
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("L=500")
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("L=800")
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Сальник", New System.Windows.Forms.TreeNode() {TreeNode56, TreeNode57, TreeNode58, TreeNode59})
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Для умывальников")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Для моек")
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Для ванн")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Для душа")
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Смесители", New System.Windows.Forms.TreeNode() {TreeNode61, TreeNode62, TreeNode63, TreeNode64})
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Втулка под фланец PN10")
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Втулка под фланец PN16")
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Фланец PN10")
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Фланец PN16")
        Dim TreeNode70 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Муфта ЖИБО")
        Dim TreeNode71 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Тройник ЖИБО")
        Dim TreeNode72 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Полуфуфта ЖИБО")
        Dim TreeNode73 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Соединители без сварки", New System.Windows.Forms.TreeNode() {TreeNode66, TreeNode67, TreeNode68, TreeNode69, TreeNode70, TreeNode71, TreeNode72})
        Dim TreeNode74 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 15-100мм")
        Dim TreeNode75 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 125-200")
        Dim TreeNode76 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 250-450")
        Dim TreeNode77 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("40-100 исполнения II")
        Dim TreeNode78 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("125-250 исполнения II")
        Dim TreeNode79 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("300-400 исполнения II")
        Dim TreeNode80 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Тройник стальной", New System.Windows.Forms.TreeNode() {TreeNode74, TreeNode75, TreeNode76, TreeNode77, TreeNode78, TreeNode79})
        Dim TreeNode81 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Водоподъемная труба")
        Dim TreeNode82 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Муфты для водоподъемных труб")
        Dim TreeNode83 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Корсис")
        Dim TreeNode84 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Металлопластиковая")
        Dim TreeNode85 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 63")
        Dim TreeNode86 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 80")
        Dim TreeNode87 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 100")
        Dim TreeNode88 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SDR 41", New System.Windows.Forms.TreeNode() {TreeNode85, TreeNode86, TreeNode87})
        Dim TreeNode89 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 63")
        Dim TreeNode90 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 80")
        Dim TreeNode91 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 100")
        Dim TreeNode92 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SDR 33", New System.Windows.Forms.TreeNode() {TreeNode89, TreeNode90, TreeNode91})
        Dim TreeNode93 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 63")
        Dim TreeNode94 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 80")
        Dim TreeNode95 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 100")
        Dim TreeNode96 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SDR 26", New System.Windows.Forms.TreeNode() {TreeNode93, TreeNode94, TreeNode95})
        Dim TreeNode97 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 63")
        Dim TreeNode98 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 80")
        Dim TreeNode99 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 100")
        Dim TreeNode100 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SDR 21", New System.Windows.Forms.TreeNode() {TreeNode97, TreeNode98, TreeNode99})
        Dim TreeNode101 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 63")
        Dim TreeNode102 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 80")
        Dim TreeNode103 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 100")
        Dim TreeNode104 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SDR 17.6", New System.Windows.Forms.TreeNode() {TreeNode101, TreeNode102, TreeNode103})
        Dim TreeNode105 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 63")
        Dim TreeNode106 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 80")
        Dim TreeNode107 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 100")
        Dim TreeNode108 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SDR 17", New System.Windows.Forms.TreeNode() {TreeNode105, TreeNode106, TreeNode107})
        Dim TreeNode109 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 63")
        Dim TreeNode110 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 80")
        Dim TreeNode111 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 100")
        Dim TreeNode112 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SDR 13.6", New System.Windows.Forms.TreeNode() {TreeNode109, TreeNode110, TreeNode111})
        Dim TreeNode113 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 63")
        Dim TreeNode114 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 80")
        Dim TreeNode115 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 100")
        Dim TreeNode116 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SDR 11", New System.Windows.Forms.TreeNode() {TreeNode113, TreeNode114, TreeNode115})
        Dim TreeNode117 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 63")
        Dim TreeNode118 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 80")
        Dim TreeNode119 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 100")
        Dim TreeNode120 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SDR 9", New System.Windows.Forms.TreeNode() {TreeNode117, TreeNode118, TreeNode119})
        Dim TreeNode121 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 63")
        Dim TreeNode122 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 80")
        Dim TreeNode123 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 100")
        Dim TreeNode124 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SDR 7", New System.Windows.Forms.TreeNode() {TreeNode121, TreeNode122, TreeNode123})
        Dim TreeNode125 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 63")
        Dim TreeNode126 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ПЭ 80")
        Dim TreeNode127 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SDR 6", New System.Windows.Forms.TreeNode() {TreeNode125, TreeNode126})
        Dim TreeNode128 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Полиэтиленовая", New System.Windows.Forms.TreeNode() {TreeNode88, TreeNode92, TreeNode96, TreeNode100, TreeNode104, TreeNode108, TreeNode112, TreeNode116, TreeNode120, TreeNode124, TreeNode127})
        Dim TreeNode129 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Безнапорная")
        Dim TreeNode130 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Напорная")
        Dim TreeNode131 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Труба а/ц", New System.Windows.Forms.TreeNode() {TreeNode129, TreeNode130})
        Dim TreeNode132 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Труба пластмассовая канализационная")
        Dim TreeNode133 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Лёгкая")
        Dim TreeNode134 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Обыкновенная")
        Dim TreeNode135 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Усиленная")
        Dim TreeNode136 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Труба стальная", New System.Windows.Forms.TreeNode() {TreeNode133, TreeNode134, TreeNode135})
        Dim TreeNode137 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 10-20")
        Dim TreeNode138 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 20-30")
        Dim TreeNode139 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 30-40")
        Dim TreeNode140 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 40-50")
        Dim TreeNode141 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 50-60")
        Dim TreeNode142 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 60-70")
        Dim TreeNode143 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 70-80")
        Dim TreeNode144 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 80-100")
        Dim TreeNode145 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 100-120")
        Dim TreeNode146 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 120-140")
        Dim TreeNode147 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 140-160")
        Dim TreeNode148 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 160-180")
        Dim TreeNode149 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 180-200")
        Dim TreeNode150 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 200-300")
        Dim TreeNode151 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 300-400")
        Dim TreeNode152 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 400-500")
        Dim TreeNode153 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 500-700")
        Dim TreeNode154 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 700-900")
        Dim TreeNode155 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 900-1100")
        Dim TreeNode156 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Диаметром 1100-1500")
        Dim TreeNode157 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Труба стальная прямошовная", New System.Windows.Forms.TreeNode() {TreeNode137, TreeNode138, TreeNode139, TreeNode140, TreeNode141, TreeNode142, TreeNode143, TreeNode144, TreeNode145, TreeNode146, TreeNode147, TreeNode148, TreeNode149, TreeNode150, TreeNode151, TreeNode152, TreeNode153, TreeNode154, TreeNode155, TreeNode156})
        Dim TreeNode158 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Труба чугунная")
        Dim TreeNode159 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Трубы", New System.Windows.Forms.TreeNode() {TreeNode81, TreeNode82, TreeNode83, TreeNode84, TreeNode128, TreeNode131, TreeNode132, TreeNode136, TreeNode157, TreeNode158})
        Dim TreeNode160 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ру=0,25МПа")
        Dim TreeNode161 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ру=0,6МПа")
        Dim TreeNode162 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ру=1,0МПа")
        Dim TreeNode163 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ру=1,6МПа")
        Dim TreeNode164 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ру=2,5МПа")
        Dim TreeNode165 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Фланец", New System.Windows.Forms.TreeNode() {TreeNode160, TreeNode161, TreeNode162, TreeNode163, TreeNode164})
        Dim TreeNode166 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("PN16")
        Dim TreeNode167 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("PN25")
        Dim TreeNode168 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("PN40")
        Dim TreeNode169 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Фильтр сетчатый", New System.Windows.Forms.TreeNode() {TreeNode166, TreeNode167, TreeNode168})
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.contGrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.contInsU = New System.Windows.Forms.ToolStripMenuItem()
        Me.contInsL = New System.Windows.Forms.ToolStripMenuItem()
        Me.conMass = New System.Windows.Forms.ToolStripMenuItem()
        Me.conANom = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПереместитьСтрокуToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.conUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.conDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.СпеВставкаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XBCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ГВСToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.КToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.КСToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ВСToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsVK = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsKK = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Col_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.РазделитьДлинныеЯчейкиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtL2 = New System.Windows.Forms.TextBox()
        Me.txtL1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblDy2 = New System.Windows.Forms.Label()
        Me.lblDy1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rbtnKrest = New System.Windows.Forms.RadioButton()
        Me.rbtnTroynik = New System.Windows.Forms.RadioButton()
        Me.btnSvar = New System.Windows.Forms.Button()
        Me.txtV2 = New System.Windows.Forms.TextBox()
        Me.txtV1 = New System.Windows.Forms.TextBox()
        Me.txtd2 = New System.Windows.Forms.TextBox()
        Me.txtDy2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtd1 = New System.Windows.Forms.TextBox()
        Me.txtDy1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkOpenTree = New System.Windows.Forms.CheckBox()
        Me.lblImgSpec = New System.Windows.Forms.Label()
        Me.lblImgConv = New System.Windows.Forms.Label()
        Me.tvMain = New System.Windows.Forms.TreeView()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.grdData = New System.Windows.Forms.DataGridView()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.grdSpec = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSpec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contGrid, Me.conANom, Me.ПереместитьСтрокуToolStripMenuItem, Me.СпеВставкаToolStripMenuItem, Me.ToolStripSeparator2, Me.Col_Delete, Me.ClearToolStripMenuItem, Me.ToolStripSeparator1, Me.mnuCopy, Me.mnuPaste, Me.ToolStripSeparator4, Me.РазделитьДлинныеЯчейкиToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(266, 220)
        '
        'contGrid
        '
        Me.contGrid.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contInsU, Me.contInsL, Me.conMass})
        Me.contGrid.Name = "contGrid"
        Me.contGrid.Size = New System.Drawing.Size(265, 22)
        Me.contGrid.Text = "Вставить строки"
        '
        'contInsU
        '
        Me.contInsU.Image = CType(resources.GetObject("contInsU.Image"), System.Drawing.Image)
        Me.contInsU.Name = "contInsU"
        Me.contInsU.Size = New System.Drawing.Size(203, 22)
        Me.contInsU.Text = "Выше выделенной"
        '
        'contInsL
        '
        Me.contInsL.Image = CType(resources.GetObject("contInsL.Image"), System.Drawing.Image)
        Me.contInsL.Name = "contInsL"
        Me.contInsL.Size = New System.Drawing.Size(203, 22)
        Me.contInsL.Text = "Ниже выделенной"
        '
        'conMass
        '
        Me.conMass.Image = CType(resources.GetObject("conMass.Image"), System.Drawing.Image)
        Me.conMass.Name = "conMass"
        Me.conMass.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.conMass.Size = New System.Drawing.Size(203, 22)
        Me.conMass.Text = "Массив строк"
        '
        'conANom
        '
        Me.conANom.Name = "conANom"
        Me.conANom.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.conANom.Size = New System.Drawing.Size(265, 22)
        Me.conANom.Text = "Авто нумерация"
        '
        'ПереместитьСтрокуToolStripMenuItem
        '
        Me.ПереместитьСтрокуToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.conUp, Me.conDown})
        Me.ПереместитьСтрокуToolStripMenuItem.Name = "ПереместитьСтрокуToolStripMenuItem"
        Me.ПереместитьСтрокуToolStripMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.ПереместитьСтрокуToolStripMenuItem.Text = "Переместить строку"
        '
        'conUp
        '
        Me.conUp.Image = CType(resources.GetObject("conUp.Image"), System.Drawing.Image)
        Me.conUp.Name = "conUp"
        Me.conUp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.conUp.Size = New System.Drawing.Size(173, 22)
        Me.conUp.Text = "Вверх"
        '
        'conDown
        '
        Me.conDown.Image = CType(resources.GetObject("conDown.Image"), System.Drawing.Image)
        Me.conDown.Name = "conDown"
        Me.conDown.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.conDown.Size = New System.Drawing.Size(173, 22)
        Me.conDown.Text = "Вниз"
        '
        'СпеВставкаToolStripMenuItem
        '
        Me.СпеВставкаToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.XBCToolStripMenuItem, Me.ГВСToolStripMenuItem, Me.КToolStripMenuItem, Me.КСToolStripMenuItem, Me.ВСToolStripMenuItem, Me.ToolStripSeparator3, Me.tsVK, Me.tsKK})
        Me.СпеВставкаToolStripMenuItem.Name = "СпеВставкаToolStripMenuItem"
        Me.СпеВставкаToolStripMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.СпеВставкаToolStripMenuItem.Text = "Спец. вставка"
        '
        'XBCToolStripMenuItem
        '
        Me.XBCToolStripMenuItem.Name = "XBCToolStripMenuItem"
        Me.XBCToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.XBCToolStripMenuItem.Text = "XBC"
        '
        'ГВСToolStripMenuItem
        '
        Me.ГВСToolStripMenuItem.Name = "ГВСToolStripMenuItem"
        Me.ГВСToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ГВСToolStripMenuItem.Text = "ГВС"
        '
        'КToolStripMenuItem
        '
        Me.КToolStripMenuItem.Name = "КToolStripMenuItem"
        Me.КToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.КToolStripMenuItem.Text = "К"
        '
        'КСToolStripMenuItem
        '
        Me.КСToolStripMenuItem.Name = "КСToolStripMenuItem"
        Me.КСToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.КСToolStripMenuItem.Text = "КС"
        '
        'ВСToolStripMenuItem
        '
        Me.ВСToolStripMenuItem.Name = "ВСToolStripMenuItem"
        Me.ВСToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ВСToolStripMenuItem.Text = "ВС"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(222, 6)
        '
        'tsVK
        '
        Me.tsVK.Name = "tsVK"
        Me.tsVK.Size = New System.Drawing.Size(225, 22)
        Me.tsVK.Text = "Колодец водопроводный"
        '
        'tsKK
        '
        Me.tsKK.Name = "tsKK"
        Me.tsKK.Size = New System.Drawing.Size(225, 22)
        Me.tsKK.Text = "Колодец канализационный"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(262, 6)
        '
        'Col_Delete
        '
        Me.Col_Delete.Image = CType(resources.GetObject("Col_Delete.Image"), System.Drawing.Image)
        Me.Col_Delete.Name = "Col_Delete"
        Me.Col_Delete.Size = New System.Drawing.Size(265, 22)
        Me.Col_Delete.Text = "Удалить выделенные строки"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.ClearToolStripMenuItem.Text = "Очистить ячейку"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(262, 6)
        '
        'mnuCopy
        '
        Me.mnuCopy.Image = CType(resources.GetObject("mnuCopy.Image"), System.Drawing.Image)
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuCopy.Size = New System.Drawing.Size(265, 22)
        Me.mnuCopy.Text = "Копировать"
        '
        'mnuPaste
        '
        Me.mnuPaste.Image = CType(resources.GetObject("mnuPaste.Image"), System.Drawing.Image)
        Me.mnuPaste.Name = "mnuPaste"
        Me.mnuPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnuPaste.Size = New System.Drawing.Size(265, 22)
        Me.mnuPaste.Text = "Вставить"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(262, 6)
        '
        'РазделитьДлинныеЯчейкиToolStripMenuItem
        '
        Me.РазделитьДлинныеЯчейкиToolStripMenuItem.Name = "РазделитьДлинныеЯчейкиToolStripMenuItem"
        Me.РазделитьДлинныеЯчейкиToolStripMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.РазделитьДлинныеЯчейкиToolStripMenuItem.Text = "Разделить длинные наименования"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel4)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1264, 561)
        Me.SplitContainer1.SplitterDistance = 300
        Me.SplitContainer1.TabIndex = 2
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Panel3, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.tvMain, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(300, 561)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.txtL2)
        Me.Panel3.Controls.Add(Me.txtL1)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.lblDy2)
        Me.Panel3.Controls.Add(Me.lblDy1)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.rbtnKrest)
        Me.Panel3.Controls.Add(Me.rbtnTroynik)
        Me.Panel3.Controls.Add(Me.btnSvar)
        Me.Panel3.Controls.Add(Me.txtV2)
        Me.Panel3.Controls.Add(Me.txtV1)
        Me.Panel3.Controls.Add(Me.txtd2)
        Me.Panel3.Controls.Add(Me.txtDy2)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.txtd1)
        Me.Panel3.Controls.Add(Me.txtDy1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(294, 184)
        Me.Panel3.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(275, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "м"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(275, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 13)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "м"
        '
        'txtL2
        '
        Me.txtL2.Location = New System.Drawing.Point(229, 34)
        Me.txtL2.Name = "txtL2"
        Me.txtL2.Size = New System.Drawing.Size(40, 20)
        Me.txtL2.TabIndex = 32
        Me.txtL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtL1
        '
        Me.txtL1.Location = New System.Drawing.Point(229, 9)
        Me.txtL1.Name = "txtL1"
        Me.txtL1.Size = New System.Drawing.Size(40, 20)
        Me.txtL1.TabIndex = 31
        Me.txtL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(195, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "кг, L="
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(193, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "кг, L="
        '
        'lblDy2
        '
        Me.lblDy2.AutoEllipsis = True
        Me.lblDy2.Location = New System.Drawing.Point(31, 96)
        Me.lblDy2.Name = "lblDy2"
        Me.lblDy2.Size = New System.Drawing.Size(179, 30)
        Me.lblDy2.TabIndex = 28
        Me.lblDy2.Text = "-"
        Me.lblDy2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDy1
        '
        Me.lblDy1.AutoEllipsis = True
        Me.lblDy1.Location = New System.Drawing.Point(31, 61)
        Me.lblDy1.Name = "lblDy1"
        Me.lblDy1.Size = New System.Drawing.Size(179, 30)
        Me.lblDy1.TabIndex = 27
        Me.lblDy1.Text = "-"
        Me.lblDy1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "dy -"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Dy -"
        '
        'rbtnKrest
        '
        Me.rbtnKrest.AutoSize = True
        Me.rbtnKrest.Location = New System.Drawing.Point(216, 102)
        Me.rbtnKrest.Name = "rbtnKrest"
        Me.rbtnKrest.Size = New System.Drawing.Size(55, 17)
        Me.rbtnKrest.TabIndex = 24
        Me.rbtnKrest.Text = "Крест"
        Me.rbtnKrest.UseVisualStyleBackColor = True
        '
        'rbtnTroynik
        '
        Me.rbtnTroynik.AutoSize = True
        Me.rbtnTroynik.Checked = True
        Me.rbtnTroynik.Location = New System.Drawing.Point(216, 67)
        Me.rbtnTroynik.Name = "rbtnTroynik"
        Me.rbtnTroynik.Size = New System.Drawing.Size(68, 17)
        Me.rbtnTroynik.TabIndex = 23
        Me.rbtnTroynik.TabStop = True
        Me.rbtnTroynik.Text = "Тройник"
        Me.rbtnTroynik.UseVisualStyleBackColor = True
        '
        'btnSvar
        '
        Me.btnSvar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnSvar.Location = New System.Drawing.Point(0, 124)
        Me.btnSvar.Name = "btnSvar"
        Me.btnSvar.Size = New System.Drawing.Size(294, 22)
        Me.btnSvar.TabIndex = 22
        Me.btnSvar.Text = "Сварить по месту"
        Me.btnSvar.UseVisualStyleBackColor = True
        '
        'txtV2
        '
        Me.txtV2.Location = New System.Drawing.Point(147, 34)
        Me.txtV2.Name = "txtV2"
        Me.txtV2.ReadOnly = True
        Me.txtV2.Size = New System.Drawing.Size(40, 20)
        Me.txtV2.TabIndex = 21
        Me.txtV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtV1
        '
        Me.txtV1.Location = New System.Drawing.Point(147, 9)
        Me.txtV1.Name = "txtV1"
        Me.txtV1.ReadOnly = True
        Me.txtV1.Size = New System.Drawing.Size(40, 20)
        Me.txtV1.TabIndex = 20
        Me.txtV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtd2
        '
        Me.txtd2.Location = New System.Drawing.Point(98, 34)
        Me.txtd2.Name = "txtd2"
        Me.txtd2.Size = New System.Drawing.Size(40, 20)
        Me.txtd2.TabIndex = 19
        Me.txtd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDy2
        '
        Me.txtDy2.Location = New System.Drawing.Point(98, 9)
        Me.txtDy2.Name = "txtDy2"
        Me.txtDy2.Size = New System.Drawing.Size(40, 20)
        Me.txtDy2.TabIndex = 18
        Me.txtDy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(82, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(12, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "x"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(80, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "x"
        '
        'txtd1
        '
        Me.txtd1.Location = New System.Drawing.Point(34, 34)
        Me.txtd1.Name = "txtd1"
        Me.txtd1.Size = New System.Drawing.Size(40, 20)
        Me.txtd1.TabIndex = 15
        Me.txtd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDy1
        '
        Me.txtDy1.Location = New System.Drawing.Point(34, 9)
        Me.txtDy1.Name = "txtDy1"
        Me.txtDy1.Size = New System.Drawing.Size(40, 20)
        Me.txtDy1.TabIndex = 14
        Me.txtDy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "dy -"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Dy -"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.chkOpenTree)
        Me.GroupBox1.Controls.Add(Me.lblImgSpec)
        Me.GroupBox1.Controls.Add(Me.lblImgConv)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 146)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(294, 38)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Управление"
        '
        'chkOpenTree
        '
        Me.chkOpenTree.AutoSize = True
        Me.chkOpenTree.Location = New System.Drawing.Point(6, 21)
        Me.chkOpenTree.Name = "chkOpenTree"
        Me.chkOpenTree.Size = New System.Drawing.Size(97, 17)
        Me.chkOpenTree.TabIndex = 2
        Me.chkOpenTree.Text = "Раскрыть всё"
        Me.chkOpenTree.UseVisualStyleBackColor = True
        '
        'lblImgSpec
        '
        Me.lblImgSpec.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblImgSpec.AutoSize = True
        Me.lblImgSpec.Location = New System.Drawing.Point(265, 19)
        Me.lblImgSpec.Name = "lblImgSpec"
        Me.lblImgSpec.Size = New System.Drawing.Size(23, 13)
        Me.lblImgSpec.TabIndex = 3
        Me.lblImgSpec.Text = "img"
        '
        'lblImgConv
        '
        Me.lblImgConv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblImgConv.AutoSize = True
        Me.lblImgConv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblImgConv.Location = New System.Drawing.Point(241, 7)
        Me.lblImgConv.Name = "lblImgConv"
        Me.lblImgConv.Size = New System.Drawing.Size(49, 13)
        Me.lblImgConv.TabIndex = 4
        Me.lblImgConv.Text = "txt to img"
        '
        'tvMain
        '
        Me.tvMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvMain.Location = New System.Drawing.Point(3, 193)
        Me.tvMain.Name = "tvMain"
        TreeNode1.Name = "Узел1"
        TreeNode1.Tag = "120"
        TreeNode1.Text = "Демонтажная вставка"
        TreeNode2.Name = "Узел3"
        TreeNode2.Tag = "101"
        TreeNode2.Text = "Муфтовая"
        TreeNode3.Name = "Узел4"
        TreeNode3.Tag = "102"
        TreeNode3.Text = "Фланцевая"
        TreeNode4.Name = "Узел2"
        TreeNode4.Text = "Вставки"
        TreeNode5.Name = "Узел1"
        TreeNode5.Tag = "1"
        TreeNode5.Text = "Кран"
        TreeNode6.Name = "Узел2"
        TreeNode6.Tag = "2"
        TreeNode6.Text = "Кран для горячей воды"
        TreeNode7.Name = "Узел3"
        TreeNode7.Tag = "3"
        TreeNode7.Text = "Задвижка"
        TreeNode8.Name = "Узел1"
        TreeNode8.Tag = "100"
        TreeNode8.Text = "Затвор ""бабочка"""
        TreeNode9.Name = "Узел4"
        TreeNode9.Tag = "4"
        TreeNode9.Text = "Задвижка для горячей воды"
        TreeNode10.Name = "Узел5"
        TreeNode10.Tag = "5"
        TreeNode10.Text = "Обратный клапан"
        TreeNode11.Name = "Узел0"
        TreeNode11.Tag = "0"
        TreeNode11.Text = "Запорно регулирующая арматура"
        TreeNode12.Name = "Узел36"
        TreeNode12.Tag = "71"
        TreeNode12.Text = "Ру=1,0МПа"
        TreeNode13.Name = "Узел37"
        TreeNode13.Tag = "72"
        TreeNode13.Text = "Ру=1,6МПа"
        TreeNode14.Name = "Узел38"
        TreeNode14.Tag = "73"
        TreeNode14.Text = "Ру=2,5МПа"
        TreeNode15.Name = "Узел39"
        TreeNode15.Tag = "74"
        TreeNode15.Text = "Ру=4,0МПа"
        TreeNode16.Name = "Узел35"
        TreeNode16.Tag = "0"
        TreeNode16.Text = "Заглушка"
        TreeNode17.Name = "Узел1"
        TreeNode17.Tag = "132"
        TreeNode17.Text = "Горловина"
        TreeNode18.Name = "Узел2"
        TreeNode18.Tag = "133"
        TreeNode18.Text = "Рабочая часть"
        TreeNode19.Name = "Узел3"
        TreeNode19.Tag = "134"
        TreeNode19.Text = "Днище"
        TreeNode20.Name = "Узел4"
        TreeNode20.Tag = "135"
        TreeNode20.Text = "Разное"
        TreeNode21.Name = "Узел0"
        TreeNode21.Text = "Колодцы ж/б"
        TreeNode22.Name = "Узел7"
        TreeNode22.Tag = "130"
        TreeNode22.Text = "Серый чугун"
        TreeNode23.Name = "Узел8"
        TreeNode23.Tag = "131"
        TreeNode23.Text = "Высокопрочный чугун"
        TreeNode24.Name = "Узел6"
        TreeNode24.Text = "Крышка люка"
        TreeNode25.Name = "Узел2"
        TreeNode25.Tag = "121"
        TreeNode25.Text = "Бактерицидная установка"
        TreeNode26.Name = "Узел3"
        TreeNode26.Tag = "9"
        TreeNode26.Text = "Приборы"
        TreeNode27.Name = "Узел1"
        TreeNode27.Tag = "7"
        TreeNode27.Text = "Расходомеры"
        TreeNode28.Name = "Узел4"
        TreeNode28.Tag = "10"
        TreeNode28.Text = "Теплоизоляция"
        TreeNode29.Name = "8"
        TreeNode29.Tag = "8"
        TreeNode29.Text = "Электроводонагреватели"
        TreeNode30.Name = "Узел6"
        TreeNode30.Tag = "0"
        TreeNode30.Text = "Оборудование"
        TreeNode31.Name = "Узел47"
        TreeNode31.Tag = "80"
        TreeNode31.Text = "45 градусов"
        TreeNode32.Name = "Узел48"
        TreeNode32.Tag = "81"
        TreeNode32.Text = "90 градусов"
        TreeNode33.Name = "Узел49"
        TreeNode33.Tag = "82"
        TreeNode33.Text = "180 градусов"
        TreeNode34.Name = "Узел50"
        TreeNode34.Tag = "83"
        TreeNode34.Text = "25-100 исполнения II"
        TreeNode35.Name = "Узел51"
        TreeNode35.Tag = "84"
        TreeNode35.Text = "100-400 исполнения II"
        TreeNode36.Name = "Узел52"
        TreeNode36.Tag = "85"
        TreeNode36.Text = "400-800 исполнения II"
        TreeNode37.Name = "Узел46"
        TreeNode37.Tag = "0"
        TreeNode37.Text = "Отвод стальной"
        TreeNode38.Name = "Узел3"
        TreeNode38.Tag = "92"
        TreeNode38.Text = "Диаметром 20-100"
        TreeNode39.Name = "Узел4"
        TreeNode39.Tag = "93"
        TreeNode39.Text = "Диаметром 125-1000"
        TreeNode40.Name = "Узел7"
        TreeNode40.Tag = "96"
        TreeNode40.Text = "20-100 исполнения II"
        TreeNode41.Name = "Узел8"
        TreeNode41.Tag = "97"
        TreeNode41.Text = "125-250 исполнения II"
        TreeNode42.Name = "Узел1"
        TreeNode42.Text = "Концентрический"
        TreeNode43.Name = "Узел5"
        TreeNode43.Tag = "94"
        TreeNode43.Text = "Диаметром 20-100"
        TreeNode44.Name = "Узел6"
        TreeNode44.Tag = "95"
        TreeNode44.Text = "Диаметром 125-1000"
        TreeNode45.Name = "Узел9"
        TreeNode45.Tag = "98"
        TreeNode45.Text = "20-100 исполнения II"
        TreeNode46.Name = "Узел10"
        TreeNode46.Tag = "99"
        TreeNode46.Text = "125-250 исполнения II"
        TreeNode47.Name = "Узел2"
        TreeNode47.Text = "Эксцентрический"
        TreeNode48.Name = "Узел0"
        TreeNode48.Text = "Переход стальной"
        TreeNode49.Name = "Узел5"
        TreeNode49.Tag = "129"
        TreeNode49.Text = "Цапковая головка"
        TreeNode50.Name = "Узел0"
        TreeNode50.Tag = "6"
        TreeNode50.Text = "Пожарная арматура"
        TreeNode51.Name = "Узел2"
        TreeNode51.Tag = "114"
        TreeNode51.Text = "Пожарная подставка"
        TreeNode52.Name = "Узел3"
        TreeNode52.Tag = "115"
        TreeNode52.Text = "Пожарная подставка с тройником"
        TreeNode53.Name = "Узел4"
        TreeNode53.Tag = "116"
        TreeNode53.Text = "Пожарная подставка с крестом"
        TreeNode54.Name = "Узел1"
        TreeNode54.Text = "Пожарный подставки (чугун)"
        TreeNode55.Name = "Узел0"
        TreeNode55.Tag = ""
        TreeNode55.Text = "Пожаротушение"
        TreeNode56.Name = "Узел1"
        TreeNode56.Tag = "125"
        TreeNode56.Text = "L=200"
        TreeNode57.Name = "Узел2"
        TreeNode57.Tag = "126"
        TreeNode57.Text = "L=300"
        TreeNode58.Name = "Узел3"
        TreeNode58.Tag = "127"
        TreeNode58.Text = "L=500"
        TreeNode59.Name = "Узел4"
        TreeNode59.Tag = "128"
        TreeNode59.Text = "L=800"
        TreeNode60.Name = "Сальник"
        TreeNode60.Text = "Сальник"
        TreeNode61.Name = "Узел1"
        TreeNode61.Tag = "110"
        TreeNode61.Text = "Для умывальников"
        TreeNode62.Name = "Узел2"
        TreeNode62.Tag = "111"
        TreeNode62.Text = "Для моек"
        TreeNode63.Name = "Узел3"
        TreeNode63.Tag = "112"
        TreeNode63.Text = "Для ванн"
        TreeNode64.Name = "Узел4"
        TreeNode64.Tag = "113"
        TreeNode64.Text = "Для душа"
        TreeNode65.Name = "Узел2"
        TreeNode65.Tag = ""
        TreeNode65.Text = "Смесители"
        TreeNode66.Name = "Узел6"
        TreeNode66.Tag = "103"
        TreeNode66.Text = "Втулка под фланец PN10"
        TreeNode67.Name = "Узел7"
        TreeNode67.Tag = "104"
        TreeNode67.Text = "Втулка под фланец PN16"
        TreeNode68.Name = "Узел8"
        TreeNode68.Tag = "105"
        TreeNode68.Text = "Фланец PN10"
        TreeNode69.Name = "Узел9"
        TreeNode69.Tag = "106"
        TreeNode69.Text = "Фланец PN16"
        TreeNode70.Name = "Узел0"
        TreeNode70.Tag = "117"
        TreeNode70.Text = "Муфта ЖИБО"
        TreeNode71.Name = "Узел1"
        TreeNode71.Tag = "118"
        TreeNode71.Text = "Тройник ЖИБО"
        TreeNode72.Name = "Узел2"
        TreeNode72.Tag = "119"
        TreeNode72.Text = "Полуфуфта ЖИБО"
        TreeNode73.Name = "Узел5"
        TreeNode73.Text = "Соединители без сварки"
        TreeNode74.Name = "Узел54"
        TreeNode74.Tag = "86"
        TreeNode74.Text = "Диаметром 15-100мм"
        TreeNode75.Name = "Узел55"
        TreeNode75.Tag = "87"
        TreeNode75.Text = "Диаметром 125-200"
        TreeNode76.Name = "Узел56"
        TreeNode76.Tag = "88"
        TreeNode76.Text = "Диаметром 250-450"
        TreeNode77.Name = "Узел0"
        TreeNode77.Tag = "89"
        TreeNode77.Text = "40-100 исполнения II"
        TreeNode78.Name = "Узел1"
        TreeNode78.Tag = "90"
        TreeNode78.Text = "125-250 исполнения II"
        TreeNode79.Name = "Узел2"
        TreeNode79.Tag = "91"
        TreeNode79.Text = "300-400 исполнения II"
        TreeNode80.Name = "Узел53"
        TreeNode80.Tag = "0"
        TreeNode80.Text = "Тройник стальной"
        TreeNode81.Name = "Узел0"
        TreeNode81.Tag = "123"
        TreeNode81.Text = "Водоподъемная труба"
        TreeNode82.Name = "Узел1"
        TreeNode82.Tag = "124"
        TreeNode82.Text = "Муфты для водоподъемных труб"
        TreeNode83.Name = "Узел3"
        TreeNode83.Tag = "122"
        TreeNode83.Text = "Корсис"
        TreeNode84.Name = "Узел6"
        TreeNode84.Tag = "11"
        TreeNode84.Text = "Металлопластиковая"
        TreeNode85.Name = "Узел10"
        TreeNode85.Tag = "12"
        TreeNode85.Text = "ПЭ 63"
        TreeNode86.Name = "Узел11"
        TreeNode86.Tag = "13"
        TreeNode86.Text = "ПЭ 80"
        TreeNode87.Name = "Узел12"
        TreeNode87.Tag = "14"
        TreeNode87.Text = "ПЭ 100"
        TreeNode88.Name = "Узел9"
        TreeNode88.Tag = "0"
        TreeNode88.Text = "SDR 41"
        TreeNode89.Name = "Узел14"
        TreeNode89.Tag = "15"
        TreeNode89.Text = "ПЭ 63"
        TreeNode90.Name = "Узел15"
        TreeNode90.Tag = "16"
        TreeNode90.Text = "ПЭ 80"
        TreeNode91.Name = "Узел16"
        TreeNode91.Tag = "17"
        TreeNode91.Text = "ПЭ 100"
        TreeNode92.Name = "Узел13"
        TreeNode92.Tag = "0"
        TreeNode92.Text = "SDR 33"
        TreeNode93.Name = "Узел18"
        TreeNode93.Tag = "18"
        TreeNode93.Text = "ПЭ 63"
        TreeNode94.Name = "Узел19"
        TreeNode94.Tag = "19"
        TreeNode94.Text = "ПЭ 80"
        TreeNode95.Name = "Узел20"
        TreeNode95.Tag = "20"
        TreeNode95.Text = "ПЭ 100"
        TreeNode96.Name = "Узел17"
        TreeNode96.Tag = "0"
        TreeNode96.Text = "SDR 26"
        TreeNode97.Name = "Узел22"
        TreeNode97.Tag = "21"
        TreeNode97.Text = "ПЭ 63"
        TreeNode98.Name = "Узел23"
        TreeNode98.Tag = "22"
        TreeNode98.Text = "ПЭ 80"
        TreeNode99.Name = "Узел24"
        TreeNode99.Tag = "23"
        TreeNode99.Text = "ПЭ 100"
        TreeNode100.Name = "Узел21"
        TreeNode100.Tag = "0"
        TreeNode100.Text = "SDR 21"
        TreeNode101.Name = "Узел26"
        TreeNode101.Tag = "24"
        TreeNode101.Text = "ПЭ 63"
        TreeNode102.Name = "Узел27"
        TreeNode102.Tag = "25"
        TreeNode102.Text = "ПЭ 80"
        TreeNode103.Name = "Узел28"
        TreeNode103.Tag = "26"
        TreeNode103.Text = "ПЭ 100"
        TreeNode104.Name = "Узел25"
        TreeNode104.Tag = "0"
        TreeNode104.Text = "SDR 17.6"
        TreeNode105.Name = "Узел30"
        TreeNode105.Tag = "27"
        TreeNode105.Text = "ПЭ 63"
        TreeNode106.Name = "Узел31"
        TreeNode106.Tag = "28"
        TreeNode106.Text = "ПЭ 80"
        TreeNode107.Name = "Узел32"
        TreeNode107.Tag = "29"
        TreeNode107.Text = "ПЭ 100"
        TreeNode108.Name = "Узел29"
        TreeNode108.Tag = "0"
        TreeNode108.Text = "SDR 17"
        TreeNode109.Name = "Узел34"
        TreeNode109.Tag = "30"
        TreeNode109.Text = "ПЭ 63"
        TreeNode110.Name = "Узел35"
        TreeNode110.Tag = "31"
        TreeNode110.Text = "ПЭ 80"
        TreeNode111.Name = "Узел36"
        TreeNode111.Tag = "32"
        TreeNode111.Text = "ПЭ 100"
        TreeNode112.Name = "Узел33"
        TreeNode112.Tag = "0"
        TreeNode112.Text = "SDR 13.6"
        TreeNode113.Name = "Узел38"
        TreeNode113.Tag = "33"
        TreeNode113.Text = "ПЭ 63"
        TreeNode114.Name = "Узел39"
        TreeNode114.Tag = "34"
        TreeNode114.Text = "ПЭ 80"
        TreeNode115.Name = "Узел40"
        TreeNode115.Tag = "35"
        TreeNode115.Text = "ПЭ 100"
        TreeNode116.Name = "Узел37"
        TreeNode116.Tag = "0"
        TreeNode116.Text = "SDR 11"
        TreeNode117.Name = "Узел42"
        TreeNode117.Tag = "36"
        TreeNode117.Text = "ПЭ 63"
        TreeNode118.Name = "Узел43"
        TreeNode118.Tag = "37"
        TreeNode118.Text = "ПЭ 80"
        TreeNode119.Name = "Узел44"
        TreeNode119.Tag = "38"
        TreeNode119.Text = "ПЭ 100"
        TreeNode120.Name = "Узел41"
        TreeNode120.Tag = "0"
        TreeNode120.Text = "SDR 9"
        TreeNode121.Name = "Узел46"
        TreeNode121.Tag = "39"
        TreeNode121.Text = "ПЭ 63"
        TreeNode122.Name = "Узел47"
        TreeNode122.Tag = "40"
        TreeNode122.Text = "ПЭ 80"
        TreeNode123.Name = "Узел48"
        TreeNode123.Tag = "41"
        TreeNode123.Text = "ПЭ 100"
        TreeNode124.Name = "Узел45"
        TreeNode124.Tag = "0"
        TreeNode124.Text = "SDR 7"
        TreeNode125.Name = "Узел1"
        TreeNode125.Tag = "42"
        TreeNode125.Text = "ПЭ 63"
        TreeNode126.Name = "Узел2"
        TreeNode126.Tag = "43"
        TreeNode126.Text = "ПЭ 80"
        TreeNode127.Name = "Узел0"
        TreeNode127.Tag = "0"
        TreeNode127.Text = "SDR 6"
        TreeNode128.Name = "Узел8"
        TreeNode128.Tag = "0"
        TreeNode128.Text = "Полиэтиленовая"
        TreeNode129.Name = "Узел33"
        TreeNode129.Tag = "69"
        TreeNode129.Text = "Безнапорная"
        TreeNode130.Name = "Узел34"
        TreeNode130.Tag = "70"
        TreeNode130.Text = "Напорная"
        TreeNode131.Name = "Узел32"
        TreeNode131.Tag = "0"
        TreeNode131.Text = "Труба а/ц"
        TreeNode132.Name = "Узел3"
        TreeNode132.Tag = "44"
        TreeNode132.Text = "Труба пластмассовая канализационная"
        TreeNode133.Name = "Узел5"
        TreeNode133.Tag = "45"
        TreeNode133.Text = "Лёгкая"
        TreeNode134.Name = "Узел6"
        TreeNode134.Tag = "46"
        TreeNode134.Text = "Обыкновенная"
        TreeNode135.Name = "Узел7"
        TreeNode135.Tag = "47"
        TreeNode135.Text = "Усиленная"
        TreeNode136.Name = "Узел4"
        TreeNode136.Tag = "0"
        TreeNode136.Text = "Труба стальная"
        TreeNode137.Name = "Узел9"
        TreeNode137.Tag = "48"
        TreeNode137.Text = "Диаметром 10-20"
        TreeNode138.Name = "Узел10"
        TreeNode138.Tag = "49"
        TreeNode138.Text = "Диаметром 20-30"
        TreeNode139.Name = "Узел11"
        TreeNode139.Tag = "50"
        TreeNode139.Text = "Диаметром 30-40"
        TreeNode140.Name = "Узел12"
        TreeNode140.Tag = "51"
        TreeNode140.Text = "Диаметром 40-50"
        TreeNode141.Name = "Узел13"
        TreeNode141.Tag = "52"
        TreeNode141.Text = "Диаметром 50-60"
        TreeNode142.Name = "Узел14"
        TreeNode142.Tag = "53"
        TreeNode142.Text = "Диаметром 60-70"
        TreeNode143.Name = "Узел15"
        TreeNode143.Tag = "54"
        TreeNode143.Text = "Диаметром 70-80"
        TreeNode144.Name = "Узел16"
        TreeNode144.Tag = "55"
        TreeNode144.Text = "Диаметром 80-100"
        TreeNode145.Name = "Узел17"
        TreeNode145.Tag = "56"
        TreeNode145.Text = "Диаметром 100-120"
        TreeNode146.Name = "Узел18"
        TreeNode146.Tag = "57"
        TreeNode146.Text = "Диаметром 120-140"
        TreeNode147.Name = "Узел19"
        TreeNode147.Tag = "58"
        TreeNode147.Text = "Диаметром 140-160"
        TreeNode148.Name = "Узел20"
        TreeNode148.Tag = "59"
        TreeNode148.Text = "Диаметром 160-180"
        TreeNode149.Name = "Узел21"
        TreeNode149.Tag = "60"
        TreeNode149.Text = "Диаметром 180-200"
        TreeNode150.Name = "Узел22"
        TreeNode150.Tag = "61"
        TreeNode150.Text = "Диаметром 200-300"
        TreeNode151.Name = "Узел23"
        TreeNode151.Tag = "62"
        TreeNode151.Text = "Диаметром 300-400"
        TreeNode152.Name = "Узел24"
        TreeNode152.Tag = "63"
        TreeNode152.Text = "Диаметром 400-500"
        TreeNode153.Name = "Узел25"
        TreeNode153.Tag = "64"
        TreeNode153.Text = "Диаметром 500-700"
        TreeNode154.Name = "Узел26"
        TreeNode154.Tag = "65"
        TreeNode154.Text = "Диаметром 700-900"
        TreeNode155.Name = "Узел27"
        TreeNode155.Tag = "66"
        TreeNode155.Text = "Диаметром 900-1100"
        TreeNode156.Name = "Узел28"
        TreeNode156.Tag = "67"
        TreeNode156.Text = "Диаметром 1100-1500"
        TreeNode157.Name = "Узел8"
        TreeNode157.Tag = "0"
        TreeNode157.Text = "Труба стальная прямошовная"
        TreeNode158.Name = "Узел31"
        TreeNode158.Tag = "68"
        TreeNode158.Text = "Труба чугунная"
        TreeNode159.Name = "Узел5"
        TreeNode159.Tag = "0"
        TreeNode159.Text = "Трубы"
        TreeNode160.Name = "Узел41"
        TreeNode160.Tag = "75"
        TreeNode160.Text = "Ру=0,25МПа"
        TreeNode161.Name = "Узел42"
        TreeNode161.Tag = "76"
        TreeNode161.Text = "Ру=0,6МПа"
        TreeNode162.Name = "Узел43"
        TreeNode162.Tag = "77"
        TreeNode162.Text = "Ру=1,0МПа"
        TreeNode163.Name = "Узел44"
        TreeNode163.Tag = "78"
        TreeNode163.Text = "Ру=1,6МПа"
        TreeNode164.Name = "Узел45"
        TreeNode164.Tag = "79"
        TreeNode164.Text = "Ру=2,5МПа"
        TreeNode165.Name = "Узел40"
        TreeNode165.Tag = "0"
        TreeNode165.Text = "Фланец"
        TreeNode166.Name = "Узел11"
        TreeNode166.Tag = "107"
        TreeNode166.Text = "PN16"
        TreeNode167.Name = "Узел12"
        TreeNode167.Tag = "108"
        TreeNode167.Text = "PN25"
        TreeNode168.Name = "Узел13"
        TreeNode168.Tag = "109"
        TreeNode168.Text = "PN40"
        TreeNode169.Name = "Узел10"
        TreeNode169.Text = "Фильтр сетчатый"
        Me.tvMain.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode4, TreeNode11, TreeNode16, TreeNode21, TreeNode24, TreeNode30, TreeNode37, TreeNode48, TreeNode55, TreeNode60, TreeNode65, TreeNode73, TreeNode80, TreeNode159, TreeNode165, TreeNode169})
        Me.tvMain.Size = New System.Drawing.Size(294, 365)
        Me.tvMain.TabIndex = 2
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.TableLayoutPanel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.grdSpec)
        Me.SplitContainer2.Size = New System.Drawing.Size(960, 561)
        Me.SplitContainer2.SplitterDistance = 200
        Me.SplitContainer2.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.grdData, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.picImage, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(960, 200)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'grdData
        '
        Me.grdData.AllowUserToAddRows = False
        Me.grdData.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        Me.grdData.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(3, 3)
        Me.grdData.Name = "grdData"
        Me.grdData.ReadOnly = True
        Me.grdData.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdData.Size = New System.Drawing.Size(654, 194)
        Me.grdData.TabIndex = 4
        '
        'picImage
        '
        Me.picImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImage.Location = New System.Drawing.Point(663, 3)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(294, 194)
        Me.picImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picImage.TabIndex = 5
        Me.picImage.TabStop = False
        '
        'grdSpec
        '
        Me.grdSpec.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grdSpec.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdSpec.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSpec.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.grdSpec.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grdSpec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSpec.Location = New System.Drawing.Point(0, 0)
        Me.grdSpec.Name = "grdSpec"
        Me.grdSpec.RowHeadersWidth = 65
        Me.grdSpec.Size = New System.Drawing.Size(960, 357)
        Me.grdSpec.TabIndex = 0
        '
        'Column1
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1.HeaderText = "Позиция"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column2.HeaderText = "Наименование"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Navy
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column3.HeaderText = "Обозначение"
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column4
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column4.HeaderText = "Ед. изм."
        Me.Column4.Items.AddRange(New Object() {"кг", "компл.", "м.", "м2", "м3", "шт."})
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column5
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column5.HeaderText = "Код"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column6.HeaderText = "Количество"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column7.HeaderText = "Масса"
        Me.Column7.Name = "Column7"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn1.HeaderText = "Позиция"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn2.HeaderText = "Наименование"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Navy
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn3.HeaderText = "Обозначение"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn4.HeaderText = "Код"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn5.HeaderText = "Количество"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn6.HeaderText = "Масса"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'F_Spec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 561)
        Me.Controls.Add(Me.SplitContainer1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_Spec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Спецификация"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSpec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
