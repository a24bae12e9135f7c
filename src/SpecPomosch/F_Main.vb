' Declares the controls and a few shared state fields of the application's main Windows Forms
' window, as one part of the partial class F_Main. Every control is held in a WithEvents field, so
' event handlers in other parts of the class can attach to it with Handles clauses. The menu
' items, status strip, progress bars, group boxes and radio buttons are all reachable by field
' name from those parts. The plain fields near the end (an edit flag, a MySQL connection, a row
' count, a user status, the active radio button and a database path) hold state that any code in
' the class can read or set. The MySqlClient import is needed only for the type of the connection
' field.
Imports MySql.Data.MySqlClient

Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class F_Main
    Inherits System.Windows.Forms.Form

    'Требуется конструктором форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, assigning a different control object to one of
    ''' them detaches its Handles-clause handlers from the old object and attaches them to the new
    ''' one. Replacing a control therefore means re-pointing the field, not just creating another
    ''' instance.
    ''' </summary>
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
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
    ''' TsProgr here and pbMain further down are distinct progress-bar fields, so code reporting
    ''' progress has to update the right one by name; changing one leaves the other as it was.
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
    ''' <summary>
    ''' MenuStrip is Public, unlike the Friend fields around it, so code outside this assembly that
    ''' holds a reference to the form can reach the menu bar directly. The Friend fields are visible
    ''' only inside the assembly.
    ''' </summary>
    Public WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuMain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' grpNavigate and mnuNavigate are also Public, so external code can reach the navigation group
    ''' box and its menu item, not only the menu bar.
    ''' </summary>
    Public WithEvents grpNavigate As System.Windows.Forms.GroupBox
    Public WithEvents mnuNavigate As ToolStripMenuItem
    Friend WithEvents tsAdminLin As ToolStripSeparator
    Friend WithEvents tsmSbornik_39 As ToolStripMenuItem
    ''' <summary>
    ''' Several radio buttons share a suffix with a menu item (Sbornik_39, AcadLst, EnergoID, KNS).
    ''' Nothing in these declarations ties a button to its menu item; each is a separate field with
    ''' its own events.
    ''' </summary>
    Friend WithEvents rbtnSbornik_39 As RadioButton
    Friend WithEvents tsDate_Patent As ToolStripMenuItem
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents pbMain As System.Windows.Forms.ToolStripProgressBar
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
    Friend WithEvents rbtnVKK As RadioButton
    Friend WithEvents ToolStripSeparator16 As ToolStripSeparator
    Friend WithEvents tsVert As ToolStripMenuItem
    Friend WithEvents tsGorizont As ToolStripMenuItem
    Friend WithEvents tsViewTop As ToolStripMenuItem
    Friend WithEvents tsVievButton As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As ToolStripSeparator
    Friend WithEvents ПроверкаDataДрайверовToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator21 As ToolStripSeparator
    Friend WithEvents УклонПромилиВГрадусыToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents УклонГрадусыВПромилиToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuPromile As ToolStripMenuItem
    Friend WithEvents rbtnDST As RadioButton
    Friend WithEvents РедакторПодшивокВЫЕToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As ToolStripSeparator
    Friend WithEvents КоординатыИзКартинкиToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As ToolStripSeparator
    Friend WithEvents ПодборШвеллераToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' As a Public String field rather than a property, it can be set by any code holding the form
    ''' with no validation or change notification. It starts as Nothing, and VB's = operator treats
    ''' Nothing as equal to "", so a test against "" is also true before the first assignment.
    ''' </summary>
    Public txtEdit As String  ' Флаг для грида exlist_new ==же по кнопке=== создания дочерней панели
    ''' <summary>
    ''' Declaring it with Dim at class level makes the connection private to F_Main, so only code in
    ''' this class's parts can open, use or close it. It stays Nothing until some code assigns it.
    ''' </summary>
    Dim conn As MySqlConnection
    ''' <summary>
    ''' A Public Integer that starts at 0, so reading it before any assignment yields 0, not an
    ''' error.
    ''' </summary>
    Public Rows_Save As Integer
    ''' <summary>
    ''' Public and unvalidated, so any value set from outside is taken as is. Until assigned it is
    ''' Nothing, which the = operator compares as equal to "".
    ''' </summary>
    Public User_Status As String
    ''' <summary>
    ''' Load records rbtnBrowser here first; each navigation handler then records its own button.
    ''' </summary>
    Private ActivRBTN As RadioButton
    ''' <summary>
    ''' A Public String that is Nothing until assigned. Passing it unchecked to file or path APIs
    ''' before that point would fail, so readers should allow for Nothing.
    ''' </summary>
    Public DBpath As String

    'Для таблицы

End Class
End Namespace
