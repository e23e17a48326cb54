<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.welc = New System.Windows.Forms.Panel()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tspt = New System.Windows.Forms.Timer(Me.components)
        Me.Task1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.prep1 = New System.Windows.Forms.Timer(Me.components)
        Me.ans1 = New System.Windows.Forms.Timer(Me.components)
        Me.task2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.prep2 = New System.Windows.Forms.Timer(Me.components)
        Me.ans2 = New System.Windows.Forms.Timer(Me.components)
        Me.task3 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.prep3 = New System.Windows.Forms.Timer(Me.components)
        Me.ans3 = New System.Windows.Forms.Timer(Me.components)
        Me.task4 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.prep4 = New System.Windows.Forms.Timer(Me.components)
        Me.ans4 = New System.Windows.Forms.Timer(Me.components)
        Me.welc.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Task1.SuspendLayout()
        Me.task2.SuspendLayout()
        Me.task3.SuspendLayout()
        Me.task4.SuspendLayout()
        Me.SuspendLayout()
        '
        'welc
        '
        Me.welc.Controls.Add(Me.CheckBox3)
        Me.welc.Controls.Add(Me.CheckBox2)
        Me.welc.Controls.Add(Me.CheckBox1)
        Me.welc.Controls.Add(Me.Button1)
        Me.welc.Controls.Add(Me.PictureBox1)
        Me.welc.Controls.Add(Me.Label1)
        Me.welc.Location = New System.Drawing.Point(12, 32)
        Me.welc.Name = "welc"
        Me.welc.Size = New System.Drawing.Size(642, 501)
        Me.welc.TabIndex = 0
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(17, 368)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(282, 17)
        Me.CheckBox3.TabIndex = 5
        Me.CheckBox3.Text = "Делать паузу в 5 секунд перед каждым заданием"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(17, 391)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(551, 17)
        Me.CheckBox2.TabIndex = 4
        Me.CheckBox2.Text = "Запись аудио (если выбрана эта опция вы сможете прослушать свои ответы после выпо" & _
            "лнения теста)"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(17, 345)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(277, 17)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Показывать пояснения перед каждым заданием"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(17, 418)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(187, 59)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Начать Тест"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(212, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(198, 163)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 232)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(590, 110)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Task1
        '
        Me.Task1.Controls.Add(Me.Label4)
        Me.Task1.Controls.Add(Me.Label3)
        Me.Task1.Controls.Add(Me.Label2)
        Me.Task1.Location = New System.Drawing.Point(12, 32)
        Me.Task1.Name = "Task1"
        Me.Task1.Size = New System.Drawing.Size(642, 470)
        Me.Task1.TabIndex = 1
        Me.Task1.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(590, 320)
        Me.Label4.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(255, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Task 1"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(590, 77)
        Me.Label2.TabIndex = 0
        '
        'prep1
        '
        Me.prep1.Interval = 1000
        Me.prep1.Tag = "90"
        '
        'ans1
        '
        Me.ans1.Interval = 1000
        Me.ans1.Tag = "90"
        '
        'task2
        '
        Me.task2.Controls.Add(Me.Label10)
        Me.task2.Controls.Add(Me.Label8)
        Me.task2.Controls.Add(Me.Label9)
        Me.task2.Location = New System.Drawing.Point(12, 32)
        Me.task2.Name = "task2"
        Me.task2.Size = New System.Drawing.Size(642, 470)
        Me.task2.TabIndex = 2
        Me.task2.Visible = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(590, 320)
        Me.Label10.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.Location = New System.Drawing.Point(255, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 24)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Task 2"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(590, 77)
        Me.Label9.TabIndex = 0
        '
        'prep2
        '
        Me.prep2.Interval = 1000
        Me.prep2.Tag = "90"
        '
        'ans2
        '
        Me.ans2.Interval = 1000
        Me.ans2.Tag = "100"
        '
        'task3
        '
        Me.task3.Controls.Add(Me.Label17)
        Me.task3.Controls.Add(Me.Label18)
        Me.task3.Controls.Add(Me.Label19)
        Me.task3.Location = New System.Drawing.Point(12, 32)
        Me.task3.Name = "task3"
        Me.task3.Size = New System.Drawing.Size(642, 470)
        Me.task3.TabIndex = 3
        Me.task3.Visible = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.Location = New System.Drawing.Point(13, 136)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(590, 320)
        Me.Label17.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.Location = New System.Drawing.Point(255, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 24)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Task 3"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.Location = New System.Drawing.Point(13, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(590, 77)
        Me.Label19.TabIndex = 0
        '
        'prep3
        '
        Me.prep3.Interval = 1000
        Me.prep3.Tag = "90"
        '
        'ans3
        '
        Me.ans3.Interval = 1000
        Me.ans3.Tag = "120"
        '
        'task4
        '
        Me.task4.Controls.Add(Me.Label13)
        Me.task4.Controls.Add(Me.Label11)
        Me.task4.Controls.Add(Me.Label12)
        Me.task4.Location = New System.Drawing.Point(12, 32)
        Me.task4.Name = "task4"
        Me.task4.Size = New System.Drawing.Size(642, 470)
        Me.task4.TabIndex = 4
        Me.task4.Visible = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(13, 136)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(590, 320)
        Me.Label13.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.Location = New System.Drawing.Point(255, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 24)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Task 4"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.Location = New System.Drawing.Point(13, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(590, 77)
        Me.Label12.TabIndex = 0
        '
        'prep4
        '
        Me.prep4.Interval = 1000
        Me.prep4.Tag = "90"
        '
        'ans4
        '
        Me.ans4.Interval = 1000
        Me.ans4.Tag = "120"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 20)
        Me.Label5.TabIndex = 7
        '
        'tspt
        '
        Me.tspt.Interval = 1000
        Me.tspt.Tag = "5"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 514)
        Me.Controls.Add(Me.Task1)
        Me.Controls.Add(Me.task2)
        Me.Controls.Add(Me.task3)
        Me.Controls.Add(Me.task4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.welc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form2"
        Me.welc.ResumeLayout(False)
        Me.welc.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Task1.ResumeLayout(False)
        Me.Task1.PerformLayout()
        Me.task2.ResumeLayout(False)
        Me.task2.PerformLayout()
        Me.task3.ResumeLayout(False)
        Me.task3.PerformLayout()
        Me.task4.ResumeLayout(False)
        Me.task4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents welc As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tspt As System.Windows.Forms.Timer
    Friend WithEvents Task1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents prep1 As System.Windows.Forms.Timer
    Friend WithEvents ans1 As System.Windows.Forms.Timer
    Friend WithEvents task2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents prep2 As System.Windows.Forms.Timer
    Friend WithEvents ans2 As System.Windows.Forms.Timer
    Friend WithEvents task3 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents prep3 As System.Windows.Forms.Timer
    Friend WithEvents ans3 As System.Windows.Forms.Timer
    Friend WithEvents task4 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents prep4 As System.Windows.Forms.Timer
    Friend WithEvents ans4 As System.Windows.Forms.Timer
End Class
