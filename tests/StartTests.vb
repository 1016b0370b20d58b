Imports System.IO
Imports Xunit

Public Class StartTests
    ''' <summary>
    ''' On a Unix file system this is a relative path, resolved under the working directory Helpers
    ''' sets.
    ''' </summary>
    Const SettingFile As String = "C:/ProgramData/SystemSetting/ArduinoReciveSetting.txt"

    <Fact>
    Sub Start_Creates_The_Default_Settings_And_Reads_A_Saved_File_Back()
        OnUi(Sub()
                 ' With no file, Start must write the 25-entry default and fill every board from
                 ' it.
                 File.Delete(SettingFile)
                 Start()
                 Dim lines As String() = File.ReadAllText(SettingFile).Split({vbCrLf}, StringSplitOptions.None)
                 Assert.Equal(25, lines.Length)
                 For i As Integer = 0 To 7
                     Assert.Equal("Arduino " & (i + 1), Main().ArduinoNameBox(i).Text)
                     Assert.Equal("60", Main().FileTimeBox(i).Text)
                     Assert.Equal({"接收模式：", "1.持續接收"}, Main().RichText(i).Lines)
                 Next

                 ' Entry 1 is board 1, in the field order SettingTests checks for board 3: the 1
                 ' after the name gives Yes and the last 1 gives millis 轉換.
                 lines(1) = "30,Time_Arduino 1,1,;,9600,1"
                 ' Entry 9 is read back as board 1's steps, 5:10 then 2.
                 lines(9) = "%,5:10,2,0"
                 File.WriteAllText(SettingFile, String.Join(vbCrLf, lines))
                 Start()
                 Assert.Equal("30", Main().FileTimeBox(0).Text)
                 Assert.Equal("Time_Arduino 1", Main().NameBox(0).Text)
                 Assert.Equal("Yes", Main().TimeBox(0).Text)
                 Assert.Equal(";", Main().TextVbcrlfBox(0).Text)
                 Assert.Equal("9600", Main().BaudRateBox(0).Text)
                 Assert.Equal("millis 轉換", Main().TimeType(0).Text)
                 Assert.Equal({"接收模式：", "5.有限接收：10秒", "2.停止 (關閉ComPort連線)"}, Main().RichText(0).Lines)
             End Sub)
    End Sub

    <Fact>
    Sub An_Unreadable_Settings_File_Is_Reset_To_The_Defaults_On_OK()
        OnUi(Sub()
                 File.WriteAllText(SettingFile, "not a settings file")
                 ' Start runs inside Answer, so the prompt about the unreadable file is answered
                 ' OK; the file must then be rewritten with 25 entries and defaults such as board
                 ' 8's name and 115200.
                 Dim prompt As String = Answer(DialogResult.OK, AddressOf Start)
                 Assert.StartsWith("因設定的紀錄檔版本過舊", prompt)
                 Assert.Equal(25, File.ReadAllLines(SettingFile).Length)
                 Assert.Equal("Arduino 8", Main().ArduinoNameBox(7).Text)
                 Assert.Equal("115200", Main().BaudRateBox(7).Text)
             End Sub)
    End Sub
End Class
