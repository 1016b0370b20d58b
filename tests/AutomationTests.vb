Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' Each test drives the main form and the Auto_Receive form by clicking buttons, then checks button
''' captions, panel text, open ports and log files. Simulated boards sit at /dev/ttyUSB0 and
''' /dev/ttyUSB1.
''' </summary>
Public Class AutomationTests
    ''' <summary>Runs body on the UI thread while a trigger board runs at /dev/ttyUSB0 and a recorder at /dev/ttyUSB1.</summary>
    Private Sub With_Trigger_And_Recorder(trigger_values As String, recorder_values As String, body As Action)
        ' The trigger board starts before the recorder. Finally unplugs both even when an
        ' assertion inside body throws.
        Dim trigger As Process = Board("/dev/ttyUSB0", trigger_values)
        Dim recorder As Process = Board("/dev/ttyUSB1", recorder_values)
        Try
            OnUi(body)
        Finally
            Unplug(trigger)
            Unplug(recorder)
        End Try
    End Sub

    ''' <summary>Checks board 2 alone as the board that auto receive switches.</summary>
    Private Sub Record_Board_2(auto As ArduinoReciveTool.Auto_Receive)
        ' The loop sets each of the eight boxes by reference, so only CheckBox_Project2 ends up
        ' checked. Any earlier choice is cleared.
        For Each project As CheckBox In {auto.CheckBox_Project1, auto.CheckBox_Project2, auto.CheckBox_Project3, auto.CheckBox_Project4, auto.CheckBox_Project5, auto.CheckBox_Project6, auto.CheckBox_Project7, auto.CheckBox_Project8}
            project.Checked = project Is auto.CheckBox_Project2
        Next
    End Sub

    <Fact>
    Sub Auto_Receive_Logs_The_Chosen_Board_While_The_Trigger_Meets_The_Condition()
        ' The trigger sends fifteen 9s and then fifteen 1s, joined by spaces. Against the 大於 5
        ' condition, it first meets the condition and then falls below it. The recorder sends only
        ' "7".
        With_Trigger_And_Recorder(String.Join(" ", Enumerable.Repeat("9", 15).Concat(Enumerable.Repeat("1", 15))), "7", Sub()
                 Start()
                 Dim buffer As String = Save_Paths()
                 Dim auto_path As String = New_Folder()
                 Main().Button_Auto_Receive.PerformClick()
                 Dim auto = ArduinoReciveTool.My.MyProject.Forms.Auto_Receive
                 auto.ComboBox_Auto_By_Project.SelectedItem = "select project"
                 ' With no condition project picked, the start click only shows a message. Answer
                 ' returns that message's text.
                 Assert.Equal("No Condition Project Selected !", Answer(DialogResult.OK, Sub() auto.Button_AutoRun_Start.PerformClick()))
                 auto.ComboBox_Auto_By_Project.SelectedItem = "Arduino 1"
                 Assert.Equal("Arduino 1 No ComPort Selected !", Answer(DialogResult.OK, Sub() auto.Button_AutoRun_Start.PerformClick()))

                 ' Board 1 (index 0) is the trigger and board 2 (index 1) the recorder. Both line
                 ' ends are empty.
                 Main().ComPortBox(0).SelectedItem = "/dev/ttyUSB0"
                 Main().ComPortBox(1).SelectedItem = "/dev/ttyUSB1"
                 Main().TextVbcrlfBox(0).Text = ""
                 Main().TextVbcrlfBox(1).Text = ""
                 auto.ComboBox_AutoRun_Condition.SelectedItem = "大於"
                 auto.TextBox_AutoSave_Path.Text = auto_path
                 Record_Board_2(auto)
                 ' A non-numeric condition is refused. The button stays 啟動 and the box is reset to
                 ' "0", so 5 must be typed again before the real run.
                 auto.TextBox_AutoRun_Condition.Text = "five"
                 Assert.Equal("Condition Value must be Number！", Answer(DialogResult.OK, Sub() auto.Button_AutoRun_Start.PerformClick()))
                 Assert.Equal("啟動", auto.Button_AutoRun_Start.Text)
                 Assert.Equal("0", auto.TextBox_AutoRun_Condition.Text)
                 auto.TextBox_AutoRun_Condition.Text = "5"

                 ' A trigger board whose file length is no number does not start.
                 Main().FileTimeBox(0).Text = "x"
                 auto.Button_AutoRun_Start.PerformClick()
                 Assert.Equal("不是有效的檔案時間！", Main().RichText(0).Text)
                 Assert.Equal("開始", Main().StartButton(0).Text)
                 ' A second click ends that run. The wait shows board 2 also returns to 開始.
                 auto.Button_AutoRun_Start.PerformClick()
                 Assert.True(Wait(Function() Main().StartButton(1).Text = "開始"))
                 Main().FileTimeBox(0).Text = "60"

                 auto.Button_AutoRun_Start.PerformClick()
                 Assert.Equal("停止", auto.Button_AutoRun_Start.Text)
                 ' The wait allows a longer limit for a copied log to appear in auto_path.
                 Assert.True(Wait(Function() Directory.GetFiles(auto_path).Length > 0, 15))
                 Dim copied As String() = Log_Lines(Directory.GetFiles(auto_path)(0))
                 ' The copy starts with "--", holds more than three lines, and every line after
                 ' the first is the recorder's "7".
                 Assert.Equal("--", copied(0))
                 Assert.True(copied.Length > 3)
                 Assert.All(copied.Skip(1), Sub(line) Assert.Equal("7", line))

                 ' Stopping auto receive puts both boards back to 開始 and leaves neither port open.
                 auto.Button_AutoRun_Start.PerformClick()
                 Assert.True(Wait(Function() Main().StartButton(0).Text = "開始" And Main().StartButton(1).Text = "開始"))
                 Assert.False(Main().ArduinoPort(0).IsOpen Or Main().ArduinoPort(1).IsOpen)
             End Sub)
    End Sub

    ''' <summary>
    ''' The trigger, always 9, is averaged; the recorder writes "7" and "8" at once, so its first
    ''' read logs "8" first, and a stop keeps the lines still waiting for their batch write.
    ''' </summary>
    <Theory>
    <InlineData("", "7\\r8")>
    <InlineData("#", "7#8#")>
    Sub Auto_Receive_Averages_The_Trigger_And_Logs_From_The_First_Read_To_The_Stop(line_end As String, value As String)
        ' The two rows differ in board 2's line end: empty in one, "#" in the other. The trigger
        ' always sends 9.
        With_Trigger_And_Recorder("9", value, Sub()
                 Start()
                 Dim buffer As String = Save_Paths()
                 Dim auto_path As String = New_Folder()
                 Main().ComPortBox(0).SelectedItem = "/dev/ttyUSB0"
                 Main().ComPortBox(1).SelectedItem = "/dev/ttyUSB1"
                 Main().TextVbcrlfBox(0).Text = ""
                 Main().TextVbcrlfBox(1).Text = line_end
                 Main().TimeBox(1).SelectedItem = "Yes"
                 Main().TimeType(1).SelectedItem = "自動添加"
                 Main().CheckBox_Display_Mode.Checked = False
                 Main().Button_Auto_Receive.PerformClick()
                 Dim auto = ArduinoReciveTool.My.MyProject.Forms.Auto_Receive
                 auto.ComboBox_Auto_By_Project.SelectedItem = "Arduino 1"
                 auto.TextBox_AutoRun_Condition.Text = "5"
                 ' The box turns on the averaged trigger check described in the summary above.
                 auto.CheckBox_AutoRun_Condition.Checked = True
                 auto.TextBox_AutoSave_Path.Text = auto_path
                 Record_Board_2(auto)
                 auto.Button_AutoRun_Start.PerformClick()
                 ' The wait needs more than six lines in the buffer file and more lines on board
                 ' 2's panel than in that file. So some lines are still unwritten when stop is
                 ' clicked.
                 Assert.True(Wait(Function() Log_Lines(Directory.GetFiles(buffer)(0)).Length > 6 AndAlso Main().RichText(1).Lines.Length > Log_Lines(Directory.GetFiles(buffer)(0)).Length))
                 auto.Button_AutoRun_Start.PerformClick()
                 Assert.True(Wait(Function() Main().StartButton(0).Text = "開始" And Main().StartButton(1).Text = "開始"))

                 ' Single checks that exactly one copy was made.
                 Dim copied As String() = Log_Lines(Directory.GetFiles(auto_path).Single())
                 ' The first data line is a timestamp with six fraction digits, then ",8", the
                 ' value logged first.
                 Assert.Matches("^\d{4}/\d\d/\d\d \d\d:\d\d:\d\d\.\d{6},8$", copied(1))
                 ' Apart from its first line, the copy equals board 2's panel, so the lines still
                 ' waiting at the stop were kept.
                 Assert.Equal(Main().RichText(1).Lines.Skip(1), copied.Skip(1))
             End Sub)
    End Sub

    <Fact>
    Sub A_Board_That_Was_Receiving_At_Close_Starts_Again_At_The_Next_Start()
        ' A single board at /dev/ttyUSB0 sends "4", and board 1 has no line end.
        With_Board("/dev/ttyUSB0", {"4"}, Sub()
                 Start()
                 Main().TextVbcrlfBox(0).Text = ""
                 Save_Paths()
                 ' With auto restart on, calling Start while board 1 receives should start it
                 ' again. The port box is restored and "4" arrives again.
                 Main().CheckBox_Auto_Restart.Checked = True
                 Start_Board(0, "/dev/ttyUSB0")
                 Assert.True(Wait(Function() Main().RichText(0).Text.Contains("4")))
                 Start()
                 Assert.True(Wait(Function() Main().StartButton(0).Text = "停止"))
                 Assert.Equal("/dev/ttyUSB0", Main().ComPortBox(0).Text)
                 Assert.True(Wait(Function() Main().RichText(0).Lines.Contains("4")))
                 ' The board is stopped and auto restart unchecked at the end.
                 Stop_Board(0)
                 Unlock()
                 Main().CheckBox_Auto_Restart.Checked = False
             End Sub)
    End Sub

    <Fact>
    Sub Auto_Delete_Removes_The_Boards_Files_Older_Than_Its_Days()
        OnUi(Sub()
                 Start()
                 Dim buffer As String = Save_Paths()
                 ' Three files: board 1's are 6 and 4 days old, and board 2's is 6 days old. Board
                 ' 2 has no auto delete set.
                 Dim old As String = Path.Combine(buffer, "Arduino 1_20200101000000.csv")
                 Dim recent As String = Path.Combine(buffer, "Arduino 1_20201231000000.csv")
                 Dim other As String = Path.Combine(buffer, "Arduino 2_20200101000000.csv")
                 For Each log As String In {old, recent, other}
                     File.WriteAllText(log, "--")
                 Next
                 File.SetLastWriteTime(old, Now.AddDays(-6))
                 File.SetLastWriteTime(recent, Now.AddDays(-4))
                 File.SetLastWriteTime(other, Now.AddDays(-6))
                 ' With 5 days for board 1, its 6-day file goes and its 4-day file stays.
                 Main().Auto_Delete(0).Checked = True
                 Main().Auto_Delete_Days(0).Text = "5"
                 ' A board without a project name deletes nothing.
                 Main().Button_OtherSetting.PerformClick()
                 ' Board 3's name is cleared before its auto delete is set to 5 days. Board 2's
                 ' 6-day file must still survive.
                 ArduinoReciveTool.My.MyProject.Forms.OtherSetting.TextBox_Name3.Text = ""
                 Answer(DialogResult.OK, Sub() ArduinoReciveTool.My.MyProject.Forms.OtherSetting.Button_SetSetting.PerformClick())
                 Main().Auto_Delete(2).Checked = True
                 Main().Auto_Delete_Days(2).Text = "5"
                 ' The private tick handler is invoked through reflection rather than waiting for
                 ' the timer.
                 GetType(ArduinoReciveTool.MainPage).GetMethod("Timer_AutoDelete_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main(), {Main().Timer_AutoDelete, EventArgs.Empty})
                 ' The wait also needs BW_Auto_Delete to be idle, so the two Exists checks run
                 ' after the deletion pass ends.
                 Assert.True(Wait(Function() Not File.Exists(old) And Not Main().BW_Auto_Delete.IsBusy))
                 Assert.True(File.Exists(recent))
                 Assert.True(File.Exists(other))
             End Sub)
    End Sub

    <Fact>
    Sub Auto_Receive_That_Was_Running_At_Close_Opens_And_Starts_Again()
        With_Trigger_And_Recorder("9", "7", Sub()
                 Start()
                 Main().ComPortBox(0).SelectedItem = "/dev/ttyUSB0"
                 Main().ComPortBox(1).SelectedItem = "/dev/ttyUSB1"
                 Main().TextVbcrlfBox(0).Text = ""
                 Main().TextVbcrlfBox(1).Text = ""
                 Main().Button_Auto_Receive.PerformClick()
                 Dim auto = ArduinoReciveTool.My.MyProject.Forms.Auto_Receive
                 auto.ComboBox_Auto_By_Project.SelectedItem = "Arduino 1"
                 Record_Board_2(auto)
                 Save_Paths()
                 Main().CheckBox_Auto_Restart.Checked = True
                 auto.Button_AutoRun_Start.PerformClick()
                 ' The recorder's worker is busy before Start runs, so a run is in progress at the
                 ' restart.
                 Assert.True(Wait(Function() Main().Recive_BW(1).IsBusy))
                 Start()
                 ' The form is read again through My.MyProject.Forms, and its button must show 停止.
                 ' Both boards then return to 停止.
                 Assert.True(Wait(Function() ArduinoReciveTool.My.MyProject.Forms.Auto_Receive.Button_AutoRun_Start.Text = "停止", 10))
                 Assert.True(Wait(Function() Main().StartButton(0).Text = "停止" And Main().StartButton(1).Text = "停止"))
                 ' A stop click returns both boards to 開始. Auto restart is then unchecked.
                 ArduinoReciveTool.My.MyProject.Forms.Auto_Receive.Button_AutoRun_Start.PerformClick()
                 Assert.True(Wait(Function() Main().StartButton(0).Text = "開始" And Main().StartButton(1).Text = "開始"))
                 Unlock()
                 Main().CheckBox_Auto_Restart.Checked = False
             End Sub)
    End Sub
End Class
