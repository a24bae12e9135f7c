' Shows and edits the user record whose Id equals the hexadecimal volume serial number of drive C.
' GetDataUser is the only path to the database: each call builds a fresh adapter from
' F_Main.connString and points the shared BindingSource at a newly filled table, so label bindings
' added once on load keep following the latest data. Each edit link prompts for a value, runs a
' parameterised UPDATE keyed on the Ind shown in lnkInd, then repeats the SELECT so the labels
' show the stored value.
Imports MySql.Data.MySqlClient

Namespace SpecPomosch
Public Class F_User_Reg
    Private DataBindingSource As New BindingSource

    Private DataAdapter As New MySqlDataAdapter
    Private X As Integer
    Private InputVal As String


    Private Sub frmUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The serial number is converted with Hex, e.g. 305419896 becomes "12345678"; the string
        ' has no wildcards, so LIKE matches that Id exactly.
        GetDataUser("SELECT * FROM User WHERE Id LIKE '" & Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) & "'")
        ' From here on, a binding that raises an error, such as one naming a missing column, is
        ' skipped and the remaining labels are still bound.
        On Error Resume Next
        lnkComp.DataBindings.Add(New Binding("Text", DataBindingSource, "Name", True, DataSourceUpdateMode.OnValidation, Nothing, ""))
        ' The True argument enables formatting, so Time_Activ shows as day, full month name and
        ' year.
        lnkEnd.DataBindings.Add(New Binding("Text", DataBindingSource, "Time_Activ", True, DataSourceUpdateMode.OnValidation, Nothing, "dd MMMM yyyy"))
        lnkInd.DataBindings.Add(New Binding("Text", DataBindingSource, "Ind", True, DataSourceUpdateMode.OnValidation, Nothing, ""))
        lnkMail.DataBindings.Add(New Binding("Text", DataBindingSource, "Email", True, DataSourceUpdateMode.OnValidation, Nothing, ""))
        lnkPhone.DataBindings.Add(New Binding("Text", DataBindingSource, "Phone", True, DataSourceUpdateMode.OnValidation, Nothing, ""))
        lnkR_User.DataBindings.Add(New Binding("Text", DataBindingSource, "Full_Name", True, DataSourceUpdateMode.OnValidation, Nothing, ""))
        lnkUser.DataBindings.Add(New Binding("Text", DataBindingSource, "R_Name", True, DataSourceUpdateMode.OnValidation, Nothing, ""))
        lnkStatus.DataBindings.Add(New Binding("Text", DataBindingSource, "Status", True, DataSourceUpdateMode.OnValidation, Nothing, ""))

    End Sub

    Private Sub GetDataUser(ByVal selectCommand As String, Optional ByVal paramValue As String = Nothing, Optional ByVal paramInd As String = Nothing)

        Try
            ' Create a new data adapter based on the specified query.
            DataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)
            ' Both parameters are added only when paramValue is given; the SELECT calls pass none.
            ' For an UPDATE, Fill returns no result set, so the bound table stays empty until the
            ' caller's follow-up SELECT.
            If paramValue IsNot Nothing Then
                DataAdapter.SelectCommand.Parameters.AddWithValue("@value", paramValue)
                DataAdapter.SelectCommand.Parameters.AddWithValue("@ind", paramInd)
            End If

            ' Create a command builder to generate SQL update, insert, and
            ' delete commands based on selectCommand. These are used to
            ' update the database.
            Dim commandBuilder As New MySqlCommandBuilder(DataAdapter)

            ' Populate a new data table and bind it to the BindingSource.
            Dim table As New DataTable
            table.Locale = System.Globalization.CultureInfo.InvariantCulture
            DataAdapter.Fill(table)
            DataBindingSource.DataSource = table

        Catch ex As MySqlException
            ' Err.Description holds the caught exception's message; exceptions other than
            ' MySqlException reach the caller.
            MessageBox.Show(Err.Description)
        End Try

    End Sub
    Private Sub lnkR_User_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkR_User.LinkClicked
        On Error Resume Next
        InputVal = InputBox("Как к Вам обращаться?.", "Редактирование имени", "", -1, -1)

        ' A cancelled or empty InputBox yields a zero-length string, so no UPDATE runs, but the
        ' reload below still does.
        If Len(InputVal) > 0 Then
            GetDataUser("UPDATE User SET Full_Name = @value WHERE Ind = @ind", InputVal, lnkInd.Text)
        End If
        ' Reloading after the UPDATE replaces the empty table and refreshes every bound label.
        GetDataUser("SELECT * FROM User WHERE Id LIKE '" & Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) & "'")
    End Sub

    Private Sub lnkPhone_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPhone.LinkClicked
        On Error Resume Next
        InputVal = InputBox("Укажите Ваш номер телефона.", "Редактирование номера телефона", "", -1, -1)

        If Len(InputVal) > 0 Then
            GetDataUser("UPDATE User SET Phone = @value WHERE Ind = @ind", InputVal, lnkInd.Text)
        End If
        GetDataUser("SELECT * FROM User WHERE Id LIKE '" & Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) & "'")
    End Sub

    Private Sub lnkMail_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMail.LinkClicked
        On Error Resume Next
        InputVal = InputBox("Ваша электронная почта.", "Редактирование E-mail", "", -1, -1)

        If Len(InputVal) > 0 Then
            GetDataUser("UPDATE User SET Email = @value WHERE Ind = @ind", InputVal, lnkInd.Text)
        End If
        GetDataUser("SELECT * FROM User WHERE Id LIKE '" & Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) & "'")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Copies the label's current text to the clipboard.
        My.Computer.Clipboard.SetText(LinkLabel2.Text)
    End Sub
End Class
End Namespace
