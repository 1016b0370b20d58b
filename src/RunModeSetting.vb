Public Class RunModeSetting
    ''' <summary>
    ''' The picked board's schedule in the form of MainPage.Run_Mode: the "%" marker, the steps, and
    ''' the closing "0" that Check_Recive_Status reads after the last step.
    ''' </summary>
    Dim mode_text As String = "%,0"

    Private Sub RunModeSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i As Integer = 0 To 7
            ComboBox_ArduinoSelect.Items.Add(MainPage.Project_Name(i))
        Next
        For i As Integer = 0 To 6
            ComboBox_Mode.Items.Add(MainPage.RunModeType(i))
        Next
        ComboBox_Mode.SelectedIndex = 0
        ComboBox_ArduinoSelect.SelectedIndex = 0
    End Sub

    Private Sub ComboBox_ArduinoSelect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_ArduinoSelect.SelectedIndexChanged
        ' OtherSetting empties the list when names change, which leaves no board picked.
        If ComboBox_ArduinoSelect.SelectedIndex >= 0 Then
            mode_text = MainPage.Run_Mode(ComboBox_ArduinoSelect.SelectedIndex)
            Show_Steps()
        End If
    End Sub

    Private Sub Button_Add_Click(sender As Object, e As EventArgs) Handles Button_Add.Click
        Dim mode As Integer = ComboBox_Mode.SelectedIndex + 1
        Dim step_text As String = CStr(mode)
        ' Modes 5, 6 and 7 carry their seconds or times from the third character on, as "5:30".
        If mode >= 5 Then
            Dim value As Integer
            If Not Integer.TryParse(TextBox_Value.Text, value) Then
                MsgBox("設定值必須是整數格式！")
                Exit Sub
            End If
            step_text &= ":" & value
        End If
        mode_text = mode_text.Substring(0, mode_text.LastIndexOf(",")) & "," & step_text & ",0"
        Show_Steps()
    End Sub

    Private Sub Button_Clear_Click(sender As Object, e As EventArgs) Handles Button_Clear.Click
        mode_text = "%,0"
        Show_Steps()
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        MainPage.Run_Mode(ComboBox_ArduinoSelect.SelectedIndex) = mode_text
        MainPage.Transfer_RunMode(mode_text, ComboBox_ArduinoSelect.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Words the steps as Transfer_RunMode does on the main window, from the names in RunModeType.
    ''' </summary>
    Sub Show_Steps()
        RichTextBox1.Text = "接收模式："
        For Each step_text As String In mode_text.Split(",")
            Dim mode As Integer = Val(Mid(step_text, 1, 1))
            If mode = 7 Then
                RichTextBox1.Text &= vbCrLf & MainPage.RunModeType(6) & Mid(step_text, 3) & "次"
            ElseIf mode >= 5 Then
                RichTextBox1.Text &= vbCrLf & MainPage.RunModeType(mode - 1) & Mid(step_text, 3) & "秒"
            ElseIf mode >= 1 Then
                RichTextBox1.Text &= vbCrLf & MainPage.RunModeType(mode - 1)
            End If
        Next
    End Sub
End Class
