Imports System.IO
Imports Xunit

Public Class SettingTests
    <Fact>
    Sub Other_Settings_Rename_A_Board_And_Give_Its_New_Logs_The_Header()
        With_Board("/dev/ttyUSB0", {"1"}, Sub()
                 Start()
                 Dim buffer As String = Save_Paths()
                 Main().Button_OtherSetting.PerformClick()
                 Dim other = ArduinoReciveTool.My.MyProject.Forms.OtherSetting
                 other.TextBox_Name1.Text = "Pump"
                 other.TextBox_Title1.Text = "time,value"
                 other.TextBox_ColunmsCount1.Text = "two"
                 ' "two" and later "many" are refused one at a time, each with its own message
                 ' box.
                 Assert.Equal("資料數量必須是數字格式！", Answer(DialogResult.OK, Sub() other.Button_SetSetting.PerformClick()))
                 other.TextBox_ColunmsCount1.Text = "2"
                 other.TextBox_ResetTime1.Text = "many"
                 Assert.Equal("重置時間必須是數字格式！", Answer(DialogResult.OK, Sub() other.Button_SetSetting.PerformClick()))
                 ' After both refusals nothing has been applied: name and column header are still
                 ' the defaults.
                 Assert.Equal("Arduino 1", Main().Project_Name(0))
                 Assert.Equal("--", Main().Columns_name(0))
                 other.TextBox_ResetTime1.Text = "100"
                 Assert.Equal("套用完成，請記得存檔！", Answer(DialogResult.OK, Sub() other.Button_SetSetting.PerformClick()))
                 Assert.Equal("Pump", Main().ArduinoNameBox(0).Text)
                 ' The file-name choices are the new name joined with Time in both orders, and the
                 ' first one is picked.
                 Assert.Equal({"Pump_Time", "Time_Pump"}, Main().NameBox(0).Items.Cast(Of String)())
                 Assert.Equal("Pump_Time", Main().NameBox(0).Text)
                 ' The column count 2 and reset time 100 land in Columns_Quantity and
                 ' RichText_Max_Lines.
                 Assert.Equal(2, Main().Columns_Quantity(0))
                 Assert.Equal(100, Main().RichText_Max_Lines(0))

                 Start_Board(0, "/dev/ttyUSB0")
                 Assert.True(Wait(Function() Log_Lines(Directory.GetFiles(buffer)(0)).Length > 2))
                 Stop_Board(0)
                 Dim log As String = Directory.GetFiles(buffer)(0)
                 ' New logs take the new name at the start of the file name and the title text as
                 ' their first line.
                 Assert.Matches("/Pump_\d{14}\.csv$", log)
                 Assert.Equal("time,value", Log_Lines(log)(0))
             End Sub)
    End Sub

    <Fact>
    Sub Save_All_Writes_The_25_Line_Layout_That_The_Next_Start_Reads_Back()
        OnUi(Sub()
                 Start()
                 Unlock()
                 Dim buffer As String = New_Folder()
                 Main().TextBox_BufferPath.Text = buffer
                 Main().TextBox_SavePath.Text = "/tmp/archive"
                 ' Board 3 (index 2) gets values that all differ from the defaults, so the saved
                 ' entry proves each field.
                 Main().FileTimeBox(2).Text = "120"
                 Main().NameBox(2).SelectedItem = "Time_Arduino 3"
                 Main().TimeBox(2).SelectedItem = "Yes"
                 Main().TimeType(2).SelectedItem = "micros 轉換"
                 Main().TextVbcrlfBox(2).Text = ""
                 Main().BaudRateBox(2).SelectedItem = "9600"
                 Main().Button_Auto_Receive.PerformClick()
                 Dim auto = ArduinoReciveTool.My.MyProject.Forms.Auto_Receive
                 auto.ComboBox_Auto_By_Project.SelectedItem = "Arduino 2"
                 auto.ComboBox_AutoRun_Condition.SelectedItem = "小於"
                 auto.TextBox_AutoSave_Path.Text = "/tmp/auto"
                 auto.CheckBox_Project4.Checked = True
                 auto.Close()
                 Assert.Equal("儲存完成！", Answer(DialogResult.OK, Sub() Main().Button_SavePathSetting.PerformClick()))

                 ' On a Unix file system this path is relative, so it resolves under the working
                 ' directory Helpers sets.
                 Dim lines As String() = File.ReadAllText("C:/ProgramData/SystemSetting/ArduinoReciveSetting.txt").Split({vbCrLf}, StringSplitOptions.None)
                 Assert.Equal(25, lines.Length)
                 Assert.Equal(buffer & ",/tmp/archive", lines(0))
                 ' Entry 3 is board 3: file time, name choice, 1 for time Yes, an empty line end,
                 ' baud rate, then 2 for micros; StartTests writes 1 there for millis.
                 Assert.Equal("120,Time_Arduino 3,1,,9600,2", lines(3))
                 Assert.Equal("", lines(21))
                 ' Entry 22 starts with condition index 1 from picking "Arduino 2" and -1 for 小於,
                 ' which the restart reads back into Auto_Receive_Condition_index and
                 ' Condition_Direction.
                 Assert.Equal("1,-1,0,False", lines(22))
                 ' Eight flags, one per board; only the fourth is True from CheckBox_Project4,
                 ' read back as Auto_Receive_Project(3).
                 Assert.Equal("False,False,False,True,False,False,False,False", lines(23))
                 Assert.Equal("/tmp/auto", lines(24))

                 Start()
                 Assert.Equal(buffer, Main().TextBox_BufferPath.Text)
                 Assert.Equal("/tmp/archive", Main().TextBox_SavePath.Text)
                 Assert.Equal("120", Main().FileTimeBox(2).Text)
                 Assert.Equal("Time_Arduino 3", Main().NameBox(2).Text)
                 Assert.Equal("micros 轉換", Main().TimeType(2).Text)
                 Assert.Equal("", Main().TextVbcrlfBox(2).Text)
                 Assert.Equal("9600", Main().BaudRateBox(2).Text)
                 Assert.Equal(1, Main().Auto_Receive_Condition_index)
                 Assert.Equal(-1, Main().Condition_Direction)
                 Assert.True(Main().Auto_Receive_Project(3))
                 Assert.Equal("/tmp/auto", Main().Auto_Receive_Path)

                 Unlock()
                 Main().FileTimeBox(4).Text = "an hour"
                 ' An invalid file time on board 5 is refused with that board's name in the
                 ' message, and the file must stay exactly as written before.
                 Assert.Equal("Arduino 5：不是有效的檔案時間！", Answer(DialogResult.OK, Sub() Main().Button_SavePathSetting.PerformClick()))
                 Assert.Equal(lines, File.ReadAllText("C:/ProgramData/SystemSetting/ArduinoReciveSetting.txt").Split({vbCrLf}, StringSplitOptions.None))
             End Sub)
    End Sub
End Class
