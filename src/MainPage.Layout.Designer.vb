Partial Class MainPage
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainPage))
        Me.Label_Arduino1 = New System.Windows.Forms.Label()
        Me.Label_ComPort1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox_Delete_Days_01 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.TextBox_vbcrlf1 = New System.Windows.Forms.TextBox()
        Me.TextBox_FileTime1 = New System.Windows.Forms.TextBox()
        Me.ComboBox_BaudRate1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeType1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeSerial1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_FileName1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_ComPort1 = New System.Windows.Forms.ComboBox()
        Me.Label_BaudRate1 = New System.Windows.Forms.Label()
        Me.Label_vbcrlf1 = New System.Windows.Forms.Label()
        Me.Label_TimeType1 = New System.Windows.Forms.Label()
        Me.Label_TimeSerial1 = New System.Windows.Forms.Label()
        Me.Label_FileName1 = New System.Windows.Forms.Label()
        Me.Label_FileTime1 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoDelete01 = New System.Windows.Forms.CheckBox()
        Me.ComboBox_FileType = New System.Windows.Forms.ComboBox()
        Me.Button_ComPortSearch = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBox_Delete_Days_02 = New System.Windows.Forms.TextBox()
        Me.CheckBox_AutoDelete02 = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.TextBox_vbcrlf2 = New System.Windows.Forms.TextBox()
        Me.TextBox_FileTime2 = New System.Windows.Forms.TextBox()
        Me.ComboBox_BaudRate2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeSerial2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeType2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_FileName2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_ComPort2 = New System.Windows.Forms.ComboBox()
        Me.Label_TimeSerial2 = New System.Windows.Forms.Label()
        Me.Label_BaudRate2 = New System.Windows.Forms.Label()
        Me.Label_vbcrlf2 = New System.Windows.Forms.Label()
        Me.Label_FileName2 = New System.Windows.Forms.Label()
        Me.Label_TimeType2 = New System.Windows.Forms.Label()
        Me.Label_FileTime2 = New System.Windows.Forms.Label()
        Me.Label_ComPort2 = New System.Windows.Forms.Label()
        Me.Label_Arduino2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TextBox_Delete_Days_03 = New System.Windows.Forms.TextBox()
        Me.CheckBox_AutoDelete03 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.TextBox_vbcrlf3 = New System.Windows.Forms.TextBox()
        Me.TextBox_FileTime3 = New System.Windows.Forms.TextBox()
        Me.ComboBox_BaudRate3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeSerial3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeType3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_FileName3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_ComPort3 = New System.Windows.Forms.ComboBox()
        Me.Label_TimeSerial3 = New System.Windows.Forms.Label()
        Me.Label_FileName3 = New System.Windows.Forms.Label()
        Me.Label_BaudRate3 = New System.Windows.Forms.Label()
        Me.Label_vbcrlf3 = New System.Windows.Forms.Label()
        Me.Label_TimeType3 = New System.Windows.Forms.Label()
        Me.Label_FileTime3 = New System.Windows.Forms.Label()
        Me.Label_ComPort3 = New System.Windows.Forms.Label()
        Me.Label_Arduino3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TextBox_Delete_Days_04 = New System.Windows.Forms.TextBox()
        Me.CheckBox_AutoDelete04 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.TextBox_vbcrlf4 = New System.Windows.Forms.TextBox()
        Me.TextBox_FileTime4 = New System.Windows.Forms.TextBox()
        Me.ComboBox_BaudRate4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeSerial4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeType4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_FileName4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_ComPort4 = New System.Windows.Forms.ComboBox()
        Me.Label_TimeSerial4 = New System.Windows.Forms.Label()
        Me.Label_FileName4 = New System.Windows.Forms.Label()
        Me.Label_FileTime4 = New System.Windows.Forms.Label()
        Me.Label_BaudRate4 = New System.Windows.Forms.Label()
        Me.Label_TimeType4 = New System.Windows.Forms.Label()
        Me.Label_vbcrlf4 = New System.Windows.Forms.Label()
        Me.Label_ComPort4 = New System.Windows.Forms.Label()
        Me.Label_Arduino4 = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialPort2 = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialPort3 = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialPort4 = New System.IO.Ports.SerialPort(Me.components)
        Me.TextBox_BufferPath = New System.Windows.Forms.TextBox()
        Me.Label_bufferpath = New System.Windows.Forms.Label()
        Me.Button_RunModeSetting = New System.Windows.Forms.Button()
        Me.Button_SavePathSetting = New System.Windows.Forms.Button()
        Me.Button_OtherSetting = New System.Windows.Forms.Button()
        Me.Timer_Interlock = New System.Windows.Forms.Timer(Me.components)
        Me.Label_FileType = New System.Windows.Forms.Label()
        Me.Label_Design = New System.Windows.Forms.Label()
        Me.Label_Describe1 = New System.Windows.Forms.Label()
        Me.Label_Describe2 = New System.Windows.Forms.Label()
        Me.CheckBox_ReleaseError = New System.Windows.Forms.CheckBox()
        Me.BW_ReciveData1 = New System.ComponentModel.BackgroundWorker()
        Me.RichTextBox_Buffer_01 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox_Buffer_02 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox_Buffer_03 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox_Buffer_04 = New System.Windows.Forms.RichTextBox()
        Me.BW_ReciveData2 = New System.ComponentModel.BackgroundWorker()
        Me.BW_ReciveData3 = New System.ComponentModel.BackgroundWorker()
        Me.BW_ReciveData4 = New System.ComponentModel.BackgroundWorker()
        Me.Panel_Play = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TextBox_Delete_Days_08 = New System.Windows.Forms.TextBox()
        Me.CheckBox_AutoDelete08 = New System.Windows.Forms.CheckBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.RichTextBox8 = New System.Windows.Forms.RichTextBox()
        Me.TextBox_vbcrlf8 = New System.Windows.Forms.TextBox()
        Me.TextBox_FileTime8 = New System.Windows.Forms.TextBox()
        Me.ComboBox_BaudRate8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeType8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeSerial8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_FileName8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_ComPort8 = New System.Windows.Forms.ComboBox()
        Me.Label_BaudRate8 = New System.Windows.Forms.Label()
        Me.Label_vbcrlf8 = New System.Windows.Forms.Label()
        Me.Label_TimeType8 = New System.Windows.Forms.Label()
        Me.Label_TimeSerial8 = New System.Windows.Forms.Label()
        Me.Label_FileName8 = New System.Windows.Forms.Label()
        Me.Label_FileTime8 = New System.Windows.Forms.Label()
        Me.Label_ComPort8 = New System.Windows.Forms.Label()
        Me.Label_Arduino8 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TextBox_Delete_Days_07 = New System.Windows.Forms.TextBox()
        Me.CheckBox_AutoDelete07 = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.RichTextBox7 = New System.Windows.Forms.RichTextBox()
        Me.TextBox_vbcrlf7 = New System.Windows.Forms.TextBox()
        Me.TextBox_FileTime7 = New System.Windows.Forms.TextBox()
        Me.ComboBox_BaudRate7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeType7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeSerial7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_FileName7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_ComPort7 = New System.Windows.Forms.ComboBox()
        Me.Label_BaudRate7 = New System.Windows.Forms.Label()
        Me.Label_vbcrlf7 = New System.Windows.Forms.Label()
        Me.Label_TimeType7 = New System.Windows.Forms.Label()
        Me.Label_TimeSerial7 = New System.Windows.Forms.Label()
        Me.Label_FileName7 = New System.Windows.Forms.Label()
        Me.Label_FileTime7 = New System.Windows.Forms.Label()
        Me.Label_ComPort7 = New System.Windows.Forms.Label()
        Me.Label_Arduino7 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TextBox_Delete_Days_06 = New System.Windows.Forms.TextBox()
        Me.CheckBox_AutoDelete06 = New System.Windows.Forms.CheckBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox()
        Me.TextBox_vbcrlf6 = New System.Windows.Forms.TextBox()
        Me.TextBox_FileTime6 = New System.Windows.Forms.TextBox()
        Me.ComboBox_BaudRate6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeType6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeSerial6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_FileName6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_ComPort6 = New System.Windows.Forms.ComboBox()
        Me.Label_BaudRate6 = New System.Windows.Forms.Label()
        Me.Label_vbcrlf6 = New System.Windows.Forms.Label()
        Me.Label_TimeType6 = New System.Windows.Forms.Label()
        Me.Label_TimeSerial6 = New System.Windows.Forms.Label()
        Me.Label_FileName6 = New System.Windows.Forms.Label()
        Me.Label_FileTime6 = New System.Windows.Forms.Label()
        Me.Label_ComPort6 = New System.Windows.Forms.Label()
        Me.Label_Arduino6 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TextBox_Delete_Days_05 = New System.Windows.Forms.TextBox()
        Me.CheckBox_AutoDelete05 = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox()
        Me.TextBox_vbcrlf5 = New System.Windows.Forms.TextBox()
        Me.TextBox_FileTime5 = New System.Windows.Forms.TextBox()
        Me.ComboBox_BaudRate5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeType5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_TimeSerial5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_FileName5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_ComPort5 = New System.Windows.Forms.ComboBox()
        Me.Label_BaudRate5 = New System.Windows.Forms.Label()
        Me.Label_vbcrlf5 = New System.Windows.Forms.Label()
        Me.Label_TimeType5 = New System.Windows.Forms.Label()
        Me.Label_TimeSerial5 = New System.Windows.Forms.Label()
        Me.Label_FileName5 = New System.Windows.Forms.Label()
        Me.Label_FileTime5 = New System.Windows.Forms.Label()
        Me.Label_ComPort5 = New System.Windows.Forms.Label()
        Me.Label_Arduino5 = New System.Windows.Forms.Label()
        Me.Label_Design_Date = New System.Windows.Forms.Label()
        Me.Button_Display_RunMode = New System.Windows.Forms.Button()
        Me.RichTextBox_Buffer_05 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox_Buffer_06 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox_Buffer_07 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox_Buffer_08 = New System.Windows.Forms.RichTextBox()
        Me.SerialPort5 = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialPort6 = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialPort7 = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialPort8 = New System.IO.Ports.SerialPort(Me.components)
        Me.BW_ReciveData5 = New System.ComponentModel.BackgroundWorker()
        Me.BW_ReciveData6 = New System.ComponentModel.BackgroundWorker()
        Me.BW_ReciveData7 = New System.ComponentModel.BackgroundWorker()
        Me.BW_ReciveData8 = New System.ComponentModel.BackgroundWorker()
        Me.Timer_AutoDelete = New System.Windows.Forms.Timer(Me.components)
        Me.BW_Auto_Delete = New System.ComponentModel.BackgroundWorker()
        Me.CheckBox_Display_Mode = New System.Windows.Forms.CheckBox()
        Me.TextBox_SavePath = New System.Windows.Forms.TextBox()
        Me.Label_savepath = New System.Windows.Forms.Label()
        Me.Button_Auto_Receive = New System.Windows.Forms.Button()
        Me.CheckBox_Auto_Restart = New System.Windows.Forms.CheckBox()
        Me.Timer_AutoRunSave = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_AutoRun_Delay = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox_Send_1 = New System.Windows.Forms.TextBox()
        Me.Button_Send_1 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel_Play.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_Arduino1
        '
        Me.Label_Arduino1.AutoSize = True
        Me.Label_Arduino1.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino1.Location = New System.Drawing.Point(3, 5)
        Me.Label_Arduino1.Name = "Label_Arduino1"
        Me.Label_Arduino1.Size = New System.Drawing.Size(86, 21)
        Me.Label_Arduino1.TabIndex = 0
        Me.Label_Arduino1.Text = "Arduino 1"
        '
        'Label_ComPort1
        '
        Me.Label_ComPort1.AutoSize = True
        Me.Label_ComPort1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_ComPort1.Location = New System.Drawing.Point(3, 40)
        Me.Label_ComPort1.Name = "Label_ComPort1"
        Me.Label_ComPort1.Size = New System.Drawing.Size(97, 16)
        Me.Label_ComPort1.TabIndex = 0
        Me.Label_ComPort1.Text = "ComPort 選擇："
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.Button_Send_1)
        Me.Panel1.Controls.Add(Me.TextBox_Delete_Days_01)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Controls.Add(Me.TextBox_Send_1)
        Me.Panel1.Controls.Add(Me.TextBox_vbcrlf1)
        Me.Panel1.Controls.Add(Me.TextBox_FileTime1)
        Me.Panel1.Controls.Add(Me.ComboBox_BaudRate1)
        Me.Panel1.Controls.Add(Me.ComboBox_TimeType1)
        Me.Panel1.Controls.Add(Me.ComboBox_TimeSerial1)
        Me.Panel1.Controls.Add(Me.ComboBox_FileName1)
        Me.Panel1.Controls.Add(Me.ComboBox_ComPort1)
        Me.Panel1.Controls.Add(Me.Label_BaudRate1)
        Me.Panel1.Controls.Add(Me.Label_vbcrlf1)
        Me.Panel1.Controls.Add(Me.Label_TimeType1)
        Me.Panel1.Controls.Add(Me.Label_TimeSerial1)
        Me.Panel1.Controls.Add(Me.Label_FileName1)
        Me.Panel1.Controls.Add(Me.Label_FileTime1)
        Me.Panel1.Controls.Add(Me.Label_ComPort1)
        Me.Panel1.Controls.Add(Me.Label_Arduino1)
        Me.Panel1.Controls.Add(Me.CheckBox_AutoDelete01)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 560)
        Me.Panel1.TabIndex = 1
        '
        'TextBox_Delete_Days_01
        '
        Me.TextBox_Delete_Days_01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Delete_Days_01.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Delete_Days_01.Location = New System.Drawing.Point(282, 3)
        Me.TextBox_Delete_Days_01.Name = "TextBox_Delete_Days_01"
        Me.TextBox_Delete_Days_01.Size = New System.Drawing.Size(15, 15)
        Me.TextBox_Delete_Days_01.TabIndex = 9
        Me.TextBox_Delete_Days_01.Text = "5"
        Me.TextBox_Delete_Days_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_Delete_Days_01.Visible = False
        Me.TextBox_Delete_Days_01.WordWrap = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Silver
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button1.Location = New System.Drawing.Point(5, 280)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(290, 40)
        Me.Button1.TabIndex = 0
        Me.Button1.Tag = "0"
        Me.Button1.Text = "開始"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(5, 326)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(290, 203)
        Me.RichTextBox1.TabIndex = 3
        Me.RichTextBox1.Text = ""
        '
        'TextBox_vbcrlf1
        '
        Me.TextBox_vbcrlf1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_vbcrlf1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_vbcrlf1.Location = New System.Drawing.Point(118, 181)
        Me.TextBox_vbcrlf1.Name = "TextBox_vbcrlf1"
        Me.TextBox_vbcrlf1.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_vbcrlf1.TabIndex = 2
        Me.TextBox_vbcrlf1.Text = "#"
        Me.TextBox_vbcrlf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FileTime1
        '
        Me.TextBox_FileTime1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_FileTime1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_FileTime1.Location = New System.Drawing.Point(118, 76)
        Me.TextBox_FileTime1.Name = "TextBox_FileTime1"
        Me.TextBox_FileTime1.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_FileTime1.TabIndex = 2
        Me.TextBox_FileTime1.Text = "60"
        Me.TextBox_FileTime1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox_BaudRate1
        '
        Me.ComboBox_BaudRate1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_BaudRate1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BaudRate1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_BaudRate1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_BaudRate1.FormattingEnabled = True
        Me.ComboBox_BaudRate1.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "57600", "74880", "115200", "230400", "460800", "921600", "1000000", "2000000"})
        Me.ComboBox_BaudRate1.Location = New System.Drawing.Point(118, 143)
        Me.ComboBox_BaudRate1.Name = "ComboBox_BaudRate1"
        Me.ComboBox_BaudRate1.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_BaudRate1.TabIndex = 1
        '
        'ComboBox_TimeType1
        '
        Me.ComboBox_TimeType1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeType1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeType1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeType1.FormattingEnabled = True
        Me.ComboBox_TimeType1.Items.AddRange(New Object() {"自動添加", "millis 轉換", "micros 轉換"})
        Me.ComboBox_TimeType1.Location = New System.Drawing.Point(118, 248)
        Me.ComboBox_TimeType1.Name = "ComboBox_TimeType1"
        Me.ComboBox_TimeType1.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeType1.TabIndex = 0
        '
        'ComboBox_TimeSerial1
        '
        Me.ComboBox_TimeSerial1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeSerial1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeSerial1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeSerial1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeSerial1.FormattingEnabled = True
        Me.ComboBox_TimeSerial1.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox_TimeSerial1.Location = New System.Drawing.Point(118, 213)
        Me.ComboBox_TimeSerial1.Name = "ComboBox_TimeSerial1"
        Me.ComboBox_TimeSerial1.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeSerial1.TabIndex = 0
        Me.ComboBox_TimeSerial1.Tag = "0"
        '
        'ComboBox_FileName1
        '
        Me.ComboBox_FileName1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_FileName1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FileName1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_FileName1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_FileName1.FormattingEnabled = True
        Me.ComboBox_FileName1.Items.AddRange(New Object() {"Time-Com", "Com-Time"})
        Me.ComboBox_FileName1.Location = New System.Drawing.Point(118, 108)
        Me.ComboBox_FileName1.Name = "ComboBox_FileName1"
        Me.ComboBox_FileName1.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_FileName1.TabIndex = 1
        '
        'ComboBox_ComPort1
        '
        Me.ComboBox_ComPort1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ComPort1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_ComPort1.FormattingEnabled = True
        Me.ComboBox_ComPort1.Location = New System.Drawing.Point(118, 38)
        Me.ComboBox_ComPort1.Name = "ComboBox_ComPort1"
        Me.ComboBox_ComPort1.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_ComPort1.TabIndex = 0
        Me.ComboBox_ComPort1.Tag = "0"
        '
        'Label_BaudRate1
        '
        Me.Label_BaudRate1.AutoSize = True
        Me.Label_BaudRate1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_BaudRate1.Location = New System.Drawing.Point(4, 145)
        Me.Label_BaudRate1.Name = "Label_BaudRate1"
        Me.Label_BaudRate1.Size = New System.Drawing.Size(77, 16)
        Me.Label_BaudRate1.TabIndex = 0
        Me.Label_BaudRate1.Text = "鮑率(bit/s)："
        '
        'Label_vbcrlf1
        '
        Me.Label_vbcrlf1.AutoSize = True
        Me.Label_vbcrlf1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_vbcrlf1.Location = New System.Drawing.Point(4, 180)
        Me.Label_vbcrlf1.Name = "Label_vbcrlf1"
        Me.Label_vbcrlf1.Size = New System.Drawing.Size(68, 16)
        Me.Label_vbcrlf1.TabIndex = 0
        Me.Label_vbcrlf1.Text = "換行字元："
        '
        'Label_TimeType1
        '
        Me.Label_TimeType1.AutoSize = True
        Me.Label_TimeType1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeType1.Location = New System.Drawing.Point(4, 250)
        Me.Label_TimeType1.Name = "Label_TimeType1"
        Me.Label_TimeType1.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeType1.TabIndex = 0
        Me.Label_TimeType1.Text = "時間添加方式："
        '
        'Label_TimeSerial1
        '
        Me.Label_TimeSerial1.AutoSize = True
        Me.Label_TimeSerial1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeSerial1.Location = New System.Drawing.Point(4, 215)
        Me.Label_TimeSerial1.Name = "Label_TimeSerial1"
        Me.Label_TimeSerial1.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeSerial1.TabIndex = 0
        Me.Label_TimeSerial1.Text = "加入時間序列："
        '
        'Label_FileName1
        '
        Me.Label_FileName1.AutoSize = True
        Me.Label_FileName1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileName1.Location = New System.Drawing.Point(4, 110)
        Me.Label_FileName1.Name = "Label_FileName1"
        Me.Label_FileName1.Size = New System.Drawing.Size(92, 16)
        Me.Label_FileName1.TabIndex = 0
        Me.Label_FileName1.Text = "檔案命名格式："
        '
        'Label_FileTime1
        '
        Me.Label_FileTime1.AutoSize = True
        Me.Label_FileTime1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileTime1.Location = New System.Drawing.Point(3, 75)
        Me.Label_FileTime1.Name = "Label_FileTime1"
        Me.Label_FileTime1.Size = New System.Drawing.Size(107, 16)
        Me.Label_FileTime1.TabIndex = 0
        Me.Label_FileTime1.Text = "檔案時間長度(S)："
        '
        'CheckBox_AutoDelete01
        '
        Me.CheckBox_AutoDelete01.AutoSize = True
        Me.CheckBox_AutoDelete01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AutoDelete01.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_AutoDelete01.Location = New System.Drawing.Point(268, 5)
        Me.CheckBox_AutoDelete01.Name = "CheckBox_AutoDelete01"
        Me.CheckBox_AutoDelete01.Size = New System.Drawing.Size(12, 11)
        Me.CheckBox_AutoDelete01.TabIndex = 4
        Me.CheckBox_AutoDelete01.UseVisualStyleBackColor = True
        Me.CheckBox_AutoDelete01.Visible = False
        '
        'ComboBox_FileType
        '
        Me.ComboBox_FileType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FileType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_FileType.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_FileType.FormattingEnabled = True
        Me.ComboBox_FileType.Items.AddRange(New Object() {".txt", ".csv"})
        Me.ComboBox_FileType.Location = New System.Drawing.Point(1064, 591)
        Me.ComboBox_FileType.Name = "ComboBox_FileType"
        Me.ComboBox_FileType.Size = New System.Drawing.Size(56, 23)
        Me.ComboBox_FileType.TabIndex = 4
        '
        'Button_ComPortSearch
        '
        Me.Button_ComPortSearch.BackColor = System.Drawing.Color.Silver
        Me.Button_ComPortSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ComPortSearch.FlatAppearance.BorderSize = 0
        Me.Button_ComPortSearch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button_ComPortSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button_ComPortSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ComPortSearch.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button_ComPortSearch.Location = New System.Drawing.Point(12, 584)
        Me.Button_ComPortSearch.Name = "Button_ComPortSearch"
        Me.Button_ComPortSearch.Size = New System.Drawing.Size(100, 35)
        Me.Button_ComPortSearch.TabIndex = 2
        Me.Button_ComPortSearch.Text = "偵測 ComPort"
        Me.Button_ComPortSearch.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.TextBox_Delete_Days_02)
        Me.Panel2.Controls.Add(Me.CheckBox_AutoDelete02)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.RichTextBox2)
        Me.Panel2.Controls.Add(Me.TextBox_vbcrlf2)
        Me.Panel2.Controls.Add(Me.TextBox_FileTime2)
        Me.Panel2.Controls.Add(Me.ComboBox_BaudRate2)
        Me.Panel2.Controls.Add(Me.ComboBox_TimeSerial2)
        Me.Panel2.Controls.Add(Me.ComboBox_TimeType2)
        Me.Panel2.Controls.Add(Me.ComboBox_FileName2)
        Me.Panel2.Controls.Add(Me.ComboBox_ComPort2)
        Me.Panel2.Controls.Add(Me.Label_TimeSerial2)
        Me.Panel2.Controls.Add(Me.Label_BaudRate2)
        Me.Panel2.Controls.Add(Me.Label_vbcrlf2)
        Me.Panel2.Controls.Add(Me.Label_FileName2)
        Me.Panel2.Controls.Add(Me.Label_TimeType2)
        Me.Panel2.Controls.Add(Me.Label_FileTime2)
        Me.Panel2.Controls.Add(Me.Label_ComPort2)
        Me.Panel2.Controls.Add(Me.Label_Arduino2)
        Me.Panel2.Location = New System.Drawing.Point(307, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(300, 560)
        Me.Panel2.TabIndex = 1
        '
        'TextBox_Delete_Days_02
        '
        Me.TextBox_Delete_Days_02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Delete_Days_02.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Delete_Days_02.Location = New System.Drawing.Point(282, 3)
        Me.TextBox_Delete_Days_02.Name = "TextBox_Delete_Days_02"
        Me.TextBox_Delete_Days_02.Size = New System.Drawing.Size(15, 15)
        Me.TextBox_Delete_Days_02.TabIndex = 9
        Me.TextBox_Delete_Days_02.Text = "5"
        Me.TextBox_Delete_Days_02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_Delete_Days_02.Visible = False
        Me.TextBox_Delete_Days_02.WordWrap = False
        '
        'CheckBox_AutoDelete02
        '
        Me.CheckBox_AutoDelete02.AutoSize = True
        Me.CheckBox_AutoDelete02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AutoDelete02.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_AutoDelete02.Location = New System.Drawing.Point(268, 5)
        Me.CheckBox_AutoDelete02.Name = "CheckBox_AutoDelete02"
        Me.CheckBox_AutoDelete02.Size = New System.Drawing.Size(12, 11)
        Me.CheckBox_AutoDelete02.TabIndex = 4
        Me.CheckBox_AutoDelete02.UseVisualStyleBackColor = True
        Me.CheckBox_AutoDelete02.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Silver
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button2.Location = New System.Drawing.Point(5, 280)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(290, 40)
        Me.Button2.TabIndex = 1
        Me.Button2.Tag = "1"
        Me.Button2.Text = "開始"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(5, 326)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(290, 229)
        Me.RichTextBox2.TabIndex = 3
        Me.RichTextBox2.Text = ""
        '
        'TextBox_vbcrlf2
        '
        Me.TextBox_vbcrlf2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_vbcrlf2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_vbcrlf2.Location = New System.Drawing.Point(118, 181)
        Me.TextBox_vbcrlf2.Name = "TextBox_vbcrlf2"
        Me.TextBox_vbcrlf2.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_vbcrlf2.TabIndex = 2
        Me.TextBox_vbcrlf2.Text = "#"
        Me.TextBox_vbcrlf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FileTime2
        '
        Me.TextBox_FileTime2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_FileTime2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_FileTime2.Location = New System.Drawing.Point(118, 76)
        Me.TextBox_FileTime2.Name = "TextBox_FileTime2"
        Me.TextBox_FileTime2.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_FileTime2.TabIndex = 2
        Me.TextBox_FileTime2.Text = "60"
        Me.TextBox_FileTime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox_BaudRate2
        '
        Me.ComboBox_BaudRate2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_BaudRate2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BaudRate2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_BaudRate2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_BaudRate2.FormattingEnabled = True
        Me.ComboBox_BaudRate2.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "57600", "74880", "115200", "230400", "460800", "921600", "1000000", "2000000"})
        Me.ComboBox_BaudRate2.Location = New System.Drawing.Point(118, 143)
        Me.ComboBox_BaudRate2.Name = "ComboBox_BaudRate2"
        Me.ComboBox_BaudRate2.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_BaudRate2.TabIndex = 1
        '
        'ComboBox_TimeSerial2
        '
        Me.ComboBox_TimeSerial2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeSerial2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeSerial2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeSerial2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeSerial2.FormattingEnabled = True
        Me.ComboBox_TimeSerial2.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox_TimeSerial2.Location = New System.Drawing.Point(118, 213)
        Me.ComboBox_TimeSerial2.Name = "ComboBox_TimeSerial2"
        Me.ComboBox_TimeSerial2.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeSerial2.TabIndex = 1
        Me.ComboBox_TimeSerial2.Tag = "1"
        '
        'ComboBox_TimeType2
        '
        Me.ComboBox_TimeType2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeType2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeType2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeType2.FormattingEnabled = True
        Me.ComboBox_TimeType2.Items.AddRange(New Object() {"自動添加", "millis 轉換", "micros 轉換"})
        Me.ComboBox_TimeType2.Location = New System.Drawing.Point(118, 248)
        Me.ComboBox_TimeType2.Name = "ComboBox_TimeType2"
        Me.ComboBox_TimeType2.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeType2.TabIndex = 1
        '
        'ComboBox_FileName2
        '
        Me.ComboBox_FileName2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_FileName2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FileName2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_FileName2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_FileName2.FormattingEnabled = True
        Me.ComboBox_FileName2.Items.AddRange(New Object() {"Time-Com", "Com-Time"})
        Me.ComboBox_FileName2.Location = New System.Drawing.Point(118, 108)
        Me.ComboBox_FileName2.Name = "ComboBox_FileName2"
        Me.ComboBox_FileName2.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_FileName2.TabIndex = 1
        '
        'ComboBox_ComPort2
        '
        Me.ComboBox_ComPort2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ComPort2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_ComPort2.FormattingEnabled = True
        Me.ComboBox_ComPort2.Location = New System.Drawing.Point(118, 38)
        Me.ComboBox_ComPort2.Name = "ComboBox_ComPort2"
        Me.ComboBox_ComPort2.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_ComPort2.TabIndex = 1
        Me.ComboBox_ComPort2.Tag = "1"
        '
        'Label_TimeSerial2
        '
        Me.Label_TimeSerial2.AutoSize = True
        Me.Label_TimeSerial2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeSerial2.Location = New System.Drawing.Point(4, 215)
        Me.Label_TimeSerial2.Name = "Label_TimeSerial2"
        Me.Label_TimeSerial2.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeSerial2.TabIndex = 0
        Me.Label_TimeSerial2.Text = "加入時間序列："
        '
        'Label_BaudRate2
        '
        Me.Label_BaudRate2.AutoSize = True
        Me.Label_BaudRate2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_BaudRate2.Location = New System.Drawing.Point(4, 145)
        Me.Label_BaudRate2.Name = "Label_BaudRate2"
        Me.Label_BaudRate2.Size = New System.Drawing.Size(77, 16)
        Me.Label_BaudRate2.TabIndex = 0
        Me.Label_BaudRate2.Text = "鮑率(bit/s)："
        '
        'Label_vbcrlf2
        '
        Me.Label_vbcrlf2.AutoSize = True
        Me.Label_vbcrlf2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_vbcrlf2.Location = New System.Drawing.Point(4, 180)
        Me.Label_vbcrlf2.Name = "Label_vbcrlf2"
        Me.Label_vbcrlf2.Size = New System.Drawing.Size(68, 16)
        Me.Label_vbcrlf2.TabIndex = 0
        Me.Label_vbcrlf2.Text = "換行字元："
        '
        'Label_FileName2
        '
        Me.Label_FileName2.AutoSize = True
        Me.Label_FileName2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileName2.Location = New System.Drawing.Point(4, 110)
        Me.Label_FileName2.Name = "Label_FileName2"
        Me.Label_FileName2.Size = New System.Drawing.Size(92, 16)
        Me.Label_FileName2.TabIndex = 0
        Me.Label_FileName2.Text = "檔案命名格式："
        '
        'Label_TimeType2
        '
        Me.Label_TimeType2.AutoSize = True
        Me.Label_TimeType2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeType2.Location = New System.Drawing.Point(4, 250)
        Me.Label_TimeType2.Name = "Label_TimeType2"
        Me.Label_TimeType2.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeType2.TabIndex = 0
        Me.Label_TimeType2.Text = "時間添加方式："
        '
        'Label_FileTime2
        '
        Me.Label_FileTime2.AutoSize = True
        Me.Label_FileTime2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileTime2.Location = New System.Drawing.Point(3, 75)
        Me.Label_FileTime2.Name = "Label_FileTime2"
        Me.Label_FileTime2.Size = New System.Drawing.Size(107, 16)
        Me.Label_FileTime2.TabIndex = 0
        Me.Label_FileTime2.Text = "檔案時間長度(S)："
        '
        'Label_ComPort2
        '
        Me.Label_ComPort2.AutoSize = True
        Me.Label_ComPort2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_ComPort2.Location = New System.Drawing.Point(3, 40)
        Me.Label_ComPort2.Name = "Label_ComPort2"
        Me.Label_ComPort2.Size = New System.Drawing.Size(97, 16)
        Me.Label_ComPort2.TabIndex = 0
        Me.Label_ComPort2.Text = "ComPort 選擇："
        '
        'Label_Arduino2
        '
        Me.Label_Arduino2.AutoSize = True
        Me.Label_Arduino2.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino2.Location = New System.Drawing.Point(3, 5)
        Me.Label_Arduino2.Name = "Label_Arduino2"
        Me.Label_Arduino2.Size = New System.Drawing.Size(86, 21)
        Me.Label_Arduino2.TabIndex = 0
        Me.Label_Arduino2.Text = "Arduino 2"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.Controls.Add(Me.TextBox_Delete_Days_03)
        Me.Panel3.Controls.Add(Me.CheckBox_AutoDelete03)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.RichTextBox3)
        Me.Panel3.Controls.Add(Me.TextBox_vbcrlf3)
        Me.Panel3.Controls.Add(Me.TextBox_FileTime3)
        Me.Panel3.Controls.Add(Me.ComboBox_BaudRate3)
        Me.Panel3.Controls.Add(Me.ComboBox_TimeSerial3)
        Me.Panel3.Controls.Add(Me.ComboBox_TimeType3)
        Me.Panel3.Controls.Add(Me.ComboBox_FileName3)
        Me.Panel3.Controls.Add(Me.ComboBox_ComPort3)
        Me.Panel3.Controls.Add(Me.Label_TimeSerial3)
        Me.Panel3.Controls.Add(Me.Label_FileName3)
        Me.Panel3.Controls.Add(Me.Label_BaudRate3)
        Me.Panel3.Controls.Add(Me.Label_vbcrlf3)
        Me.Panel3.Controls.Add(Me.Label_TimeType3)
        Me.Panel3.Controls.Add(Me.Label_FileTime3)
        Me.Panel3.Controls.Add(Me.Label_ComPort3)
        Me.Panel3.Controls.Add(Me.Label_Arduino3)
        Me.Panel3.Location = New System.Drawing.Point(614, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(300, 560)
        Me.Panel3.TabIndex = 1
        '
        'TextBox_Delete_Days_03
        '
        Me.TextBox_Delete_Days_03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Delete_Days_03.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Delete_Days_03.Location = New System.Drawing.Point(282, 3)
        Me.TextBox_Delete_Days_03.Name = "TextBox_Delete_Days_03"
        Me.TextBox_Delete_Days_03.Size = New System.Drawing.Size(15, 15)
        Me.TextBox_Delete_Days_03.TabIndex = 9
        Me.TextBox_Delete_Days_03.Text = "5"
        Me.TextBox_Delete_Days_03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_Delete_Days_03.Visible = False
        Me.TextBox_Delete_Days_03.WordWrap = False
        '
        'CheckBox_AutoDelete03
        '
        Me.CheckBox_AutoDelete03.AutoSize = True
        Me.CheckBox_AutoDelete03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AutoDelete03.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_AutoDelete03.Location = New System.Drawing.Point(268, 5)
        Me.CheckBox_AutoDelete03.Name = "CheckBox_AutoDelete03"
        Me.CheckBox_AutoDelete03.Size = New System.Drawing.Size(12, 11)
        Me.CheckBox_AutoDelete03.TabIndex = 4
        Me.CheckBox_AutoDelete03.UseVisualStyleBackColor = True
        Me.CheckBox_AutoDelete03.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Silver
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button3.Location = New System.Drawing.Point(5, 280)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(290, 40)
        Me.Button3.TabIndex = 2
        Me.Button3.Tag = "2"
        Me.Button3.Text = "開始"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'RichTextBox3
        '
        Me.RichTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox3.Location = New System.Drawing.Point(5, 326)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(290, 229)
        Me.RichTextBox3.TabIndex = 3
        Me.RichTextBox3.Text = ""
        '
        'TextBox_vbcrlf3
        '
        Me.TextBox_vbcrlf3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_vbcrlf3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_vbcrlf3.Location = New System.Drawing.Point(118, 181)
        Me.TextBox_vbcrlf3.Name = "TextBox_vbcrlf3"
        Me.TextBox_vbcrlf3.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_vbcrlf3.TabIndex = 2
        Me.TextBox_vbcrlf3.Text = "#"
        Me.TextBox_vbcrlf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FileTime3
        '
        Me.TextBox_FileTime3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_FileTime3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_FileTime3.Location = New System.Drawing.Point(118, 76)
        Me.TextBox_FileTime3.Name = "TextBox_FileTime3"
        Me.TextBox_FileTime3.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_FileTime3.TabIndex = 2
        Me.TextBox_FileTime3.Text = "60"
        Me.TextBox_FileTime3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox_BaudRate3
        '
        Me.ComboBox_BaudRate3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_BaudRate3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BaudRate3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_BaudRate3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_BaudRate3.FormattingEnabled = True
        Me.ComboBox_BaudRate3.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "57600", "74880", "115200", "230400", "460800", "921600", "1000000", "2000000"})
        Me.ComboBox_BaudRate3.Location = New System.Drawing.Point(118, 143)
        Me.ComboBox_BaudRate3.Name = "ComboBox_BaudRate3"
        Me.ComboBox_BaudRate3.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_BaudRate3.TabIndex = 1
        '
        'ComboBox_TimeSerial3
        '
        Me.ComboBox_TimeSerial3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeSerial3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeSerial3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeSerial3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeSerial3.FormattingEnabled = True
        Me.ComboBox_TimeSerial3.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox_TimeSerial3.Location = New System.Drawing.Point(118, 213)
        Me.ComboBox_TimeSerial3.Name = "ComboBox_TimeSerial3"
        Me.ComboBox_TimeSerial3.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeSerial3.TabIndex = 2
        Me.ComboBox_TimeSerial3.Tag = "2"
        '
        'ComboBox_TimeType3
        '
        Me.ComboBox_TimeType3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeType3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeType3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeType3.FormattingEnabled = True
        Me.ComboBox_TimeType3.Items.AddRange(New Object() {"自動添加", "millis 轉換", "micros 轉換"})
        Me.ComboBox_TimeType3.Location = New System.Drawing.Point(118, 248)
        Me.ComboBox_TimeType3.Name = "ComboBox_TimeType3"
        Me.ComboBox_TimeType3.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeType3.TabIndex = 2
        '
        'ComboBox_FileName3
        '
        Me.ComboBox_FileName3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_FileName3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FileName3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_FileName3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_FileName3.FormattingEnabled = True
        Me.ComboBox_FileName3.Items.AddRange(New Object() {"Time-Com", "Com-Time"})
        Me.ComboBox_FileName3.Location = New System.Drawing.Point(118, 108)
        Me.ComboBox_FileName3.Name = "ComboBox_FileName3"
        Me.ComboBox_FileName3.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_FileName3.TabIndex = 1
        '
        'ComboBox_ComPort3
        '
        Me.ComboBox_ComPort3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ComPort3.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_ComPort3.FormattingEnabled = True
        Me.ComboBox_ComPort3.Location = New System.Drawing.Point(118, 38)
        Me.ComboBox_ComPort3.Name = "ComboBox_ComPort3"
        Me.ComboBox_ComPort3.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_ComPort3.TabIndex = 2
        Me.ComboBox_ComPort3.Tag = "2"
        '
        'Label_TimeSerial3
        '
        Me.Label_TimeSerial3.AutoSize = True
        Me.Label_TimeSerial3.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeSerial3.Location = New System.Drawing.Point(4, 215)
        Me.Label_TimeSerial3.Name = "Label_TimeSerial3"
        Me.Label_TimeSerial3.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeSerial3.TabIndex = 0
        Me.Label_TimeSerial3.Text = "加入時間序列："
        '
        'Label_FileName3
        '
        Me.Label_FileName3.AutoSize = True
        Me.Label_FileName3.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileName3.Location = New System.Drawing.Point(4, 110)
        Me.Label_FileName3.Name = "Label_FileName3"
        Me.Label_FileName3.Size = New System.Drawing.Size(92, 16)
        Me.Label_FileName3.TabIndex = 0
        Me.Label_FileName3.Text = "檔案命名格式："
        '
        'Label_BaudRate3
        '
        Me.Label_BaudRate3.AutoSize = True
        Me.Label_BaudRate3.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_BaudRate3.Location = New System.Drawing.Point(4, 145)
        Me.Label_BaudRate3.Name = "Label_BaudRate3"
        Me.Label_BaudRate3.Size = New System.Drawing.Size(77, 16)
        Me.Label_BaudRate3.TabIndex = 0
        Me.Label_BaudRate3.Text = "鮑率(bit/s)："
        '
        'Label_vbcrlf3
        '
        Me.Label_vbcrlf3.AutoSize = True
        Me.Label_vbcrlf3.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_vbcrlf3.Location = New System.Drawing.Point(4, 180)
        Me.Label_vbcrlf3.Name = "Label_vbcrlf3"
        Me.Label_vbcrlf3.Size = New System.Drawing.Size(68, 16)
        Me.Label_vbcrlf3.TabIndex = 0
        Me.Label_vbcrlf3.Text = "換行字元："
        '
        'Label_TimeType3
        '
        Me.Label_TimeType3.AutoSize = True
        Me.Label_TimeType3.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeType3.Location = New System.Drawing.Point(4, 250)
        Me.Label_TimeType3.Name = "Label_TimeType3"
        Me.Label_TimeType3.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeType3.TabIndex = 0
        Me.Label_TimeType3.Text = "時間添加方式："
        '
        'Label_FileTime3
        '
        Me.Label_FileTime3.AutoSize = True
        Me.Label_FileTime3.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileTime3.Location = New System.Drawing.Point(3, 75)
        Me.Label_FileTime3.Name = "Label_FileTime3"
        Me.Label_FileTime3.Size = New System.Drawing.Size(107, 16)
        Me.Label_FileTime3.TabIndex = 0
        Me.Label_FileTime3.Text = "檔案時間長度(S)："
        '
        'Label_ComPort3
        '
        Me.Label_ComPort3.AutoSize = True
        Me.Label_ComPort3.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_ComPort3.Location = New System.Drawing.Point(3, 40)
        Me.Label_ComPort3.Name = "Label_ComPort3"
        Me.Label_ComPort3.Size = New System.Drawing.Size(97, 16)
        Me.Label_ComPort3.TabIndex = 0
        Me.Label_ComPort3.Text = "ComPort 選擇："
        '
        'Label_Arduino3
        '
        Me.Label_Arduino3.AutoSize = True
        Me.Label_Arduino3.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino3.Location = New System.Drawing.Point(3, 5)
        Me.Label_Arduino3.Name = "Label_Arduino3"
        Me.Label_Arduino3.Size = New System.Drawing.Size(86, 21)
        Me.Label_Arduino3.TabIndex = 0
        Me.Label_Arduino3.Text = "Arduino 3"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.Controls.Add(Me.TextBox_Delete_Days_04)
        Me.Panel4.Controls.Add(Me.CheckBox_AutoDelete04)
        Me.Panel4.Controls.Add(Me.Button4)
        Me.Panel4.Controls.Add(Me.RichTextBox4)
        Me.Panel4.Controls.Add(Me.TextBox_vbcrlf4)
        Me.Panel4.Controls.Add(Me.TextBox_FileTime4)
        Me.Panel4.Controls.Add(Me.ComboBox_BaudRate4)
        Me.Panel4.Controls.Add(Me.ComboBox_TimeSerial4)
        Me.Panel4.Controls.Add(Me.ComboBox_TimeType4)
        Me.Panel4.Controls.Add(Me.ComboBox_FileName4)
        Me.Panel4.Controls.Add(Me.ComboBox_ComPort4)
        Me.Panel4.Controls.Add(Me.Label_TimeSerial4)
        Me.Panel4.Controls.Add(Me.Label_FileName4)
        Me.Panel4.Controls.Add(Me.Label_FileTime4)
        Me.Panel4.Controls.Add(Me.Label_BaudRate4)
        Me.Panel4.Controls.Add(Me.Label_TimeType4)
        Me.Panel4.Controls.Add(Me.Label_vbcrlf4)
        Me.Panel4.Controls.Add(Me.Label_ComPort4)
        Me.Panel4.Controls.Add(Me.Label_Arduino4)
        Me.Panel4.Location = New System.Drawing.Point(921, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(300, 560)
        Me.Panel4.TabIndex = 1
        '
        'TextBox_Delete_Days_04
        '
        Me.TextBox_Delete_Days_04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Delete_Days_04.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Delete_Days_04.Location = New System.Drawing.Point(282, 3)
        Me.TextBox_Delete_Days_04.Name = "TextBox_Delete_Days_04"
        Me.TextBox_Delete_Days_04.Size = New System.Drawing.Size(15, 15)
        Me.TextBox_Delete_Days_04.TabIndex = 9
        Me.TextBox_Delete_Days_04.Text = "5"
        Me.TextBox_Delete_Days_04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_Delete_Days_04.Visible = False
        Me.TextBox_Delete_Days_04.WordWrap = False
        '
        'CheckBox_AutoDelete04
        '
        Me.CheckBox_AutoDelete04.AutoSize = True
        Me.CheckBox_AutoDelete04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AutoDelete04.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_AutoDelete04.Location = New System.Drawing.Point(268, 5)
        Me.CheckBox_AutoDelete04.Name = "CheckBox_AutoDelete04"
        Me.CheckBox_AutoDelete04.Size = New System.Drawing.Size(12, 11)
        Me.CheckBox_AutoDelete04.TabIndex = 4
        Me.CheckBox_AutoDelete04.UseVisualStyleBackColor = True
        Me.CheckBox_AutoDelete04.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Silver
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button4.Location = New System.Drawing.Point(5, 280)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(290, 40)
        Me.Button4.TabIndex = 3
        Me.Button4.Tag = "3"
        Me.Button4.Text = "開始"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'RichTextBox4
        '
        Me.RichTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox4.Location = New System.Drawing.Point(5, 326)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(290, 229)
        Me.RichTextBox4.TabIndex = 3
        Me.RichTextBox4.Text = ""
        '
        'TextBox_vbcrlf4
        '
        Me.TextBox_vbcrlf4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_vbcrlf4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_vbcrlf4.Location = New System.Drawing.Point(118, 181)
        Me.TextBox_vbcrlf4.Name = "TextBox_vbcrlf4"
        Me.TextBox_vbcrlf4.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_vbcrlf4.TabIndex = 2
        Me.TextBox_vbcrlf4.Text = "#"
        Me.TextBox_vbcrlf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FileTime4
        '
        Me.TextBox_FileTime4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_FileTime4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_FileTime4.Location = New System.Drawing.Point(118, 76)
        Me.TextBox_FileTime4.Name = "TextBox_FileTime4"
        Me.TextBox_FileTime4.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_FileTime4.TabIndex = 2
        Me.TextBox_FileTime4.Text = "60"
        Me.TextBox_FileTime4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox_BaudRate4
        '
        Me.ComboBox_BaudRate4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_BaudRate4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BaudRate4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_BaudRate4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_BaudRate4.FormattingEnabled = True
        Me.ComboBox_BaudRate4.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "57600", "74880", "115200", "230400", "460800", "921600", "1000000", "2000000"})
        Me.ComboBox_BaudRate4.Location = New System.Drawing.Point(118, 143)
        Me.ComboBox_BaudRate4.Name = "ComboBox_BaudRate4"
        Me.ComboBox_BaudRate4.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_BaudRate4.TabIndex = 1
        '
        'ComboBox_TimeSerial4
        '
        Me.ComboBox_TimeSerial4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeSerial4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeSerial4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeSerial4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeSerial4.FormattingEnabled = True
        Me.ComboBox_TimeSerial4.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox_TimeSerial4.Location = New System.Drawing.Point(118, 213)
        Me.ComboBox_TimeSerial4.Name = "ComboBox_TimeSerial4"
        Me.ComboBox_TimeSerial4.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeSerial4.TabIndex = 3
        Me.ComboBox_TimeSerial4.Tag = "3"
        '
        'ComboBox_TimeType4
        '
        Me.ComboBox_TimeType4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeType4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeType4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeType4.FormattingEnabled = True
        Me.ComboBox_TimeType4.Items.AddRange(New Object() {"自動添加", "millis 轉換", "micros 轉換"})
        Me.ComboBox_TimeType4.Location = New System.Drawing.Point(118, 248)
        Me.ComboBox_TimeType4.Name = "ComboBox_TimeType4"
        Me.ComboBox_TimeType4.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeType4.TabIndex = 3
        '
        'ComboBox_FileName4
        '
        Me.ComboBox_FileName4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_FileName4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FileName4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_FileName4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_FileName4.FormattingEnabled = True
        Me.ComboBox_FileName4.Items.AddRange(New Object() {"Time-Com", "Com-Time"})
        Me.ComboBox_FileName4.Location = New System.Drawing.Point(118, 108)
        Me.ComboBox_FileName4.Name = "ComboBox_FileName4"
        Me.ComboBox_FileName4.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_FileName4.TabIndex = 1
        '
        'ComboBox_ComPort4
        '
        Me.ComboBox_ComPort4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ComPort4.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_ComPort4.FormattingEnabled = True
        Me.ComboBox_ComPort4.Location = New System.Drawing.Point(118, 38)
        Me.ComboBox_ComPort4.Name = "ComboBox_ComPort4"
        Me.ComboBox_ComPort4.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_ComPort4.TabIndex = 3
        Me.ComboBox_ComPort4.Tag = "3"
        '
        'Label_TimeSerial4
        '
        Me.Label_TimeSerial4.AutoSize = True
        Me.Label_TimeSerial4.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeSerial4.Location = New System.Drawing.Point(4, 215)
        Me.Label_TimeSerial4.Name = "Label_TimeSerial4"
        Me.Label_TimeSerial4.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeSerial4.TabIndex = 0
        Me.Label_TimeSerial4.Text = "加入時間序列："
        '
        'Label_FileName4
        '
        Me.Label_FileName4.AutoSize = True
        Me.Label_FileName4.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileName4.Location = New System.Drawing.Point(4, 110)
        Me.Label_FileName4.Name = "Label_FileName4"
        Me.Label_FileName4.Size = New System.Drawing.Size(92, 16)
        Me.Label_FileName4.TabIndex = 0
        Me.Label_FileName4.Text = "檔案命名格式："
        '
        'Label_FileTime4
        '
        Me.Label_FileTime4.AutoSize = True
        Me.Label_FileTime4.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileTime4.Location = New System.Drawing.Point(3, 75)
        Me.Label_FileTime4.Name = "Label_FileTime4"
        Me.Label_FileTime4.Size = New System.Drawing.Size(107, 16)
        Me.Label_FileTime4.TabIndex = 0
        Me.Label_FileTime4.Text = "檔案時間長度(S)："
        '
        'Label_BaudRate4
        '
        Me.Label_BaudRate4.AutoSize = True
        Me.Label_BaudRate4.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_BaudRate4.Location = New System.Drawing.Point(4, 145)
        Me.Label_BaudRate4.Name = "Label_BaudRate4"
        Me.Label_BaudRate4.Size = New System.Drawing.Size(77, 16)
        Me.Label_BaudRate4.TabIndex = 0
        Me.Label_BaudRate4.Text = "鮑率(bit/s)："
        '
        'Label_TimeType4
        '
        Me.Label_TimeType4.AutoSize = True
        Me.Label_TimeType4.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeType4.Location = New System.Drawing.Point(4, 250)
        Me.Label_TimeType4.Name = "Label_TimeType4"
        Me.Label_TimeType4.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeType4.TabIndex = 0
        Me.Label_TimeType4.Text = "時間添加方式："
        '
        'Label_vbcrlf4
        '
        Me.Label_vbcrlf4.AutoSize = True
        Me.Label_vbcrlf4.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_vbcrlf4.Location = New System.Drawing.Point(4, 180)
        Me.Label_vbcrlf4.Name = "Label_vbcrlf4"
        Me.Label_vbcrlf4.Size = New System.Drawing.Size(68, 16)
        Me.Label_vbcrlf4.TabIndex = 0
        Me.Label_vbcrlf4.Text = "換行字元："
        '
        'Label_ComPort4
        '
        Me.Label_ComPort4.AutoSize = True
        Me.Label_ComPort4.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_ComPort4.Location = New System.Drawing.Point(3, 40)
        Me.Label_ComPort4.Name = "Label_ComPort4"
        Me.Label_ComPort4.Size = New System.Drawing.Size(97, 16)
        Me.Label_ComPort4.TabIndex = 0
        Me.Label_ComPort4.Text = "ComPort 選擇："
        '
        'Label_Arduino4
        '
        Me.Label_Arduino4.AutoSize = True
        Me.Label_Arduino4.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino4.Location = New System.Drawing.Point(3, 5)
        Me.Label_Arduino4.Name = "Label_Arduino4"
        Me.Label_Arduino4.Size = New System.Drawing.Size(86, 21)
        Me.Label_Arduino4.TabIndex = 0
        Me.Label_Arduino4.Text = "Arduino 4"
        '
        'TextBox_BufferPath
        '
        Me.TextBox_BufferPath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_BufferPath.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_BufferPath.Location = New System.Drawing.Point(654, 583)
        Me.TextBox_BufferPath.Name = "TextBox_BufferPath"
        Me.TextBox_BufferPath.Size = New System.Drawing.Size(300, 16)
        Me.TextBox_BufferPath.TabIndex = 3
        Me.TextBox_BufferPath.Text = "C:\ArduinoReceive"
        '
        'Label_bufferpath
        '
        Me.Label_bufferpath.AutoSize = True
        Me.Label_bufferpath.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_bufferpath.Location = New System.Drawing.Point(585, 583)
        Me.Label_bufferpath.Name = "Label_bufferpath"
        Me.Label_bufferpath.Size = New System.Drawing.Size(68, 16)
        Me.Label_bufferpath.TabIndex = 4
        Me.Label_bufferpath.Text = "儲存路徑："
        '
        'Button_RunModeSetting
        '
        Me.Button_RunModeSetting.BackColor = System.Drawing.Color.Silver
        Me.Button_RunModeSetting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_RunModeSetting.FlatAppearance.BorderSize = 0
        Me.Button_RunModeSetting.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button_RunModeSetting.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button_RunModeSetting.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_RunModeSetting.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button_RunModeSetting.Location = New System.Drawing.Point(224, 584)
        Me.Button_RunModeSetting.Name = "Button_RunModeSetting"
        Me.Button_RunModeSetting.Size = New System.Drawing.Size(100, 35)
        Me.Button_RunModeSetting.TabIndex = 2
        Me.Button_RunModeSetting.Text = "設定接收模式"
        Me.Button_RunModeSetting.UseVisualStyleBackColor = False
        '
        'Button_SavePathSetting
        '
        Me.Button_SavePathSetting.BackColor = System.Drawing.Color.Silver
        Me.Button_SavePathSetting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_SavePathSetting.FlatAppearance.BorderSize = 0
        Me.Button_SavePathSetting.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button_SavePathSetting.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button_SavePathSetting.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SavePathSetting.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button_SavePathSetting.Location = New System.Drawing.Point(1132, 584)
        Me.Button_SavePathSetting.Name = "Button_SavePathSetting"
        Me.Button_SavePathSetting.Size = New System.Drawing.Size(120, 35)
        Me.Button_SavePathSetting.TabIndex = 2
        Me.Button_SavePathSetting.Text = "儲存全部設定"
        Me.Button_SavePathSetting.UseVisualStyleBackColor = False
        '
        'Button_OtherSetting
        '
        Me.Button_OtherSetting.BackColor = System.Drawing.Color.Silver
        Me.Button_OtherSetting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_OtherSetting.FlatAppearance.BorderSize = 0
        Me.Button_OtherSetting.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button_OtherSetting.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button_OtherSetting.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_OtherSetting.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button_OtherSetting.Location = New System.Drawing.Point(331, 584)
        Me.Button_OtherSetting.Name = "Button_OtherSetting"
        Me.Button_OtherSetting.Size = New System.Drawing.Size(100, 35)
        Me.Button_OtherSetting.TabIndex = 2
        Me.Button_OtherSetting.Text = "其他設定"
        Me.Button_OtherSetting.UseVisualStyleBackColor = False
        '
        'Timer_Interlock
        '
        Me.Timer_Interlock.Enabled = True
        Me.Timer_Interlock.Interval = 500
        '
        'Label_FileType
        '
        Me.Label_FileType.AutoSize = True
        Me.Label_FileType.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileType.Location = New System.Drawing.Point(970, 594)
        Me.Label_FileType.Name = "Label_FileType"
        Me.Label_FileType.Size = New System.Drawing.Size(92, 16)
        Me.Label_FileType.TabIndex = 0
        Me.Label_FileType.Text = "檔案儲存格式："
        '
        'Label_Design
        '
        Me.Label_Design.AutoSize = True
        Me.Label_Design.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Design.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label_Design.Location = New System.Drawing.Point(1082, 654)
        Me.Label_Design.Name = "Label_Design"
        Me.Label_Design.Size = New System.Drawing.Size(169, 15)
        Me.Label_Design.TabIndex = 5
        Me.Label_Design.Text = "Design by @ Example Lab"
        '
        'Label_Describe1
        '
        Me.Label_Describe1.AutoSize = True
        Me.Label_Describe1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Describe1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label_Describe1.Location = New System.Drawing.Point(12, 654)
        Me.Label_Describe1.Name = "Label_Describe1"
        Me.Label_Describe1.Size = New System.Drawing.Size(271, 15)
        Me.Label_Describe1.TabIndex = 5
        Me.Label_Describe1.Text = "請尊重智慧財產權，如欲使用此軟體，請告知原作者。"
        '
        'Label_Describe2
        '
        Me.Label_Describe2.AutoSize = True
        Me.Label_Describe2.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Describe2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label_Describe2.Location = New System.Drawing.Point(290, 654)
        Me.Label_Describe2.Name = "Label_Describe2"
        Me.Label_Describe2.Size = New System.Drawing.Size(164, 15)
        Me.Label_Describe2.TabIndex = 5
        Me.Label_Describe2.Text = "( 使用上有任何問題也歡迎討論 )"
        '
        'CheckBox_ReleaseError
        '
        Me.CheckBox_ReleaseError.AutoSize = True
        Me.CheckBox_ReleaseError.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_ReleaseError.Location = New System.Drawing.Point(157, 631)
        Me.CheckBox_ReleaseError.Name = "CheckBox_ReleaseError"
        Me.CheckBox_ReleaseError.Size = New System.Drawing.Size(887, 19)
        Me.CheckBox_ReleaseError.TabIndex = 6
        Me.CheckBox_ReleaseError.Text = "忽略異常資料，強制接收。( 有使用加入時間序列，且發生不明原因中斷時可以勾選此選項，但可能會有資料格式異常、不完整等等的情況，建議先檢查資料來源的問題再做決定 )"
        Me.CheckBox_ReleaseError.UseVisualStyleBackColor = True
        '
        'BW_ReciveData1
        '
        Me.BW_ReciveData1.WorkerReportsProgress = True
        Me.BW_ReciveData1.WorkerSupportsCancellation = True
        '
        'RichTextBox_Buffer_01
        '
        Me.RichTextBox_Buffer_01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_Buffer_01.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox_Buffer_01.Location = New System.Drawing.Point(12, 769)
        Me.RichTextBox_Buffer_01.Name = "RichTextBox_Buffer_01"
        Me.RichTextBox_Buffer_01.Size = New System.Drawing.Size(40, 40)
        Me.RichTextBox_Buffer_01.TabIndex = 3
        Me.RichTextBox_Buffer_01.Text = ""
        '
        'RichTextBox_Buffer_02
        '
        Me.RichTextBox_Buffer_02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_Buffer_02.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox_Buffer_02.Location = New System.Drawing.Point(58, 769)
        Me.RichTextBox_Buffer_02.Name = "RichTextBox_Buffer_02"
        Me.RichTextBox_Buffer_02.Size = New System.Drawing.Size(40, 40)
        Me.RichTextBox_Buffer_02.TabIndex = 3
        Me.RichTextBox_Buffer_02.Text = ""
        '
        'RichTextBox_Buffer_03
        '
        Me.RichTextBox_Buffer_03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_Buffer_03.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox_Buffer_03.Location = New System.Drawing.Point(104, 769)
        Me.RichTextBox_Buffer_03.Name = "RichTextBox_Buffer_03"
        Me.RichTextBox_Buffer_03.Size = New System.Drawing.Size(40, 40)
        Me.RichTextBox_Buffer_03.TabIndex = 3
        Me.RichTextBox_Buffer_03.Text = ""
        '
        'RichTextBox_Buffer_04
        '
        Me.RichTextBox_Buffer_04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_Buffer_04.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox_Buffer_04.Location = New System.Drawing.Point(150, 769)
        Me.RichTextBox_Buffer_04.Name = "RichTextBox_Buffer_04"
        Me.RichTextBox_Buffer_04.Size = New System.Drawing.Size(40, 40)
        Me.RichTextBox_Buffer_04.TabIndex = 3
        Me.RichTextBox_Buffer_04.Text = ""
        '
        'BW_ReciveData2
        '
        Me.BW_ReciveData2.WorkerReportsProgress = True
        Me.BW_ReciveData2.WorkerSupportsCancellation = True
        '
        'BW_ReciveData3
        '
        Me.BW_ReciveData3.WorkerReportsProgress = True
        Me.BW_ReciveData3.WorkerSupportsCancellation = True
        '
        'BW_ReciveData4
        '
        Me.BW_ReciveData4.WorkerReportsProgress = True
        Me.BW_ReciveData4.WorkerSupportsCancellation = True
        '
        'Panel_Play
        '
        Me.Panel_Play.AutoScroll = True
        Me.Panel_Play.Controls.Add(Me.Panel8)
        Me.Panel_Play.Controls.Add(Me.Panel7)
        Me.Panel_Play.Controls.Add(Me.Panel6)
        Me.Panel_Play.Controls.Add(Me.Panel5)
        Me.Panel_Play.Controls.Add(Me.Panel1)
        Me.Panel_Play.Controls.Add(Me.Panel2)
        Me.Panel_Play.Controls.Add(Me.Panel3)
        Me.Panel_Play.Controls.Add(Me.Panel4)
        Me.Panel_Play.Location = New System.Drawing.Point(12, 12)
        Me.Panel_Play.Name = "Panel_Play"
        Me.Panel_Play.Size = New System.Drawing.Size(1240, 560)
        Me.Panel_Play.TabIndex = 8
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel8.Controls.Add(Me.TextBox_Delete_Days_08)
        Me.Panel8.Controls.Add(Me.CheckBox_AutoDelete08)
        Me.Panel8.Controls.Add(Me.Button8)
        Me.Panel8.Controls.Add(Me.RichTextBox8)
        Me.Panel8.Controls.Add(Me.TextBox_vbcrlf8)
        Me.Panel8.Controls.Add(Me.TextBox_FileTime8)
        Me.Panel8.Controls.Add(Me.ComboBox_BaudRate8)
        Me.Panel8.Controls.Add(Me.ComboBox_TimeType8)
        Me.Panel8.Controls.Add(Me.ComboBox_TimeSerial8)
        Me.Panel8.Controls.Add(Me.ComboBox_FileName8)
        Me.Panel8.Controls.Add(Me.ComboBox_ComPort8)
        Me.Panel8.Controls.Add(Me.Label_BaudRate8)
        Me.Panel8.Controls.Add(Me.Label_vbcrlf8)
        Me.Panel8.Controls.Add(Me.Label_TimeType8)
        Me.Panel8.Controls.Add(Me.Label_TimeSerial8)
        Me.Panel8.Controls.Add(Me.Label_FileName8)
        Me.Panel8.Controls.Add(Me.Label_FileTime8)
        Me.Panel8.Controls.Add(Me.Label_ComPort8)
        Me.Panel8.Controls.Add(Me.Label_Arduino8)
        Me.Panel8.Location = New System.Drawing.Point(921, 567)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(300, 560)
        Me.Panel8.TabIndex = 1
        '
        'TextBox_Delete_Days_08
        '
        Me.TextBox_Delete_Days_08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Delete_Days_08.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Delete_Days_08.Location = New System.Drawing.Point(282, 3)
        Me.TextBox_Delete_Days_08.Name = "TextBox_Delete_Days_08"
        Me.TextBox_Delete_Days_08.Size = New System.Drawing.Size(15, 15)
        Me.TextBox_Delete_Days_08.TabIndex = 9
        Me.TextBox_Delete_Days_08.Text = "5"
        Me.TextBox_Delete_Days_08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_Delete_Days_08.Visible = False
        Me.TextBox_Delete_Days_08.WordWrap = False
        '
        'CheckBox_AutoDelete08
        '
        Me.CheckBox_AutoDelete08.AutoSize = True
        Me.CheckBox_AutoDelete08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AutoDelete08.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_AutoDelete08.Location = New System.Drawing.Point(268, 5)
        Me.CheckBox_AutoDelete08.Name = "CheckBox_AutoDelete08"
        Me.CheckBox_AutoDelete08.Size = New System.Drawing.Size(12, 11)
        Me.CheckBox_AutoDelete08.TabIndex = 4
        Me.CheckBox_AutoDelete08.UseVisualStyleBackColor = True
        Me.CheckBox_AutoDelete08.Visible = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Silver
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button8.Location = New System.Drawing.Point(5, 280)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(290, 40)
        Me.Button8.TabIndex = 7
        Me.Button8.Tag = "7"
        Me.Button8.Text = "開始"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'RichTextBox8
        '
        Me.RichTextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox8.Location = New System.Drawing.Point(5, 326)
        Me.RichTextBox8.Name = "RichTextBox8"
        Me.RichTextBox8.Size = New System.Drawing.Size(290, 229)
        Me.RichTextBox8.TabIndex = 3
        Me.RichTextBox8.Text = ""
        '
        'TextBox_vbcrlf8
        '
        Me.TextBox_vbcrlf8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_vbcrlf8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_vbcrlf8.Location = New System.Drawing.Point(118, 181)
        Me.TextBox_vbcrlf8.Name = "TextBox_vbcrlf8"
        Me.TextBox_vbcrlf8.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_vbcrlf8.TabIndex = 2
        Me.TextBox_vbcrlf8.Text = "#"
        Me.TextBox_vbcrlf8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FileTime8
        '
        Me.TextBox_FileTime8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_FileTime8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_FileTime8.Location = New System.Drawing.Point(118, 76)
        Me.TextBox_FileTime8.Name = "TextBox_FileTime8"
        Me.TextBox_FileTime8.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_FileTime8.TabIndex = 2
        Me.TextBox_FileTime8.Text = "60"
        Me.TextBox_FileTime8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox_BaudRate8
        '
        Me.ComboBox_BaudRate8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_BaudRate8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BaudRate8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_BaudRate8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_BaudRate8.FormattingEnabled = True
        Me.ComboBox_BaudRate8.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "57600", "74880", "115200", "230400", "460800", "921600", "1000000", "2000000"})
        Me.ComboBox_BaudRate8.Location = New System.Drawing.Point(118, 143)
        Me.ComboBox_BaudRate8.Name = "ComboBox_BaudRate8"
        Me.ComboBox_BaudRate8.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_BaudRate8.TabIndex = 1
        '
        'ComboBox_TimeType8
        '
        Me.ComboBox_TimeType8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeType8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeType8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeType8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeType8.FormattingEnabled = True
        Me.ComboBox_TimeType8.Items.AddRange(New Object() {"自動添加", "millis 轉換", "micros 轉換"})
        Me.ComboBox_TimeType8.Location = New System.Drawing.Point(118, 248)
        Me.ComboBox_TimeType8.Name = "ComboBox_TimeType8"
        Me.ComboBox_TimeType8.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeType8.TabIndex = 0
        '
        'ComboBox_TimeSerial8
        '
        Me.ComboBox_TimeSerial8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeSerial8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeSerial8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeSerial8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeSerial8.FormattingEnabled = True
        Me.ComboBox_TimeSerial8.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox_TimeSerial8.Location = New System.Drawing.Point(118, 213)
        Me.ComboBox_TimeSerial8.Name = "ComboBox_TimeSerial8"
        Me.ComboBox_TimeSerial8.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeSerial8.TabIndex = 7
        Me.ComboBox_TimeSerial8.Tag = "7"
        '
        'ComboBox_FileName8
        '
        Me.ComboBox_FileName8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_FileName8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FileName8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_FileName8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_FileName8.FormattingEnabled = True
        Me.ComboBox_FileName8.Items.AddRange(New Object() {"Time-Com", "Com-Time"})
        Me.ComboBox_FileName8.Location = New System.Drawing.Point(118, 108)
        Me.ComboBox_FileName8.Name = "ComboBox_FileName8"
        Me.ComboBox_FileName8.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_FileName8.TabIndex = 1
        '
        'ComboBox_ComPort8
        '
        Me.ComboBox_ComPort8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ComPort8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_ComPort8.FormattingEnabled = True
        Me.ComboBox_ComPort8.Location = New System.Drawing.Point(118, 38)
        Me.ComboBox_ComPort8.Name = "ComboBox_ComPort8"
        Me.ComboBox_ComPort8.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_ComPort8.TabIndex = 7
        Me.ComboBox_ComPort8.Tag = "7"
        '
        'Label_BaudRate8
        '
        Me.Label_BaudRate8.AutoSize = True
        Me.Label_BaudRate8.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_BaudRate8.Location = New System.Drawing.Point(4, 145)
        Me.Label_BaudRate8.Name = "Label_BaudRate8"
        Me.Label_BaudRate8.Size = New System.Drawing.Size(77, 16)
        Me.Label_BaudRate8.TabIndex = 0
        Me.Label_BaudRate8.Text = "鮑率(bit/s)："
        '
        'Label_vbcrlf8
        '
        Me.Label_vbcrlf8.AutoSize = True
        Me.Label_vbcrlf8.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_vbcrlf8.Location = New System.Drawing.Point(4, 180)
        Me.Label_vbcrlf8.Name = "Label_vbcrlf8"
        Me.Label_vbcrlf8.Size = New System.Drawing.Size(68, 16)
        Me.Label_vbcrlf8.TabIndex = 0
        Me.Label_vbcrlf8.Text = "換行字元："
        '
        'Label_TimeType8
        '
        Me.Label_TimeType8.AutoSize = True
        Me.Label_TimeType8.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeType8.Location = New System.Drawing.Point(4, 250)
        Me.Label_TimeType8.Name = "Label_TimeType8"
        Me.Label_TimeType8.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeType8.TabIndex = 0
        Me.Label_TimeType8.Text = "時間添加方式："
        '
        'Label_TimeSerial8
        '
        Me.Label_TimeSerial8.AutoSize = True
        Me.Label_TimeSerial8.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeSerial8.Location = New System.Drawing.Point(4, 215)
        Me.Label_TimeSerial8.Name = "Label_TimeSerial8"
        Me.Label_TimeSerial8.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeSerial8.TabIndex = 0
        Me.Label_TimeSerial8.Text = "加入時間序列："
        '
        'Label_FileName8
        '
        Me.Label_FileName8.AutoSize = True
        Me.Label_FileName8.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileName8.Location = New System.Drawing.Point(4, 110)
        Me.Label_FileName8.Name = "Label_FileName8"
        Me.Label_FileName8.Size = New System.Drawing.Size(92, 16)
        Me.Label_FileName8.TabIndex = 0
        Me.Label_FileName8.Text = "檔案命名格式："
        '
        'Label_FileTime8
        '
        Me.Label_FileTime8.AutoSize = True
        Me.Label_FileTime8.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileTime8.Location = New System.Drawing.Point(3, 75)
        Me.Label_FileTime8.Name = "Label_FileTime8"
        Me.Label_FileTime8.Size = New System.Drawing.Size(107, 16)
        Me.Label_FileTime8.TabIndex = 0
        Me.Label_FileTime8.Text = "檔案時間長度(S)："
        '
        'Label_ComPort8
        '
        Me.Label_ComPort8.AutoSize = True
        Me.Label_ComPort8.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_ComPort8.Location = New System.Drawing.Point(3, 40)
        Me.Label_ComPort8.Name = "Label_ComPort8"
        Me.Label_ComPort8.Size = New System.Drawing.Size(97, 16)
        Me.Label_ComPort8.TabIndex = 0
        Me.Label_ComPort8.Text = "ComPort 選擇："
        '
        'Label_Arduino8
        '
        Me.Label_Arduino8.AutoSize = True
        Me.Label_Arduino8.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino8.Location = New System.Drawing.Point(3, 5)
        Me.Label_Arduino8.Name = "Label_Arduino8"
        Me.Label_Arduino8.Size = New System.Drawing.Size(86, 21)
        Me.Label_Arduino8.TabIndex = 0
        Me.Label_Arduino8.Text = "Arduino 8"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel7.Controls.Add(Me.TextBox_Delete_Days_07)
        Me.Panel7.Controls.Add(Me.CheckBox_AutoDelete07)
        Me.Panel7.Controls.Add(Me.Button7)
        Me.Panel7.Controls.Add(Me.RichTextBox7)
        Me.Panel7.Controls.Add(Me.TextBox_vbcrlf7)
        Me.Panel7.Controls.Add(Me.TextBox_FileTime7)
        Me.Panel7.Controls.Add(Me.ComboBox_BaudRate7)
        Me.Panel7.Controls.Add(Me.ComboBox_TimeType7)
        Me.Panel7.Controls.Add(Me.ComboBox_TimeSerial7)
        Me.Panel7.Controls.Add(Me.ComboBox_FileName7)
        Me.Panel7.Controls.Add(Me.ComboBox_ComPort7)
        Me.Panel7.Controls.Add(Me.Label_BaudRate7)
        Me.Panel7.Controls.Add(Me.Label_vbcrlf7)
        Me.Panel7.Controls.Add(Me.Label_TimeType7)
        Me.Panel7.Controls.Add(Me.Label_TimeSerial7)
        Me.Panel7.Controls.Add(Me.Label_FileName7)
        Me.Panel7.Controls.Add(Me.Label_FileTime7)
        Me.Panel7.Controls.Add(Me.Label_ComPort7)
        Me.Panel7.Controls.Add(Me.Label_Arduino7)
        Me.Panel7.Location = New System.Drawing.Point(614, 567)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(300, 560)
        Me.Panel7.TabIndex = 1
        '
        'TextBox_Delete_Days_07
        '
        Me.TextBox_Delete_Days_07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Delete_Days_07.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Delete_Days_07.Location = New System.Drawing.Point(282, 3)
        Me.TextBox_Delete_Days_07.Name = "TextBox_Delete_Days_07"
        Me.TextBox_Delete_Days_07.Size = New System.Drawing.Size(15, 15)
        Me.TextBox_Delete_Days_07.TabIndex = 9
        Me.TextBox_Delete_Days_07.Text = "5"
        Me.TextBox_Delete_Days_07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_Delete_Days_07.Visible = False
        Me.TextBox_Delete_Days_07.WordWrap = False
        '
        'CheckBox_AutoDelete07
        '
        Me.CheckBox_AutoDelete07.AutoSize = True
        Me.CheckBox_AutoDelete07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AutoDelete07.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_AutoDelete07.Location = New System.Drawing.Point(268, 5)
        Me.CheckBox_AutoDelete07.Name = "CheckBox_AutoDelete07"
        Me.CheckBox_AutoDelete07.Size = New System.Drawing.Size(12, 11)
        Me.CheckBox_AutoDelete07.TabIndex = 4
        Me.CheckBox_AutoDelete07.UseVisualStyleBackColor = True
        Me.CheckBox_AutoDelete07.Visible = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Silver
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button7.Location = New System.Drawing.Point(5, 280)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(290, 40)
        Me.Button7.TabIndex = 6
        Me.Button7.Tag = "6"
        Me.Button7.Text = "開始"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'RichTextBox7
        '
        Me.RichTextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox7.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox7.Location = New System.Drawing.Point(5, 326)
        Me.RichTextBox7.Name = "RichTextBox7"
        Me.RichTextBox7.Size = New System.Drawing.Size(290, 229)
        Me.RichTextBox7.TabIndex = 3
        Me.RichTextBox7.Text = ""
        '
        'TextBox_vbcrlf7
        '
        Me.TextBox_vbcrlf7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_vbcrlf7.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_vbcrlf7.Location = New System.Drawing.Point(118, 181)
        Me.TextBox_vbcrlf7.Name = "TextBox_vbcrlf7"
        Me.TextBox_vbcrlf7.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_vbcrlf7.TabIndex = 2
        Me.TextBox_vbcrlf7.Text = "#"
        Me.TextBox_vbcrlf7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FileTime7
        '
        Me.TextBox_FileTime7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_FileTime7.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_FileTime7.Location = New System.Drawing.Point(118, 76)
        Me.TextBox_FileTime7.Name = "TextBox_FileTime7"
        Me.TextBox_FileTime7.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_FileTime7.TabIndex = 2
        Me.TextBox_FileTime7.Text = "60"
        Me.TextBox_FileTime7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox_BaudRate7
        '
        Me.ComboBox_BaudRate7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_BaudRate7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BaudRate7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_BaudRate7.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_BaudRate7.FormattingEnabled = True
        Me.ComboBox_BaudRate7.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "57600", "74880", "115200", "230400", "460800", "921600", "1000000", "2000000"})
        Me.ComboBox_BaudRate7.Location = New System.Drawing.Point(118, 143)
        Me.ComboBox_BaudRate7.Name = "ComboBox_BaudRate7"
        Me.ComboBox_BaudRate7.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_BaudRate7.TabIndex = 1
        '
        'ComboBox_TimeType7
        '
        Me.ComboBox_TimeType7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeType7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeType7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeType7.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeType7.FormattingEnabled = True
        Me.ComboBox_TimeType7.Items.AddRange(New Object() {"自動添加", "millis 轉換", "micros 轉換"})
        Me.ComboBox_TimeType7.Location = New System.Drawing.Point(118, 248)
        Me.ComboBox_TimeType7.Name = "ComboBox_TimeType7"
        Me.ComboBox_TimeType7.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeType7.TabIndex = 0
        '
        'ComboBox_TimeSerial7
        '
        Me.ComboBox_TimeSerial7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeSerial7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeSerial7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeSerial7.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeSerial7.FormattingEnabled = True
        Me.ComboBox_TimeSerial7.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox_TimeSerial7.Location = New System.Drawing.Point(118, 213)
        Me.ComboBox_TimeSerial7.Name = "ComboBox_TimeSerial7"
        Me.ComboBox_TimeSerial7.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeSerial7.TabIndex = 6
        Me.ComboBox_TimeSerial7.Tag = "6"
        '
        'ComboBox_FileName7
        '
        Me.ComboBox_FileName7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_FileName7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FileName7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_FileName7.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_FileName7.FormattingEnabled = True
        Me.ComboBox_FileName7.Items.AddRange(New Object() {"Time-Com", "Com-Time"})
        Me.ComboBox_FileName7.Location = New System.Drawing.Point(118, 108)
        Me.ComboBox_FileName7.Name = "ComboBox_FileName7"
        Me.ComboBox_FileName7.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_FileName7.TabIndex = 1
        '
        'ComboBox_ComPort7
        '
        Me.ComboBox_ComPort7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ComPort7.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_ComPort7.FormattingEnabled = True
        Me.ComboBox_ComPort7.Location = New System.Drawing.Point(118, 38)
        Me.ComboBox_ComPort7.Name = "ComboBox_ComPort7"
        Me.ComboBox_ComPort7.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_ComPort7.TabIndex = 6
        Me.ComboBox_ComPort7.Tag = "6"
        '
        'Label_BaudRate7
        '
        Me.Label_BaudRate7.AutoSize = True
        Me.Label_BaudRate7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_BaudRate7.Location = New System.Drawing.Point(4, 145)
        Me.Label_BaudRate7.Name = "Label_BaudRate7"
        Me.Label_BaudRate7.Size = New System.Drawing.Size(77, 16)
        Me.Label_BaudRate7.TabIndex = 0
        Me.Label_BaudRate7.Text = "鮑率(bit/s)："
        '
        'Label_vbcrlf7
        '
        Me.Label_vbcrlf7.AutoSize = True
        Me.Label_vbcrlf7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_vbcrlf7.Location = New System.Drawing.Point(4, 180)
        Me.Label_vbcrlf7.Name = "Label_vbcrlf7"
        Me.Label_vbcrlf7.Size = New System.Drawing.Size(68, 16)
        Me.Label_vbcrlf7.TabIndex = 0
        Me.Label_vbcrlf7.Text = "換行字元："
        '
        'Label_TimeType7
        '
        Me.Label_TimeType7.AutoSize = True
        Me.Label_TimeType7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeType7.Location = New System.Drawing.Point(4, 250)
        Me.Label_TimeType7.Name = "Label_TimeType7"
        Me.Label_TimeType7.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeType7.TabIndex = 0
        Me.Label_TimeType7.Text = "時間添加方式："
        '
        'Label_TimeSerial7
        '
        Me.Label_TimeSerial7.AutoSize = True
        Me.Label_TimeSerial7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeSerial7.Location = New System.Drawing.Point(4, 215)
        Me.Label_TimeSerial7.Name = "Label_TimeSerial7"
        Me.Label_TimeSerial7.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeSerial7.TabIndex = 0
        Me.Label_TimeSerial7.Text = "加入時間序列："
        '
        'Label_FileName7
        '
        Me.Label_FileName7.AutoSize = True
        Me.Label_FileName7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileName7.Location = New System.Drawing.Point(4, 110)
        Me.Label_FileName7.Name = "Label_FileName7"
        Me.Label_FileName7.Size = New System.Drawing.Size(92, 16)
        Me.Label_FileName7.TabIndex = 0
        Me.Label_FileName7.Text = "檔案命名格式："
        '
        'Label_FileTime7
        '
        Me.Label_FileTime7.AutoSize = True
        Me.Label_FileTime7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileTime7.Location = New System.Drawing.Point(3, 75)
        Me.Label_FileTime7.Name = "Label_FileTime7"
        Me.Label_FileTime7.Size = New System.Drawing.Size(107, 16)
        Me.Label_FileTime7.TabIndex = 0
        Me.Label_FileTime7.Text = "檔案時間長度(S)："
        '
        'Label_ComPort7
        '
        Me.Label_ComPort7.AutoSize = True
        Me.Label_ComPort7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_ComPort7.Location = New System.Drawing.Point(3, 40)
        Me.Label_ComPort7.Name = "Label_ComPort7"
        Me.Label_ComPort7.Size = New System.Drawing.Size(97, 16)
        Me.Label_ComPort7.TabIndex = 0
        Me.Label_ComPort7.Text = "ComPort 選擇："
        '
        'Label_Arduino7
        '
        Me.Label_Arduino7.AutoSize = True
        Me.Label_Arduino7.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino7.Location = New System.Drawing.Point(3, 5)
        Me.Label_Arduino7.Name = "Label_Arduino7"
        Me.Label_Arduino7.Size = New System.Drawing.Size(86, 21)
        Me.Label_Arduino7.TabIndex = 0
        Me.Label_Arduino7.Text = "Arduino 7"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel6.Controls.Add(Me.TextBox_Delete_Days_06)
        Me.Panel6.Controls.Add(Me.CheckBox_AutoDelete06)
        Me.Panel6.Controls.Add(Me.Button6)
        Me.Panel6.Controls.Add(Me.RichTextBox6)
        Me.Panel6.Controls.Add(Me.TextBox_vbcrlf6)
        Me.Panel6.Controls.Add(Me.TextBox_FileTime6)
        Me.Panel6.Controls.Add(Me.ComboBox_BaudRate6)
        Me.Panel6.Controls.Add(Me.ComboBox_TimeType6)
        Me.Panel6.Controls.Add(Me.ComboBox_TimeSerial6)
        Me.Panel6.Controls.Add(Me.ComboBox_FileName6)
        Me.Panel6.Controls.Add(Me.ComboBox_ComPort6)
        Me.Panel6.Controls.Add(Me.Label_BaudRate6)
        Me.Panel6.Controls.Add(Me.Label_vbcrlf6)
        Me.Panel6.Controls.Add(Me.Label_TimeType6)
        Me.Panel6.Controls.Add(Me.Label_TimeSerial6)
        Me.Panel6.Controls.Add(Me.Label_FileName6)
        Me.Panel6.Controls.Add(Me.Label_FileTime6)
        Me.Panel6.Controls.Add(Me.Label_ComPort6)
        Me.Panel6.Controls.Add(Me.Label_Arduino6)
        Me.Panel6.Location = New System.Drawing.Point(307, 567)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(300, 560)
        Me.Panel6.TabIndex = 1
        '
        'TextBox_Delete_Days_06
        '
        Me.TextBox_Delete_Days_06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Delete_Days_06.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Delete_Days_06.Location = New System.Drawing.Point(282, 3)
        Me.TextBox_Delete_Days_06.Name = "TextBox_Delete_Days_06"
        Me.TextBox_Delete_Days_06.Size = New System.Drawing.Size(15, 15)
        Me.TextBox_Delete_Days_06.TabIndex = 9
        Me.TextBox_Delete_Days_06.Text = "5"
        Me.TextBox_Delete_Days_06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_Delete_Days_06.Visible = False
        Me.TextBox_Delete_Days_06.WordWrap = False
        '
        'CheckBox_AutoDelete06
        '
        Me.CheckBox_AutoDelete06.AutoSize = True
        Me.CheckBox_AutoDelete06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AutoDelete06.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_AutoDelete06.Location = New System.Drawing.Point(268, 5)
        Me.CheckBox_AutoDelete06.Name = "CheckBox_AutoDelete06"
        Me.CheckBox_AutoDelete06.Size = New System.Drawing.Size(12, 11)
        Me.CheckBox_AutoDelete06.TabIndex = 4
        Me.CheckBox_AutoDelete06.UseVisualStyleBackColor = True
        Me.CheckBox_AutoDelete06.Visible = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Silver
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button6.Location = New System.Drawing.Point(5, 280)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(290, 40)
        Me.Button6.TabIndex = 5
        Me.Button6.Tag = "5"
        Me.Button6.Text = "開始"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'RichTextBox6
        '
        Me.RichTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox6.Location = New System.Drawing.Point(5, 326)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.Size = New System.Drawing.Size(290, 229)
        Me.RichTextBox6.TabIndex = 3
        Me.RichTextBox6.Text = ""
        '
        'TextBox_vbcrlf6
        '
        Me.TextBox_vbcrlf6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_vbcrlf6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_vbcrlf6.Location = New System.Drawing.Point(118, 181)
        Me.TextBox_vbcrlf6.Name = "TextBox_vbcrlf6"
        Me.TextBox_vbcrlf6.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_vbcrlf6.TabIndex = 2
        Me.TextBox_vbcrlf6.Text = "#"
        Me.TextBox_vbcrlf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FileTime6
        '
        Me.TextBox_FileTime6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_FileTime6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_FileTime6.Location = New System.Drawing.Point(118, 76)
        Me.TextBox_FileTime6.Name = "TextBox_FileTime6"
        Me.TextBox_FileTime6.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_FileTime6.TabIndex = 2
        Me.TextBox_FileTime6.Text = "60"
        Me.TextBox_FileTime6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox_BaudRate6
        '
        Me.ComboBox_BaudRate6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_BaudRate6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BaudRate6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_BaudRate6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_BaudRate6.FormattingEnabled = True
        Me.ComboBox_BaudRate6.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "57600", "74880", "115200", "230400", "460800", "921600", "1000000", "2000000"})
        Me.ComboBox_BaudRate6.Location = New System.Drawing.Point(118, 143)
        Me.ComboBox_BaudRate6.Name = "ComboBox_BaudRate6"
        Me.ComboBox_BaudRate6.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_BaudRate6.TabIndex = 1
        '
        'ComboBox_TimeType6
        '
        Me.ComboBox_TimeType6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeType6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeType6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeType6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeType6.FormattingEnabled = True
        Me.ComboBox_TimeType6.Items.AddRange(New Object() {"自動添加", "millis 轉換", "micros 轉換"})
        Me.ComboBox_TimeType6.Location = New System.Drawing.Point(118, 248)
        Me.ComboBox_TimeType6.Name = "ComboBox_TimeType6"
        Me.ComboBox_TimeType6.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeType6.TabIndex = 0
        '
        'ComboBox_TimeSerial6
        '
        Me.ComboBox_TimeSerial6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeSerial6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeSerial6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeSerial6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeSerial6.FormattingEnabled = True
        Me.ComboBox_TimeSerial6.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox_TimeSerial6.Location = New System.Drawing.Point(118, 213)
        Me.ComboBox_TimeSerial6.Name = "ComboBox_TimeSerial6"
        Me.ComboBox_TimeSerial6.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeSerial6.TabIndex = 5
        Me.ComboBox_TimeSerial6.Tag = "5"
        '
        'ComboBox_FileName6
        '
        Me.ComboBox_FileName6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_FileName6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FileName6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_FileName6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_FileName6.FormattingEnabled = True
        Me.ComboBox_FileName6.Items.AddRange(New Object() {"Time-Com", "Com-Time"})
        Me.ComboBox_FileName6.Location = New System.Drawing.Point(118, 108)
        Me.ComboBox_FileName6.Name = "ComboBox_FileName6"
        Me.ComboBox_FileName6.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_FileName6.TabIndex = 1
        '
        'ComboBox_ComPort6
        '
        Me.ComboBox_ComPort6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ComPort6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_ComPort6.FormattingEnabled = True
        Me.ComboBox_ComPort6.Location = New System.Drawing.Point(118, 38)
        Me.ComboBox_ComPort6.Name = "ComboBox_ComPort6"
        Me.ComboBox_ComPort6.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_ComPort6.TabIndex = 5
        Me.ComboBox_ComPort6.Tag = "5"
        '
        'Label_BaudRate6
        '
        Me.Label_BaudRate6.AutoSize = True
        Me.Label_BaudRate6.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_BaudRate6.Location = New System.Drawing.Point(4, 145)
        Me.Label_BaudRate6.Name = "Label_BaudRate6"
        Me.Label_BaudRate6.Size = New System.Drawing.Size(77, 16)
        Me.Label_BaudRate6.TabIndex = 0
        Me.Label_BaudRate6.Text = "鮑率(bit/s)："
        '
        'Label_vbcrlf6
        '
        Me.Label_vbcrlf6.AutoSize = True
        Me.Label_vbcrlf6.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_vbcrlf6.Location = New System.Drawing.Point(4, 180)
        Me.Label_vbcrlf6.Name = "Label_vbcrlf6"
        Me.Label_vbcrlf6.Size = New System.Drawing.Size(68, 16)
        Me.Label_vbcrlf6.TabIndex = 0
        Me.Label_vbcrlf6.Text = "換行字元："
        '
        'Label_TimeType6
        '
        Me.Label_TimeType6.AutoSize = True
        Me.Label_TimeType6.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeType6.Location = New System.Drawing.Point(4, 250)
        Me.Label_TimeType6.Name = "Label_TimeType6"
        Me.Label_TimeType6.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeType6.TabIndex = 0
        Me.Label_TimeType6.Text = "時間添加方式："
        '
        'Label_TimeSerial6
        '
        Me.Label_TimeSerial6.AutoSize = True
        Me.Label_TimeSerial6.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeSerial6.Location = New System.Drawing.Point(4, 215)
        Me.Label_TimeSerial6.Name = "Label_TimeSerial6"
        Me.Label_TimeSerial6.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeSerial6.TabIndex = 0
        Me.Label_TimeSerial6.Text = "加入時間序列："
        '
        'Label_FileName6
        '
        Me.Label_FileName6.AutoSize = True
        Me.Label_FileName6.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileName6.Location = New System.Drawing.Point(4, 110)
        Me.Label_FileName6.Name = "Label_FileName6"
        Me.Label_FileName6.Size = New System.Drawing.Size(92, 16)
        Me.Label_FileName6.TabIndex = 0
        Me.Label_FileName6.Text = "檔案命名格式："
        '
        'Label_FileTime6
        '
        Me.Label_FileTime6.AutoSize = True
        Me.Label_FileTime6.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileTime6.Location = New System.Drawing.Point(3, 75)
        Me.Label_FileTime6.Name = "Label_FileTime6"
        Me.Label_FileTime6.Size = New System.Drawing.Size(107, 16)
        Me.Label_FileTime6.TabIndex = 0
        Me.Label_FileTime6.Text = "檔案時間長度(S)："
        '
        'Label_ComPort6
        '
        Me.Label_ComPort6.AutoSize = True
        Me.Label_ComPort6.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_ComPort6.Location = New System.Drawing.Point(3, 40)
        Me.Label_ComPort6.Name = "Label_ComPort6"
        Me.Label_ComPort6.Size = New System.Drawing.Size(97, 16)
        Me.Label_ComPort6.TabIndex = 0
        Me.Label_ComPort6.Text = "ComPort 選擇："
        '
        'Label_Arduino6
        '
        Me.Label_Arduino6.AutoSize = True
        Me.Label_Arduino6.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino6.Location = New System.Drawing.Point(3, 5)
        Me.Label_Arduino6.Name = "Label_Arduino6"
        Me.Label_Arduino6.Size = New System.Drawing.Size(86, 21)
        Me.Label_Arduino6.TabIndex = 0
        Me.Label_Arduino6.Text = "Arduino 6"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel5.Controls.Add(Me.TextBox_Delete_Days_05)
        Me.Panel5.Controls.Add(Me.CheckBox_AutoDelete05)
        Me.Panel5.Controls.Add(Me.Button5)
        Me.Panel5.Controls.Add(Me.RichTextBox5)
        Me.Panel5.Controls.Add(Me.TextBox_vbcrlf5)
        Me.Panel5.Controls.Add(Me.TextBox_FileTime5)
        Me.Panel5.Controls.Add(Me.ComboBox_BaudRate5)
        Me.Panel5.Controls.Add(Me.ComboBox_TimeType5)
        Me.Panel5.Controls.Add(Me.ComboBox_TimeSerial5)
        Me.Panel5.Controls.Add(Me.ComboBox_FileName5)
        Me.Panel5.Controls.Add(Me.ComboBox_ComPort5)
        Me.Panel5.Controls.Add(Me.Label_BaudRate5)
        Me.Panel5.Controls.Add(Me.Label_vbcrlf5)
        Me.Panel5.Controls.Add(Me.Label_TimeType5)
        Me.Panel5.Controls.Add(Me.Label_TimeSerial5)
        Me.Panel5.Controls.Add(Me.Label_FileName5)
        Me.Panel5.Controls.Add(Me.Label_FileTime5)
        Me.Panel5.Controls.Add(Me.Label_ComPort5)
        Me.Panel5.Controls.Add(Me.Label_Arduino5)
        Me.Panel5.Location = New System.Drawing.Point(0, 567)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(300, 560)
        Me.Panel5.TabIndex = 1
        '
        'TextBox_Delete_Days_05
        '
        Me.TextBox_Delete_Days_05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Delete_Days_05.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Delete_Days_05.Location = New System.Drawing.Point(282, 3)
        Me.TextBox_Delete_Days_05.Name = "TextBox_Delete_Days_05"
        Me.TextBox_Delete_Days_05.Size = New System.Drawing.Size(15, 15)
        Me.TextBox_Delete_Days_05.TabIndex = 9
        Me.TextBox_Delete_Days_05.Text = "5"
        Me.TextBox_Delete_Days_05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_Delete_Days_05.Visible = False
        Me.TextBox_Delete_Days_05.WordWrap = False
        '
        'CheckBox_AutoDelete05
        '
        Me.CheckBox_AutoDelete05.AutoSize = True
        Me.CheckBox_AutoDelete05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AutoDelete05.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_AutoDelete05.Location = New System.Drawing.Point(268, 5)
        Me.CheckBox_AutoDelete05.Name = "CheckBox_AutoDelete05"
        Me.CheckBox_AutoDelete05.Size = New System.Drawing.Size(12, 11)
        Me.CheckBox_AutoDelete05.TabIndex = 4
        Me.CheckBox_AutoDelete05.UseVisualStyleBackColor = True
        Me.CheckBox_AutoDelete05.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Silver
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button5.Location = New System.Drawing.Point(5, 280)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(290, 40)
        Me.Button5.TabIndex = 4
        Me.Button5.Tag = "4"
        Me.Button5.Text = "開始"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'RichTextBox5
        '
        Me.RichTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox5.Location = New System.Drawing.Point(5, 326)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.Size = New System.Drawing.Size(290, 229)
        Me.RichTextBox5.TabIndex = 3
        Me.RichTextBox5.Text = ""
        '
        'TextBox_vbcrlf5
        '
        Me.TextBox_vbcrlf5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_vbcrlf5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_vbcrlf5.Location = New System.Drawing.Point(118, 181)
        Me.TextBox_vbcrlf5.Name = "TextBox_vbcrlf5"
        Me.TextBox_vbcrlf5.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_vbcrlf5.TabIndex = 2
        Me.TextBox_vbcrlf5.Text = "#"
        Me.TextBox_vbcrlf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FileTime5
        '
        Me.TextBox_FileTime5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_FileTime5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_FileTime5.Location = New System.Drawing.Point(118, 76)
        Me.TextBox_FileTime5.Name = "TextBox_FileTime5"
        Me.TextBox_FileTime5.Size = New System.Drawing.Size(175, 15)
        Me.TextBox_FileTime5.TabIndex = 2
        Me.TextBox_FileTime5.Text = "60"
        Me.TextBox_FileTime5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox_BaudRate5
        '
        Me.ComboBox_BaudRate5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_BaudRate5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BaudRate5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_BaudRate5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_BaudRate5.FormattingEnabled = True
        Me.ComboBox_BaudRate5.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "57600", "74880", "115200", "230400", "460800", "921600", "1000000", "2000000"})
        Me.ComboBox_BaudRate5.Location = New System.Drawing.Point(118, 143)
        Me.ComboBox_BaudRate5.Name = "ComboBox_BaudRate5"
        Me.ComboBox_BaudRate5.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_BaudRate5.TabIndex = 1
        '
        'ComboBox_TimeType5
        '
        Me.ComboBox_TimeType5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeType5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeType5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeType5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeType5.FormattingEnabled = True
        Me.ComboBox_TimeType5.Items.AddRange(New Object() {"自動添加", "millis 轉換", "micros 轉換"})
        Me.ComboBox_TimeType5.Location = New System.Drawing.Point(118, 248)
        Me.ComboBox_TimeType5.Name = "ComboBox_TimeType5"
        Me.ComboBox_TimeType5.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeType5.TabIndex = 0
        '
        'ComboBox_TimeSerial5
        '
        Me.ComboBox_TimeSerial5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_TimeSerial5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeSerial5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_TimeSerial5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_TimeSerial5.FormattingEnabled = True
        Me.ComboBox_TimeSerial5.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox_TimeSerial5.Location = New System.Drawing.Point(118, 213)
        Me.ComboBox_TimeSerial5.Name = "ComboBox_TimeSerial5"
        Me.ComboBox_TimeSerial5.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_TimeSerial5.TabIndex = 4
        Me.ComboBox_TimeSerial5.Tag = "4"
        '
        'ComboBox_FileName5
        '
        Me.ComboBox_FileName5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_FileName5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FileName5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_FileName5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_FileName5.FormattingEnabled = True
        Me.ComboBox_FileName5.Items.AddRange(New Object() {"Time-Com", "Com-Time"})
        Me.ComboBox_FileName5.Location = New System.Drawing.Point(118, 108)
        Me.ComboBox_FileName5.Name = "ComboBox_FileName5"
        Me.ComboBox_FileName5.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_FileName5.TabIndex = 1
        '
        'ComboBox_ComPort5
        '
        Me.ComboBox_ComPort5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ComPort5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox_ComPort5.FormattingEnabled = True
        Me.ComboBox_ComPort5.Location = New System.Drawing.Point(118, 38)
        Me.ComboBox_ComPort5.Name = "ComboBox_ComPort5"
        Me.ComboBox_ComPort5.Size = New System.Drawing.Size(175, 23)
        Me.ComboBox_ComPort5.TabIndex = 4
        Me.ComboBox_ComPort5.Tag = "4"
        '
        'Label_BaudRate5
        '
        Me.Label_BaudRate5.AutoSize = True
        Me.Label_BaudRate5.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_BaudRate5.Location = New System.Drawing.Point(4, 145)
        Me.Label_BaudRate5.Name = "Label_BaudRate5"
        Me.Label_BaudRate5.Size = New System.Drawing.Size(77, 16)
        Me.Label_BaudRate5.TabIndex = 0
        Me.Label_BaudRate5.Text = "鮑率(bit/s)："
        '
        'Label_vbcrlf5
        '
        Me.Label_vbcrlf5.AutoSize = True
        Me.Label_vbcrlf5.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_vbcrlf5.Location = New System.Drawing.Point(4, 180)
        Me.Label_vbcrlf5.Name = "Label_vbcrlf5"
        Me.Label_vbcrlf5.Size = New System.Drawing.Size(68, 16)
        Me.Label_vbcrlf5.TabIndex = 0
        Me.Label_vbcrlf5.Text = "換行字元："
        '
        'Label_TimeType5
        '
        Me.Label_TimeType5.AutoSize = True
        Me.Label_TimeType5.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeType5.Location = New System.Drawing.Point(4, 250)
        Me.Label_TimeType5.Name = "Label_TimeType5"
        Me.Label_TimeType5.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeType5.TabIndex = 0
        Me.Label_TimeType5.Text = "時間添加方式："
        '
        'Label_TimeSerial5
        '
        Me.Label_TimeSerial5.AutoSize = True
        Me.Label_TimeSerial5.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_TimeSerial5.Location = New System.Drawing.Point(4, 215)
        Me.Label_TimeSerial5.Name = "Label_TimeSerial5"
        Me.Label_TimeSerial5.Size = New System.Drawing.Size(92, 16)
        Me.Label_TimeSerial5.TabIndex = 0
        Me.Label_TimeSerial5.Text = "加入時間序列："
        '
        'Label_FileName5
        '
        Me.Label_FileName5.AutoSize = True
        Me.Label_FileName5.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileName5.Location = New System.Drawing.Point(4, 110)
        Me.Label_FileName5.Name = "Label_FileName5"
        Me.Label_FileName5.Size = New System.Drawing.Size(92, 16)
        Me.Label_FileName5.TabIndex = 0
        Me.Label_FileName5.Text = "檔案命名格式："
        '
        'Label_FileTime5
        '
        Me.Label_FileTime5.AutoSize = True
        Me.Label_FileTime5.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_FileTime5.Location = New System.Drawing.Point(3, 75)
        Me.Label_FileTime5.Name = "Label_FileTime5"
        Me.Label_FileTime5.Size = New System.Drawing.Size(107, 16)
        Me.Label_FileTime5.TabIndex = 0
        Me.Label_FileTime5.Text = "檔案時間長度(S)："
        '
        'Label_ComPort5
        '
        Me.Label_ComPort5.AutoSize = True
        Me.Label_ComPort5.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_ComPort5.Location = New System.Drawing.Point(3, 40)
        Me.Label_ComPort5.Name = "Label_ComPort5"
        Me.Label_ComPort5.Size = New System.Drawing.Size(97, 16)
        Me.Label_ComPort5.TabIndex = 0
        Me.Label_ComPort5.Text = "ComPort 選擇："
        '
        'Label_Arduino5
        '
        Me.Label_Arduino5.AutoSize = True
        Me.Label_Arduino5.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Arduino5.Location = New System.Drawing.Point(3, 5)
        Me.Label_Arduino5.Name = "Label_Arduino5"
        Me.Label_Arduino5.Size = New System.Drawing.Size(86, 21)
        Me.Label_Arduino5.TabIndex = 0
        Me.Label_Arduino5.Text = "Arduino 5"
        '
        'Label_Design_Date
        '
        Me.Label_Design_Date.AutoSize = True
        Me.Label_Design_Date.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Design_Date.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label_Design_Date.Location = New System.Drawing.Point(916, 654)
        Me.Label_Design_Date.Name = "Label_Design_Date"
        Me.Label_Design_Date.Size = New System.Drawing.Size(160, 15)
        Me.Label_Design_Date.TabIndex = 5
        Me.Label_Design_Date.Text = "Last Update Time：2020-9-16"
        '
        'Button_Display_RunMode
        '
        Me.Button_Display_RunMode.BackColor = System.Drawing.Color.Silver
        Me.Button_Display_RunMode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Display_RunMode.FlatAppearance.BorderSize = 0
        Me.Button_Display_RunMode.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button_Display_RunMode.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button_Display_RunMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Display_RunMode.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button_Display_RunMode.Location = New System.Drawing.Point(118, 584)
        Me.Button_Display_RunMode.Name = "Button_Display_RunMode"
        Me.Button_Display_RunMode.Size = New System.Drawing.Size(100, 35)
        Me.Button_Display_RunMode.TabIndex = 2
        Me.Button_Display_RunMode.Text = "顯示接收模式"
        Me.Button_Display_RunMode.UseVisualStyleBackColor = False
        '
        'RichTextBox_Buffer_05
        '
        Me.RichTextBox_Buffer_05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_Buffer_05.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox_Buffer_05.Location = New System.Drawing.Point(196, 769)
        Me.RichTextBox_Buffer_05.Name = "RichTextBox_Buffer_05"
        Me.RichTextBox_Buffer_05.Size = New System.Drawing.Size(40, 40)
        Me.RichTextBox_Buffer_05.TabIndex = 3
        Me.RichTextBox_Buffer_05.Text = ""
        '
        'RichTextBox_Buffer_06
        '
        Me.RichTextBox_Buffer_06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_Buffer_06.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox_Buffer_06.Location = New System.Drawing.Point(242, 769)
        Me.RichTextBox_Buffer_06.Name = "RichTextBox_Buffer_06"
        Me.RichTextBox_Buffer_06.Size = New System.Drawing.Size(40, 40)
        Me.RichTextBox_Buffer_06.TabIndex = 3
        Me.RichTextBox_Buffer_06.Text = ""
        '
        'RichTextBox_Buffer_07
        '
        Me.RichTextBox_Buffer_07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_Buffer_07.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox_Buffer_07.Location = New System.Drawing.Point(288, 769)
        Me.RichTextBox_Buffer_07.Name = "RichTextBox_Buffer_07"
        Me.RichTextBox_Buffer_07.Size = New System.Drawing.Size(40, 40)
        Me.RichTextBox_Buffer_07.TabIndex = 3
        Me.RichTextBox_Buffer_07.Text = ""
        '
        'RichTextBox_Buffer_08
        '
        Me.RichTextBox_Buffer_08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_Buffer_08.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RichTextBox_Buffer_08.Location = New System.Drawing.Point(334, 769)
        Me.RichTextBox_Buffer_08.Name = "RichTextBox_Buffer_08"
        Me.RichTextBox_Buffer_08.Size = New System.Drawing.Size(40, 40)
        Me.RichTextBox_Buffer_08.TabIndex = 3
        Me.RichTextBox_Buffer_08.Text = ""
        '
        'BW_ReciveData5
        '
        Me.BW_ReciveData5.WorkerReportsProgress = True
        Me.BW_ReciveData5.WorkerSupportsCancellation = True
        '
        'BW_ReciveData6
        '
        Me.BW_ReciveData6.WorkerReportsProgress = True
        Me.BW_ReciveData6.WorkerSupportsCancellation = True
        '
        'BW_ReciveData7
        '
        Me.BW_ReciveData7.WorkerReportsProgress = True
        Me.BW_ReciveData7.WorkerSupportsCancellation = True
        '
        'BW_ReciveData8
        '
        Me.BW_ReciveData8.WorkerReportsProgress = True
        Me.BW_ReciveData8.WorkerSupportsCancellation = True
        '
        'Timer_AutoDelete
        '
        Me.Timer_AutoDelete.Enabled = True
        Me.Timer_AutoDelete.Interval = 1800000
        '
        'BW_Auto_Delete
        '
        Me.BW_Auto_Delete.WorkerReportsProgress = True
        Me.BW_Auto_Delete.WorkerSupportsCancellation = True
        '
        'CheckBox_Display_Mode
        '
        Me.CheckBox_Display_Mode.AutoSize = True
        Me.CheckBox_Display_Mode.Checked = True
        Me.CheckBox_Display_Mode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Display_Mode.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_Display_Mode.Location = New System.Drawing.Point(15, 631)
        Me.CheckBox_Display_Mode.Name = "CheckBox_Display_Mode"
        Me.CheckBox_Display_Mode.Size = New System.Drawing.Size(136, 19)
        Me.CheckBox_Display_Mode.TabIndex = 6
        Me.CheckBox_Display_Mode.Text = "只顯示最新接收的資料"
        Me.CheckBox_Display_Mode.UseVisualStyleBackColor = True
        '
        'TextBox_SavePath
        '
        Me.TextBox_SavePath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_SavePath.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_SavePath.Location = New System.Drawing.Point(654, 603)
        Me.TextBox_SavePath.Name = "TextBox_SavePath"
        Me.TextBox_SavePath.Size = New System.Drawing.Size(300, 16)
        Me.TextBox_SavePath.TabIndex = 3
        Me.TextBox_SavePath.Text = "N/A"
        '
        'Label_savepath
        '
        Me.Label_savepath.AutoSize = True
        Me.Label_savepath.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_savepath.Location = New System.Drawing.Point(585, 603)
        Me.Label_savepath.Name = "Label_savepath"
        Me.Label_savepath.Size = New System.Drawing.Size(68, 16)
        Me.Label_savepath.TabIndex = 4
        Me.Label_savepath.Text = "另存路徑："
        '
        'Button_Auto_Receive
        '
        Me.Button_Auto_Receive.BackColor = System.Drawing.Color.Silver
        Me.Button_Auto_Receive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Auto_Receive.FlatAppearance.BorderSize = 0
        Me.Button_Auto_Receive.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button_Auto_Receive.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button_Auto_Receive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Auto_Receive.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button_Auto_Receive.Location = New System.Drawing.Point(437, 584)
        Me.Button_Auto_Receive.Name = "Button_Auto_Receive"
        Me.Button_Auto_Receive.Size = New System.Drawing.Size(140, 35)
        Me.Button_Auto_Receive.TabIndex = 2
        Me.Button_Auto_Receive.Text = "依條件自動 On / Off"
        Me.Button_Auto_Receive.UseVisualStyleBackColor = False
        '
        'CheckBox_Auto_Restart
        '
        Me.CheckBox_Auto_Restart.AutoSize = True
        Me.CheckBox_Auto_Restart.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox_Auto_Restart.Location = New System.Drawing.Point(1105, 631)
        Me.CheckBox_Auto_Restart.Name = "CheckBox_Auto_Restart"
        Me.CheckBox_Auto_Restart.Size = New System.Drawing.Size(147, 19)
        Me.CheckBox_Auto_Restart.TabIndex = 9
        Me.CheckBox_Auto_Restart.Text = "自動恢復至關閉前的狀態"
        Me.CheckBox_Auto_Restart.UseVisualStyleBackColor = True
        '
        'Timer_AutoRunSave
        '
        Me.Timer_AutoRunSave.Enabled = True
        Me.Timer_AutoRunSave.Interval = 10000
        '
        'Timer_AutoRun_Delay
        '
        Me.Timer_AutoRun_Delay.Interval = 1000
        '
        'TextBox_Send_1
        '
        Me.TextBox_Send_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Send_1.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Send_1.Location = New System.Drawing.Point(5, 536)
        Me.TextBox_Send_1.Name = "TextBox_Send_1"
        Me.TextBox_Send_1.Size = New System.Drawing.Size(225, 18)
        Me.TextBox_Send_1.TabIndex = 2
        '
        'Button_Send_1
        '
        Me.Button_Send_1.BackColor = System.Drawing.Color.Silver
        Me.Button_Send_1.FlatAppearance.BorderSize = 0
        Me.Button_Send_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.Button_Send_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button_Send_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Send_1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button_Send_1.Location = New System.Drawing.Point(235, 534)
        Me.Button_Send_1.Name = "Button_Send_1"
        Me.Button_Send_1.Size = New System.Drawing.Size(60, 21)
        Me.Button_Send_1.TabIndex = 10
        Me.Button_Send_1.Text = "Send"
        Me.Button_Send_1.UseVisualStyleBackColor = False
        '
        'MainPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 681)
        Me.Controls.Add(Me.CheckBox_Auto_Restart)
        Me.Controls.Add(Me.Panel_Play)
        Me.Controls.Add(Me.RichTextBox_Buffer_08)
        Me.Controls.Add(Me.RichTextBox_Buffer_07)
        Me.Controls.Add(Me.RichTextBox_Buffer_06)
        Me.Controls.Add(Me.RichTextBox_Buffer_05)
        Me.Controls.Add(Me.RichTextBox_Buffer_04)
        Me.Controls.Add(Me.RichTextBox_Buffer_03)
        Me.Controls.Add(Me.RichTextBox_Buffer_02)
        Me.Controls.Add(Me.RichTextBox_Buffer_01)
        Me.Controls.Add(Me.CheckBox_Display_Mode)
        Me.Controls.Add(Me.CheckBox_ReleaseError)
        Me.Controls.Add(Me.Label_Describe2)
        Me.Controls.Add(Me.Label_Describe1)
        Me.Controls.Add(Me.Label_Design_Date)
        Me.Controls.Add(Me.Label_Design)
        Me.Controls.Add(Me.ComboBox_FileType)
        Me.Controls.Add(Me.Label_savepath)
        Me.Controls.Add(Me.TextBox_SavePath)
        Me.Controls.Add(Me.Label_bufferpath)
        Me.Controls.Add(Me.TextBox_BufferPath)
        Me.Controls.Add(Me.Button_Auto_Receive)
        Me.Controls.Add(Me.Button_OtherSetting)
        Me.Controls.Add(Me.Button_SavePathSetting)
        Me.Controls.Add(Me.Button_Display_RunMode)
        Me.Controls.Add(Me.Button_RunModeSetting)
        Me.Controls.Add(Me.Button_ComPortSearch)
        Me.Controls.Add(Me.Label_FileType)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1280, 720)
        Me.MinimumSize = New System.Drawing.Size(1280, 720)
        Me.Name = "MainPage"
        Me.Text = "Arduino Receive Tool"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel_Play.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
