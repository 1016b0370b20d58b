Imports System.IO
Imports Xunit

Public Class ReceiveTests
    <Fact>
    Sub Start_Logs_The_Board_Lines_And_Stop_Copies_The_File()
        Dim stub As Process = Board("/dev/ttyUSB0", "11", "22", "33")
        Try
            OnUi(Sub()
                     Start()
                     Dim archive As String = New_Folder()
                     Dim buffer As String = Save_Paths(archive)
                     Start_Board(0, "/dev/ttyUSB0")
                     Assert.Equal("停止", Main().StartButton(0).Text)
                     Assert.False(Main().ComPortBox(0).Enabled)
                     Assert.True(Wait(Function() Main().RichText(0).Text.Contains("33")))
                     Assert.True(Wait(Function() Directory.GetFiles(buffer).Length = 1 AndAlso Log_Lines(Directory.GetFiles(buffer)(0)).Length > 6))
                     Stop_Board(0)
                     Assert.False(Main().ArduinoPort(0).IsOpen)
                     Assert.True(Main().ComPortBox(0).Enabled)

                     Dim log As String = Directory.GetFiles(buffer)(0)
                     Assert.Matches("/Arduino 1_\d{14}\.csv$", log)
                     Dim lines As String() = Log_Lines(log)
                     Assert.Equal("--", lines(0))
                     For i As Integer = 2 To lines.Length - 1
                         Assert.Equal({"22", "33", "11"}("11,22,33".Split(",").ToList().IndexOf(lines(i - 1))), lines(i))
                     Next
                     Assert.Equal(File.ReadAllText(log), File.ReadAllText(Path.Combine(archive, Path.GetFileName(log))))
                 End Sub)
        Finally
            Unplug(stub)
        End Try
    End Sub

    <Fact>
    Sub Start_Without_A_Port_Is_Refused()
        OnUi(Sub()
                 Start()
                 Main().StartButton(2).PerformClick()
                 Assert.Equal("尚未指定 Com Port！", Main().RichText(2).Text)
                 Assert.Equal("開始", Main().StartButton(2).Text)
             End Sub)
    End Sub
End Class
