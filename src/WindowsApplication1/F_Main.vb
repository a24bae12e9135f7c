' Declares the main window as a designer-generated partial Windows Forms class. It lists the
' controls: a menu strip with file, edit, view, tools, help and window-arrangement items, a status
' strip with labels and progress bars, group boxes of radio buttons, and recent-file pickers.
' Every control field is declared WithEvents, so handlers in the rest of the class can bind to
' them through Handles clauses. Alongside the controls it keeps form-wide state: a MySQL
' connection and its connection string, a binding source and data adapter, a database path, a user
' status string and a shared array of Double values. None of these fields has an initialiser, so
' reference fields start as Nothing, numbers at zero and the Boolean at False until other code of
' the class assigns them.
Imports System.Threading
Imports WindowsApplication1

Imports MySql.Data.MySqlClient
Imports System.Data.OleDb

Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly through an F_Main
    ''' instance. Because they are WithEvents, assigning a new control to a field moves its
    ''' Handles-bound handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A single ToolTip component serves every control on the form, each control's text being set
    ''' on this one instance.
    ''' </summary>
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' TsProgr is one of two ToolStripProgressBar fields, pbMain being the other, and setting the
    ''' value of one leaves the other unchanged.
    ''' </summary>
    Friend WithEvents TsProgr As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Vkladki As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolsStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrangeIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdActivate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSpec As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Several radio buttons here have a menu item with the same suffix (RIK, Sbornik_39, AcadLst,
    ''' EnergoID, KNS, VKK). These declarations do not link them, so keeping a button and its menu
    ''' item in step is up to the event handlers.
    ''' </summary>
    Friend WithEvents rbtnRIK As RadioButton
    Friend WithEvents tsmRIK As ToolStripMenuItem
    Friend WithEvents tsPassword As ToolStripMenuItem
    Friend WithEvents tsAdminLin As ToolStripSeparator
    Friend WithEvents tsmSbornik_39 As ToolStripMenuItem
    Friend WithEvents rbtnSbornik_39 As RadioButton
    Friend WithEvents tsDate_Patent As ToolStripMenuItem
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents pbMain As ToolStripProgressBar
    Friend WithEvents rbtnAcadLst As RadioButton
    Friend WithEvents mnuAcadLst As ToolStripMenuItem
    Friend WithEvents rbtnEnergoID As RadioButton
    Friend WithEvents ToolStripSeparator25 As ToolStripSeparator
    Friend WithEvents tsmEnergoID As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As ToolStripSeparator
    Friend WithEvents BF As ToolStripMenuItem
    Friend WithEvents tsSpecPic As ToolStripMenuItem
    Friend WithEvents lblTemp As ToolStripStatusLabel
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents mnuUndo As ToolStripMenuItem
    Friend WithEvents mnuRedo As ToolStripMenuItem
    Friend WithEvents rbtnKNS As RadioButton
    Friend WithEvents tsmKNS As ToolStripMenuItem
    Friend WithEvents smVKK As ToolStripMenuItem
    Friend WithEvents rbtnVKK As RadioButton
    Friend WithEvents ToolStripSeparator16 As ToolStripSeparator
    Friend WithEvents tsVert As ToolStripMenuItem
    Friend WithEvents tsGorizont As ToolStripMenuItem
    Friend WithEvents tsViewTop As ToolStripMenuItem
    Friend WithEvents tsVievButton As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As ToolStripSeparator
    Friend WithEvents grpResFile As GroupBox
    Friend WithEvents btnOpenResent As Button
    ''' <summary>
    ''' This ComboBox and cmbFile are separate controls, so items added to one do not appear in the
    ''' other.
    ''' </summary>
    Friend WithEvents cmbResentFile As ComboBox
    ''' <summary>
    ''' This ToolStripComboBox sits on a strip rather than on the form surface, and its Items
    ''' collection is independent of cmbResentFile.
    ''' </summary>
    Friend WithEvents cmbFile As ToolStripComboBox
    ''' <summary>
    ''' An identifier in Cyrillic letters is legal in Visual Basic, and any Handles clause or
    ''' reference must repeat it with exactly these characters.
    ''' </summary>
    Friend WithEvents ПроверкаDataДрайверовToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator21 As ToolStripSeparator
    Friend WithEvents УклонПромилиВГрадусыToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents УклонГрадусыВПромилиToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuPromile As ToolStripMenuItem

    ''' <summary>
    ''' Public String field with no initialiser, so any reader must allow for Nothing before the
    ''' first assignment.
    ''' </summary>
    Public txtEdit As String

    ''' <summary>
    ''' Private, so only code inside F_Main can open or close this MySqlConnection, and it stays
    ''' Nothing until created. Other forms can read ConnectStr but cannot reach this connection
    ''' directly.
    ''' </summary>
    Private conn As MySql.Data.MySqlClient.MySqlConnection

    ''' <summary>
    ''' Public, so any code holding the form can read or replace the connection string. Changing it
    ''' affects only connections created afterwards.
    ''' </summary>
    Public ConnectStr As String


    ''' <summary>
    ''' This BindingSource and the MySqlDataAdapter below are both Private and start as Nothing, so
    ''' they must be created before any binding or fill is attempted.
    ''' </summary>
    Private DataBindingSource As BindingSource         'Какие - то строки обеспечивающие чтение БД
    Private DataAdapter As MySqlDataAdapter
    ''' <summary>
    ''' Public Integer that starts at 0.
    ''' </summary>
    Public Rows_Save As Integer

    ' Переменная объявленная в 1 форме и доступная всему проекту. 
    Public User_Status As String

    'Объявляем переменные глобально потому что весьма часто обращаемся к ним из других форм, модулей... 
    Public RashodData() As Double


    ''' <summary>
    ''' Private flag that starts as False.
    ''' </summary>
    Private Vhod As Boolean

    ''' <summary>
    ''' Holds a reference to one RadioButton, or Nothing before one is assigned. Because it is a
    ''' reference, reading it through this field gives the control's current Checked state.
    ''' </summary>
    Private ActivRBTN As RadioButton    'Представляет элемент управления radio button, который можно включить или выключить. Элемент управления radio button может отображать изображение и текст.


    ''' <summary>
    ''' Public path string with no default value, so code that opens files with it should first
    ''' check it for Nothing or empty.
    ''' </summary>
    Public DBpath As String
    ''' <summary>
    ''' Private String field that starts as Nothing, visible only within F_Main.
    ''' </summary>
    Private visitForms As String
End Class
End Namespace
