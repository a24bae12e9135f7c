Namespace WindowsApplication1
Partial Class F_Spec
    Inherits System.Windows.Forms.Form

    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents contGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contInsU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contInsL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents conANom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents conMass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПереместитьСтрокуToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents conUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents conDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents grdData As System.Windows.Forms.DataGridView
    Friend WithEvents grdSpec As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents tvMain As System.Windows.Forms.TreeView
    Friend WithEvents СпеВставкаToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents XBCToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ГВСToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents КToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents КСToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ВСToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents mnuCopy As ToolStripMenuItem
    Friend WithEvents mnuPaste As ToolStripMenuItem
    Friend WithEvents Col_Delete As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents picImage As PictureBox
    Friend WithEvents chkOpenTree As CheckBox
    Friend WithEvents tsVK As ToolStripMenuItem
    Friend WithEvents tsKK As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents lblImgSpec As Label
    Friend WithEvents lblImgConv As Label
    Friend WithEvents btnSvar As Button
    Friend WithEvents txtV2 As TextBox
    Friend WithEvents txtV1 As TextBox
    Friend WithEvents txtd2 As TextBox
    Friend WithEvents txtDy2 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtd1 As TextBox
    Friend WithEvents txtDy1 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents rbtnKrest As RadioButton
    Friend WithEvents rbtnTroynik As RadioButton
    Friend WithEvents lblDy2 As Label
    Friend WithEvents lblDy1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label9 As Label
End Class
End Namespace
