<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButtondisable = New System.Windows.Forms.RadioButton()
        Me.RadioButtonenable = New System.Windows.Forms.RadioButton()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonreadwrite = New System.Windows.Forms.RadioButton()
        Me.RadioButtonreadonly = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RadioButtonenable)
        Me.GroupBox1.Controls.Add(Me.RadioButtondisable)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(467, 75)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Отключить/Включить"
        '
        'RadioButtondisable
        '
        Me.RadioButtondisable.AutoSize = True
        Me.RadioButtondisable.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButtondisable.ForeColor = System.Drawing.Color.White
        Me.RadioButtondisable.Location = New System.Drawing.Point(16, 40)
        Me.RadioButtondisable.Name = "RadioButtondisable"
        Me.RadioButtondisable.Size = New System.Drawing.Size(358, 34)
        Me.RadioButtondisable.TabIndex = 1
        Me.RadioButtondisable.TabStop = True
        Me.RadioButtondisable.Text = "Отключить использование USB"
        Me.RadioButtondisable.UseVisualStyleBackColor = True
        '
        'RadioButtonenable
        '
        Me.RadioButtonenable.AutoSize = True
        Me.RadioButtonenable.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButtonenable.ForeColor = System.Drawing.Color.White
        Me.RadioButtonenable.Location = New System.Drawing.Point(16, 13)
        Me.RadioButtonenable.Name = "RadioButtonenable"
        Me.RadioButtonenable.Size = New System.Drawing.Size(345, 34)
        Me.RadioButtonenable.TabIndex = 0
        Me.RadioButtonenable.TabStop = True
        Me.RadioButtonenable.Text = "Включить использование USB"
        Me.RadioButtonenable.UseVisualStyleBackColor = True
        '
        'ButtonOk
        '
        Me.ButtonOk.BackgroundImage = Global.USB_включение_отключение.My.Resources.Resources._30158342
        Me.ButtonOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonOk.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ButtonOk.Location = New System.Drawing.Point(12, 177)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(313, 43)
        Me.ButtonOk.TabIndex = 17
        Me.ButtonOk.Text = "Сохранить"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.RadioButtonreadwrite)
        Me.GroupBox2.Controls.Add(Me.RadioButtonreadonly)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(12, 93)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(467, 78)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Чтение/Запись"
        '
        'RadioButtonreadwrite
        '
        Me.RadioButtonreadwrite.AutoSize = True
        Me.RadioButtonreadwrite.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButtonreadwrite.ForeColor = System.Drawing.Color.White
        Me.RadioButtonreadwrite.Location = New System.Drawing.Point(16, 40)
        Me.RadioButtonreadwrite.Name = "RadioButtonreadwrite"
        Me.RadioButtonreadwrite.Size = New System.Drawing.Size(399, 34)
        Me.RadioButtonreadwrite.TabIndex = 3
        Me.RadioButtonreadwrite.TabStop = True
        Me.RadioButtonreadwrite.Text = "Съемный диск для чтения и записи"
        Me.RadioButtonreadwrite.UseVisualStyleBackColor = True
        '
        'RadioButtonreadonly
        '
        Me.RadioButtonreadonly.AutoSize = True
        Me.RadioButtonreadonly.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButtonreadonly.ForeColor = System.Drawing.Color.White
        Me.RadioButtonreadonly.Location = New System.Drawing.Point(16, 13)
        Me.RadioButtonreadonly.Name = "RadioButtonreadonly"
        Me.RadioButtonreadonly.Size = New System.Drawing.Size(383, 34)
        Me.RadioButtonreadonly.TabIndex = 2
        Me.RadioButtonreadonly.TabStop = True
        Me.RadioButtonreadonly.Text = "Съемный диск только для чтения"
        Me.RadioButtonreadonly.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = Global.USB_включение_отключение.My.Resources.Resources._30158370
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(378, 177)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(101, 43)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "X"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(491, 238)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonenable As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtondisable As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonreadwrite As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonreadonly As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
