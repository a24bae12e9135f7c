Imports MySql.Data.MySqlClient

Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_Welmevel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control field is declared WithEvents, so any Handles clause bound to it follows the
    ''' field: assigning a different control to the field detaches those handlers from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents grp10704_skorost As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' The 10704 and 18599 fields form two matching sets: a skorost group and box, metr and litr
    ''' boxes, an sk_Val box, a combo, an S list and a diam box. A change to one set has a
    ''' same-named field to check in the other.
    ''' </summary>
    Friend WithEvents txt10704_skorost As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt10704_metr As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt10704_litr As System.Windows.Forms.TextBox
    Friend WithEvents txt10704_sk_Val As System.Windows.Forms.TextBox
    Friend WithEvents cmb10704 As System.Windows.Forms.ComboBox
    Friend WithEvents lst10704_S As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' rbtn10704New and rbtn10704Old are radio buttons, which Windows Forms makes mutually
    ''' exclusive only when they share one parent container, so moving just one of them breaks that
    ''' pairing.
    ''' </summary>
    Friend WithEvents rbtn10704New As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn10704Old As System.Windows.Forms.RadioButton
    Friend WithEvents txt10704_diam As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' The 18599 set has fields the 10704 set lacks (diam_val, vyazkost, soprotivlenie, dlina and
    ''' poteri), so code written for one set cannot assume the other has the same members.
    ''' </summary>
    Friend WithEvents txt18599_diam_val As System.Windows.Forms.TextBox
    Friend WithEvents txt18599_vyazkost As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' lbl18599_poteri is a LinkLabel rather than a plain Label, so it can raise LinkClicked when
    ''' clicked.
    ''' </summary>
    Friend WithEvents lbl18599_poteri As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' num18599_dlina is a NumericUpDown, so its Value is a Decimal clamped between its Minimum and
    ''' Maximum rather than free text like the neighbouring TextBoxes.
    ''' </summary>
    Friend WithEvents num18599_dlina As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txt18599_soprotivlenie As System.Windows.Forms.TextBox
    Friend WithEvents grp18599_skorost As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt18599_skorost As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txt18599_metr As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txt18599_litr As System.Windows.Forms.TextBox
    Friend WithEvents txt18599_sk_Val As System.Windows.Forms.TextBox
    Friend WithEvents cmb18599 As System.Windows.Forms.ComboBox
    Friend WithEvents lst18599_S As System.Windows.Forms.ListBox
    Friend WithEvents txt18599_diam As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' Only the 10704 group declares a pressure label. The 3262 and 18599 groups have no
    ''' counterpart, so code shared across the three standards cannot handle them the same way.
    ''' </summary>
    Friend WithEvents lbl10704Pres As System.Windows.Forms.Label

#Region "Declaration"

#End Region

End Class
End Namespace
