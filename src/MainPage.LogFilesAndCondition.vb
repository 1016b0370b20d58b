' Logs serial text to files and drives condition-triggered receiving for the ports indexed by
' arduino_number, which the loops here cover as 0 to 7. WriteData_BW appends text to a per-port
' log. In normal mode it starts a new file once a time period has passed, first handing the
' finished file to Move_File, which copies it into a configured folder. auto_receive_start_up
' checks the condition port and every port flagged in Auto_Receive_Project before connecting them,
' and auto_receive_close disconnects them in reverse order. Recive_Data_AutoReceive_Condition runs
' on the condition port's BackgroundWorker. It splits incoming text into records, hands them to
' the UI through report_text and ReportProgress, and sets Auto_Receive_Switch by comparing a
' reading with Condition_Value.
Imports System.ComponentModel
Imports System.Text
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic
Imports System.IO.File
Partial Public Class MainPage
    Inherits System.Windows.Forms.Form

    '一般模式寫檔案
    Public Sub WriteData_BW(ByVal arduino_number As Integer, ByVal TextString As String)
        ' The deadline is start + File_Time_Long seconds × files made so far. Example: 600 s with
        ' File_Save_Times 3 rotates once Now passes start + 1800 s. A rotation moves the deadline
        ' to the end of the period that holds Now, so a pause longer than a period gives one new
        ' file, not one for each period missed.
        If Now > DateAdd("s", File_Time_Long(arduino_number) * File_Save_Times(arduino_number), Recive_Start_Time(arduino_number)) Then
            ' Move_File runs before SettingFileName, so it is handed the path in LogPath at this
            ' point, which is the file written to so far. Passing 0 selects File_Move_Path as the
            ' destination.
            Move_File(LogPath(arduino_number), 0)
            SettingFileName(arduino_number)
            Debug.Print("一般模式時建立新檔案！ - " & Now.ToString("yyyy-MM-dd HH:mm:ss"))
            ' Create truncates any file already at that path. The stream is closed right after the
            ' header, so the file begins with only Columns_name and every record after it comes
            ' from the append below. An error here is not caught, unlike the append, so it reaches
            ' the caller.
            Dim FS As IO.FileStream = Create(LogPath(arduino_number)) '創建檔案
            ' GetBytes returns only the encoded text. The byte-order-mark flag given to
            ' UTF8Encoding affects GetPreamble, which is not written here.
            Dim byData() As Byte = New UTF8Encoding(True).GetBytes(Columns_name(arduino_number)) '編碼baData位元組
            FS.Write(byData, 0, byData.Length)
            FS.Close()
            ' Worked example: with File_Time_Long 600 and a rotation at start + 2000 s, Floor(2000
            ' / 600) = 3, so File_Save_Times becomes 4 and the next deadline is start + 2400 s.
            ' Math.Max only prevents division by zero. With a period of 0 the deadline stays at
            ' the start time, so every write rotates.
            File_Save_Times(arduino_number) = Math.Floor(DateDiff("s", Recive_Start_Time(arduino_number), Now) / Math.Max(File_Time_Long(arduino_number), 1)) + 1
        End If
        Try
            ' Append mode creates the file when it is missing. Any exception is swallowed, so a
            ' failed write drops that text without any report.
            My.Computer.FileSystem.WriteAllText(LogPath(arduino_number), TextString, True)
        Catch ex As Exception
        End Try
    End Sub

    '單檔模式寫檔案
    Public Sub WriteData_ByRunMode_BW(ByVal arduino_number As Integer, ByVal TextString As String)
        Try
            ' Single-file mode does the same append as WriteData_BW with no time check, so one
            ' file grows for the whole session. Failures are ignored here too.
            My.Computer.FileSystem.WriteAllText(LogPath(arduino_number), TextString, True)
        Catch ex As Exception
        End Try
    End Sub

    '檔案搬移
    Public Sub Move_File(ByVal source_path As String, ByVal used_report_path As Integer)
        ' Mid is 1-based and LastIndexOf is 0-based, hence the +2. For "C:\log\a.csv" (length 12,
        ' last backslash at 6) this is Mid(start 8, length 5) = "a.csv". With no backslash,
        ' LastIndexOf gives -1 and the whole string is taken.
        Dim file_name As String = Mid(source_path, source_path.LastIndexOf("\") + 2, source_path.Length - source_path.LastIndexOf("\") - 1) '分割檔案名稱
        '0 一般儲存
        If used_report_path = 0 Then
            ' "N/A" turns copying off, and any other value is used as a folder path. The source
            ' file is copied, not deleted, so it stays where LogPath pointed.
            If Not File_Move_Path = "N/A" Then
                If My.Computer.FileSystem.DirectoryExists(File_Move_Path) Then
                    Try
                        ' If a file of the same name is already in the folder, it is left
                        ' untouched and nothing is copied. Copy errors are only printed to the
                        ' debug output.
                        If Not My.Computer.FileSystem.FileExists(File_Move_Path & "\" & file_name) Then My.Computer.FileSystem.CopyFile(source_path, File_Move_Path & "\" & file_name)
                    Catch ex As Exception
                        Debug.Print("copy error: " & source_path & " → " & File_Move_Path & "\" & file_name)
                    End Try
                Else
                    Try
                        ' CreateDirectory also makes any missing parent folders. Because the
                        ' folder was just made, the copy is attempted without the existence check
                        ' used above.
                        My.Computer.FileSystem.CreateDirectory(File_Move_Path)
                        My.Computer.FileSystem.CopyFile(source_path, File_Move_Path & "\" & file_name)
                    Catch ex As Exception
                        Debug.Print("copy error: " & source_path & " → " & File_Move_Path & "\" & file_name)
                    End Try
                End If
            End If

            '1 自動結報
        ElseIf used_report_path = 1 Then
            ' Same steps as the branch above, targeting Auto_Receive_Path. A used_report_path
            ' other than 0 or 1 copies nothing.
            If Not Auto_Receive_Path = "N/A" Then
                If My.Computer.FileSystem.DirectoryExists(Auto_Receive_Path) Then
                    Try
                        If Not My.Computer.FileSystem.FileExists(Auto_Receive_Path & "\" & file_name) Then My.Computer.FileSystem.CopyFile(source_path, Auto_Receive_Path & "\" & file_name)
                    Catch ex As Exception
                        Debug.Print("copy error: " & source_path & " → " & Auto_Receive_Path & "\" & file_name)
                    End Try
                Else
                    Try
                        My.Computer.FileSystem.CreateDirectory(Auto_Receive_Path)
                        My.Computer.FileSystem.CopyFile(source_path, Auto_Receive_Path & "\" & file_name)
                    Catch ex As Exception
                        Debug.Print("copy error: " & source_path & " → " & Auto_Receive_Path & "\" & file_name)
                    End Try
                End If
            End If
        End If
    End Sub

    Public Sub auto_receive_start_up()
        ' The mode flags are set before any check. A failed check below therefore leaves the
        ' condition port at 2, and each project port already reached at 3, with nothing connected.
        recive_start_mode(Auto_Receive_Condition_index) = 2

        ' Or evaluates both sides. Either the placeholder "---" or an empty box stops start-up,
        ' with a message shown in the condition port's RichText.
        If ComPortBox(Auto_Receive_Condition_index).Text = "---" Or ComPortBox(Auto_Receive_Condition_index).Text = "" Then
            RichText(Auto_Receive_Condition_index).Text = "尚未指定 Com Port！"
            Return
        End If
        If BaudRateBox(Auto_Receive_Condition_index).Text = "" Then
            RichText(Auto_Receive_Condition_index).Text = "尚未指定鮑率！"
            Return
        End If

        ' Every flagged port is checked before any port is connected, so one bad setting connects
        ' nothing. Messages about project ports also appear in the condition port's box. The
        ' file-name format is checked only for project ports.
        For i As Integer = 0 To 7
            If Auto_Receive_Project(i) Then
                recive_start_mode(i) = 3

                If ComPortBox(i).Text = "---" Or ComPortBox(i).Text = "" Then
                    RichText(Auto_Receive_Condition_index).Text = "尚未指定 Com Port！"
                    Return
                End If
                If NameBox(i).Text = "" Then
                    RichText(Auto_Receive_Condition_index).Text = "尚未指定檔案名稱格式！"
                    Return
                End If
                If BaudRateBox(i).Text = "" Then
                    RichText(Auto_Receive_Condition_index).Text = "尚未指定鮑率！"
                    Return
                End If
            End If
        Next

        ' Connection order is the condition port first, then each flagged project port, each with
        ' its Start button disabled.
        StartButton(Auto_Receive_Condition_index).Enabled = False
        On_Off_Connection(Auto_Receive_Condition_index)

        For i = 0 To 7
            If Auto_Receive_Project(i) Then
                StartButton(i).Enabled = False
                On_Off_Connection(i)
            End If
        Next

        ' Reached only when every check passed and every connection call has been made.
        Auto_Receive_Is_Working = True
    End Sub

    ''' <summary>
    ''' Makes one On_Off_Connection call for each port that start-up handles, in reverse order:
    ''' flagged project ports first, then the condition port. Start buttons are not re-enabled here.
    ''' </summary>
    Public Sub auto_receive_close()
        For i = 0 To 7
            If Auto_Receive_Project(i) Then On_Off_Connection(i)
        Next

        On_Off_Connection(Auto_Receive_Condition_index)

        Auto_Receive_Is_Working = False
    End Sub

    ''' <summary>
    ''' Loops until the worker is cancelled. Each read is split on Crlf_Char, or on carriage return
    ''' when that is empty. Every piece except the last is a complete record, and the last piece is
    ''' kept in checking_value as the start of the next record. A direction other than 1, 0 or -1,
    ''' or a piece that CSng cannot convert, leaves Auto_Receive_Switch unchanged.
    ''' </summary>
    Public Sub Recive_Data_AutoReceive_Condition(ByVal arduino_number As Integer, ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs)
        Dim stopping_time As Integer = 100
        Dim ReadText As String
        Dim ReadText_Split() As String
        Dim result_text As String
        Dim Temp_crlf_Char As String = Crlf_Char(arduino_number)
        Dim Temp_Condition_Number As Double
        Dim Temp_Average As Double = 0
        Dim checking_value As String

        Dim receive_work As Boolean = True
        Dim cycle_condition As Boolean
        Dim worker_times As Integer = 0

        Debug.Print("port:" & arduino_number & " start recive!")

        '設定回圈方式
        If Not Temp_crlf_Char = "" Then
            cycle_condition = True
        Else
            cycle_condition = False
        End If

        '測試結果
        Debug.Print("cycle type: " & cycle_condition)


        '輸入兩筆資料
        Try
            ' The first read is discarded whatever it holds, which drops data buffered before this
            ' run. Only the read made after the pause is used.
            ReadText = ReceiveSerialData(arduino_number)
        Catch ex As Exception
            ReadText = "" '單筆資料
        End Try
        ReadText = ""
        Threading.Thread.Sleep(stopping_time) '停留0.1秒(可自行更改)
        ' This is the start time that WriteData_BW measures file periods from, so it is set just
        ' before the first kept read.
        Recive_Start_Time(arduino_number) = Now
        Try
            ReadText = ReceiveSerialData(arduino_number)
        Catch ex As Exception
            ReadText = "" '單筆資料
        End Try

        If Not ReadText = "" Then
            If cycle_condition Then
                ' Piece 0 may be the end of a record begun before the read, so this first pass
                ' skips it. Example: 12, 13, 14 and 1 separated by carriage returns give four
                ' pieces. "12" is dropped, 13 and 14 are reported, and "1" is carried as the tail.
                ReadText_Split = ReadText.Split(Temp_crlf_Char)
                ' Two pieces hold no complete record after piece 0, so only the tail is kept and
                ' nothing is reported.
                If ReadText_Split.Count = 2 Then
                    checking_value = ReadText_Split(1).Trim
                ElseIf ReadText_Split.Count > 2 Then
                    For i As Integer = 1 To ReadText_Split.Count - 2
                        result_text += vbCrLf & ReadText_Split(i).Trim
                    Next
                    checking_value = ReadText_Split(ReadText_Split.Count - 1).Trim
                    report_text(arduino_number) = result_text
                    ' The records travel in report_text(arduino_number), set just above;
                    ' worker_times is always 0.
                    worker.ReportProgress(worker_times)

                    Try
                        ' Continuing the example, averaging gives (13 + 14) / 2 = 13.5, and
                        ' otherwise the last complete piece, 14, is compared. Temp_Average starts
                        ' at 0 and is summed just once in this pass.
                        If By_Average Then
                            For i As Integer = 1 To ReadText_Split.Count - 2
                                Temp_Average += CSng(ReadText_Split(i).Trim)
                            Next
                            Temp_Condition_Number = Temp_Average / (ReadText_Split.Count - 2)
                        Else
                            Temp_Condition_Number = CSng(ReadText_Split(ReadText_Split.Count - 2).Trim)
                        End If

                        If Condition_Direction = 1 Then '大於條件啟動
                            If Temp_Condition_Number > Condition_Value Then
                                Auto_Receive_Switch = True
                            Else
                                Auto_Receive_Switch = False
                            End If
                        ElseIf Condition_Direction = 0 Then '等於條件啟動
                            If Temp_Condition_Number = Condition_Value Then
                                Auto_Receive_Switch = True
                            Else
                                Auto_Receive_Switch = False
                            End If
                        ElseIf Condition_Direction = -1 Then '小於條件啟動
                            If Temp_Condition_Number < Condition_Value Then
                                Auto_Receive_Switch = True
                            Else
                                Auto_Receive_Switch = False
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                End If
            Else
                ' Same handling as the branch above, split on carriage return. The line feed of a
                ' CR LF pair stays at the front of the next piece and is removed by Trim.
                ReadText_Split = ReadText.Split(vbCr)
                If ReadText_Split.Count = 2 Then
                    ' An empty tail leaves checking_value unset (Nothing). The loop's string joins
                    ' then treat it as empty text.
                    If ReadText_Split(1).Length > 0 Then
                        checking_value = ReadText_Split(1).Trim
                    End If
                ElseIf ReadText_Split.Count > 2 Then
                    For i As Integer = 1 To ReadText_Split.Count - 2
                        result_text += vbCrLf & ReadText_Split(i).Trim
                    Next
                    checking_value = ReadText_Split(ReadText_Split.Count - 1).Trim
                    report_text(arduino_number) = result_text
                    worker.ReportProgress(worker_times)

                    Try
                        If By_Average Then
                            For i As Integer = 1 To ReadText_Split.Count - 2
                                Temp_Average += CSng(ReadText_Split(i).Trim)
                            Next
                            Temp_Condition_Number = Temp_Average / (ReadText_Split.Count - 2)
                        Else
                            Temp_Condition_Number = CSng(ReadText_Split(ReadText_Split.Count - 2).Trim)
                        End If

                        If Condition_Direction = 1 Then '大於條件啟動
                            If Temp_Condition_Number > Condition_Value Then
                                Auto_Receive_Switch = True
                            Else
                                Auto_Receive_Switch = False
                            End If
                        ElseIf Condition_Direction = 0 Then '等於條件啟動
                            If Temp_Condition_Number = Condition_Value Then
                                Auto_Receive_Switch = True
                            Else
                                Auto_Receive_Switch = False
                            End If
                        ElseIf Condition_Direction = -1 Then '小於條件啟動
                            If Temp_Condition_Number < Condition_Value Then
                                Auto_Receive_Switch = True
                            Else
                                Auto_Receive_Switch = False
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                End If
            End If
        End If
        Threading.Thread.Sleep(stopping_time) '停留0.1秒(可自行更改)

        If cycle_condition Then
            ' receive_work never changes, so the loop ends only through cancellation, checked once
            ' per pass, about every read plus 100 ms.
            While receive_work = True
                Try
                    ReadText = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    ReadText = "" '單筆資料
                End Try

                '處理資料
                If Not ReadText = "" Then
                    ReadText_Split = ReadText.Split(Temp_crlf_Char)

                    ' Cleared on each pass, so only this read's records are reported.
                    result_text = ""

                    ' No separator in this read means the text is the middle of an unfinished
                    ' record. It is added to the carried tail and nothing is reported.
                    If ReadText_Split.Count = 1 Then
                        checking_value += ReadText_Split(0).Trim
                    Else
                        If ReadText_Split.Count = 2 Then
                            ' The carried tail and piece 0 together form one record. Example: tail
                            ' "1" and a read of "2", then a separator, then "30" give the record
                            ' "12" and the new tail "30".
                            result_text = vbCrLf & checking_value & ReadText_Split(0).Trim
                            checking_value = ReadText_Split(1).Trim
                        ElseIf ReadText_Split.Count > 2 Then
                            ' Example: tail "1" and a read of 2, 30, 40 and 5 separated by the
                            ' delimiter give the records 12, 30 and 40 and the new tail "5".
                            result_text = vbCrLf & checking_value & ReadText_Split(0).Trim
                            For i As Integer = 1 To ReadText_Split.Count - 2
                                result_text += vbCrLf & ReadText_Split(i).Trim
                            Next
                            checking_value = ReadText_Split(ReadText_Split.Count - 1).Trim
                        End If
                        report_text(arduino_number) = result_text
                        ' ReportProgress returns without waiting for the progress handler.
                        ' report_text is reassigned on the next pass that reports.
                        worker.ReportProgress(worker_times)
                        ' Reset so that each pass averages only its own pieces.
                        Temp_Average = 0

                        Try
                            ' The average covers pieces 1 to Count - 2, which leaves out the
                            ' joined first record. In the example above it is (30 + 40) / 2 = 35,
                            ' not the mean of 12, 30 and 40.
                            If By_Average And ReadText_Split.Count > 2 Then
                                For i As Integer = 1 To ReadText_Split.Count - 2
                                    Temp_Average += CSng(ReadText_Split(i).Trim)
                                Next
                                Temp_Condition_Number = Temp_Average / (ReadText_Split.Count - 2)
                            ElseIf ReadText_Split.Count = 2 Then
                                ' Two pieces hold one complete record, the carried tail and piece
                                ' 0, which result_text holds; it stands for the average as well.
                                Temp_Condition_Number = CSng(result_text.Trim)
                            Else
                                ' Uses the last complete piece.
                                Temp_Condition_Number = CSng(ReadText_Split(ReadText_Split.Count - 2).Trim)
                            End If

                            If Condition_Direction = 1 Then '大於條件啟動
                                If Temp_Condition_Number > Condition_Value Then
                                    Auto_Receive_Switch = True
                                Else
                                    Auto_Receive_Switch = False
                                End If
                            ElseIf Condition_Direction = 0 Then '等於條件啟動
                                If Temp_Condition_Number = Condition_Value Then
                                    Auto_Receive_Switch = True
                                Else
                                    Auto_Receive_Switch = False
                                End If
                            ElseIf Condition_Direction = -1 Then '小於條件啟動
                                If Temp_Condition_Number < Condition_Value Then
                                    Auto_Receive_Switch = True
                                Else
                                    Auto_Receive_Switch = False
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If

                ' Cancellation is checked only after a whole pass. Setting e.Cancel marks the
                ' worker's completion as cancelled.
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If

                Threading.Thread.Sleep(stopping_time) '停留0.1秒(可自行更改)
            End While
        Else
            ' Same loop as above, except that it splits on carriage return instead of the
            ' configured separator.
            While receive_work = True
                Try
                    ReadText = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    ReadText = "" '單筆資料
                End Try

                If Not ReadText = "" Then
                    ReadText_Split = ReadText.Split(vbCr)

                    result_text = ""

                    If ReadText_Split.Count = 1 Then
                        checking_value += ReadText_Split(0).Trim
                    Else
                        If ReadText_Split.Count = 2 Then
                            result_text = vbCrLf & checking_value & ReadText_Split(0).Trim
                            checking_value = ReadText_Split(1).Trim
                        ElseIf ReadText_Split.Count > 2 Then
                            result_text = vbCrLf & checking_value & ReadText_Split(0).Trim
                            For i As Integer = 1 To ReadText_Split.Count - 2
                                result_text += vbCrLf & ReadText_Split(i).Trim
                            Next
                            checking_value = ReadText_Split(ReadText_Split.Count - 1).Trim
                        End If
                        report_text(arduino_number) = result_text
                        worker.ReportProgress(worker_times)
                        Temp_Average = 0

                        Try
                            If By_Average And ReadText_Split.Count > 2 Then
                                For i As Integer = 1 To ReadText_Split.Count - 2
                                    Temp_Average += CSng(ReadText_Split(i).Trim)
                                Next
                                Temp_Condition_Number = Temp_Average / (ReadText_Split.Count - 2)
                            ElseIf ReadText_Split.Count = 2 Then
                                ' With one separator, the joined record is the comparison value
                                ' whether or not averaging is on.
                                Temp_Condition_Number = CSng(result_text.Trim)
                            Else
                                Temp_Condition_Number = CSng(ReadText_Split(ReadText_Split.Count - 2).Trim)
                            End If

                            If Condition_Direction = 1 Then '大於條件啟動
                                If Temp_Condition_Number > Condition_Value Then
                                    Auto_Receive_Switch = True
                                Else
                                    Auto_Receive_Switch = False
                                End If
                            ElseIf Condition_Direction = 0 Then '等於條件啟動
                                If Temp_Condition_Number = Condition_Value Then
                                    Auto_Receive_Switch = True
                                Else
                                    Auto_Receive_Switch = False
                                End If
                            ElseIf Condition_Direction = -1 Then '小於條件啟動
                                If Temp_Condition_Number < Condition_Value Then
                                    Auto_Receive_Switch = True
                                Else
                                    Auto_Receive_Switch = False
                                End If
                            End If
                        Catch ex As Exception
                        End Try

                    End If
                End If

                ' The last tail is never reported, since this exit happens before any later read
                ' could complete it.
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If

                Threading.Thread.Sleep(stopping_time) '停留0.1秒(可自行更改)
            End While
        End If
    End Sub
End Class
