Imports System.IO
Imports Xunit

Public Class RunModeTests
    ''' <summary>Opens 設定接收模式 on a board, clears its steps and adds the given ones, as "5:2".</summary>
    Private Function Set_Steps(board_index As Integer, ParamArray steps() As String) As ArduinoReciveTool.RunModeSetting
        Main().Button_RunModeSetting.PerformClick()
        Dim form = ArduinoReciveTool.My.MyProject.Forms.RunModeSetting
        form.ComboBox_ArduinoSelect.SelectedIndex = board_index
        ' Clearing first leaves the board's list holding only the given steps, whatever earlier
        ' tests left there.
        form.Button_Clear.PerformClick()
        For Each step_text As String In steps
            ' Val reads the leading number and stops at the colon, so "5:2" selects index 4 and
            ' Mid from the third character gives "2"; a plain "4" selects index 3 with an empty
            ' value.
            form.ComboBox_Mode.SelectedIndex = Val(step_text) - 1
            form.TextBox_Value.Text = Mid(step_text, 3)
            form.Button_Add.PerformClick()
        Next
        Return form
    End Function

    <Fact>
    Sub A_Schedule_Logs_Into_A_New_File_At_Its_New_File_Step_And_Stops_By_Itself()
        With_Board("/dev/ttyUSB0", {"1", "2", "3"}, Sub()
                 Start()
                 Dim buffer As String = Save_Paths()
                 Set_Steps(0, "5:2", "4", "5:1", "2").Button_Apply.PerformClick()
                 ' Apply writes the steps onto the board's panel at once, each with its kind
                 ' number and value.
                 Assert.Equal({"接收模式：", "5.有限接收：2秒", "4.換新檔案儲存", "5.有限接收：1秒", "2.停止 (關閉ComPort連線)"}, Main().RichText(0).Lines)
                 Start_Board(0, "/dev/ttyUSB0")
                 Assert.True(Wait(Function() Main().StartButton(0).Text = "開始", 15))
                 Assert.Contains("已關閉連線！", Main().RichText(0).Text)
                 Assert.False(Main().ArduinoPort(0).IsOpen)
                 Dim logs As String() = Directory.GetFiles(buffer).OrderBy(Function(name) name).ToArray()
                 ' Receive 2 s, new file, receive 1 s, stop: the new-file step splits the log into
                 ' at least two files, and the test expects their names to sort in the order they
                 ' were made.
                 Assert.InRange(logs.Length, 2, 3)
                 Assert.True(Log_Lines(logs(0)).Length > 5)
                 Assert.True(Log_Lines(logs(1)).Length > 2)
             End Sub)
    End Sub

    ''' <summary>The wait after a new-file step counts its own seconds too.</summary>
    <Fact>
    Sub A_Wait_Step_Counts_Down_And_Writes_Nothing()
        With_Board("/dev/ttyUSB0", {"1", "2", "3"}, Sub()
                 Start()
                 Dim buffer As String = Save_Paths()
                 Set_Steps(0, "5:1", "6:1", "4", "6:3", "2").Button_Apply.PerformClick()
                 Start_Board(0, "/dev/ttyUSB0")
                 Assert.True(Wait(Function() Main().RichText(0).Text.StartsWith("等待中")))
                 ' Two files mean the new-file step has run and the 3-second wait after it has
                 ' begun.
                 Assert.True(Wait(Function() Directory.GetFiles(buffer).Length = 2))
                 Dim log As String = Directory.GetFiles(buffer).Max()
                 Dim size As Long = New FileInfo(log).Length
                 Pump(1.5)
                 Assert.StartsWith("等待中", Main().RichText(0).Text)
                 Assert.Equal("停止", Main().StartButton(0).Text)
                 ' During the wait the button still shows 停止, so the board counts as running, yet
                 ' the newest log does not grow.
                 Assert.Equal(size, New FileInfo(log).Length)
                 Assert.True(Wait(Function() Main().StartButton(0).Text = "開始", 10))
             End Sub)
    End Sub

    <Fact>
    Sub Steps_Are_Saved_Shown_Again_And_A_Step_Without_A_Number_Is_Refused()
        OnUi(Sub()
                 Start()
                 Save_Paths()
                 Dim form = Set_Steps(1, "6:5", "1", "7:3")
                 form.ComboBox_Mode.SelectedIndex = 4
                 form.TextBox_Value.Text = ""
                 ' Mode index 4 is step kind 5, which needs a whole number, so an empty value is
                 ' refused with a message box.
                 Assert.Equal("設定值必須是整數格式！", Answer(DialogResult.OK, Sub() form.Button_Add.PerformClick()))
                 form.Button_Apply.PerformClick()
                 Answer(DialogResult.OK, Sub() Main().Button_SavePathSetting.PerformClick())
                 ' Reopening after saving all must show board 2's steps again from the settings
                 ' file; the reopened window is locked, hence Unlock before
                 ' Button_Display_RunMode.
                 Start()
                 Dim steps As String() = {"接收模式：", "6.等待時間：5秒", "1.持續接收", "7.全部有限循環：3次"}
                 Assert.Equal(steps, Main().RichText(1).Lines)
                 Main().RichText(1).Text = ""
                 Unlock()
                 Main().Button_Display_RunMode.PerformClick()
                 Assert.Equal(steps, Main().RichText(1).Lines)
                 Assert.Equal({"接收模式：", "1.持續接收"}, Main().RichText(0).Lines)
             End Sub)
    End Sub
End Class
