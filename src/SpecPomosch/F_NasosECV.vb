' Shows the MySQL Nasos table in a grid and filters it by pump mark through two combo boxes. Load
' fills the shared BindingSource through GetDataNasos, then captions the thirteen columns by
' position and hides the key column. Each combo change refills that same BindingSource with a
' fresh table, so the grid rebinds without redoing the column setup. Activation and closing check
' or uncheck a radio button on F_Main and set or clear its Tag with this form's name.
Imports MySql.Data.MySqlClient

Namespace SpecPomosch
Public Class F_NasosECV
    Private ReadOnly DataBindingSource As New BindingSource
    Dim DataAdapter As New MySqlDataAdapter


    Private Sub F_NasosECV_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        GetDataNasos("SELECT * FROM Nasos")

        grdNasos.DataSource = DataBindingSource
        ' If the first query failed, no table was bound, the grid has no columns, and the
        ' captioning is skipped.
        If grdNasos.Columns.Count = 0 Then Exit Sub
        grdNasos.Columns(0).HeaderText = "Ключ"
        grdNasos.Columns(0).Visible = False
        grdNasos.Columns(1).HeaderText = "Марка насоса"
        grdNasos.Columns(2).HeaderText = "А"
        grdNasos.Columns(3).HeaderText = "Б"
        grdNasos.Columns(4).HeaderText = "В"
        grdNasos.Columns(5).HeaderText = "Г"
        grdNasos.Columns(6).HeaderText = "D1"
        grdNasos.Columns(7).HeaderText = "D2"
        grdNasos.Columns(8).HeaderText = "D max"
        grdNasos.Columns(9).HeaderText = "d"
        grdNasos.Columns(10).HeaderText = "n"
        grdNasos.Columns(11).HeaderText = "Оголовок"
        grdNasos.Columns(12).HeaderText = "Труба"
        ' This is turned off only after the columns exist, so later refills from the combo boxes
        ' reuse these captioned columns.
        grdNasos.AutoGenerateColumns = False

    End Sub

    Private Sub GetDataNasos(ByVal selectCommand As String, Optional ByVal pattern As String = Nothing)
        Try
            DataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)
            If pattern IsNot Nothing Then
                DataAdapter.SelectCommand.Parameters.AddWithValue("@pattern", pattern)
            End If
            Dim commandBuilder As New MySqlCommandBuilder(DataAdapter)

            ' Populate a new data table and bind it to the BindingSource. 
            Dim table As New DataTable With {
                .Locale = System.Globalization.CultureInfo.InvariantCulture
            }
            DataAdapter.Fill(table)
            DataBindingSource.DataSource = table
        Catch ex As MySqlException
            ' On failure the BindingSource keeps its previous table, so the grid still shows the
            ' last successful result.
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub cmbQ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbQ.SelectedIndexChanged
        If cmbQ.Text = "Всё" Then
            GetDataNasos("SELECT * FROM Nasos")
        Else
            ' The dashes narrow the match: selecting "5" gives "%-5-%", which matches only a Marka
            ' containing "-5-".
            GetDataNasos("SELECT * FROM Nasos WHERE Marka LIKE @pattern", "%-" & cmbQ.Text & "-%")
        End If
    End Sub

    Private Sub cmbNasos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNasos.SelectedIndexChanged
        If cmbNasos.Text = "Всё" Then
            GetDataNasos("SELECT * FROM Nasos")
        Else
            ' Without dashes, any Marka containing the selected text anywhere matches.
            GetDataNasos("SELECT * FROM Nasos WHERE Marka LIKE @pattern", "%" & cmbNasos.Text & "%")
        End If
    End Sub

    Private Sub F_NasosECV_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        F_Main.rbtnNasosECV.Checked = True
        F_Main.rbtnNasosECV.Tag = Me.Name
    End Sub

    Private Sub F_NasosECV_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' This undoes what Activated set, so F_Main no longer points at this form once it closes.
        F_Main.rbtnNasosECV.Checked = False
        F_Main.rbtnNasosECV.Tag = ""
    End Sub

End Class
End Namespace
