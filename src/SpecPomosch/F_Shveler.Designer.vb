Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Shveler
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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
        Me.picShema = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtL = New System.Windows.Forms.TextBox()
        Me.txtQ = New System.Windows.Forms.TextBox()
        Me.txtRy = New System.Windows.Forms.TextBox()
        Me.btnPodbor = New System.Windows.Forms.Button()
        Me.lblRez = New System.Windows.Forms.Label()
        Me.grdShveler = New System.Windows.Forms.DataGridView()
        Me.colNomer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMassa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWx = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.picShema, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdShveler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picShema
        '
        Me.picShema.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picShema.Image = My.Resources.Resources.Shveller_shema
        Me.picShema.Location = New System.Drawing.Point(12, 12)
        Me.picShema.Name = "picShema"
        Me.picShema.Size = New System.Drawing.Size(220, 120)
        Me.picShema.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picShema.TabIndex = 0
        Me.picShema.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(245, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Пролёт балки L, м"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(245, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Равномерная нагрузка q, кН/м"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(245, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Расчётное сопротивление стали Ry, МПа"
        '
        'txtL
        '
        Me.txtL.Location = New System.Drawing.Point(480, 12)
        Me.txtL.Name = "txtL"
        Me.txtL.Size = New System.Drawing.Size(80, 20)
        Me.txtL.TabIndex = 1
        Me.txtL.Text = "6"
        '
        'txtQ
        '
        Me.txtQ.Location = New System.Drawing.Point(480, 42)
        Me.txtQ.Name = "txtQ"
        Me.txtQ.Size = New System.Drawing.Size(80, 20)
        Me.txtQ.TabIndex = 2
        Me.txtQ.Text = "10"
        '
        'txtRy
        '
        Me.txtRy.Location = New System.Drawing.Point(480, 72)
        Me.txtRy.Name = "txtRy"
        Me.txtRy.Size = New System.Drawing.Size(80, 20)
        Me.txtRy.TabIndex = 3
        Me.txtRy.Text = "240"
        '
        'btnPodbor
        '
        Me.btnPodbor.Location = New System.Drawing.Point(480, 102)
        Me.btnPodbor.Name = "btnPodbor"
        Me.btnPodbor.Size = New System.Drawing.Size(80, 25)
        Me.btnPodbor.TabIndex = 4
        Me.btnPodbor.Text = "Подобрать"
        Me.btnPodbor.UseVisualStyleBackColor = True
        '
        'lblRez
        '
        Me.lblRez.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblRez.Location = New System.Drawing.Point(12, 140)
        Me.lblRez.Name = "lblRez"
        Me.lblRez.Size = New System.Drawing.Size(550, 36)
        '
        'grdShveler
        '
        Me.grdShveler.AllowUserToAddRows = False
        Me.grdShveler.AllowUserToDeleteRows = False
        Me.grdShveler.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdShveler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdShveler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNomer, Me.colH, Me.colB, Me.colMassa, Me.colWx})
        Me.grdShveler.Location = New System.Drawing.Point(12, 180)
        Me.grdShveler.Name = "grdShveler"
        Me.grdShveler.ReadOnly = True
        Me.grdShveler.RowHeadersWidth = 25
        Me.grdShveler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdShveler.Size = New System.Drawing.Size(550, 300)
        Me.grdShveler.TabIndex = 5
        '
        'colNomer
        '
        Me.colNomer.HeaderText = "№ швеллера"
        Me.colNomer.Name = "colNomer"
        '
        'colH
        '
        Me.colH.HeaderText = "h, мм"
        Me.colH.Name = "colH"
        '
        'colB
        '
        Me.colB.HeaderText = "b, мм"
        Me.colB.Name = "colB"
        '
        'colMassa
        '
        Me.colMassa.HeaderText = "Масса 1 м, кг"
        Me.colMassa.Name = "colMassa"
        '
        'colWx
        '
        Me.colWx.HeaderText = "Wx, см³"
        Me.colWx.Name = "colWx"
        '
        'F_Shveler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(574, 492)
        Me.Controls.Add(Me.grdShveler)
        Me.Controls.Add(Me.lblRez)
        Me.Controls.Add(Me.btnPodbor)
        Me.Controls.Add(Me.txtRy)
        Me.Controls.Add(Me.txtQ)
        Me.Controls.Add(Me.txtL)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picShema)
        Me.Name = "F_Shveler"
        Me.Text = "Подбор швеллера"
        CType(Me.picShema, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdShveler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picShema As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtL As TextBox
    Friend WithEvents txtQ As TextBox
    Friend WithEvents txtRy As TextBox
    Friend WithEvents btnPodbor As Button
    Friend WithEvents lblRez As Label
    Friend WithEvents grdShveler As DataGridView
    Friend WithEvents colNomer As DataGridViewTextBoxColumn
    Friend WithEvents colH As DataGridViewTextBoxColumn
    Friend WithEvents colB As DataGridViewTextBoxColumn
    Friend WithEvents colMassa As DataGridViewTextBoxColumn
    Friend WithEvents colWx As DataGridViewTextBoxColumn
End Class
End Namespace
