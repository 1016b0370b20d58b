Imports System.IO
Imports Xunit

Public Class ReceiveTests
    <Fact>
    Sub Start_Logs_The_Board_Lines_And_Stop_Copies_The_File()
        With_Board("/dev/ttyUSB0", {"11", "22", "33"}, Sub()
                 Start()
                 Dim archive As String = New_Folder()
                 Dim buffer As String = Save_Paths(archive)
                 Main().CheckBox_Display_Mode.Checked = False
                 Start_Board(0, "/dev/ttyUSB0")
                 Assert.Equal("停止", Main().StartButton(0).Text)
                 Assert.False(Main().ComPortBox(0).Enabled)
                 Assert.True(Wait(Function() Main().RichText(0).Text.Contains("33")))
                 ' Waits for exactly one log in the buffer folder with more than six pieces after
                 ' splitting on vbCrLf, so the batch writes have started.
                 Assert.True(Wait(Function() Directory.GetFiles(buffer).Length = 1 AndAlso Log_Lines(Directory.GetFiles(buffer)(0)).Length > 6))
                 ' Stopped while shown lines wait for their batch write: the file still gets them.
                 Assert.True(Wait(Function() Main().RichText(0).Lines.Length > Log_Lines(Directory.GetFiles(buffer)(0)).Length))
                 Stop_Board(0)
                 ' Both sides drop their first line, the file's being the column header; every
                 ' remaining shown line must then match the logged line at the same place.
                 Assert.Equal(Main().RichText(0).Lines.Skip(1), Log_Lines(Directory.GetFiles(buffer)(0)).Skip(1))
                 Assert.False(Main().ArduinoPort(0).IsOpen)
                 Assert.True(Main().ComPortBox(0).Enabled)

                 Dim log As String = Directory.GetFiles(buffer)(0)
                 ' The file name is the board's project name, an underscore and fourteen digits;
                 ' SettingTests checks the same shape after a rename.
                 Assert.Matches("/Arduino 1_\d{14}\.csv$", log)
                 Dim lines As String() = Log_Lines(log)
                 Assert.Equal("--", lines(0))
                 For i As Integer = 2 To lines.Length - 1
                     ' The board repeats 11, 22, 33, so each logged value must follow the one
                     ' before it in that cycle: if line i-1 is "33", IndexOf gives 2 and the
                     ' expected line i is "11"; a value outside the three gives IndexOf -1 and the
                     ' lookup fails.
                     Assert.Equal({"22", "33", "11"}("11,22,33".Split(",").ToList().IndexOf(lines(i - 1))), lines(i))
                 Next
                 ' Stopping also copies the log into the archive folder under the same file name,
                 ' with the same text.
                 Assert.Equal(File.ReadAllText(log), File.ReadAllText(Path.Combine(archive, Path.GetFileName(log))))
             End Sub)
    End Sub

    <Fact>
    Sub Start_Without_A_Port_Or_With_A_Port_Or_Folder_That_Fails_Is_Refused()
        ' This board runs before Start so /dev/ttyUSB3 exists when the window lists ports, and it
        ' is ended later so that opening that port fails.
        Dim unplugged As Process = Board("/dev/ttyUSB3", "1")
        Try
            With_Board("/dev/ttyUSB0", {"1"}, Sub()
                     Start()
                     Main().StartButton(2).PerformClick()
                     ' With no port picked, the press only writes the warning into RichText(2) and
                     ' the button stays at 開始.
                     Assert.Equal("尚未指定 Com Port！", Main().RichText(2).Text)
                     Assert.Equal("開始", Main().StartButton(2).Text)

                     Unplug(unplugged)
                     Start_Board(2, "/dev/ttyUSB3")
                     Assert.Equal("開始", Main().StartButton(2).Text)
                     Assert.True(Main().ComPortBox(2).Enabled)
                     ' A failed open must give back the port box and show some error text, but
                     ' none containing 通訊鮑率.
                     Assert.DoesNotContain("通訊鮑率", Main().RichText(2).Text)
                     Assert.NotEqual("", Main().RichText(2).Text)

                     ' A subfolder that was never made, inside a fresh folder, set straight in the
                     ' text box; the port exists, so the test expects the folder's name in the
                     ' message, the button back at 開始 and the port closed.
                     Main().TextBox_BufferPath.Text = Path.Combine(New_Folder(), "missing")
                     Start_Board(2, "/dev/ttyUSB0")
                     Assert.True(Wait(Function() Main().StartButton(2).Text = "開始"))
                     Assert.Contains("missing", Main().RichText(2).Text)
                     Assert.False(Main().ArduinoPort(2).IsOpen)
                 End Sub)
        Finally
            ' Unplug(unplugged) has already run unless the body failed before reaching it, so the
            ' stub is ended here only while it is still alive.
            If Not unplugged.HasExited Then Unplug(unplugged)
        End Try
    End Sub

    <Fact>
    Sub Port_Search_Lists_Each_Port_Once_And_A_Picked_Port_Leaves_The_Other_Boards()
        Dim first As Process = Board("/dev/ttyUSB1", "1")
        Dim second As Process = Board("/dev/ttyUSB2", "2")
        Try
            OnUi(Sub()
                     Start()
                     Unlock()
                     Main().Button_ComPortSearch.PerformClick()
                     ' The expected list for every box: "---" first, then the system's port names
                     ' with duplicates removed.
                     Dim listed As String() = {"---"}.Concat(IO.Ports.SerialPort.GetPortNames().Distinct()).ToArray()
                     Assert.Contains("/dev/ttyUSB1", listed)
                     Assert.Contains("/dev/ttyUSB2", listed)
                     For i As Integer = 0 To 7
                         Assert.Equal(listed, Main().ComPortBox(i).Items.Cast(Of String)())
                     Next
                     ' Picking a port on board 1 takes it out of boards 2 to 8 while the other
                     ' free port stays, and picking "---" again puts it back.
                     Main().ComPortBox(0).SelectedItem = "/dev/ttyUSB1"
                     For i As Integer = 1 To 7
                         Assert.DoesNotContain("/dev/ttyUSB1", Main().ComPortBox(i).Items.Cast(Of String)())
                         Assert.Contains("/dev/ttyUSB2", Main().ComPortBox(i).Items.Cast(Of String)())
                     Next
                     Main().ComPortBox(0).SelectedItem = "---"
                     Assert.Contains("/dev/ttyUSB1", Main().ComPortBox(5).Items.Cast(Of String)())
                 End Sub)
        Finally
            Unplug(first)
            Unplug(second)
        End Try
    End Sub

    ''' <summary>The stamp and the value of each line after the column header.</summary>
    Private Function Stamped(log As String) As List(Of Tuple(Of Date, String))
        ' The first 26 characters are exactly the width of yyyy/MM/dd HH:mm:ss.ffffff; character
        ' 26 is the separator, so the value starts at index 27.
        Return Log_Lines(log).Skip(1).Select(Function(line) Tuple.Create(Date.ParseExact(line.Substring(0, 26), "yyyy/MM/dd HH:mm:ss.ffffff", Globalization.CultureInfo.InvariantCulture), line.Substring(27))).ToList()
    End Function

    <Theory>
    <InlineData("millis 轉換", "000")>
    <InlineData("micros 轉換", "000000")>
    Sub The_Board_Counter_Becomes_Date_Time_And_Starts_A_New_Base_When_It_Goes_Back(conversion As String, zeros As String)
        ' The board loops three counters: with "000" they are 1000, 1100 and 1250 millis, with
        ' "000000" they are 1000000, 1100000 and 1250000 micros, so in both cases b comes 100 ms
        ' after a and c 150 ms after b.
        With_Board("/dev/ttyUSB0", {"1" & zeros & ",a", "11" & zeros.Substring(1) & ",b", "125" & zeros.Substring(2) & ",c"}, Sub()
                 Start()
                 Dim buffer As String = Save_Paths()
                 Main().TimeBox(0).SelectedItem = "Yes"
                 Main().TimeType(0).SelectedItem = conversion
                 Start_Board(0, "/dev/ttyUSB0")
                 Assert.True(Wait(Function() Log_Lines(Directory.GetFiles(buffer)(0)).Length > 12))
                 Stop_Board(0)
                 Dim lines = Stamped(Directory.GetFiles(buffer)(0))
                 ' The first stamp must lie within the ten seconds before this check, so the
                 ' counter is laid onto the present time rather than read as an absolute time.
                 Assert.InRange(lines(0).Item1, Now.AddSeconds(-10), Now)
                 For i As Integer = 1 To lines.Count - 1
                     If lines(i).Item2 = "b" Then Assert.Equal(100, (lines(i).Item1 - lines(i - 1).Item1).TotalMilliseconds)
                     If lines(i).Item2 = "c" Then Assert.Equal(150, (lines(i).Item1 - lines(i - 1).Item1).TotalMilliseconds)
                 Next
                 ' Each "a" line is where the counter drops back to 1000 units; more than two of
                 ' them, each later than the last, means every drop starts a new base instead of
                 ' reusing the old one.
                 Dim restarts As Date() = lines.Where(Function(line) line.Item2 = "a").Select(Function(line) line.Item1).ToArray()
                 Assert.True(restarts.Length > 2)
                 For i As Integer = 1 To restarts.Length - 1
                     Assert.True(restarts(i) > restarts(i - 1))
                 Next
             End Sub)
    End Sub

    <Fact>
    Sub Arrival_Time_Stamps_Each_Line_In_Order()
        With_Board("/dev/ttyUSB0", {"5"}, Sub()
                 Start()
                 Dim buffer As String = Save_Paths()
                 Main().TimeBox(0).SelectedItem = "Yes"
                 Main().TimeType(0).SelectedItem = "自動添加"
                 Start_Board(0, "/dev/ttyUSB0")
                 Assert.True(Wait(Function() Log_Lines(Directory.GetFiles(buffer)(0)).Length > 8))
                 Stop_Board(0)
                 Dim lines = Stamped(Directory.GetFiles(buffer)(0))
                 ' With 自動添加 the stamp goes in front of the unchanged value "5", and stamps may
                 ' repeat but never go back.
                 Assert.All(lines, Sub(line) Assert.Equal("5", line.Item2))
                 Assert.InRange(lines(0).Item1, Now.AddSeconds(-10), Now)
                 For i As Integer = 1 To lines.Count - 1
                     Assert.True(lines(i).Item1 >= lines(i - 1).Item1)
                 Next
             End Sub)
    End Sub

    <Fact>
    Sub Send_Writes_The_Text_With_A_Line_End_To_Board_1()
        With_Board("/dev/ttyUSB0", {"1"}, Sub()
                 Start()
                 Save_Paths()
                 ' Sending before Start must leave the text in the box and only change the panel's
                 ' text.
                 Dim shown As String = Main().RichText(0).Text
                 Main().TextBox_Send_1.Text = "LED ON"
                 Main().Button_Send_1.PerformClick()
                 Assert.Equal("LED ON", Main().TextBox_Send_1.Text)
                 Assert.NotEqual(shown, Main().RichText(0).Text)
                 Start_Board(0, "/dev/ttyUSB0")
                 Main().Button_Send_1.PerformClick()
                 Assert.Equal("", Main().TextBox_Send_1.Text)
                 Assert.True(Wait(Function() File.Exists("/tmp/ttyUSB0.sent") AndAlso File.ReadAllText("/tmp/ttyUSB0.sent") = "LED ON" & vbLf, 5))
                 Stop_Board(0)
             End Sub)
    End Sub

    <Fact>
    Sub Fast_Mode_Shows_The_Newest_Lines_And_Smooth_Mode_Keeps_The_Line_Limit()
        With_Board("/dev/ttyUSB0", {"1", "2", "3"}, Sub()
                 Start()
                 Save_Paths()
                 Main().Button_OtherSetting.PerformClick()
                 ' Board 1's reset time is its RichText line limit; SettingTests sees the same
                 ' field become RichText_Max_Lines.
                 ArduinoReciveTool.My.MyProject.Forms.OtherSetting.TextBox_ResetTime1.Text = "6"
                 Answer(DialogResult.OK, Sub() ArduinoReciveTool.My.MyProject.Forms.OtherSetting.Button_SetSetting.PerformClick())
                 Main().CheckBox_Display_Mode.Checked = False
                 Start_Board(0, "/dev/ttyUSB0")
                 Assert.True(Wait(Function() Main().RichText(0).Lines.Length >= 5))
                 Pump(1.5)
                 ' With the display box unchecked the panel stays at 5 or 6 lines, near the limit
                 ' of 6 set above.
                 Assert.InRange(Main().RichText(0).Lines.Length, 5, 6)
                 Main().CheckBox_Display_Mode.Checked = True
                 Pump(0.5)
                 ' Checked, the panel holds only one or two lines, the last being one of the
                 ' board's values.
                 Assert.InRange(Main().RichText(0).Lines.Length, 1, 2)
                 Assert.Contains(Main().RichText(0).Lines.Last(), {"1", "2", "3"})
                 Stop_Board(0)
             End Sub)
    End Sub

    <Fact>
    Sub A_Line_That_Cannot_Be_Stamped_Stops_The_Board_Unless_Errors_Are_Ignored()
        ' "x" cannot be read as a counter, so with millis conversion the second line cannot be
        ' stamped.
        With_Board("/dev/ttyUSB0", {"1000,a", "x,b"}, Sub()
                 Start()
                 Save_Paths()
                 Main().TimeBox(0).SelectedItem = "Yes"
                 Main().TimeType(0).SelectedItem = "millis 轉換"
                 Start_Board(0, "/dev/ttyUSB0")
                 ' Without the ignore box the bad line stops the board by itself and the button
                 ' returns to 開始.
                 Assert.True(Wait(Function() Main().StartButton(0).Text = "開始"))
                 Main().CheckBox_ReleaseError.Checked = True
                 Main().StartButton(0).PerformClick()
                 ' With errors ignored the bad line is shown with the fixed stamp and value the
                 ' test looks for, and the board is still running a second later.
                 Assert.True(Wait(Function() Main().RichText(0).Text.Contains("2000/01/01 00:00:00.000000,99999")))
                 Pump(1)
                 Assert.Equal("停止", Main().StartButton(0).Text)
                 Stop_Board(0)
             End Sub)
    End Sub

    <Fact>
    Sub Only_Lines_With_The_Column_Count_Of_Other_Settings_Are_Stamped()
        With_Board("/dev/ttyUSB0", {"1000,a", "1100,b,extra"}, Sub()
                 Start()
                 Dim buffer As String = Save_Paths()
                 Main().Button_OtherSetting.PerformClick()
                 ' Column count 1 on board 1: the test expects the two-field lines to be stamped
                 ' and the three-field line to be written unchanged.
                 ArduinoReciveTool.My.MyProject.Forms.OtherSetting.TextBox_ColunmsCount1.Text = "1"
                 Answer(DialogResult.OK, Sub() ArduinoReciveTool.My.MyProject.Forms.OtherSetting.Button_SetSetting.PerformClick())
                 Main().TimeBox(0).SelectedItem = "Yes"
                 Main().TimeType(0).SelectedItem = "millis 轉換"
                 Start_Board(0, "/dev/ttyUSB0")
                 Assert.True(Wait(Function() Log_Lines(Directory.GetFiles(buffer)(0)).Length > 6))
                 Stop_Board(0)
                 Dim lines As String() = Log_Lines(Directory.GetFiles(buffer)(0)).Skip(1).ToArray()
                 Assert.Contains("1100,b,extra", lines)
                 ' Every "a" line must be only the six-digit stamp and "a", so the counter 1000
                 ' was replaced rather than kept.
                 Assert.All(lines.Where(Function(line) line.EndsWith(",a")), Sub(line) Assert.Matches("^\d{4}/\d\d/\d\d \d\d:\d\d:\d\d\.\d{6},a$", line))
             End Sub)
    End Sub
End Class
