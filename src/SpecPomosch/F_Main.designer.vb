Namespace SpecPomosch
Partial Class F_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmVyborka As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents grdUser As System.Windows.Forms.DataGridView
    Friend WithEvents РасчётРезервуараToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSkv_Nasos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmRezervuar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmNasosII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmHlor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pbStatus As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmECV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmNulevaya As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmLitra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsRAM As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tsAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmBalance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmNagruzki_VK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbtnVK_Nagruzki As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnNVK_Nagruzki As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnSpec As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnBrowser As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnVyborka As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnMeteo As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnNasosECV As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnCivil_Data As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnLine As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnGidr As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnHlor As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnNasosII As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnRezervuar As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnNasosSKV As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnRIK As System.Windows.Forms.RadioButton
    Friend WithEvents tsmRIK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsPassword As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
