' Computes surface runoff for a chosen place and mix of surfaces: rain, melt and wash-water flows
' and volumes, storage tank size and treatment capacity. Results are written into variant columns
' of grdData. On load, four MySQL lookup tables are read into binding sources. The country,
' region, city and district combos then cascade through Filter changes, and each city choice
' copies its climate figures into text boxes. The surface grid keeps area-weighted Zmid and Ψmid
' in labels, and tsResult_Click reads those labels and text boxes, so they must be current before
' a variant is computed. The result table can be saved as RTF.
Imports System.ComponentModel
Imports System.Globalization
Imports MySql.Data.MySqlClient
Namespace SpecPomosch
Partial Public Class F_Liven
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each activation marks this form on the main form: the radio button is checked and its Tag
    ''' holds this form's Name.
    ''' </summary>
    Private Sub F_EnergoID_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.txtEdit = strData
        F_Main.rbtnEnergoID.Checked = True
        F_Main.rbtnEnergoID.Tag = Me.Name
    End Sub
    ''' <summary>
    ''' Undoes the activation mark, leaving the Tag as an empty string.
    ''' </summary>
    Private Sub F_EnergoID_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnEnergoID.Checked = False
        F_Main.rbtnEnergoID.Tag = ""
    End Sub
    'Содержимое таблиц
    Private Sub gdStrana(selectCommand As String)
        ' A new adapter is built on each call from F_Main.connString. The command builder attached
        ' to it can generate insert, update and delete commands for that adapter from the SELECT.
        Try
            daStrana = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(daStrana)
            'Очищаем от данных
            tblStrana.Clear()
            'Необходимо для правильной сортировки данных в полях при выводе их из запроса
            tblStrana.Locale = CultureInfo.InvariantCulture
            'Заполнение данными
            daStrana.Fill(tblStrana)
            'связываем таблицу и источник данных
            dbsStrana.DataSource = tblStrana
        Catch sqlException As MySqlException
            ' Only MySqlException is caught and reported through Err.Description. The table stays
            ' as Clear left it, or as far as Fill got. Other exceptions reach the caller.
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as gdStrana for regions; the ID_Strana column is what cmbStrana's handler filters
    ''' on.
    ''' </summary>
    Private Sub gdOblast(selectCommand As String)
        Try
            daOblast = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(daOblast)
            'Очищаем от данных
            tblOblast.Clear()
            'Необходимо для правильной сортировки данных в полях при выводе их из запроса
            tblOblast.Locale = CultureInfo.InvariantCulture
            'Заполнение данными
            daOblast.Fill(tblOblast)
            'связываем таблицу и источник данных
            dbsOblast.DataSource = tblOblast
        Catch sqlException As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for cities. The query must return ID_Oblast, ID_Rayon, q20, Teplo, Hol and
    ''' SutMax, which the combo handlers read by name.
    ''' </summary>
    Private Sub gdGorod(selectCommand As String)
        Try
            daGorod = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(daGorod)
            'Очищаем от данных
            tblGorod.Clear()
            'Необходимо для правильной сортировки данных в полях при выводе их из запроса
            tblGorod.Locale = CultureInfo.InvariantCulture
            'Заполнение данными
            daGorod.Fill(tblGorod)
            'связываем таблицу и источник данных
            dbsGorod.DataSource = tblGorod
        Catch sqlException As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps for districts; P1, P2, M and Y are copied into the district text boxes.
    ''' </summary>
    Private Sub gdRayon(selectCommand As String)
        Try
            daRayon = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(daRayon)
            'Очищаем от данных
            tblRayon.Clear()
            'Необходимо для правильной сортировки данных в полях при выводе их из запроса
            tblRayon.Locale = CultureInfo.InvariantCulture
            'Заполнение данными
            daRayon.Fill(tblRayon)
            'связываем таблицу и источник данных
            dbsRayon.DataSource = tblRayon
        Catch sqlException As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' All four tables are read before any combo is bound. cmbRayon is bound before cmbGorod so
    ''' that a city's ID_Rayon can be selected in it when the cascade runs.
    ''' </summary>
    Private Sub F_Liven_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Все уровни читаются один раз; выбор уровня выше только фильтрует список ниже.
        gdStrana("SELECT ID, Strana FROM Liven_Strana ORDER BY ID")
        gdOblast("SELECT ID, ID_Strana, Oblast FROM Liven_Oblast ORDER BY Oblast")
        gdGorod("SELECT ID, ID_Oblast, Gorod, ID_Rayon, q20, Teplo, Hol, SutMax FROM Liven_Gorod ORDER BY Gorod")
        gdRayon("SELECT ID, Rayon, P1, P2, M, Y FROM Liven_Rayon ORDER BY ID")
        cmbRayon.DisplayMember = "Rayon" : cmbRayon.ValueMember = "ID" : cmbRayon.DataSource = dbsRayon
        cmbGorod.DisplayMember = "Gorod" : cmbGorod.ValueMember = "ID" : cmbGorod.DataSource = dbsGorod
        cmbOblast.DisplayMember = "Oblast" : cmbOblast.ValueMember = "ID" : cmbOblast.DataSource = dbsOblast
        cmbStrana.DisplayMember = "Strana" : cmbStrana.ValueMember = "ID" : cmbStrana.DataSource = dbsStrana
        ' Runs the cascade country → region → city → district once every combo has a data source.
        ' The text boxes then hold the first country's values, whatever selection events binding
        ' itself raised.
        cmbStrana_SelectedIndexChanged(sender, e)

        'Виды поверхности: Zi (СП 32.13330, табл. Zmid) и Ψi, площадь вводит пользователь
        ' The area starts as the text "0", as a typed area is kept: Mono parses a typed value to the
        ' type of the cell's value, and an Integer 0 refused 1.5 or 0,5.
        grdPoverh.Rows.Add(0.32, 0.95, "0") : grdPoverh.Rows(0).HeaderCell.Value = "Кровли зданий и сооружений, асфальтобетонные покрытия"
        grdPoverh.Rows.Add(0.224, 0.6, "0") : grdPoverh.Rows(1).HeaderCell.Value = "Брусчатые мостовые и чёрные щебёночные покрытия"
        grdPoverh.Rows.Add(0.145, 0.45, "0") : grdPoverh.Rows(2).HeaderCell.Value = "Булыжные мостовые"
        grdPoverh.Rows.Add(0.125, 0.4, "0") : grdPoverh.Rows(3).HeaderCell.Value = "Щебёночные покрытия, не обработанные вяжущими"
        grdPoverh.Rows.Add(0.09, 0.3, "0") : grdPoverh.Rows(4).HeaderCell.Value = "Гравийные садово-парковые дорожки"
        grdPoverh.Rows.Add(0.064, 0.2, "0") : grdPoverh.Rows(5).HeaderCell.Value = "Грунтовые поверхности (спланированные)"
        grdPoverh.Rows.Add(0.038, 0.1, "0") : grdPoverh.Rows(6).HeaderCell.Value = "Газоны"
        ' Computes the starting totals; all areas are 0, so every label shows 0. e is Nothing
        ' here, which works because the handler never reads e.
        grdPoverh_CellEndEdit(sender, Nothing)

        '   показатель          -     обозначение (rezN-2)    -     формула (rezN-3)
        Dim Naimen() As String = {"Интенсивность дождя продолжительностью 20 мин при P = 1 год q20, л/(с·га)",
            "Период однократного превышения расчётной интенсивности дождя P, лет", "Показатель степени n",
            "Среднее количество дождей за год mr", "Показатель степени γ", "Параметр A",
            "Расчётная площадь стока F, га", "Среднее значение коэффициента, характеризующего поверхность стока, Zmid",
            "Средний коэффициент стока для расчётного дождя Ψmid", "Время поверхностной концентрации tcon, мин",
            "Продолжительность протекания по уличным лоткам tcan, мин", "Продолжительность протекания по трубам tp, мин",
            "Расчётная продолжительность дождя tr, мин", "Расчётный расход дождевых вод qr, л/с",
            "Среднегодовой объём дождевых вод Wд, м³", "Среднегодовой объём талых вод Wт, м³",
            "Общий годовой объём поливомоечных вод Wм, м³", "Среднегодовой объём поверхностного стока Wг, м³",
            "Суточный объём талых вод Wт.сут, м³", "Объём стока от расчётного дождя, отводимого на очистку, Wоч, м³",
            "Расход, пропускаемый разделительной камерой в момент T, qlim, л/с", "Объём регулирующего резервуара Wрег, м³",
            "Расчётная производительность очистных сооружений после резервуара Qоч, м³/ч"}
        ' Each of the 23 rows gets its images by a 1-based key: X = 0 uses "rez1-2.png" and
        ' "rez1-3.png". The order must match the Itog array in tsResult_Click, which fills row X
        ' from Itog(X).
        For X = 0 To 22
            grdData.Rows.Add(Naimen(X), Rez(X + 1 & "-2"), Rez(X + 1 & "-3"))
            grdData.Rows(X).HeaderCell.Value = CStr(X + 1)
        Next
        ' The image columns follow the ViewFormula flag, which tsFormuly_Click toggles.
        colOboznachen.Visible = ViewFormula
        colFormula.Visible = ViewFormula
        ' Selecting the first item runs cmbWM_SelectedIndexChanged, which sets numWM's range from
        ' the item text.
        cmbWM.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Символ или формула строки из ImageList1; строке без своей картинки - "null.png".
    ''' </summary>
    Private Function Rez(key As String) As Image
        ' A missing key falls back to the shared placeholder image, so every row still gets a
        ' picture.
        If ImageList1.Images.ContainsKey("rez" & key & ".png") Then Return ImageList1.Images("rez" & key & ".png")
        Return ImageList1.Images("null.png")
    End Function

    ''' <summary>
    ''' Число из поля ввода: точка или запятая как десятичный разделитель.
    ''' </summary>
    Private Function V(txt As String) As Double
        ' Val reads the leading number and ignores the rest. So "0,5" gives 0.5, "12 га" gives 12,
        ' and empty or non-numeric text gives 0 instead of an error.
        Return Val(Replace(txt, ",", "."))
    End Function

    Private Sub cmbStrana_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStrana.SelectedIndexChanged
        ' With no current country (empty table or failed load), the cascade stops here and lower
        ' combos keep their previous filter.
        If dbsStrana.Current Is Nothing Then Exit Sub
        ' A filter such as "ID_Strana = 3" narrows dbsOblast to that country; its new current row
        ' drives the call below.
        dbsOblast.Filter = "ID_Strana = " & CInt(dbsStrana.Current("ID"))
        cmbOblast_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub cmbOblast_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOblast.SelectedIndexChanged
        If dbsOblast.Current Is Nothing Then Exit Sub
        ' Same step one level down: cities of the current region.
        dbsGorod.Filter = "ID_Oblast = " & CInt(dbsOblast.Current("ID"))
        cmbGorod_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub cmbGorod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGorod.SelectedIndexChanged
        'Климатические характеристики выбранного пункта и его район по таблице 9
        If dbsGorod.Current Is Nothing Then Exit Sub
        ' Copies the city's figures into the text boxes that tsResult_Click reads. Setting txtDojd
        ' fires txtDojd_TextChanged, which recomputes P.
        txtLGorod.Text = dbsGorod.Current("Gorod")
        txtLTeplo.Text = dbsGorod.Current("Teplo")
        txtLHol.Text = dbsGorod.Current("Hol")
        txtLAll.Text = dbsGorod.Current("SutMax")
        txtDojd.Text = dbsGorod.Current("q20")
        ' Selecting by ID_Rayon moves dbsRayon to that district. The explicit call then copies its
        ' parameters even when the index did not change.
        cmbRayon.SelectedValue = dbsGorod.Current("ID_Rayon")
        cmbRayon_SelectedIndexChanged(sender, e)
        ' txtGroupK may copy txtLAll, so it is refreshed after txtLAll changes.
        rbtnGroup_CheckedChanged(sender, e)
    End Sub

    Private Sub cmbRayon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRayon.SelectedIndexChanged
        If dbsRayon.Current Is Nothing Then Exit Sub
        ' P1 and P2 are the two exponents n that tsResult_Click chooses between by P; M and Y
        ' enter A.
        lblLRayon.Text = dbsRayon.Current("Rayon")
        txtLP1.Text = dbsRayon.Current("P1")
        txtLP2.Text = dbsRayon.Current("P2")
        txtLM.Text = dbsRayon.Current("M")
        txtLY.Text = dbsRayon.Current("Y")
    End Sub

    Private Sub cmbWM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWM.SelectedIndexChanged
        'Пределы Ψд в скобках названия: "(0,6-0,7)" или "(0,1)"
        Dim Predel() As String = Split(Mid(cmbWM.Text, InStrRev(cmbWM.Text, "(") + 1).TrimEnd(")"), "-")
        ' Dropping the minimum to 0 first lets the new maximum go below the old minimum before the
        ' new minimum is applied.
        numWM.Minimum = 0
        numWM.Maximum = V(Predel(UBound(Predel)))
        numWM.Minimum = V(Predel(0))
        ' The value starts at the upper limit, e.g. 0.7; tsResult_Click uses numWM.Value in Wd.
        numWM.Value = numWM.Maximum
    End Sub

    Private Sub grdPoverh_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdPoverh.CellEndEdit
        'Итоги: площадь, средневзвешенные по площади Zmid и Ψmid
        Dim Zi As Double = 0
        Dim Wi As Double = 0
        ' Sums area, Zi·area and Ψi·area. Appending "" turns an empty cell into text, so V returns
        ' 0 for it.
        Slogenie = 0
        For Each Row As DataGridViewRow In grdPoverh.Rows
            Slogenie += V(Row.Cells(2).Value & "")
            Zi += V(Row.Cells(0).Value & "") * V(Row.Cells(2).Value & "")
            Wi += V(Row.Cells(1).Value & "") * V(Row.Cells(2).Value & "")
        Next
        ' Labels hold values rounded to 3 places, and tsResult_Click reads these rounded texts
        ' rather than the sums.
        lblPoverh.Text = Math.Round(Slogenie, 3)
        ' Example: roofs 2 ha and lawns 2 ha give area 4, Zmid (0.64 + 0.076) / 4 = 0.179 and Ψmid
        ' (1.9 + 0.2) / 4 = 0.525. With zero area both show 0 instead of dividing.
        lblZM.Text = If(Slogenie > 0, Math.Round(Zi / Slogenie, 3), 0)
        lblWM.Text = If(Slogenie > 0, Math.Round(Wi / Slogenie, 3), 0)
    End Sub

    ''' <summary>
    ''' The first group uses a fixed 6. The second copies txtLAll, the city's SutMax, so it follows
    ''' city changes through cmbGorod's handler.
    ''' </summary>
    Private Sub rbtnGroup_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnGroup1.CheckedChanged, rbtnGroup2.CheckedChanged
        'ha: первая группа 5-10 мм, вторая - суточный максимум осадков
        txtGroupK.Text = If(rbtnGroup1.Checked, "6", txtLAll.Text)
    End Sub

    Private Sub rbtnTech_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnTechNone.CheckedChanged, rbtnTechYes.CheckedChanged, rbtnTechNo.CheckedChanged
        'P для предприятий по q20: до 70, 70-100, свыше 100
        Dim q20 As Double = V(txtDojd.Text)
        ' Example: q20 = 80 gives 1 with rbtnTechNo and 2 with rbtnTechYes; q20 = 120 gives 2 and
        ' 3. The bounds 70 and 100 belong to the lower band.
        If rbtnTechNo.Checked Then
            txtTech.Text = If(q20 <= 70, 0.5, If(q20 <= 100, 1, 2))
        ElseIf rbtnTechYes.Checked Then
            txtTech.Text = If(q20 <= 70, 1, If(q20 <= 100, 2, 3))
        Else
            ' rbtnTechNone, or no checked option, gives P = 1.
            txtTech.Text = 1
        End If
    End Sub

    Private Sub chkDTime_CheckedChanged(sender As Object, e As EventArgs) Handles chkDTime.CheckedChanged
        'С внутриквартальной закрытой сетью сток идёт в коллектор минуя лотки: tcon 3-5 мин, иначе 5-10 мин
        txtDlinaL.Enabled = Not chkDTime.Checked
        txtSkorostL.Enabled = Not chkDTime.Checked
        txtDTime.Text = If(chkDTime.Checked, "4", "7")
    End Sub

    Private Sub txtDojd_TextChanged(sender As Object, e As EventArgs) Handles txtDojd.TextChanged
        ' Zero or unreadable text leaves txtTech unchanged, so P keeps its last value while q20 is
        ' being typed.
        If V(txtDojd.Text) > 0 Then rbtnTech_CheckedChanged(sender, e)
    End Sub

    Private Sub tsAdd_Click(sender As Object, e As EventArgs) Handles tsAdd.Click
        Dim gcCel As New DataGridViewTextBoxColumn()
        ' Variant columns follow the fixed columns at indexes 0 to 2. The header number is
        ' colCount − 3, computed first because − binds tighter than &.
        gcCel.HeaderText = "Вариант " & colCount - 3
        gcCel.Name = "Column" & colCount
        ' colCount only grows, so column names stay distinct even after deletions.
        colCount = colCount + 1
        gcCel.SortMode = DataGridViewColumnSortMode.NotSortable
        grdData.Columns.Add(gcCel)
        Y = grdData.ColumnCount - 1
        ' The new column's first cell becomes current, making it the target of the next
        ' tsResult_Click.
        grdData.CurrentCell = grdData.Rows(0).Cells(Y)
    End Sub

    Private Sub tsDelete_Click(sender As Object, e As EventArgs) Handles tsDelete.Click
        ' Only variant columns can be removed; the name and image columns at indexes 0-2 stay.
        If grdData.CurrentCell.ColumnIndex > 2 Then grdData.Columns.RemoveAt(grdData.CurrentCell.ColumnIndex)
    End Sub

    Private Sub tsResult_Click(sender As Object, e As EventArgs) Handles tsResult.Click
        'Метод предельных интенсивностей (СП 32.13330), объёмы и резервуары поверхностного стока
        If grdData.CurrentCell.ColumnIndex < 3 Then Exit Sub
        Y = grdData.CurrentCell.ColumnIndex
        Dim P As Double = V(txtTech.Text)
        ' n is P1 for P ≥ 1 and P2 otherwise. For P = 1, Log10(P) is 0, the bracket is 1, and A =
        ' q20 · 20^n, e.g. 80 · 20^0.7 ≈ 651.
        Dim n As Double = If(P >= 1, V(txtLP1.Text), V(txtLP2.Text))
        Dim A As Double = V(txtDojd.Text) * 20 ^ n * (1 + Math.Log10(P) / Math.Log10(V(txtLM.Text))) ^ V(txtLY.Text)
        ' F, Zmid and Ψmid come from the grdPoverh labels, so an area edit counts only once its
        ' cell edit has ended.
        Dim F As Double = V(lblPoverh.Text)
        Dim Z As Double = V(lblZM.Text)
        Dim tcan As Double = If(chkDTime.Checked, 0, 0.021 * V(txtDlinaL.Text) / V(txtSkorostL.Text))
        Dim tp As Double = 0.017 * V(txtDlinaT.Text) / V(txtSkorostT.Text)
        ' Example: tcon 4 with trays bypassed (tcan 0) and tp 3 gives tr = 7 min.
        Dim tr As Double = V(txtDTime.Text) + tcan + tp
        Dim T As Double = V(txtTimeReg.Text)
        Dim Wd As Double = 10 * V(txtLTeplo.Text) * numWM.Value * F
        Dim Wt As Double = 10 * V(txtLHol.Text) * V(txtKT.Text) * F * V(txtUborkaK.Text)
        ' Wm does not use F; its area comes from txtS.
        Dim Wm As Double = 10 * V(txtKoefM.Text) * V(txtRashM.Text) * V(txtS.Text) * 0.5 'Ψм = 0,5
        Dim Woch As Double = 10 * V(txtGroupK.Text) * F * V(lblWM.Text)
        ' До момента T в резервуар уходит избыток сверх расхода стока в момент T (qlim).
        Dim Itog() As Double = {V(txtDojd.Text), P, n, V(txtLM.Text), V(txtLY.Text), A, F, Z, V(lblWM.Text),
            V(txtDTime.Text), tcan, tp, tr, Z * A ^ 1.2 * F / tr ^ (1.2 * n - 0.1), Wd, Wt, Wm, Wd + Wt + Wm,
            10 * V(txtTalSloy.Text) * V(txtTalK.Text) * V(txtUborkaK.Text) * F, Woch,
            (1.1 - 1.2 * n) * Z * A ^ 1.2 * F / T ^ (1.2 * n - 0.1), 0.06 * (1.2 * n - 0.1) * Z * A ^ 1.2 * F * T ^ (1.1 - 1.2 * n),
            Woch / (V(txtTimeOchist.Text) - V(txtTimeOtst.Text))}
        ' The 23 values follow the row order of Naimen: index 13 is qr, 17 is Wd + Wt + Wm, and 20
        ' and 21 are qlim and Wрег at T from txtTimeReg. Each is rounded to 3 places into the
        ' chosen column.
        For X = 0 To 22
            grdData.Rows(X).Cells(Y).Value = Math.Round(Itog(X), 3)
        Next
    End Sub

    Private Sub tsFormuly_Click(sender As Object, e As EventArgs) Handles tsFormuly.Click
        ' Both image columns are toggled together, and the tooltip names the next action.
        ViewFormula = Not ViewFormula
        colOboznachen.Visible = ViewFormula
        colFormula.Visible = ViewFormula
        tsFormuly.ToolTipText = If(ViewFormula, "Скрыть формулы", "Показать формулы")
    End Sub

    Private Sub tsWord_Click(sender As Object, e As EventArgs) Handles tsWord.Click
        Dim file As New SaveFileDialog()
        file.Filter = "Документ Word (*.rtf)|*.rtf"
        ' Nothing is written if the dialog is cancelled.
        If file.ShowDialog(Me) = DialogResult.OK Then SaveRtf(file.FileName)
    End Sub

    ''' <summary>
    ''' Таблица результатов (наименование и столбцы вариантов) в файл RTF, который открывает Word.
    ''' </summary>
    Sub SaveRtf(FileName As String)
        ' The header sets Times New Roman at 11 pt (\fs22 is in half-points) and a title made of
        ' the form caption and the city name.
        Dim rtf As String = "{\rtf1\ansi\deff0{\fonttbl{\f0 Times New Roman;}}\fs22 " & F_NVK_Nagruzki.UnicodeStringToRtfText(Me.Text & " " & txtLGorod.Text) & "\par" & vbCrLf
        ' X = −1 writes the column headers, then one RTF row follows per grid row.
        For X = -1 To grdData.RowCount - 1
            rtf = rtf & "\trowd\trgaph70"
            ' ColumnCount − 2 cells are declared, matching the columns written below: column 0
            ' plus every variant column. Right edges are 5000 twips for the first cell and 1500
            ' more per variant, e.g. 5000, 6500, 8000 with two variants.
            For Y = 0 To grdData.ColumnCount - 3
                rtf = rtf & "\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx" & 5000 + 1500 * Y
            Next
            For Each col As DataGridViewColumn In grdData.Columns
                ' Image columns 1 and 2 are skipped; an empty value becomes empty text through &
                ' "".
                If col.Index = 0 Or col.Index > 2 Then
                    rtf = rtf & "\pard\intbl " & F_NVK_Nagruzki.UnicodeStringToRtfText(If(X < 0, col.HeaderText, grdData.Rows(X).Cells(col.Index).Value & "")) & "\cell"
                End If
            Next
            rtf = rtf & "\row" & vbCrLf
        Next
        ' The closing brace ends the group opened by {\rtf1. The text is written as ASCII and
        ' replaces any existing file.
        My.Computer.FileSystem.WriteAllText(FileName, rtf & "}", False, System.Text.Encoding.ASCII)
    End Sub
End Class
End Namespace
