' Loads the eight-channel receiver settings from a comma-separated text file into shared arrays
' and the per-channel form controls. When no file exists, or the existing one cannot be parsed, it
' writes a default file and applies the same values. It then restarts channels when the saved
' auto-run file asks for it. add_list must run first, because it fills the control, port and
' worker lists, and every other method here uses their positions 0 to 7 as the channel index. A
' start goes from Button_Click or Load_Run_Status to Check_Start_Status, which validates the row,
' then to On_Off_Connection, which locks the row, copies it into the shared settings through
' confirm_setting, calls ConnectionArduino and starts that channel's BackgroundWorker; a later
' click cancels the worker instead.
Imports System.IO.Ports
Imports System.IO
Partial Public Class MainPage
    Inherits System.Windows.Forms.Form
    'Sub/Set 相關設定
    '儲存設定檔
    Sub New_Load_Setting()
        ' When the file is missing, the Else branch builds the default text, writes it and applies
        ' the same values through Original_Setting, so a readable file exists afterwards.
        If My.Computer.FileSystem.FileExists(SettingPath) Then
            ' Any failure inside the Try jumps to the Catch, such as a file with fewer than 25
            ' lines, a line with fewer than eight fields or a number Int cannot convert. Fields
            ' assigned before the failure keep their file values until the defaults overwrite them
            ' or the form closes.
            Try
                Dim setting_data As String = My.Computer.FileSystem.ReadAllText(SettingPath)
                ' Each line is trimmed before it is split below, so line-break characters and
                ' spaces left around a line do not end up in its first or last field.
                Dim setting_Line() As String = setting_data.Split(vbCrLf)
                Dim path_cont() As String = setting_Line(0).Trim.Split(",")
                '--路徑部分----------------------------------------------
                TextBox_BufferPath.Text = path_cont(0)
                File_Save_Path = path_cont(0)

                TextBox_SavePath.Text = path_cont(1)
                File_Move_Path = path_cont(1)

                '----------------------------------------
                Dim max_lines() As String = setting_Line(17).Trim.Split(",")
                Dim names() As String = setting_Line(18).Trim.Split(",")
                ' Column names are separated by $ rather than commas, so one channel's entry may
                ' itself contain commas; the defaults store -- for each channel.
                Dim columns_name_list() As String = setting_Line(19).Trim.Split("$")
                Dim columns_list() As String = setting_Line(20).Trim.Split(",")

                Dim auto_condition() As String = setting_Line(22).Trim.Split(",")
                Dim auto_re_list As String() = setting_Line(23).Trim().Split(",")
                For i = 0 To 7
                    ' Fields in order are file length in seconds, file name type, timestamp flag
                    ' (only 1 means on), line terminator, baud rate and time conversion type; for
                    ' example, 60,Arduino 1_Time,0,#,115200,0 gives 60 seconds, no timestamp, #
                    ' and 115200 baud.
                    Dim setting_cont() As String = setting_Line(i + 1).Trim.Split(",")
                    Run_Mode(i) = setting_Line(i + 9).Trim
                    ' Transfer_RunMode writes the mode list into this channel's RichText box right
                    ' away, so the box shows the stored mode before any receiving starts.
                    Transfer_RunMode(Run_Mode(i), i)
                    '--設定部分----------------------------------------------
                    '檔案時長(s)
                    File_Time_Long(i) = Int(setting_cont(0))
                    '檔案命名型態
                    File_Name_Type(i) = setting_cont(1)
                    '是否添加時間序
                    If setting_cont(2) = "1" Then
                        Transfer_Time_Seq(i) = True
                    Else
                        Transfer_Time_Seq(i) = False
                    End If
                    '換行符
                    Crlf_Char(i) = setting_cont(3)
                    '鮑率
                    Baud_Rate(i) = Int(setting_cont(4))
                    '時間轉換
                    Time_Seq_Type(i) = Int(setting_cont(5))
                    ''將內容載入輸入欄位中
                    FileTimeBox(i).Text = File_Time_Long(i)
                    ' The controls are filled from the arrays, so the values the user sees are the
                    ' ones confirm_setting reads back when the channel starts.
                    TextVbcrlfBox(i).Text = Crlf_Char(i)
                    BaudRateBox(i).Text = Baud_Rate(i)
                    '依照 transfer boolean 轉換顯示
                    If Transfer_Time_Seq(i) = True Then
                        TimeBox(i).Text = "Yes"
                    Else
                        TimeBox(i).Text = "No"
                    End If
                    '依照 time_seq_type  顯示
                    If Time_Seq_Type(i) = 0 Then
                        TimeType(i).Text = "自動添加"
                    ElseIf Time_Seq_Type(i) = 1 Then
                        TimeType(i).Text = "millis 轉換"
                    ElseIf Time_Seq_Type(i) = 2 Then
                        TimeType(i).Text = "micros 轉換"
                    End If

                    '--初始化設定檔參數讀取------------------------------------
                    RichText_Max_Lines(i) = Int(max_lines(i))
                    Project_Name(i) = names(i)
                    Columns_name(i) = columns_name_list(i)
                    Columns_Quantity(i) = Int(columns_list(i))

                    '--將內容載入輸入欄位中-------------------------------------
                    ArduinoNameBox(i).Text = Project_Name(i)
                    ' The two file-name choices are rebuilt from the channel name, so Arduino 1
                    ' offers Arduino 1_Time and Time_Arduino 1; the saved type is then set as text
                    ' even if it matches neither choice.
                    NameBox(i).Items.Clear()
                    NameBox(i).Items.Add(Project_Name(i) & "_Time")
                    NameBox(i).Items.Add("Time_" & Project_Name(i))
                    NameBox(i).Text = File_Name_Type(i)
                Next
                '-------------------------------------------
                Auto_Receive_Condition_index = Int(auto_condition(0))
                Condition_Direction = Int(auto_condition(1))
                Condition_Value = Int(auto_condition(2))
                By_Average = auto_condition(3)

                ' Each auto-receive flag is taken from the text True or False, one per channel in
                ' channel order.
                For i = 0 To 7
                    Auto_Receive_Project(i) = auto_re_list(i)
                Next
                Auto_Receive_Path = setting_Line(24).Trim()
            Catch ex As Exception
                ' OK rebuilds the file with defaults and loads them; Cancel closes this form.
                If MsgBox("因設定的紀錄檔版本過舊，若要繼續使用必須將設定還原為預設狀態。" & vbCrLf &
                          "按下『確定』後，系統會自動還原為預設值！", MsgBoxStyle.OkCancel, "版本更新提醒！") = MsgBoxResult.Ok Then
                    ' Missing setting folders are created before the file is written; folders that
                    ' already exist are left as they are.
                    If My.Computer.FileSystem.DirectoryExists(SettingDir1) = False Then
                        My.Computer.FileSystem.CreateDirectory(SettingDir1)
                    End If
                    If My.Computer.FileSystem.DirectoryExists(SettingDir2) = False Then
                        My.Computer.FileSystem.CreateDirectory(SettingDir2)
                    End If
                    ' The file has 25 lines, indexes 0 to 24: paths, eight channel lines (seconds,
                    ' name type, timestamp flag, terminator, baud, time type), eight run modes,
                    ' display line limits, names, $-separated column names, column counts, a blank line,
                    ' the auto-receive condition, eight auto-receive flags and the auto-receive
                    ' path. It must match the indexes read above, the copy written when no file
                    ' exists, and Original_Setting.
                    Dim default_setting As String =
                        "C:\ArduinoReceive,N/A" & vbCrLf &
                        "60,Arduino 1_Time,0,#,115200,0" & vbCrLf &
                        "60,Arduino 2_Time,0,#,115200,0" & vbCrLf &
                        "60,Arduino 3_Time,0,#,115200,0" & vbCrLf &
                        "60,Arduino 4_Time,0,#,115200,0"
                    default_setting &= vbCrLf &
                        "60,Arduino 5_Time,0,#,115200,0" & vbCrLf &
                        "60,Arduino 6_Time,0,#,115200,0" & vbCrLf &
                        "60,Arduino 7_Time,0,#,115200,0" & vbCrLf &
                        "60,Arduino 8_Time,0,#,115200,0"
                    default_setting &= vbCrLf &
                        "%,1,0" & vbCrLf &
                        "%,1,0" & vbCrLf &
                        "%,1,0" & vbCrLf &
                        "%,1,0" & vbCrLf &
                        "%,1,0" & vbCrLf &
                        "%,1,0" & vbCrLf &
                        "%,1,0" & vbCrLf &
                        "%,1,0"
                    default_setting &= vbCrLf &
                        "300,300,300,300,300,300,300,300"
                    default_setting &= vbCrLf &
                        "Arduino 1,Arduino 2,Arduino 3,Arduino 4,Arduino 5,Arduino 6,Arduino 7,Arduino 8"
                    default_setting &= vbCrLf &
                        "--$--$--$--$--$--$--$--" & vbCrLf &
                        "0,0,0,0,0,0,0,0"
                    default_setting &= vbCrLf &
                        vbCrLf &
                        "99,1,0,False"
                    default_setting &= vbCrLf &
                        "False,False,False,False,False,False,False,False"
                    default_setting &= vbCrLf &
                        "N/A"

                    ' File.Create replaces any file already at SettingPath, so the unreadable
                    ' settings are lost here. GetBytes returns the UTF-8 bytes without a byte
                    ' order mark, even though the encoder is built with one enabled.
                    Dim fs As FileStream = File.Create(SettingPath)
                    Dim info As Byte() = New System.Text.UTF8Encoding(True).GetBytes(default_setting)
                    fs.Write(info, 0, info.Length)
                    fs.Close()
                    ' Original_Setting sets the same values as the text just written, both in
                    ' memory and in the controls, so the file and the form agree without reading
                    ' the file back.
                    Original_Setting()
                Else
                    Me.Close()
                End If
            End Try
        Else
            ' This branch repeats the Catch's recovery without asking, since there is no existing
            ' file to replace.
            If My.Computer.FileSystem.DirectoryExists(SettingDir1) = False Then
                My.Computer.FileSystem.CreateDirectory(SettingDir1)
            End If
            If My.Computer.FileSystem.DirectoryExists(SettingDir2) = False Then
                My.Computer.FileSystem.CreateDirectory(SettingDir2)
            End If
            ' The text is the same, line for line, as the default built in the Catch above.
            Dim default_setting As String =
                        "C:\ArduinoReceive,N/A" & vbCrLf &
                        "60,Arduino 1_Time,0,#,115200,0" & vbCrLf &
                        "60,Arduino 2_Time,0,#,115200,0" & vbCrLf &
                        "60,Arduino 3_Time,0,#,115200,0" & vbCrLf &
                        "60,Arduino 4_Time,0,#,115200,0"
            default_setting &= vbCrLf &
                "60,Arduino 5_Time,0,#,115200,0" & vbCrLf &
                "60,Arduino 6_Time,0,#,115200,0" & vbCrLf &
                "60,Arduino 7_Time,0,#,115200,0" & vbCrLf &
                "60,Arduino 8_Time,0,#,115200,0"
            default_setting &= vbCrLf &
                "%,1,0" & vbCrLf &
                "%,1,0" & vbCrLf &
                "%,1,0" & vbCrLf &
                "%,1,0" & vbCrLf &
                "%,1,0" & vbCrLf &
                "%,1,0" & vbCrLf &
                "%,1,0" & vbCrLf &
                "%,1,0"
            default_setting &= vbCrLf &
                "300,300,300,300,300,300,300,300"
            default_setting &= vbCrLf &
                "Arduino 1,Arduino 2,Arduino 3,Arduino 4,Arduino 5,Arduino 6,Arduino 7,Arduino 8"
            default_setting &= vbCrLf &
                "--$--$--$--$--$--$--$--" & vbCrLf &
                "0,0,0,0,0,0,0,0"
            default_setting &= vbCrLf &
                        vbCrLf &
                        "99,1,0,False"
            default_setting &= vbCrLf &
                "False,False,False,False,False,False,False,False"
            default_setting &= vbCrLf &
                "N/A"

            Dim fs As FileStream = File.Create(SettingPath)
            Dim info As Byte() = New System.Text.UTF8Encoding(True).GetBytes(default_setting)
            fs.Write(info, 0, info.Length)
            fs.Close()
            Original_Setting()
        End If
    End Sub
    '初始化設定參數
    Sub Original_Setting()
        '--路徑部分----------------------------------------------
        TextBox_BufferPath.Text = "C:\ArduinoReceive"
        ' Resets the paths, every channel row and the auto-receive condition to the values in the
        ' default file, without touching the file itself.
        File_Save_Path = "C:\ArduinoReceive"

        TextBox_SavePath.Text = "N/A"
        File_Move_Path = "N/A"

        Auto_Receive_Path = "N/A"

        '--設定部分----------------------------------------------
        For i = 0 To 7
            '檔案時長(s)
            File_Time_Long(i) = 60
            '是否添加時間序
            Transfer_Time_Seq(i) = False
            '換行符
            Crlf_Char(i) = "#"
            '鮑率
            Baud_Rate(i) = 115200
            '時間轉換
            Time_Seq_Type(i) = 0
            '將內容載入輸入欄位中
            FileTimeBox(i).Text = File_Time_Long(i)
            TextVbcrlfBox(i).Text = Crlf_Char(i)
            BaudRateBox(i).Text = Baud_Rate(i)
            '依照 transfer boolean 轉換顯示
            If Transfer_Time_Seq(i) = True Then
                TimeBox(i).Text = "Yes"
            Else
                TimeBox(i).Text = "No"
            End If
            '依照 time_seq_type  顯示
            If Time_Seq_Type(i) = 0 Then
                TimeType(i).Text = "自動添加"
            ElseIf Time_Seq_Type(i) = 1 Then
                TimeType(i).Text = "millis 轉換"
            ElseIf Time_Seq_Type(i) = 2 Then
                TimeType(i).Text = "micros 轉換"
            End If

            ' The run mode %,1,0 shows only continuous receiving, so the next line shows
            ' RunModeType(0), the same text Transfer_RunMode would produce for it.
            Run_Mode(i) = "%,1,0"
            RichText(i).Text = "接收模式：" & vbCrLf & RunModeType(0)

            '--初始化設定檔參數讀取------------------------------------
            RichText_Max_Lines(i) = 300
            ' Channel names are numbered from 1, so index 0 becomes Arduino 1 and index 7 becomes
            ' Arduino 8.
            Project_Name(i) = "Arduino " & i + 1
            Columns_name(i) = "--"
            Columns_Quantity(i) = 0

            '--將內容載入輸入欄位中-------------------------------------
            ArduinoNameBox(i).Text = Project_Name(i)
            NameBox(i).Items.Clear()
            NameBox(i).Items.Add(Project_Name(i) & "_Time")
            NameBox(i).Items.Add("Time_" & Project_Name(i))
            ' The file name type becomes the first of the two choices: the channel name followed
            ' by _Time.
            File_Name_Type(i) = Project_Name(i) & "_Time"
            NameBox(i).Text = Project_Name(i) & "_Time"
            NameBox(i).Text = File_Name_Type(i)

            ' Every channel starts with auto-receive off, matching the line of eight False values
            ' in the default file.
            Auto_Receive_Project(i) = False
        Next
        '--自動接收設定-------------------------------------------
        Auto_Receive_Condition_index = 99
        Condition_Direction = 1
        By_Average = False
        Condition_Value = 0
    End Sub
    '讀取每個接收的開關狀態設定
    Sub Load_Run_Status()
        '讀取自動啟動檔案
        If My.Computer.FileSystem.FileExists(AutoRunPath) Then
            ' The auto-run file is read only if it exists; otherwise nothing here changes and no
            ' channel starts.
            Dim auto_run_string As String = My.Computer.FileSystem.ReadAllText(AutoRunPath)
            ' The lines expected are: 0 the auto-restart flag, 1 eight port names, 2 eight
            ' True/False flags, and 3 eight start codes, all in channel order.
            Dim run_code_list As String() = auto_run_string.Split(vbCrLf)
            'Start list and App
            CheckBox_Auto_Restart.Checked = CBool(run_code_list(0).Trim())
            Dim port_numb As String() = run_code_list(1).Trim().Split(",")
            Dim port_boolean As String() = run_code_list(2).Trim.Split(",")
            Dim start_status As String() = run_code_list(3).Trim.Split(",")
            ' Ports are restored and channels restarted only when auto-restart is checked.
            If CheckBox_Auto_Restart.Checked Then
                Dim com_in_group As Boolean
                For i = 0 To 7
                    com_in_group = False
                    ' A saved port name is kept only if it appears among the 16 entries of
                    ' ComPortName; setting j to 15 ends the search after the first match.
                    For j = 0 To 15
                        If ComPortName(j) = port_numb(i) Then
                            com_in_group = True
                            j = 15
                        End If
                    Next
                    If com_in_group Then
                        ComPortBox(i).Text = port_numb(i)
                    Else
                        ' A port that is no longer listed is shown as ---, which later stops that
                        ' channel from starting.
                        ComPortBox(i).Text = "---"
                    End If
                Next
                For i = 0 To 7
                    ' Start code 1 with a True flag restarts the channel through the same checks
                    ' as a button click. And evaluates both sides, so every start code must be
                    ' numeric.
                    If CDbl(start_status(i)) = 1 And
                        port_boolean(i) = "True" Then
                        If ComPortBox(i).Text <> "---" Then
                            Check_Start_Status(i)
                        End If
                    End If
                Next
                For i = 0 To 7
                    ' Start code 2 with a True flag enables the auto-receive button and opens the
                    ' Auto_Receive form; setting i to 7 ends the loop after the first such
                    ' channel.
                    If CDbl(start_status(i)) = 2 And
                        port_boolean(i) = "True" Then
                        is_load_auto_run = True
                        Button_Auto_Receive.Enabled = True
                        Auto_Receive.Show()
                        i = 7
                    End If
                Next
            End If
        End If
        '----------------------------------------------------------------
    End Sub
    '加入物件進入函數中
    Sub add_list()
        ' Indexes 0 to 6 hold the display text of run modes 1 to 7; Original_Setting shows
        ' RunModeType(0) for the default mode.
        RunModeType(0) = "1.持續接收"              'Mode 1
        RunModeType(1) = "2.停止 (關閉ComPort連線)"  'Mode 2
        RunModeType(2) = "3.全部無限循環"           'Mode 3
        RunModeType(3) = "4.換新檔案儲存"           'Mode 4
        RunModeType(4) = "5.有限接收："             'Mode 5
        RunModeType(5) = "6.等待時間："             'Mode 6
        RunModeType(6) = "7.全部有限循環："          'Mode 7

        ' Every list is filled in channel order 1 to 8, so list position 0 is channel 1. The load,
        ' start and lock methods all index these lists by that position.
        BaudRateBox.Add(ComboBox_BaudRate1)            '新增鮑率設定列的物件
        BaudRateBox.Add(ComboBox_BaudRate2)
        BaudRateBox.Add(ComboBox_BaudRate3)
        BaudRateBox.Add(ComboBox_BaudRate4)
        BaudRateBox.Add(ComboBox_BaudRate5)
        BaudRateBox.Add(ComboBox_BaudRate6)
        BaudRateBox.Add(ComboBox_BaudRate7)
        BaudRateBox.Add(ComboBox_BaudRate8)

        StartButton.Add(Button1)                        '新增 Start & Stop 按鈕
        StartButton.Add(Button2)
        StartButton.Add(Button3)
        StartButton.Add(Button4)
        StartButton.Add(Button5)
        StartButton.Add(Button6)
        StartButton.Add(Button7)
        StartButton.Add(Button8)

        RichText.Add(RichTextBox1)                     '新增 提示資訊欄 物件
        RichText.Add(RichTextBox2)
        RichText.Add(RichTextBox3)
        RichText.Add(RichTextBox4)
        RichText.Add(RichTextBox5)
        RichText.Add(RichTextBox6)
        RichText.Add(RichTextBox7)
        RichText.Add(RichTextBox8)

        RichBuffer.Add(RichTextBox_Buffer_01)          '新增緩衝區訊息
        RichBuffer.Add(RichTextBox_Buffer_02)
        RichBuffer.Add(RichTextBox_Buffer_03)
        RichBuffer.Add(RichTextBox_Buffer_04)
        RichBuffer.Add(RichTextBox_Buffer_05)
        RichBuffer.Add(RichTextBox_Buffer_06)
        RichBuffer.Add(RichTextBox_Buffer_07)
        RichBuffer.Add(RichTextBox_Buffer_08)

        ComPortBox.Add(ComboBox_ComPort1)             '新增可用Port列的物件
        ComPortBox.Add(ComboBox_ComPort2)
        ComPortBox.Add(ComboBox_ComPort3)
        ComPortBox.Add(ComboBox_ComPort4)
        ComPortBox.Add(ComboBox_ComPort5)
        ComPortBox.Add(ComboBox_ComPort6)
        ComPortBox.Add(ComboBox_ComPort7)
        ComPortBox.Add(ComboBox_ComPort8)

        NameBox.Add(ComboBox_FileName1)               '新增檔名型態設定列的物件
        NameBox.Add(ComboBox_FileName2)
        NameBox.Add(ComboBox_FileName3)
        NameBox.Add(ComboBox_FileName4)
        NameBox.Add(ComboBox_FileName5)
        NameBox.Add(ComboBox_FileName6)
        NameBox.Add(ComboBox_FileName7)
        NameBox.Add(ComboBox_FileName8)

        TimeBox.Add(ComboBox_TimeSerial1)             '新增是否添加時間序設定列的物件
        TimeBox.Add(ComboBox_TimeSerial2)
        TimeBox.Add(ComboBox_TimeSerial3)
        TimeBox.Add(ComboBox_TimeSerial4)
        TimeBox.Add(ComboBox_TimeSerial5)
        TimeBox.Add(ComboBox_TimeSerial6)
        TimeBox.Add(ComboBox_TimeSerial7)
        TimeBox.Add(ComboBox_TimeSerial8)

        TimeType.Add(ComboBox_TimeType1)              '新增添加時間序轉換設定列的物件 
        TimeType.Add(ComboBox_TimeType2)
        TimeType.Add(ComboBox_TimeType3)
        TimeType.Add(ComboBox_TimeType4)
        TimeType.Add(ComboBox_TimeType5)
        TimeType.Add(ComboBox_TimeType6)
        TimeType.Add(ComboBox_TimeType7)
        TimeType.Add(ComboBox_TimeType8)

        FileTimeBox.Add(TextBox_FileTime1)            '新增每個檔案的時間長度設定列的物件
        FileTimeBox.Add(TextBox_FileTime2)
        FileTimeBox.Add(TextBox_FileTime3)
        FileTimeBox.Add(TextBox_FileTime4)
        FileTimeBox.Add(TextBox_FileTime5)
        FileTimeBox.Add(TextBox_FileTime6)
        FileTimeBox.Add(TextBox_FileTime7)
        FileTimeBox.Add(TextBox_FileTime8)

        TextVbcrlfBox.Add(TextBox_vbcrlf1)            '新增內容換行符設定列的物件
        TextVbcrlfBox.Add(TextBox_vbcrlf2)
        TextVbcrlfBox.Add(TextBox_vbcrlf3)
        TextVbcrlfBox.Add(TextBox_vbcrlf4)
        TextVbcrlfBox.Add(TextBox_vbcrlf5)
        TextVbcrlfBox.Add(TextBox_vbcrlf6)
        TextVbcrlfBox.Add(TextBox_vbcrlf7)
        TextVbcrlfBox.Add(TextBox_vbcrlf8)

        ' Each channel has one SerialPort and one BackgroundWorker, held at the same list position
        ' as its controls.
        ArduinoPort.Add(SerialPort1)                  '新增 ArduinoPort 物件
        ArduinoPort.Add(SerialPort2)
        ArduinoPort.Add(SerialPort3)
        ArduinoPort.Add(SerialPort4)
        ArduinoPort.Add(SerialPort5)
        ArduinoPort.Add(SerialPort6)
        ArduinoPort.Add(SerialPort7)
        ArduinoPort.Add(SerialPort8)

        ArduinoNameBox.Add(Label_Arduino1)            '新增 ArduinoName 顯示視窗
        ArduinoNameBox.Add(Label_Arduino2)
        ArduinoNameBox.Add(Label_Arduino3)
        ArduinoNameBox.Add(Label_Arduino4)
        ArduinoNameBox.Add(Label_Arduino5)
        ArduinoNameBox.Add(Label_Arduino6)
        ArduinoNameBox.Add(Label_Arduino7)
        ArduinoNameBox.Add(Label_Arduino8)

        Recive_BW.Add(BW_ReciveData1)                 '新增接收跟處理資料的BackgroundWorker
        Recive_BW.Add(BW_ReciveData2)
        Recive_BW.Add(BW_ReciveData3)
        Recive_BW.Add(BW_ReciveData4)
        Recive_BW.Add(BW_ReciveData5)
        Recive_BW.Add(BW_ReciveData6)
        Recive_BW.Add(BW_ReciveData7)
        Recive_BW.Add(BW_ReciveData8)

        ' The auto-delete check boxes and day boxes follow the same channel order as the other
        ' lists.
        Auto_Delete.Add(CheckBox_AutoDelete01)
        Auto_Delete.Add(CheckBox_AutoDelete02)
        Auto_Delete.Add(CheckBox_AutoDelete03)
        Auto_Delete.Add(CheckBox_AutoDelete04)
        Auto_Delete.Add(CheckBox_AutoDelete05)
        Auto_Delete.Add(CheckBox_AutoDelete06)
        Auto_Delete.Add(CheckBox_AutoDelete07)
        Auto_Delete.Add(CheckBox_AutoDelete08)

        Auto_Delete_Days.Add(TextBox_Delete_Days_01)
        Auto_Delete_Days.Add(TextBox_Delete_Days_02)
        Auto_Delete_Days.Add(TextBox_Delete_Days_03)
        Auto_Delete_Days.Add(TextBox_Delete_Days_04)
        Auto_Delete_Days.Add(TextBox_Delete_Days_05)
        Auto_Delete_Days.Add(TextBox_Delete_Days_06)
        Auto_Delete_Days.Add(TextBox_Delete_Days_07)
        Auto_Delete_Days.Add(TextBox_Delete_Days_08)

    End Sub
    '轉換接收模式
    Sub Transfer_RunMode(ByVal runmode_string As String,
                        ByVal arduino_index As Integer)

        ' The mode string is comma-separated. Element 0 is skipped, and each later element adds
        ' one line chosen by its first character; for example, %,1,0 shows only 持續接收, because 0
        ' matches no case.
        Dim runmode_cont As String() = runmode_string.Split(",")

        RichText(arduino_index).Text = "接收模式："
        For i = 1 To runmode_cont.Count - 1
            If Mid(runmode_cont(i), 1, 1) = "1" Then
                RichText(arduino_index).Text &= vbCrLf & "1.持續接收"
            ElseIf Mid(runmode_cont(i), 1, 1) = "2" Then
                RichText(arduino_index).Text &= vbCrLf & "2.停止 (關閉ComPort連線)"
            ElseIf Mid(runmode_cont(i), 1, 1) = "3" Then
                RichText(arduino_index).Text &= vbCrLf & "3.全部無限循環"
            ElseIf Mid(runmode_cont(i), 1, 1) = "4" Then
                RichText(arduino_index).Text &= vbCrLf & "4.換新檔案儲存"
            ElseIf Mid(runmode_cont(i), 1, 1) = "5" Then
                ' For modes 5, 6 and 7, Mid from position 3 skips the code character and the one
                ' character after it and takes the rest; for example, 5, one separator character
                ' and 30 shows 30秒.
                RichText(arduino_index).Text &= vbCrLf & "5.有限接收：" & Mid(runmode_cont(i), 3, runmode_cont(i).Length - 2) & "秒"
            ElseIf Mid(runmode_cont(i), 1, 1) = "6" Then
                RichText(arduino_index).Text &= vbCrLf & "6.等待時間：" & Mid(runmode_cont(i), 3, runmode_cont(i).Length - 2) & "秒"
            ElseIf Mid(runmode_cont(i), 1, 1) = "7" Then
                RichText(arduino_index).Text &= vbCrLf & "7.全部有限循環：" & Mid(runmode_cont(i), 3, runmode_cont(i).Length - 2) & "次"
            End If
        Next

    End Sub
    '----------------------------------------------------------------

    Private Sub Button_Click(sender As Object, e As EventArgs) Handles Button1.Click,
        Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click
        ' Each button's Tag must hold its channel index 0 to 7, matching the button's position in
        ' StartButton as set in add_list.
        Dim PortNumber As Integer = Int(sender.Tag)                                                     '函數傳值，判定接下來的動作建立哪一筆資料流
        Check_Start_Status(PortNumber)
    End Sub
    Sub Check_Start_Status(PortNumber As Integer)
        ' The checks run in order and stop at the first failure. Its message replaces the
        ' channel's RichText content, and nothing is started.
        If ComPortBox(PortNumber).Text = "---" Or ComPortBox(PortNumber).Text = "" Then                                                               '如果Com Port列表沒有值，就要跳出警告視窗
            RichText(PortNumber).Text = "尚未指定 Com Port！"                                                                 '寫入警告字元
        ElseIf FileTimeBox(PortNumber).Text = "" Then                                                           '如果 檔案時間長度 沒有值，就要跳出警告視窗
            RichText(PortNumber).Text = "尚未指定檔案時間長度！"                                                                 '寫入警告字元
        Else
            Try
                ' Int here only tests that the file length converts; confirm_setting reads the
                ' value again.
                Dim convert_stop As Integer = Int(FileTimeBox(PortNumber).Text)
            Catch ex As Exception
                RichText(PortNumber).Text = "檔案時間長度必須為時間格式！"
                Exit Sub
            End Try

            If NameBox(PortNumber).Text = "" Then
                RichText(PortNumber).Text = "尚未指定檔案名稱格式！"                                                                 '寫入警告字元
            ElseIf BaudRateBox(PortNumber).Text = "" Then                                                           '如果 鮑率 沒有值，就要跳出警告視窗
                RichText(PortNumber).Text = "尚未指定鮑率！"                                                                 '寫入警告字元
            Else
                ' recive_start_mode is set to 1 for every start that comes through this sub,
                ' including restarts from Load_Run_Status.
                recive_start_mode(PortNumber) = 1
                On_Off_Connection(PortNumber)
            End If
        End If
    End Sub

    '開關連接與關閉連接
    Sub On_Off_Connection(ByVal PortNumber As Integer)

        ' While the channel runs, a click only requests cancellation. The worker itself has to
        ' stop, and ArduinoOnOff is not cleared here.
        If ArduinoOnOff(PortNumber) = True Then    '當連線時 ，強制關閉連線
            Recive_BW(PortNumber).CancelAsync()
        ElseIf ArduinoOnOff(PortNumber) = False Then    '未連線時，開始連線
            ' The run-mode and other settings forms are closed before the row is copied.
            RunModeSetting.Close()
            OtherSetting.Close()
            ' The flag is set before lock_release_unit is called, so that call takes its locking
            ' branch.
            ArduinoOnOff(PortNumber) = True
            lock_release_unit(PortNumber)                                          '鎖住設定列，無法更動
            confirm_setting(PortNumber)
            ' The port is opened only if confirm_setting left the flag set.
            If ArduinoOnOff(PortNumber) = True Then
                ConnectionArduino(ComPortBox(PortNumber).Text,
                                  Int(BaudRateBox(PortNumber).Text),
                                  PortNumber
                                  )
            End If
            ' confirm_setting and ConnectionArduino clear ArduinoOnOff when a setting or the port
            ' fails; the start ends there with its message shown and the settings row released.
            If ArduinoOnOff(PortNumber) = False Then
                lock_release_unit(PortNumber)
                StartButton(PortNumber).Enabled = True
                Exit Sub
            End If
            ' The per-channel counters are reset just before RunWorkerAsync, which throws if that
            ' worker is still busy.
            New_Start_Point_Used(PortNumber) = False
            AutoClose(PortNumber) = 0
            User = 0
            Recive_BW(PortNumber).RunWorkerAsync()
        End If
    End Sub
    '接收開始時"鎖住"設定列
    Sub lock_release_unit(ByVal port_number As Integer)
        ' ArduinoOnOff decides the direction, so callers must set or clear it before calling.
        ' Locking disables the row's seven inputs and turns the button into a pink 停止 button.
        If ArduinoOnOff(port_number) = True Then                                        '當連接後，鎖住設定列，停止時，釋放設定列
            StartButton(port_number).Text = "停止"                                    '顯示在開啟按鈕的字樣
            StartButton(port_number).BackColor = Color.LightPink                '鎖定後，開關按鈕變更背景顏色
            StartButton(port_number).FlatAppearance.MouseOverBackColor = Color.Pink
            StartButton(port_number).FlatAppearance.MouseDownBackColor = Color.DarkGray

            ComPortBox(port_number).Enabled = False                                             '鎖定之後，連接埠設定無法更動
            NameBox(port_number).Enabled = False
            TimeBox(port_number).Enabled = False
            FileTimeBox(port_number).Enabled = False
            TextVbcrlfBox(port_number).Enabled = False
            BaudRateBox(port_number).Enabled = False
            TimeType(port_number).Enabled = False
        ElseIf ArduinoOnOff(port_number) = False Then
            StartButton(port_number).Text = "開始"                                    '顯示在開啟按鈕的字樣
            StartButton(port_number).BackColor = Color.Silver
            StartButton(port_number).FlatAppearance.MouseOverBackColor = Color.DarkGray
            StartButton(port_number).FlatAppearance.MouseDownBackColor = Color.Pink

            ComPortBox(port_number).Enabled = True
            NameBox(port_number).Enabled = True
            TimeBox(port_number).Enabled = True
            FileTimeBox(port_number).Enabled = True
            TextVbcrlfBox(port_number).Enabled = True
            BaudRateBox(port_number).Enabled = True
            ' On release, the time conversion box is re-enabled only when timestamps are set to
            ' Yes; otherwise it keeps its current state.
            If TimeBox(port_number).Text = "Yes" Then
                TimeType(port_number).Enabled = True
            End If
        End If
    End Sub
    '接收資料開始，確認設定欄
    Sub confirm_setting(ByVal port_number As Integer)

        '--確認檔案時長設定
        Dim mode_cont As String() = Run_Mode(port_number).Split(",")

        Debug.Print("Port_number: " & port_number)

        ' All 32 RunModeStatus slots are cleared, then the mode elements after the first are
        ' stored from slot 0; for example, %,1,0 puts 1 in slot 0 and 0 in slot 1.
        For i = 0 To 31
            RunModeStatus(port_number, i) = ""
        Next

        For i = 1 To mode_cont.Count - 1
            RunModeStatus(port_number, i - 1) = mode_cont(i)

            ' For a mode element that starts with 7, the number after its first two characters
            ' becomes CycleTimes; if there are several such elements, the last one is used.
            If Mid(mode_cont(i), 1, 1) = "7" Then
                CycleTimes(port_number) = Int(Mid(mode_cont(i), 3, mode_cont(i).Length - 2))
            End If
        Next

        '----檔案時長設定值確認
        Try
            ' If this conversion or the baud rate fails, the fields copied before it stay copied
            ' and ArduinoOnOff is cleared, which On_Off_Connection checks after this call.
            File_Time_Long(port_number) = Int(FileTimeBox(port_number).Text)
        Catch ex As Exception
            RichText(port_number).Text = "不是有效的檔案時間！"
            ArduinoOnOff(port_number) = False
            Exit Sub
        End Try
        '檔案命名型態
        File_Name_Type(port_number) = NameBox(port_number).Text
        ' The buffer path and file type are single values, not per channel, so starting any
        ' channel replaces them for all channels.
        File_Save_Path = TextBox_BufferPath.Text
        File_Save_Type = ComboBox_FileType.Text
        '是否添加時間序
        If TimeBox(port_number).Text = "Yes" Then
            Transfer_Time_Seq(port_number) = True
        Else
            Transfer_Time_Seq(port_number) = False
        End If

        '換行符
        Crlf_Char(port_number) = TextVbcrlfBox(port_number).Text
        '鮑率
        Try
            Baud_Rate(port_number) = Int(BaudRateBox(port_number).Text)
        Catch ex As Exception
            RichText(port_number).Text = "不是有效的鮑率！"
            ArduinoOnOff(port_number) = False
            Exit Sub
        End Try
        '時間轉換
        If TimeType(port_number).Text = "自動添加" Then
            Time_Seq_Type(port_number) = 0
        ElseIf TimeType(port_number).Text = "millis 轉換" Then
            Time_Seq_Type(port_number) = 1
        ElseIf TimeType(port_number).Text = "micros 轉換" Then
            Time_Seq_Type(port_number) = 2
        End If
        '----初始化起始時間與檔案儲存時間
        Start_Time_Point(port_number) = UInt32.MaxValue    '最後要來自動刪除檔案使用  (這樣才會在第一筆接收時紀錄)
        ' File_Save_Times starts again from 0 on every new start.
        File_Save_Times(port_number) = 0
        '----機台開機(開始紀錄)
        Run_Status_now(port_number) = 9
    End Sub
End Class
