Imports oData = System.Data.OleDb

Namespace SpecPomosch
''' <summary>
''' Данные сети Civil: shows the tables of a pipe-network database (an Access file) read through
''' the OLE DB provider that M_Code.checkOleDB finds.
''' </summary>
Public Class F_Civil_Data
    Public FileName As String = ""

    Private Sub F_Civil_Data_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnCivil_Data.Checked = True
        F_Main.rbtnCivil_Data.Tag = Me.Name
    End Sub

    Private Sub F_Civil_Data_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnCivil_Data.Checked = False
        F_Main.rbtnCivil_Data.Tag = ""
    End Sub

    ''' <summary>
    ''' Asks for the database, lists its tables in cmbTable and shows the first. Errors go to the
    ''' caller (F_Main's Open shows their message).
    ''' </summary>
    Public Sub Open_Civil()
        ' checkOleDB writes the provider into lblDraiv while this form is the active child and
        ' sets OLE_DB: True for Jet, False for ACE, as M_Code.OpenDB uses it.
        checkOleDB()
        Dim file As New OpenFileDialog()
        file.Filter = "Данные сети Civil (*.mdb;*.accdb)|*.mdb;*.accdb"
        If file.ShowDialog(Me) = DialogResult.OK Then
            FileName = file.FileName
        Else : Exit Sub
        End If
        Dim sqlcnx As New oData.OleDbConnection(ConnectCivil())
        sqlcnx.Open()
        Dim dt As DataTable = sqlcnx.GetOleDbSchemaTable(oData.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
        sqlcnx.Close()
        cmbTable.Items.Clear()
        For Each row As DataRow In dt.Rows
            cmbTable.Items.Add(row("TABLE_NAME"))
        Next
        If cmbTable.Items.Count > 0 Then cmbTable.SelectedIndex = 0
    End Sub

    Private Function ConnectCivil() As String
        If OLE_DB Then
            Return "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & FileName
        Else
            Return "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & FileName
        End If
    End Function

    Private Sub cmbTable_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTable.SelectedIndexChanged
        ' The table name comes from the file's own schema, so it is bracketed, not a parameter.
        Dim dt As New DataTable
        Dim da As New oData.OleDbDataAdapter("SELECT * FROM [" & cmbTable.Text & "]", ConnectCivil())
        da.Fill(dt)
        grdData.DataSource = dt
    End Sub

End Class
End Namespace
