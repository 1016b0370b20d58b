<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OtherSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OtherSetting))
        Me.Label_Arduino01 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label_ResetTime = New System.Windows.Forms.Label()
        Me.TextBox_ResetTime8 = New System.Windows.Forms.TextBox()
        Me.TextBox_ResetTime4 = New System.Windows.Forms.TextBox()
        Me.TextBox_ResetTime1 = New System.Windows.Forms.TextBox()
        Me.TextBox_ResetTime3 = New System.Windows.Forms.TextBox()
        Me.TextBox_ResetTime2 = New System.Windows.Forms.TextBox()
        Me.TextBox_ResetTime7 = New System.Windows.Forms.TextBox()
        Me.TextBox_ResetTime5 = New System.Windows.Forms.TextBox()
        Me.TextBox_ResetTime6 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label_Name = New System.Windows.Forms.Label()
        Me.TextBox_Name8 = New System.Windows.Forms.TextBox()
        Me.TextBox_Name4 = New System.Windows.Forms.TextBox()
        Me.TextBox_Name7 = New System.Windows.Forms.TextBox()
        Me.TextBox_Name3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Name6 = New System.Windows.Forms.TextBox()
        Me.TextBox_Name2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Name5 = New System.Windows.Forms.TextBox()
        Me.TextBox_Name1 = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label_Arduino08 = New System.Windows.Forms.Label()
        Me.Label_Arduino04 = New System.Windows.Forms.Label()
        Me.Label_Arduino07 = New System.Windows.Forms.Label()
        Me.Label_Arduino03 = New System.Windows.Forms.Label()
        Me.Label_Arduino06 = New System.Windows.Forms.Label()
        Me.Label_Arduino02 = New System.Windows.Forms.Label()
        Me.Label_Arduino05 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button_SetSetting = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label_Title = New System.Windows.Forms.Label()
        Me.TextBox_Title8 = New System.Windows.Forms.TextBox()
        Me.TextBox_Title4 = New System.Windows.Forms.TextBox()
        Me.TextBox_Title3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Title7 = New System.Windows.Forms.TextBox()
        Me.TextBox_Title2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Title1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Title6 = New System.Windows.Forms.TextBox()
        Me.TextBox_Title5 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label_ColunmsCount = New System.Windows.Forms.Label()
        Me.TextBox_ColunmsCount8 = New System.Windows.Forms.TextBox()
        Me.TextBox_ColunmsCount4 = New System.Windows.Forms.TextBox()
        Me.TextBox_ColunmsCount3 = New System.Windows.Forms.TextBox()
        Me.TextBox_ColunmsCount2 = New System.Windows.Forms.TextBox()
        Me.TextBox_ColunmsCount7 = New System.Windows.Forms.TextBox()
        Me.TextBox_ColunmsCount1 = New System.Windows.Forms.TextBox()
        Me.TextBox_ColunmsCount5 = New System.Windows.Forms.TextBox()
        Me.TextBox_ColunmsCount6 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_Arduino01
        '
        Me.Label_Arduino01.AutoSize = True
        Me.Label_Arduino01.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino01.Location = New System.Drawing.Point(40, 8)
        Me.Label_Arduino01.Name = "Label_Arduino01"
        Me.Label_Arduino01.Size = New System.Drawing.Size(65, 17)
        Me.Label_Arduino01.TabIndex = 0
        Me.Label_Arduino01.Text = "Arduino1"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.Label_ResetTime)
        Me.Panel2.Controls.Add(Me.TextBox_ResetTime8)
        Me.Panel2.Controls.Add(Me.TextBox_ResetTime4)
        Me.Panel2.Controls.Add(Me.TextBox_ResetTime1)
        Me.Panel2.Controls.Add(Me.TextBox_ResetTime3)
        Me.Panel2.Controls.Add(Me.TextBox_ResetTime2)
        Me.Panel2.Controls.Add(Me.TextBox_ResetTime7)
        Me.Panel2.Controls.Add(Me.TextBox_ResetTime5)
        Me.Panel2.Controls.Add(Me.TextBox_ResetTime6)
        Me.Panel2.Location = New System.Drawing.Point(12, 261)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1240, 40)
        Me.Panel2.TabIndex = 1
        '
        'Label_ResetTime
        '
        Me.Label_ResetTime.AutoSize = True
        Me.Label_ResetTime.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_ResetTime.Location = New System.Drawing.Point(3, 11)
        Me.Label_ResetTime.Name = "Label_ResetTime"
        Me.Label_ResetTime.Size = New System.Drawing.Size(73, 17)
        Me.Label_ResetTime.TabIndex = 0
        Me.Label_ResetTime.Text = "顯示行數："
        '
        'TextBox_ResetTime8
        '
        Me.TextBox_ResetTime8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ResetTime8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ResetTime8.Location = New System.Drawing.Point(1065, 13)
        Me.TextBox_ResetTime8.Name = "TextBox_ResetTime8"
        Me.TextBox_ResetTime8.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ResetTime8.TabIndex = 0
        Me.TextBox_ResetTime8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ResetTime4
        '
        Me.TextBox_ResetTime4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ResetTime4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ResetTime4.Location = New System.Drawing.Point(505, 13)
        Me.TextBox_ResetTime4.Name = "TextBox_ResetTime4"
        Me.TextBox_ResetTime4.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ResetTime4.TabIndex = 0
        Me.TextBox_ResetTime4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ResetTime1
        '
        Me.TextBox_ResetTime1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ResetTime1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ResetTime1.Location = New System.Drawing.Point(85, 13)
        Me.TextBox_ResetTime1.Name = "TextBox_ResetTime1"
        Me.TextBox_ResetTime1.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ResetTime1.TabIndex = 0
        Me.TextBox_ResetTime1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ResetTime3
        '
        Me.TextBox_ResetTime3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ResetTime3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ResetTime3.Location = New System.Drawing.Point(365, 13)
        Me.TextBox_ResetTime3.Name = "TextBox_ResetTime3"
        Me.TextBox_ResetTime3.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ResetTime3.TabIndex = 0
        Me.TextBox_ResetTime3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ResetTime2
        '
        Me.TextBox_ResetTime2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ResetTime2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ResetTime2.Location = New System.Drawing.Point(225, 13)
        Me.TextBox_ResetTime2.Name = "TextBox_ResetTime2"
        Me.TextBox_ResetTime2.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ResetTime2.TabIndex = 0
        Me.TextBox_ResetTime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ResetTime7
        '
        Me.TextBox_ResetTime7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ResetTime7.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ResetTime7.Location = New System.Drawing.Point(925, 13)
        Me.TextBox_ResetTime7.Name = "TextBox_ResetTime7"
        Me.TextBox_ResetTime7.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ResetTime7.TabIndex = 0
        Me.TextBox_ResetTime7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ResetTime5
        '
        Me.TextBox_ResetTime5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ResetTime5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ResetTime5.Location = New System.Drawing.Point(645, 13)
        Me.TextBox_ResetTime5.Name = "TextBox_ResetTime5"
        Me.TextBox_ResetTime5.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ResetTime5.TabIndex = 0
        Me.TextBox_ResetTime5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ResetTime6
        '
        Me.TextBox_ResetTime6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ResetTime6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ResetTime6.Location = New System.Drawing.Point(785, 13)
        Me.TextBox_ResetTime6.Name = "TextBox_ResetTime6"
        Me.TextBox_ResetTime6.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ResetTime6.TabIndex = 0
        Me.TextBox_ResetTime6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Controls.Add(Me.Label_Name)
        Me.Panel3.Controls.Add(Me.TextBox_Name8)
        Me.Panel3.Controls.Add(Me.TextBox_Name4)
        Me.Panel3.Controls.Add(Me.TextBox_Name7)
        Me.Panel3.Controls.Add(Me.TextBox_Name3)
        Me.Panel3.Controls.Add(Me.TextBox_Name6)
        Me.Panel3.Controls.Add(Me.TextBox_Name2)
        Me.Panel3.Controls.Add(Me.TextBox_Name5)
        Me.Panel3.Controls.Add(Me.TextBox_Name1)
        Me.Panel3.Location = New System.Drawing.Point(12, 51)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1240, 40)
        Me.Panel3.TabIndex = 1
        '
        'Label_Name
        '
        Me.Label_Name.AutoSize = True
        Me.Label_Name.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Name.Location = New System.Drawing.Point(3, 11)
        Me.Label_Name.Name = "Label_Name"
        Me.Label_Name.Size = New System.Drawing.Size(73, 17)
        Me.Label_Name.TabIndex = 0
        Me.Label_Name.Text = "標題名稱："
        '
        'TextBox_Name8
        '
        Me.TextBox_Name8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Name8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Name8.Location = New System.Drawing.Point(1065, 13)
        Me.TextBox_Name8.Name = "TextBox_Name8"
        Me.TextBox_Name8.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Name8.TabIndex = 0
        Me.TextBox_Name8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Name4
        '
        Me.TextBox_Name4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Name4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Name4.Location = New System.Drawing.Point(505, 13)
        Me.TextBox_Name4.Name = "TextBox_Name4"
        Me.TextBox_Name4.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Name4.TabIndex = 0
        Me.TextBox_Name4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Name7
        '
        Me.TextBox_Name7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Name7.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Name7.Location = New System.Drawing.Point(925, 13)
        Me.TextBox_Name7.Name = "TextBox_Name7"
        Me.TextBox_Name7.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Name7.TabIndex = 0
        Me.TextBox_Name7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Name3
        '
        Me.TextBox_Name3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Name3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Name3.Location = New System.Drawing.Point(365, 13)
        Me.TextBox_Name3.Name = "TextBox_Name3"
        Me.TextBox_Name3.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Name3.TabIndex = 0
        Me.TextBox_Name3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Name6
        '
        Me.TextBox_Name6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Name6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Name6.Location = New System.Drawing.Point(785, 13)
        Me.TextBox_Name6.Name = "TextBox_Name6"
        Me.TextBox_Name6.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Name6.TabIndex = 0
        Me.TextBox_Name6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Name2
        '
        Me.TextBox_Name2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Name2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Name2.Location = New System.Drawing.Point(225, 13)
        Me.TextBox_Name2.Name = "TextBox_Name2"
        Me.TextBox_Name2.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Name2.TabIndex = 0
        Me.TextBox_Name2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Name5
        '
        Me.TextBox_Name5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Name5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Name5.Location = New System.Drawing.Point(645, 13)
        Me.TextBox_Name5.Name = "TextBox_Name5"
        Me.TextBox_Name5.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Name5.TabIndex = 0
        Me.TextBox_Name5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Name1
        '
        Me.TextBox_Name1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Name1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Name1.Location = New System.Drawing.Point(85, 13)
        Me.TextBox_Name1.Name = "TextBox_Name1"
        Me.TextBox_Name1.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Name1.TabIndex = 0
        Me.TextBox_Name1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.Controls.Add(Me.Label_Arduino08)
        Me.Panel4.Controls.Add(Me.Label_Arduino04)
        Me.Panel4.Controls.Add(Me.Label_Arduino07)
        Me.Panel4.Controls.Add(Me.Label_Arduino03)
        Me.Panel4.Controls.Add(Me.Label_Arduino06)
        Me.Panel4.Controls.Add(Me.Label_Arduino02)
        Me.Panel4.Controls.Add(Me.Label_Arduino05)
        Me.Panel4.Controls.Add(Me.Label_Arduino01)
        Me.Panel4.Location = New System.Drawing.Point(92, 12)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1160, 33)
        Me.Panel4.TabIndex = 1
        '
        'Label_Arduino08
        '
        Me.Label_Arduino08.AutoSize = True
        Me.Label_Arduino08.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino08.Location = New System.Drawing.Point(1020, 8)
        Me.Label_Arduino08.Name = "Label_Arduino08"
        Me.Label_Arduino08.Size = New System.Drawing.Size(65, 17)
        Me.Label_Arduino08.TabIndex = 0
        Me.Label_Arduino08.Text = "Arduino8"
        '
        'Label_Arduino04
        '
        Me.Label_Arduino04.AutoSize = True
        Me.Label_Arduino04.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino04.Location = New System.Drawing.Point(460, 8)
        Me.Label_Arduino04.Name = "Label_Arduino04"
        Me.Label_Arduino04.Size = New System.Drawing.Size(65, 17)
        Me.Label_Arduino04.TabIndex = 0
        Me.Label_Arduino04.Text = "Arduino4"
        '
        'Label_Arduino07
        '
        Me.Label_Arduino07.AutoSize = True
        Me.Label_Arduino07.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino07.Location = New System.Drawing.Point(880, 8)
        Me.Label_Arduino07.Name = "Label_Arduino07"
        Me.Label_Arduino07.Size = New System.Drawing.Size(65, 17)
        Me.Label_Arduino07.TabIndex = 0
        Me.Label_Arduino07.Text = "Arduino7"
        '
        'Label_Arduino03
        '
        Me.Label_Arduino03.AutoSize = True
        Me.Label_Arduino03.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino03.Location = New System.Drawing.Point(320, 8)
        Me.Label_Arduino03.Name = "Label_Arduino03"
        Me.Label_Arduino03.Size = New System.Drawing.Size(65, 17)
        Me.Label_Arduino03.TabIndex = 0
        Me.Label_Arduino03.Text = "Arduino3"
        '
        'Label_Arduino06
        '
        Me.Label_Arduino06.AutoSize = True
        Me.Label_Arduino06.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino06.Location = New System.Drawing.Point(740, 8)
        Me.Label_Arduino06.Name = "Label_Arduino06"
        Me.Label_Arduino06.Size = New System.Drawing.Size(65, 17)
        Me.Label_Arduino06.TabIndex = 0
        Me.Label_Arduino06.Text = "Arduino6"
        '
        'Label_Arduino02
        '
        Me.Label_Arduino02.AutoSize = True
        Me.Label_Arduino02.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino02.Location = New System.Drawing.Point(180, 8)
        Me.Label_Arduino02.Name = "Label_Arduino02"
        Me.Label_Arduino02.Size = New System.Drawing.Size(65, 17)
        Me.Label_Arduino02.TabIndex = 0
        Me.Label_Arduino02.Text = "Arduino2"
        '
        'Label_Arduino05
        '
        Me.Label_Arduino05.AutoSize = True
        Me.Label_Arduino05.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino05.Location = New System.Drawing.Point(600, 8)
        Me.Label_Arduino05.Name = "Label_Arduino05"
        Me.Label_Arduino05.Size = New System.Drawing.Size(65, 17)
        Me.Label_Arduino05.TabIndex = 0
        Me.Label_Arduino05.Text = "Arduino5"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(74, 33)
        Me.Panel1.TabIndex = 1
        '
        'Button_SetSetting
        '
        Me.Button_SetSetting.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_SetSetting.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button_SetSetting.Location = New System.Drawing.Point(1152, 314)
        Me.Button_SetSetting.Name = "Button_SetSetting"
        Me.Button_SetSetting.Size = New System.Drawing.Size(100, 35)
        Me.Button_SetSetting.TabIndex = 2
        Me.Button_SetSetting.Text = "套用設定"
        Me.Button_SetSetting.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(15, 304)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(538, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "㊣ 顯示行數為即時訊息所能顯示的最大行數，使用起來若有卡頓問題可以適當的減少這個值來改善效能問題。"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Controls.Add(Me.Label_Title)
        Me.Panel5.Controls.Add(Me.TextBox_Title8)
        Me.Panel5.Controls.Add(Me.TextBox_Title4)
        Me.Panel5.Controls.Add(Me.TextBox_Title3)
        Me.Panel5.Controls.Add(Me.TextBox_Title7)
        Me.Panel5.Controls.Add(Me.TextBox_Title2)
        Me.Panel5.Controls.Add(Me.TextBox_Title1)
        Me.Panel5.Controls.Add(Me.TextBox_Title6)
        Me.Panel5.Controls.Add(Me.TextBox_Title5)
        Me.Panel5.Location = New System.Drawing.Point(12, 121)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1240, 40)
        Me.Panel5.TabIndex = 1
        '
        'Label_Title
        '
        Me.Label_Title.AutoSize = True
        Me.Label_Title.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Title.Location = New System.Drawing.Point(3, 11)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.Size = New System.Drawing.Size(73, 17)
        Me.Label_Title.TabIndex = 0
        Me.Label_Title.Text = "首行內容："
        '
        'TextBox_Title8
        '
        Me.TextBox_Title8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Title8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Title8.Location = New System.Drawing.Point(1065, 13)
        Me.TextBox_Title8.Name = "TextBox_Title8"
        Me.TextBox_Title8.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Title8.TabIndex = 0
        Me.TextBox_Title8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Title4
        '
        Me.TextBox_Title4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Title4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Title4.Location = New System.Drawing.Point(505, 13)
        Me.TextBox_Title4.Name = "TextBox_Title4"
        Me.TextBox_Title4.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Title4.TabIndex = 0
        Me.TextBox_Title4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Title3
        '
        Me.TextBox_Title3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Title3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Title3.Location = New System.Drawing.Point(365, 13)
        Me.TextBox_Title3.Name = "TextBox_Title3"
        Me.TextBox_Title3.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Title3.TabIndex = 0
        Me.TextBox_Title3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Title7
        '
        Me.TextBox_Title7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Title7.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Title7.Location = New System.Drawing.Point(925, 13)
        Me.TextBox_Title7.Name = "TextBox_Title7"
        Me.TextBox_Title7.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Title7.TabIndex = 0
        Me.TextBox_Title7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Title2
        '
        Me.TextBox_Title2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Title2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Title2.Location = New System.Drawing.Point(225, 13)
        Me.TextBox_Title2.Name = "TextBox_Title2"
        Me.TextBox_Title2.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Title2.TabIndex = 0
        Me.TextBox_Title2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Title1
        '
        Me.TextBox_Title1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Title1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Title1.Location = New System.Drawing.Point(85, 13)
        Me.TextBox_Title1.Name = "TextBox_Title1"
        Me.TextBox_Title1.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Title1.TabIndex = 0
        Me.TextBox_Title1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Title6
        '
        Me.TextBox_Title6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Title6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Title6.Location = New System.Drawing.Point(785, 13)
        Me.TextBox_Title6.Name = "TextBox_Title6"
        Me.TextBox_Title6.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Title6.TabIndex = 0
        Me.TextBox_Title6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Title5
        '
        Me.TextBox_Title5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Title5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Title5.Location = New System.Drawing.Point(645, 13)
        Me.TextBox_Title5.Name = "TextBox_Title5"
        Me.TextBox_Title5.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_Title5.TabIndex = 0
        Me.TextBox_Title5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(15, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(489, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "㊣ 首行內容為建立檔案時第一行固定寫入的內容，未來可直接當作 DataFrame 的 Column name。"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.LightGray
        Me.Panel7.Controls.Add(Me.Label_ColunmsCount)
        Me.Panel7.Controls.Add(Me.TextBox_ColunmsCount8)
        Me.Panel7.Controls.Add(Me.TextBox_ColunmsCount4)
        Me.Panel7.Controls.Add(Me.TextBox_ColunmsCount3)
        Me.Panel7.Controls.Add(Me.TextBox_ColunmsCount2)
        Me.Panel7.Controls.Add(Me.TextBox_ColunmsCount7)
        Me.Panel7.Controls.Add(Me.TextBox_ColunmsCount1)
        Me.Panel7.Controls.Add(Me.TextBox_ColunmsCount5)
        Me.Panel7.Controls.Add(Me.TextBox_ColunmsCount6)
        Me.Panel7.Location = New System.Drawing.Point(12, 191)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1240, 40)
        Me.Panel7.TabIndex = 1
        '
        'Label_ColunmsCount
        '
        Me.Label_ColunmsCount.AutoSize = True
        Me.Label_ColunmsCount.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_ColunmsCount.Location = New System.Drawing.Point(3, 11)
        Me.Label_ColunmsCount.Name = "Label_ColunmsCount"
        Me.Label_ColunmsCount.Size = New System.Drawing.Size(73, 17)
        Me.Label_ColunmsCount.TabIndex = 0
        Me.Label_ColunmsCount.Text = "資料數量："
        '
        'TextBox_ColunmsCount8
        '
        Me.TextBox_ColunmsCount8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ColunmsCount8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ColunmsCount8.Location = New System.Drawing.Point(1065, 13)
        Me.TextBox_ColunmsCount8.Name = "TextBox_ColunmsCount8"
        Me.TextBox_ColunmsCount8.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ColunmsCount8.TabIndex = 0
        Me.TextBox_ColunmsCount8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ColunmsCount4
        '
        Me.TextBox_ColunmsCount4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ColunmsCount4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ColunmsCount4.Location = New System.Drawing.Point(505, 13)
        Me.TextBox_ColunmsCount4.Name = "TextBox_ColunmsCount4"
        Me.TextBox_ColunmsCount4.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ColunmsCount4.TabIndex = 0
        Me.TextBox_ColunmsCount4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ColunmsCount3
        '
        Me.TextBox_ColunmsCount3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ColunmsCount3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ColunmsCount3.Location = New System.Drawing.Point(365, 13)
        Me.TextBox_ColunmsCount3.Name = "TextBox_ColunmsCount3"
        Me.TextBox_ColunmsCount3.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ColunmsCount3.TabIndex = 0
        Me.TextBox_ColunmsCount3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ColunmsCount2
        '
        Me.TextBox_ColunmsCount2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ColunmsCount2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ColunmsCount2.Location = New System.Drawing.Point(225, 13)
        Me.TextBox_ColunmsCount2.Name = "TextBox_ColunmsCount2"
        Me.TextBox_ColunmsCount2.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ColunmsCount2.TabIndex = 0
        Me.TextBox_ColunmsCount2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ColunmsCount7
        '
        Me.TextBox_ColunmsCount7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ColunmsCount7.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ColunmsCount7.Location = New System.Drawing.Point(925, 13)
        Me.TextBox_ColunmsCount7.Name = "TextBox_ColunmsCount7"
        Me.TextBox_ColunmsCount7.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ColunmsCount7.TabIndex = 0
        Me.TextBox_ColunmsCount7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ColunmsCount1
        '
        Me.TextBox_ColunmsCount1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ColunmsCount1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ColunmsCount1.Location = New System.Drawing.Point(85, 13)
        Me.TextBox_ColunmsCount1.Name = "TextBox_ColunmsCount1"
        Me.TextBox_ColunmsCount1.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ColunmsCount1.TabIndex = 0
        Me.TextBox_ColunmsCount1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ColunmsCount5
        '
        Me.TextBox_ColunmsCount5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ColunmsCount5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ColunmsCount5.Location = New System.Drawing.Point(645, 13)
        Me.TextBox_ColunmsCount5.Name = "TextBox_ColunmsCount5"
        Me.TextBox_ColunmsCount5.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ColunmsCount5.TabIndex = 0
        Me.TextBox_ColunmsCount5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_ColunmsCount6
        '
        Me.TextBox_ColunmsCount6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_ColunmsCount6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_ColunmsCount6.Location = New System.Drawing.Point(785, 13)
        Me.TextBox_ColunmsCount6.Name = "TextBox_ColunmsCount6"
        Me.TextBox_ColunmsCount6.Size = New System.Drawing.Size(134, 15)
        Me.TextBox_ColunmsCount6.TabIndex = 0
        Me.TextBox_ColunmsCount6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(15, 234)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(1216, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "㊣ 資料數量代表接收的 Data 有幾個值，例(一)：一個 Arduino 只安裝一個聲音 Sensor，所以只會有一個值；例" &
    "(二)：安裝震動 Sensor 接收三軸震動值，所以會有三個值。妥善設定可以預先檢查資料完整性，減少資料錯亂的問" &
    "題。(設 0 表示不檢查)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label3.Location = New System.Drawing.Point(15, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(318, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "㊣ 標題名稱可當作是專案名稱的意思，儲存的檔名會以此為主。"
        '
        'OtherSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 361)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_SetSetting)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1280, 400)
        Me.MinimumSize = New System.Drawing.Size(480, 400)
        Me.Name = "OtherSetting"
        Me.Text = "OtherSetting"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label_Arduino01 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label_ResetTime As Label
    Friend WithEvents TextBox_ResetTime4 As TextBox
    Friend WithEvents TextBox_ResetTime1 As TextBox
    Friend WithEvents TextBox_ResetTime3 As TextBox
    Friend WithEvents TextBox_ResetTime2 As TextBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label_Name As Label
    Friend WithEvents TextBox_Name4 As TextBox
    Friend WithEvents TextBox_Name3 As TextBox
    Friend WithEvents TextBox_Name2 As TextBox
    Friend WithEvents TextBox_Name1 As TextBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label_Arduino04 As Label
    Friend WithEvents Label_Arduino03 As Label
    Friend WithEvents Label_Arduino02 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button_SetSetting As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label_Title As Label
    Friend WithEvents TextBox_Title4 As TextBox
    Friend WithEvents TextBox_Title3 As TextBox
    Friend WithEvents TextBox_Title2 As TextBox
    Friend WithEvents TextBox_Title1 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label_ColunmsCount As Label
    Friend WithEvents TextBox_ColunmsCount4 As TextBox
    Friend WithEvents TextBox_ColunmsCount3 As TextBox
    Friend WithEvents TextBox_ColunmsCount2 As TextBox
    Friend WithEvents TextBox_ColunmsCount1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label_Arduino08 As Label
    Friend WithEvents Label_Arduino07 As Label
    Friend WithEvents Label_Arduino06 As Label
    Friend WithEvents Label_Arduino05 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox_ResetTime8 As TextBox
    Friend WithEvents TextBox_ResetTime7 As TextBox
    Friend WithEvents TextBox_ResetTime5 As TextBox
    Friend WithEvents TextBox_ResetTime6 As TextBox
    Friend WithEvents TextBox_Name8 As TextBox
    Friend WithEvents TextBox_Name7 As TextBox
    Friend WithEvents TextBox_Name6 As TextBox
    Friend WithEvents TextBox_Name5 As TextBox
    Friend WithEvents TextBox_Title8 As TextBox
    Friend WithEvents TextBox_Title7 As TextBox
    Friend WithEvents TextBox_Title6 As TextBox
    Friend WithEvents TextBox_Title5 As TextBox
    Friend WithEvents TextBox_ColunmsCount8 As TextBox
    Friend WithEvents TextBox_ColunmsCount7 As TextBox
    Friend WithEvents TextBox_ColunmsCount5 As TextBox
    Friend WithEvents TextBox_ColunmsCount6 As TextBox
End Class
