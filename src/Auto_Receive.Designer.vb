<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Auto_Receive
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Auto_Receive))
        Me.Label_Auto_By_Project = New System.Windows.Forms.Label()
        Me.ComboBox_Auto_By_Project = New System.Windows.Forms.ComboBox()
        Me.Label_AutoRun_Condition = New System.Windows.Forms.Label()
        Me.ComboBox_AutoRun_Condition = New System.Windows.Forms.ComboBox()
        Me.Label_Auto_Receive_Project = New System.Windows.Forms.Label()
        Me.CheckBox_Project1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Project2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Project3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Project4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Project5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Project6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Project7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Project8 = New System.Windows.Forms.CheckBox()
        Me.Button_AutoRun_Start = New System.Windows.Forms.Button()
        Me.TextBox_AutoRun_Condition = New System.Windows.Forms.TextBox()
        Me.CheckBox_AutoRun_Condition = New System.Windows.Forms.CheckBox()
        Me.Label_IsWorking_Project1 = New System.Windows.Forms.Label()
        Me.Label_IsWorking_Project2 = New System.Windows.Forms.Label()
        Me.Label_IsWorking_Project3 = New System.Windows.Forms.Label()
        Me.Label_IsWorking_Project4 = New System.Windows.Forms.Label()
        Me.Label_IsWorking_Project5 = New System.Windows.Forms.Label()
        Me.Label_IsWorking_Project6 = New System.Windows.Forms.Label()
        Me.Label_IsWorking_Project7 = New System.Windows.Forms.Label()
        Me.Label_IsWorking_Project8 = New System.Windows.Forms.Label()
        Me.Label_Condition_Status = New System.Windows.Forms.Label()
        Me.Timer_AutoRun_Start = New System.Windows.Forms.Timer(Me.components)
        Me.Label_AutoSave_Path = New System.Windows.Forms.Label()
        Me.TextBox_AutoSave_Path = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label_Auto_By_Project
        '
        Me.Label_Auto_By_Project.AutoSize = True
        Me.Label_Auto_By_Project.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Auto_By_Project.Location = New System.Drawing.Point(12, 16)
        Me.Label_Auto_By_Project.Name = "Label_Auto_By_Project"
        Me.Label_Auto_By_Project.Size = New System.Drawing.Size(164, 17)
        Me.Label_Auto_By_Project.TabIndex = 0
        Me.Label_Auto_By_Project.Text = "依照哪個專案的數值啟動："
        '
        'ComboBox_Auto_By_Project
        '
        Me.ComboBox_Auto_By_Project.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_Auto_By_Project.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_Auto_By_Project.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox_Auto_By_Project.FormattingEnabled = True
        Me.ComboBox_Auto_By_Project.Location = New System.Drawing.Point(182, 12)
        Me.ComboBox_Auto_By_Project.Name = "ComboBox_Auto_By_Project"
        Me.ComboBox_Auto_By_Project.Size = New System.Drawing.Size(190, 25)
        Me.ComboBox_Auto_By_Project.TabIndex = 0
        '
        'Label_AutoRun_Condition
        '
        Me.Label_AutoRun_Condition.AutoSize = True
        Me.Label_AutoRun_Condition.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_AutoRun_Condition.Location = New System.Drawing.Point(12, 47)
        Me.Label_AutoRun_Condition.Name = "Label_AutoRun_Condition"
        Me.Label_AutoRun_Condition.Size = New System.Drawing.Size(73, 17)
        Me.Label_AutoRun_Condition.TabIndex = 0
        Me.Label_AutoRun_Condition.Text = "啟動條件："
        '
        'ComboBox_AutoRun_Condition
        '
        Me.ComboBox_AutoRun_Condition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_AutoRun_Condition.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_AutoRun_Condition.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_AutoRun_Condition.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox_AutoRun_Condition.FormattingEnabled = True
        Me.ComboBox_AutoRun_Condition.Items.AddRange(New Object() {"大於", "等於", "小於"})
        Me.ComboBox_AutoRun_Condition.Location = New System.Drawing.Point(91, 43)
        Me.ComboBox_AutoRun_Condition.Name = "ComboBox_AutoRun_Condition"
        Me.ComboBox_AutoRun_Condition.Size = New System.Drawing.Size(100, 25)
        Me.ComboBox_AutoRun_Condition.TabIndex = 1
        '
        'Label_Auto_Receive_Project
        '
        Me.Label_Auto_Receive_Project.AutoSize = True
        Me.Label_Auto_Receive_Project.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Auto_Receive_Project.Location = New System.Drawing.Point(12, 110)
        Me.Label_Auto_Receive_Project.Name = "Label_Auto_Receive_Project"
        Me.Label_Auto_Receive_Project.Size = New System.Drawing.Size(174, 17)
        Me.Label_Auto_Receive_Project.TabIndex = 0
        Me.Label_Auto_Receive_Project.Text = "選取要自動 On/Off 的專案："
        '
        'CheckBox_Project1
        '
        Me.CheckBox_Project1.AutoSize = True
        Me.CheckBox_Project1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_Project1.Location = New System.Drawing.Point(30, 142)
        Me.CheckBox_Project1.Name = "CheckBox_Project1"
        Me.CheckBox_Project1.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Project1.TabIndex = 4
        Me.CheckBox_Project1.Tag = "0"
        Me.CheckBox_Project1.Text = "Arduino 1"
        Me.CheckBox_Project1.UseVisualStyleBackColor = True
        '
        'CheckBox_Project2
        '
        Me.CheckBox_Project2.AutoSize = True
        Me.CheckBox_Project2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_Project2.Location = New System.Drawing.Point(30, 168)
        Me.CheckBox_Project2.Name = "CheckBox_Project2"
        Me.CheckBox_Project2.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Project2.TabIndex = 5
        Me.CheckBox_Project2.Tag = "1"
        Me.CheckBox_Project2.Text = "Arduino 2"
        Me.CheckBox_Project2.UseVisualStyleBackColor = True
        '
        'CheckBox_Project3
        '
        Me.CheckBox_Project3.AutoSize = True
        Me.CheckBox_Project3.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_Project3.Location = New System.Drawing.Point(30, 194)
        Me.CheckBox_Project3.Name = "CheckBox_Project3"
        Me.CheckBox_Project3.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Project3.TabIndex = 6
        Me.CheckBox_Project3.Tag = "2"
        Me.CheckBox_Project3.Text = "Arduino 3"
        Me.CheckBox_Project3.UseVisualStyleBackColor = True
        '
        'CheckBox_Project4
        '
        Me.CheckBox_Project4.AutoSize = True
        Me.CheckBox_Project4.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_Project4.Location = New System.Drawing.Point(30, 220)
        Me.CheckBox_Project4.Name = "CheckBox_Project4"
        Me.CheckBox_Project4.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Project4.TabIndex = 7
        Me.CheckBox_Project4.Tag = "3"
        Me.CheckBox_Project4.Text = "Arduino 4"
        Me.CheckBox_Project4.UseVisualStyleBackColor = True
        '
        'CheckBox_Project5
        '
        Me.CheckBox_Project5.AutoSize = True
        Me.CheckBox_Project5.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_Project5.Location = New System.Drawing.Point(30, 246)
        Me.CheckBox_Project5.Name = "CheckBox_Project5"
        Me.CheckBox_Project5.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Project5.TabIndex = 8
        Me.CheckBox_Project5.Tag = "4"
        Me.CheckBox_Project5.Text = "Arduino 5"
        Me.CheckBox_Project5.UseVisualStyleBackColor = True
        '
        'CheckBox_Project6
        '
        Me.CheckBox_Project6.AutoSize = True
        Me.CheckBox_Project6.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_Project6.Location = New System.Drawing.Point(30, 272)
        Me.CheckBox_Project6.Name = "CheckBox_Project6"
        Me.CheckBox_Project6.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Project6.TabIndex = 9
        Me.CheckBox_Project6.Tag = "5"
        Me.CheckBox_Project6.Text = "Arduino 6"
        Me.CheckBox_Project6.UseVisualStyleBackColor = True
        '
        'CheckBox_Project7
        '
        Me.CheckBox_Project7.AutoSize = True
        Me.CheckBox_Project7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_Project7.Location = New System.Drawing.Point(30, 298)
        Me.CheckBox_Project7.Name = "CheckBox_Project7"
        Me.CheckBox_Project7.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Project7.TabIndex = 10
        Me.CheckBox_Project7.Tag = "6"
        Me.CheckBox_Project7.Text = "Arduino 7"
        Me.CheckBox_Project7.UseVisualStyleBackColor = True
        '
        'CheckBox_Project8
        '
        Me.CheckBox_Project8.AutoSize = True
        Me.CheckBox_Project8.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_Project8.Location = New System.Drawing.Point(30, 324)
        Me.CheckBox_Project8.Name = "CheckBox_Project8"
        Me.CheckBox_Project8.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Project8.TabIndex = 11
        Me.CheckBox_Project8.Tag = "7"
        Me.CheckBox_Project8.Text = "Arduino 8"
        Me.CheckBox_Project8.UseVisualStyleBackColor = True
        '
        'Button_AutoRun_Start
        '
        Me.Button_AutoRun_Start.BackColor = System.Drawing.Color.Silver
        Me.Button_AutoRun_Start.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_AutoRun_Start.FlatAppearance.BorderSize = 0
        Me.Button_AutoRun_Start.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button_AutoRun_Start.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.Button_AutoRun_Start.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_AutoRun_Start.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button_AutoRun_Start.Location = New System.Drawing.Point(297, 419)
        Me.Button_AutoRun_Start.Name = "Button_AutoRun_Start"
        Me.Button_AutoRun_Start.Size = New System.Drawing.Size(75, 30)
        Me.Button_AutoRun_Start.TabIndex = 12
        Me.Button_AutoRun_Start.Text = "啟動"
        Me.Button_AutoRun_Start.UseVisualStyleBackColor = False
        '
        'TextBox_AutoRun_Condition
        '
        Me.TextBox_AutoRun_Condition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_AutoRun_Condition.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_AutoRun_Condition.ForeColor = System.Drawing.Color.Navy
        Me.TextBox_AutoRun_Condition.Location = New System.Drawing.Point(201, 47)
        Me.TextBox_AutoRun_Condition.Name = "TextBox_AutoRun_Condition"
        Me.TextBox_AutoRun_Condition.Size = New System.Drawing.Size(60, 18)
        Me.TextBox_AutoRun_Condition.TabIndex = 2
        Me.TextBox_AutoRun_Condition.Text = "0"
        Me.TextBox_AutoRun_Condition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox_AutoRun_Condition
        '
        Me.CheckBox_AutoRun_Condition.AutoSize = True
        Me.CheckBox_AutoRun_Condition.FlatAppearance.BorderSize = 2
        Me.CheckBox_AutoRun_Condition.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_AutoRun_Condition.Location = New System.Drawing.Point(271, 46)
        Me.CheckBox_AutoRun_Condition.Name = "CheckBox_AutoRun_Condition"
        Me.CheckBox_AutoRun_Condition.Size = New System.Drawing.Size(105, 21)
        Me.CheckBox_AutoRun_Condition.TabIndex = 3
        Me.CheckBox_AutoRun_Condition.Text = "依照平均判定"
        Me.CheckBox_AutoRun_Condition.UseVisualStyleBackColor = True
        '
        'Label_IsWorking_Project1
        '
        Me.Label_IsWorking_Project1.AutoSize = True
        Me.Label_IsWorking_Project1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label_IsWorking_Project1.Location = New System.Drawing.Point(180, 144)
        Me.Label_IsWorking_Project1.Name = "Label_IsWorking_Project1"
        Me.Label_IsWorking_Project1.Size = New System.Drawing.Size(84, 15)
        Me.Label_IsWorking_Project1.TabIndex = 6
        Me.Label_IsWorking_Project1.Text = "Not Selected！"
        Me.Label_IsWorking_Project1.Visible = False
        '
        'Label_IsWorking_Project2
        '
        Me.Label_IsWorking_Project2.AutoSize = True
        Me.Label_IsWorking_Project2.ForeColor = System.Drawing.Color.DarkGray
        Me.Label_IsWorking_Project2.Location = New System.Drawing.Point(180, 170)
        Me.Label_IsWorking_Project2.Name = "Label_IsWorking_Project2"
        Me.Label_IsWorking_Project2.Size = New System.Drawing.Size(84, 15)
        Me.Label_IsWorking_Project2.TabIndex = 6
        Me.Label_IsWorking_Project2.Text = "Not Selected！"
        Me.Label_IsWorking_Project2.Visible = False
        '
        'Label_IsWorking_Project3
        '
        Me.Label_IsWorking_Project3.AutoSize = True
        Me.Label_IsWorking_Project3.ForeColor = System.Drawing.Color.DarkGray
        Me.Label_IsWorking_Project3.Location = New System.Drawing.Point(180, 196)
        Me.Label_IsWorking_Project3.Name = "Label_IsWorking_Project3"
        Me.Label_IsWorking_Project3.Size = New System.Drawing.Size(84, 15)
        Me.Label_IsWorking_Project3.TabIndex = 6
        Me.Label_IsWorking_Project3.Text = "Not Selected！"
        Me.Label_IsWorking_Project3.Visible = False
        '
        'Label_IsWorking_Project4
        '
        Me.Label_IsWorking_Project4.AutoSize = True
        Me.Label_IsWorking_Project4.ForeColor = System.Drawing.Color.DarkGray
        Me.Label_IsWorking_Project4.Location = New System.Drawing.Point(180, 222)
        Me.Label_IsWorking_Project4.Name = "Label_IsWorking_Project4"
        Me.Label_IsWorking_Project4.Size = New System.Drawing.Size(84, 15)
        Me.Label_IsWorking_Project4.TabIndex = 6
        Me.Label_IsWorking_Project4.Text = "Not Selected！"
        Me.Label_IsWorking_Project4.Visible = False
        '
        'Label_IsWorking_Project5
        '
        Me.Label_IsWorking_Project5.AutoSize = True
        Me.Label_IsWorking_Project5.ForeColor = System.Drawing.Color.DarkGray
        Me.Label_IsWorking_Project5.Location = New System.Drawing.Point(180, 248)
        Me.Label_IsWorking_Project5.Name = "Label_IsWorking_Project5"
        Me.Label_IsWorking_Project5.Size = New System.Drawing.Size(84, 15)
        Me.Label_IsWorking_Project5.TabIndex = 6
        Me.Label_IsWorking_Project5.Text = "Not Selected！"
        Me.Label_IsWorking_Project5.Visible = False
        '
        'Label_IsWorking_Project6
        '
        Me.Label_IsWorking_Project6.AutoSize = True
        Me.Label_IsWorking_Project6.ForeColor = System.Drawing.Color.DarkGray
        Me.Label_IsWorking_Project6.Location = New System.Drawing.Point(180, 274)
        Me.Label_IsWorking_Project6.Name = "Label_IsWorking_Project6"
        Me.Label_IsWorking_Project6.Size = New System.Drawing.Size(84, 15)
        Me.Label_IsWorking_Project6.TabIndex = 6
        Me.Label_IsWorking_Project6.Text = "Not Selected！"
        Me.Label_IsWorking_Project6.Visible = False
        '
        'Label_IsWorking_Project7
        '
        Me.Label_IsWorking_Project7.AutoSize = True
        Me.Label_IsWorking_Project7.ForeColor = System.Drawing.Color.DarkGray
        Me.Label_IsWorking_Project7.Location = New System.Drawing.Point(180, 300)
        Me.Label_IsWorking_Project7.Name = "Label_IsWorking_Project7"
        Me.Label_IsWorking_Project7.Size = New System.Drawing.Size(84, 15)
        Me.Label_IsWorking_Project7.TabIndex = 6
        Me.Label_IsWorking_Project7.Text = "Not Selected！"
        Me.Label_IsWorking_Project7.Visible = False
        '
        'Label_IsWorking_Project8
        '
        Me.Label_IsWorking_Project8.AutoSize = True
        Me.Label_IsWorking_Project8.ForeColor = System.Drawing.Color.DarkGray
        Me.Label_IsWorking_Project8.Location = New System.Drawing.Point(180, 326)
        Me.Label_IsWorking_Project8.Name = "Label_IsWorking_Project8"
        Me.Label_IsWorking_Project8.Size = New System.Drawing.Size(84, 15)
        Me.Label_IsWorking_Project8.TabIndex = 6
        Me.Label_IsWorking_Project8.Text = "Not Selected！"
        Me.Label_IsWorking_Project8.Visible = False
        '
        'Label_Condition_Status
        '
        Me.Label_Condition_Status.AutoSize = True
        Me.Label_Condition_Status.ForeColor = System.Drawing.Color.DarkGray
        Me.Label_Condition_Status.Location = New System.Drawing.Point(20, 80)
        Me.Label_Condition_Status.Name = "Label_Condition_Status"
        Me.Label_Condition_Status.Size = New System.Drawing.Size(84, 15)
        Me.Label_Condition_Status.TabIndex = 6
        Me.Label_Condition_Status.Text = "Not Selected！"
        Me.Label_Condition_Status.Visible = False
        '
        'Timer_AutoRun_Start
        '
        Me.Timer_AutoRun_Start.Interval = 2000
        '
        'Label_AutoSave_Path
        '
        Me.Label_AutoSave_Path.AutoSize = True
        Me.Label_AutoSave_Path.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_AutoSave_Path.Location = New System.Drawing.Point(12, 360)
        Me.Label_AutoSave_Path.Name = "Label_AutoSave_Path"
        Me.Label_AutoSave_Path.Size = New System.Drawing.Size(360, 16)
        Me.Label_AutoSave_Path.TabIndex = 13
        Me.Label_AutoSave_Path.Text = "另存路徑：                                          ( 如果不須使用請填入「N/A」)"
        '
        'TextBox_AutoSave_Path
        '
        Me.TextBox_AutoSave_Path.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_AutoSave_Path.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_AutoSave_Path.ForeColor = System.Drawing.Color.Navy
        Me.TextBox_AutoSave_Path.Location = New System.Drawing.Point(30, 385)
        Me.TextBox_AutoSave_Path.Name = "TextBox_AutoSave_Path"
        Me.TextBox_AutoSave_Path.Size = New System.Drawing.Size(342, 18)
        Me.TextBox_AutoSave_Path.TabIndex = 14
        '
        'Auto_Receive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 461)
        Me.Controls.Add(Me.TextBox_AutoSave_Path)
        Me.Controls.Add(Me.Label_AutoSave_Path)
        Me.Controls.Add(Me.Button_AutoRun_Start)
        Me.Controls.Add(Me.Label_IsWorking_Project8)
        Me.Controls.Add(Me.Label_IsWorking_Project7)
        Me.Controls.Add(Me.Label_IsWorking_Project6)
        Me.Controls.Add(Me.Label_IsWorking_Project5)
        Me.Controls.Add(Me.Label_IsWorking_Project4)
        Me.Controls.Add(Me.Label_IsWorking_Project3)
        Me.Controls.Add(Me.Label_IsWorking_Project2)
        Me.Controls.Add(Me.Label_Condition_Status)
        Me.Controls.Add(Me.Label_IsWorking_Project1)
        Me.Controls.Add(Me.TextBox_AutoRun_Condition)
        Me.Controls.Add(Me.CheckBox_Project8)
        Me.Controls.Add(Me.CheckBox_Project7)
        Me.Controls.Add(Me.CheckBox_Project6)
        Me.Controls.Add(Me.CheckBox_Project5)
        Me.Controls.Add(Me.CheckBox_Project4)
        Me.Controls.Add(Me.CheckBox_Project3)
        Me.Controls.Add(Me.CheckBox_Project2)
        Me.Controls.Add(Me.CheckBox_AutoRun_Condition)
        Me.Controls.Add(Me.CheckBox_Project1)
        Me.Controls.Add(Me.ComboBox_AutoRun_Condition)
        Me.Controls.Add(Me.ComboBox_Auto_By_Project)
        Me.Controls.Add(Me.Label_Auto_Receive_Project)
        Me.Controls.Add(Me.Label_AutoRun_Condition)
        Me.Controls.Add(Me.Label_Auto_By_Project)
        Me.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(400, 500)
        Me.MinimumSize = New System.Drawing.Size(400, 500)
        Me.Name = "Auto_Receive"
        Me.Text = "Auto Receive"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Auto_By_Project As Label
    Friend WithEvents ComboBox_Auto_By_Project As ComboBox
    Friend WithEvents Label_AutoRun_Condition As Label
    Friend WithEvents ComboBox_AutoRun_Condition As ComboBox
    Friend WithEvents Label_Auto_Receive_Project As Label
    Friend WithEvents CheckBox_Project1 As CheckBox
    Friend WithEvents CheckBox_Project2 As CheckBox
    Friend WithEvents CheckBox_Project3 As CheckBox
    Friend WithEvents CheckBox_Project4 As CheckBox
    Friend WithEvents CheckBox_Project5 As CheckBox
    Friend WithEvents CheckBox_Project6 As CheckBox
    Friend WithEvents CheckBox_Project7 As CheckBox
    Friend WithEvents CheckBox_Project8 As CheckBox
    Friend WithEvents Button_AutoRun_Start As Button
    Friend WithEvents TextBox_AutoRun_Condition As TextBox
    Friend WithEvents CheckBox_AutoRun_Condition As CheckBox
    Friend WithEvents Label_IsWorking_Project1 As Label
    Friend WithEvents Label_IsWorking_Project2 As Label
    Friend WithEvents Label_IsWorking_Project3 As Label
    Friend WithEvents Label_IsWorking_Project4 As Label
    Friend WithEvents Label_IsWorking_Project5 As Label
    Friend WithEvents Label_IsWorking_Project6 As Label
    Friend WithEvents Label_IsWorking_Project7 As Label
    Friend WithEvents Label_IsWorking_Project8 As Label
    Friend WithEvents Label_Condition_Status As Label
    Friend WithEvents Timer_AutoRun_Start As Timer
    Friend WithEvents Label_AutoSave_Path As Label
    Friend WithEvents TextBox_AutoSave_Path As TextBox
End Class
