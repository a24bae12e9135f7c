Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Vyborka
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
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.UC_VVK1 = New SpecPomosch.UC_VVK()
        Me.UC_VKK1 = New SpecPomosch.UC_VKK()
        Me.tabMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.TabPage1)
        Me.tabMain.Controls.Add(Me.TabPage2)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tabMain.ItemSize = New System.Drawing.Size(250, 20)
        Me.tabMain.Location = New System.Drawing.Point(0, 0)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(911, 489)
        Me.tabMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabMain.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.UC_VVK1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(903, 461)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Водопроводные колодцы"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.UC_VKK1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(903, 461)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Канализационные колодцы"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'UC_VVK1
        '
        Me.UC_VVK1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_VVK1.Location = New System.Drawing.Point(3, 3)
        Me.UC_VVK1.Name = "UC_VVK1"
        Me.UC_VVK1.Size = New System.Drawing.Size(897, 455)
        Me.UC_VVK1.TabIndex = 0
        '
        'UC_VKK1
        '
        Me.UC_VKK1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_VKK1.Location = New System.Drawing.Point(3, 3)
        Me.UC_VKK1.Name = "UC_VKK1"
        Me.UC_VKK1.Size = New System.Drawing.Size(897, 455)
        Me.UC_VKK1.TabIndex = 0
        '
        'F_Vyborka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(911, 489)
        Me.Controls.Add(Me.tabMain)
        Me.Name = "F_Vyborka"
        Me.Text = "F_Vyborka"
        Me.tabMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabMain As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents UC_VVK1 As UC_VVK
    Friend WithEvents UC_VKK1 As UC_VKK
End Class
End Namespace
