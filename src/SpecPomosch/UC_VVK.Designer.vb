Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_VVK
    Inherits System.Windows.Forms.UserControl

    'Элемент управления переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdData = New System.Windows.Forms.DataGridView()
        Me.colNomer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDiametr = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colVysota = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colNagruzka = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colPN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colKS9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colKS9Kol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colKS6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colKS6Kol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLuk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdData.ColumnHeadersHeight = 60
        Me.grdData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNomer, Me.colDiametr, Me.colVysota, Me.colNagruzka, Me.colPN, Me.colKS9, Me.colKS9Kol, Me.colKS6, Me.colKS6Kol, Me.colPP, Me.colLuk})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdData.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(0, 0)
        Me.grdData.Name = "grdData"
        Me.grdData.Size = New System.Drawing.Size(897, 455)
        Me.grdData.TabIndex = 0
        '
        'colNomer
        '
        Me.colNomer.HeaderText = "Номер колодца по плану"
        Me.colNomer.Name = "colNomer"
        Me.colNomer.Width = 75
        '
        'colDiametr
        '
        Me.colDiametr.HeaderText = "Диаметр колодца"
        Me.colDiametr.Items.AddRange(New Object() {"1000", "1500", "2000", "2500"})
        Me.colDiametr.Name = "colDiametr"
        Me.colDiametr.Width = 75
        '
        'colVysota
        '
        Me.colVysota.HeaderText = "Высота рабочей части"
        Me.colVysota.Items.AddRange(New Object() {"600", "900", "1200", "1500", "1800", "2100", "2400", "2700", "3000", "3300", "3600", "3900", "4200", "4500", "4800", "5100", "5400", "5700", "6000"})
        Me.colVysota.Name = "colVysota"
        Me.colVysota.Width = 75
        '
        'colNagruzka
        '
        Me.colNagruzka.HeaderText = "Временная нагрузка"
        Me.colNagruzka.Items.AddRange(New Object() {"4,9кПа", "Н-30", "НК-80"})
        Me.colNagruzka.Name = "colNagruzka"
        Me.colNagruzka.Width = 75
        '
        'colPN
        '
        Me.colPN.HeaderText = "Плита днища"
        Me.colPN.Name = "colPN"
        Me.colPN.ReadOnly = True
        Me.colPN.Width = 75
        '
        'colKS9
        '
        Me.colKS9.HeaderText = "Кольцо стеновое"
        Me.colKS9.Name = "colKS9"
        Me.colKS9.ReadOnly = True
        Me.colKS9.Width = 75
        '
        'colKS9Kol
        '
        Me.colKS9Kol.HeaderText = "Колец, шт"
        Me.colKS9Kol.Name = "colKS9Kol"
        Me.colKS9Kol.ReadOnly = True
        Me.colKS9Kol.Width = 50
        '
        'colKS6
        '
        Me.colKS6.HeaderText = "Кольцо стеновое"
        Me.colKS6.Name = "colKS6"
        Me.colKS6.ReadOnly = True
        Me.colKS6.Width = 75
        '
        'colKS6Kol
        '
        Me.colKS6Kol.HeaderText = "Колец, шт"
        Me.colKS6Kol.Name = "colKS6Kol"
        Me.colKS6Kol.ReadOnly = True
        Me.colKS6Kol.Width = 50
        '
        'colPP
        '
        Me.colPP.HeaderText = "Плита перекрытия"
        Me.colPP.Name = "colPP"
        Me.colPP.ReadOnly = True
        Me.colPP.Width = 85
        '
        'colLuk
        '
        Me.colLuk.HeaderText = "Люк"
        Me.colLuk.Name = "colLuk"
        Me.colLuk.ReadOnly = True
        Me.colLuk.Width = 110
        '
        'UC_VVK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdData)
        Me.Name = "UC_VVK"
        Me.Size = New System.Drawing.Size(897, 455)
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdData As System.Windows.Forms.DataGridView
    Friend WithEvents colNomer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDiametr As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colVysota As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colNagruzka As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colPN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKS9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKS9Kol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKS6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKS6Kol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLuk As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
