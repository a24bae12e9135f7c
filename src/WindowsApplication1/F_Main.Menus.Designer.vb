Namespace WindowsApplication1
Partial Class F_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmVK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmVV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmLukin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSchevelev As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmLine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ИзвлечьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Spec_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGidra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents grdUser As DataGridView
    Friend WithEvents РасчётРезервуараToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tsmSkv_Nasos As ToolStripMenuItem
    Friend WithEvents tsmRezervuar As ToolStripMenuItem
    Friend WithEvents tsmNasosII As ToolStripMenuItem
    Friend WithEvents tsmHlor As ToolStripMenuItem
    Friend WithEvents pbStatus As ToolStripProgressBar
    Friend WithEvents ToolStripSeparator26 As ToolStripSeparator
    Friend WithEvents tsmECV As ToolStripMenuItem
    Friend WithEvents tsmNulevaya As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As ToolStripSeparator
    Friend WithEvents tsmLitra As ToolStripMenuItem
    Friend WithEvents tsRAM As ToolStripStatusLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents tsAdmin As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As ToolStripSeparator
    Friend WithEvents tsmBalance As ToolStripMenuItem
    Friend WithEvents tsmNagruzki_VK As ToolStripMenuItem
    Friend WithEvents grpNavigate As GroupBox
    Friend WithEvents rbtnVK_Nagruzki As RadioButton
    Friend WithEvents rbtnNVK_Nagruzki As RadioButton
    Friend WithEvents rbtnSpec As RadioButton
    Friend WithEvents rbtnBrowser As RadioButton
    Friend WithEvents rbtnVK_Vybor As RadioButton
    Friend WithEvents rbtnVV_Vybor As RadioButton
    Friend WithEvents rbtnMeteo As RadioButton
    Friend WithEvents rbtnNasosECV As RadioButton
    Friend WithEvents rbtnCivil_Data As RadioButton
    Friend WithEvents rbtnLine As RadioButton
    Friend WithEvents rbtnGidr As RadioButton
    Friend WithEvents rbtnHlor As RadioButton
    Friend WithEvents rbtnNasosII As RadioButton
    Friend WithEvents rbtnRezervuar As RadioButton
    Friend WithEvents rbtnNasosSKV As RadioButton
    Friend WithEvents mnuNavigate As ToolStripMenuItem
End Class
End Namespace
