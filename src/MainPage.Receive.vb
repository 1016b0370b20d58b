' Reads text from one serial port on a worker thread, splits it into lines, optionally adds a
' receive time to each line, and passes the lines to progress reports and to the file writers in
' batches. Recive_Data picks one of eight reading modes from three settings: the port's separator,
' its time-sequence flag and its time-sequence type. It then discards whatever the port has
' already buffered and handles the first kept chunk on its own. After that it runs the loop for
' that mode until the worker is cancelled. Each loop reads through ReceiveSerialData and puts the
' chunk's lines in report_text before calling ReportProgress. It also collects the lines in buf
' and writes them once five chunks that contain a separator have arrived. Check_Recive_Status is
' asked again for every chunk, and its answer decides which writer gets each batch and the final
' partial batch.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.IO
Imports System.Threading
Imports System.Diagnostics

Partial Public Class MainPage
    Inherits Form


    ''' <summary>
    ''' Reads one port on a BackgroundWorker thread until cancellation. Every per-port array used
    ''' here must have an entry at arduino_number. Text arrives in arbitrary chunks, so the
    ''' unterminated tail of each chunk is kept in Last_Time_Str and prefixed to the first line of
    ''' the next chunk.
    ''' </summary>
    Public Sub Recive_Data(ByVal arduino_number As Integer, ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs)
        'https://msdn.microsoft.com/en-us/library/system.io.ports.serialport.readexisting(v=vs.110).aspx
        Dim buf As String = ""
        ' buf_count counts the chunks held in buf, starting at 1, and buf_max is the batch size.
        ' The first four chunks with a separator raise buf_count to 5. The fifth finds buf_count
        ' equal to buf_max and triggers the write. A chunk without a separator does not change the
        ' count.
        Dim buf_count As Integer = 1
        Dim buf_max As Integer = 5
        Dim Received_Data As String
        Dim time_text As String
        ''''''''''
        Dim delay_time As Integer = 100
        '100 ms
        Dim Crlf_Char_Str As String = Crlf_Char(arduino_number)
        ' These settings are copied once, before any reading starts. A change made while the
        ' worker runs is not seen by this loop.
        Dim Transfer_Time_Seq_Status As Boolean = Transfer_Time_Seq(arduino_number)
        Dim Time_Seq_Type_num As Integer = Time_Seq_Type(arduino_number)
        Dim split_str() As String
        ' Last_Time_Str starts as Nothing. Concatenating Nothing in Visual Basic adds no text, so
        ' the first line is not given a prefix.
        Dim Last_Time_Str As String
        ' RecivTime_Second carries the date and whole seconds of the reference time.
        ' RecivTime_Microsec carries its sub-second part in microseconds.
        Dim RecivTime_Second As Date
        ' RecivTime_Microsec is built from Millisecond times 1000, so it ranges from 0 to 999000
        ' in steps of 1000.
        Dim RecivTime_Microsec As Integer
        Dim receive_work As Boolean = True
        ' Reading_Mode defaults to 0 when it is not assigned.
        Dim Reading_Mode As Integer
        Debug.Print("port:" & arduino_number & " start recive!")
        ''''''''''
        If Crlf_Char_Str <> "" Then
            ' In either branch, a Time_Seq_Type_num other than 0, 1 or 2 assigns no mode, so
            ' Reading_Mode stays 0.
            If Transfer_Time_Seq_Status = False Then
                Reading_Mode = 5
            Else
                If Time_Seq_Type_num = 0 Then
                    Reading_Mode = 0
                ElseIf Time_Seq_Type_num = 1 Then
                    Reading_Mode = 1
                ElseIf Time_Seq_Type_num = 2 Then
                    Reading_Mode = 2
                End If
            End If
        Else
            If Transfer_Time_Seq_Status = False Then
                Reading_Mode = 15
            Else
                If Time_Seq_Type_num = 0 Then
                    Reading_Mode = 10
                ElseIf Time_Seq_Type_num = 1 Then
                    Reading_Mode = 11
                ElseIf Time_Seq_Type_num = 2 Then
                    Reading_Mode = 12
                End If
            End If
        End If
        Debug.Print("cycle type: " & Reading_Mode)
        '0: CRLF-Time-seq-Milli(寫入時轉乘時間序列)
        '1: CRLF-Time-seq-Milli-millis()
        '2: CRLF-Time-seq-Milli-micros()
        '5: Milli
        '10: CRLF
        '11: CRLF-millis()
        '12: CRLF-micros()
        '15: CRLF-Time-seq-Milli(寫入時不轉乘)
        Received_Data = ReceiveSerialData(arduino_number)
        '丟掉第一筆資料
        Received_Data = ""
        ' The read just before this drains text that piled up in the port before the worker
        ' started. The sleep then gives 100 ms for fresh data to arrive.
        Thread.Sleep(delay_time)
        '取第1筆資料
        Recive_Start_Time(arduino_number) = Now()
        ' The stamping loops start from this time when the first kept chunk holds no separator.
        RecivTime_Second = Recive_Start_Time(arduino_number)
        ' Example: a start time of 12:00:05.347 gives RecivTime_Microsec = 347000.
        RecivTime_Microsec = RecivTime_Second.Millisecond * 1000
        ' Exceptions that ReceiveSerialData does not handle itself end up here, and the chunk is
        ' treated as empty.
        Try
            Received_Data = ReceiveSerialData(arduino_number)
        Catch ex As Exception
            Received_Data = ""
        End Try
        'check update report and write mode
        Dim Check_Status_Result As Integer = Check_Recive_Status(arduino_number)
        ' When the port was closed, ReceiveSerialData returns Nothing. Visual Basic compares
        ' Nothing as equal to "", so that case is skipped here and in every loop.
        If Received_Data <> "" Then
            If Reading_Mode < 10 Then
                ' Part 0 of this first chunk is never used in either branch, because the chunk may
                ' begin partway through a line. If the chunk holds no separator (one part),
                ' nothing is output and no tail is kept.
                split_str = Received_Data.Split(Crlf_Char_Str)
                If split_str.Count = 2 Then
                    ' The reference time moves to this chunk when it holds a separator.
                    ' Otherwise the loops start from the time set just before the read.
                    RecivTime_Second = Now()
                    RecivTime_Microsec = RecivTime_Second.Millisecond * 1000
                    ' Here the chunk has exactly one separator, so no complete line is output.
                    ' Only the text after the separator is saved to join the next chunk.
                    Last_Time_Str = split_str(1).Trim
                ElseIf split_str.Count > 2 Then
                    RecivTime_Second = Now()
                    RecivTime_Microsec = RecivTime_Second.Millisecond * 1000
                    ' Only the lines between the first and the last separator are output. For
                    ' example, three separators give four parts: part 0 is dropped, parts 1 and 2
                    ' are written, and part 3 becomes the tail.
                    For line_i = 1 To split_str.Count - 2
                        ' Without a time sequence (mode 5), each line passes through with only
                        ' Trim applied.
                        If Transfer_Time_Seq_Status = False Then
                            time_text = time_text & vbCrLf & split_str(line_i).Trim
                        Else
                            'Time_Seq_Type_num = 0: CRLF-Time-seq-Milli
                            'Time_Seq_Type_num = 1: CRLF-Time-seq-Milli-millis()
                            'Time_Seq_Type_num = 2: CRLF-Time-seq-Milli-micros()
                            If Reading_Mode = 0 Then
                                ' Every line of this first chunk gets the same reference time. The
                                ' "000000" format pads the microseconds, so 47000 becomes
                                ' "047000". In a .NET format string, "/" and ":" are replaced by
                                ' the current culture's date and time separators.
                                time_text = time_text & vbCrLf & RecivTime_Second.ToString("yyyy/MM/dd HH:mm:ss") & "." & RecivTime_Microsec.ToString("000000") & "," & split_str(line_i).Trim
                            ElseIf Reading_Mode = 1 Then
                                ' The trimmed line and the port number go to
                                ' Add_TimeSerial_By_Millis_BW, and its returned text takes the
                                ' line's place in time_text.
                                time_text = time_text & vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, split_str(line_i).Trim)
                            ElseIf Reading_Mode = 2 Then
                                time_text = time_text & vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, split_str(line_i).Trim)
                            End If
                        End If
                    Next
                    ' The last part may be an unfinished line. It is kept so the first loop cycle
                    ' can complete it.
                    Last_Time_Str = split_str(split_str.Count - 1).Trim
                    'update report
                    report_text(arduino_number) = time_text
                    ' This first chunk is written at once through WriteData_ByRunMode_BW, whatever
                    ' Check_Status_Result is. It never enters buf and does not count toward
                    ' buf_count.
                    worker.ReportProgress(Check_Status_Result)
                    'write file
                    WriteData_ByRunMode_BW(arduino_number, time_text)
                End If
            Else
                ' Splitting on vbCr leaves the LF of each CR LF pair at the start of the next
                ' part, and Trim removes it. For example, "12" CR LF "34" CR LF "5" gives "12",
                ' "34" and "5".
                split_str = Received_Data.Split(vbCr)
                If split_str.Count = 2 Then
                    RecivTime_Second = Now()
                    RecivTime_Microsec = RecivTime_Second.Millisecond * 1000
                    ' Unlike the separator branch, an empty tail here leaves Last_Time_Str
                    ' unassigned.
                    If split_str(1).Length > 0 Then
                        Last_Time_Str = split_str(1).Trim
                    End If
                ElseIf split_str.Count > 2 Then
                    RecivTime_Second = Now()
                    RecivTime_Microsec = RecivTime_Second.Millisecond * 1000
                    ' As in the separator branch, part 0 is dropped and the last part is kept.
                    ' Only the parts between them are output.
                    For line_i = 1 To split_str.Count - 2
                        If Transfer_Time_Seq_Status = False Then
                            time_text = time_text & vbCrLf & split_str(line_i).Trim
                        Else
                            'Time_Seq_Type_num = 0: CRLF-Time-seq-Milli
                            'Time_Seq_Type_num = 1: CRLF-Time-seq-Milli-millis()
                            'Time_Seq_Type_num = 2: CRLF-Time-seq-Milli-micros()
                            If Reading_Mode = 10 Then
                                ' The same single reference time is applied to every line of the
                                ' chunk, exactly as in mode 0.
                                time_text = time_text & vbCrLf & RecivTime_Second.ToString("yyyy/MM/dd HH:mm:ss") & "." & RecivTime_Microsec.ToString("000000") & "," & split_str(line_i).Trim
                            ElseIf Reading_Mode = 11 Then
                                time_text = time_text & vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, split_str(line_i).Trim)
                            ElseIf Reading_Mode = 12 Then
                                time_text = time_text & vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, split_str(line_i).Trim)
                            End If
                        End If
                    Next
                    ' For a chunk that ends in CR LF, this last part is just the LF, so after Trim
                    ' the tail is empty.
                    Last_Time_Str = split_str(split_str.Count - 1).Trim
                    'update report
                    report_text(arduino_number) = time_text
                    worker.ReportProgress(Check_Status_Result)
                    'write file
                    WriteData_ByRunMode_BW(arduino_number, time_text)
                End If
            End If
        End If
        ' This is the second 100 ms pause before the steady loop, so the first chunk handled in
        ' the loop holds data that arrived after the first chunk was read.
        Thread.Sleep(delay_time)
        ' Only the branch matching Reading_Mode runs. All eight loops share the same read, split,
        ' report, batch and cancel structure, and differ only in the split character and in how
        ' lines are stamped.
        If Reading_Mode = 5 Then
            ' receive_work is never cleared, so this loop and the ones below end only through
            ' cancellation. Each cycle sleeps delay_time, so data is taken in roughly 100 ms
            ' chunks.
            Do While receive_work = True
                Try
                    Received_Data = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    Received_Data = ""
                End Try
                'if receive nothing, do not write file
                If Received_Data <> "" Then
                    'split 
                    split_str = Received_Data.Split(Crlf_Char_Str)
                    'init time
                    time_text = ""
                    '檢查目前要執行寫檔或傳遞資料給SAVE,UPDATE
                    Check_Status_Result = Check_Recive_Status(arduino_number)
                    'counting read numbers
                    If split_str.Count = 1 Then
                        ' One part means the chunk has no separator. Its text is added to the
                        ' tail, and nothing is reported, buffered or counted until a separator
                        ' arrives.
                        Last_Time_Str = Last_Time_Str & split_str(0).Trim
                    Else
                        If split_str.Count = 2 Then
                            ' The saved tail completes the first line. For example, a tail "12"
                            ' followed by a chunk "3", separator, "45" gives the line "123" and
                            ' the new tail "45".
                            time_text = vbCrLf & Last_Time_Str & split_str(0).Trim
                            Last_Time_Str = split_str(1).Trim
                        ElseIf split_str.Count > 2 Then
                            ' The first line is joined to the tail in the same way. Each later
                            ' part except the last is a complete line on its own.
                            time_text = vbCrLf & Last_Time_Str & split_str(0).Trim
                            For line_i = 1 To split_str.Count - 2
                                time_text = time_text & vbCrLf & split_str(line_i).Trim
                            Next
                            ' The part after the final separator becomes the new tail. It is empty
                            ' when the chunk ends exactly on a separator.
                            Last_Time_Str = split_str(split_str.Count - 1).Trim
                        End If
                        'update report
                        report_text(arduino_number) = time_text
                        ' Check_Status_Result is passed as the progress percentage. report_text
                        ' holds only this chunk's lines, not the whole batch.
                        worker.ReportProgress(Check_Status_Result)
                        'save string for write file
                        buf = buf & time_text
                        'it's ready to write file data
                        If buf_count = buf_max Then
                            'write file or report
                            If Check_Status_Result = 0 Then
                                ' A status of 0 sends the batch to WriteData_BW and a status of 1
                                ' sends it to WriteData_ByRunMode_BW. With any other status, buf
                                ' is cleared below without being written.
                                WriteData_BW(arduino_number, buf)
                            ElseIf Check_Status_Result = 1 Then
                                WriteData_ByRunMode_BW(arduino_number, buf)
                            End If
                            'reset values
                            buf = ""
                            ' Setting buf_count back to 1, not 0, keeps each batch at exactly
                            ' buf_max chunks.
                            buf_count = 1
                        Else
                            ' The count rises only for chunks that reached this point, that is,
                            ' chunks containing at least one separator.
                            buf_count = buf_count + 1
                        End If
                    End If
                End If
                'Check job is quit.
                If worker.CancellationPending Then
                    ' Cancellation is checked once per cycle, after the chunk is processed.
                    ' The lines still held in buf, up to four chunks, are written after the loop.
                    e.Cancel = True
                    ' Leaving the loop with e.Cancel set marks the DoWork run as cancelled for the
                    ' worker's completion handler.
                    Exit Do
                End If
                ' This sleep sets the pace for the next read. A chunk covers whatever arrived
                ' during the pause and the processing before it.
                Thread.Sleep(delay_time)
            Loop

        ElseIf Reading_Mode = 0 Then
            ' Mode 0 stamps each complete line with a computed receive time. A single line gets
            ' the reference time. Several lines are spread evenly between the reference time and
            ' the current time.
            Do While receive_work = True
                Try
                    Received_Data = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    Received_Data = ""
                End Try
                'if receive nothing, do not write file
                If Received_Data <> "" Then
                    'split 
                    split_str = Received_Data.Split(Crlf_Char_Str)
                    'init time
                    time_text = ""
                    '檢查目前要執行寫檔或傳遞資料給SAVE,UPDATE
                    Check_Status_Result = Check_Recive_Status(arduino_number)
                    'counting read numbers
                    If split_str.Count = 1 Then
                        Last_Time_Str = Last_Time_Str & split_str(0).Trim
                    Else
                        If split_str.Count = 2 Then
                            ' The integer is turned into text here so it can be padded by hand to
                            ' six digits.
                            Dim mini_second As String = RecivTime_Microsec
                            Dim mini_len As Integer = mini_second.Length
                            If RecivTime_Microsec < 100000 Then
                                ' The loop runs 6 - mini_len times, adding one zero each time. For
                                ' example, 45000 (5 digits) gets one zero and becomes "045000",
                                ' and 0 gets five zeros and becomes "000000".
                                For mini_len_add = 0 To 5 - mini_len
                                    mini_second = "0" & mini_second
                                Next
                            End If
                            ' The one complete line is stamped with the reference time, which is
                            ' the time the previous chunk was handled or, at first, the start
                            ' time. It is not stamped with the current time.
                            time_text = time_text & vbCrLf & RecivTime_Second.ToString("yyyy/MM/dd HH:mm:ss") & "." & mini_second & "," & Last_Time_Str & split_str(0).Trim
                            ' The reference then moves to now, so the next chunk's lines are timed
                            ' from this chunk.
                            RecivTime_Second = Now()
                            RecivTime_Microsec = RecivTime_Second.Millisecond * 1000
                            Last_Time_Str = split_str(1).Trim
                        ElseIf split_str.Count > 2 Then
                            ' The current time, in microseconds within the current second, marks
                            ' the end of the span over which the lines are spread.
                            Dim Last_Receive_time As Integer = Now.Millisecond * 1000
                            Dim delta_num As Integer
                            'mili to micro  
                            If Last_Receive_time < RecivTime_Microsec Then
                                ' When the millisecond reading has wrapped past a second boundary,
                                ' one second is added so the span stays positive. Example:
                                ' reference 900000, now 150000, four parts. The span is (1150000 -
                                ' 900000) / 3 = 83333.33, stored as 83333.
                                delta_num = ((Last_Receive_time + (1000 * 1000)) - RecivTime_Microsec) / (split_str.Count - 1)
                            Else
                                ' Count - 1 is the number of complete lines, so each line gets an
                                ' equal share of the span. Assigning to an Integer rounds the
                                ' quotient.
                                delta_num = (Last_Receive_time - RecivTime_Microsec) / (split_str.Count - 1)
                            End If
                            Dim delta_sec_num As Integer
                            Dim delta_ms_num As String

                            For line_i = 0 To split_str.Count - 2
                                ' Whole seconds beyond the reference are carried into the date
                                ' part. For 1066666 this gives 1, so the line's second is one past
                                ' RecivTime_Second.
                                delta_sec_num = Math.Floor((RecivTime_Microsec + (delta_num * line_i)) / (1000 * 1000))
                                ' The remainder is the sub-second part. For 1066666 it is 66666,
                                ' stored as the text "66666".
                                delta_ms_num = (RecivTime_Microsec + (delta_num * line_i)) Mod (1000 * 1000)
                                ' Int reads the text back as a number for this test, and the loop
                                ' below pads it with zeros to six digits, so "66666" becomes
                                ' "066666".
                                If Int(delta_ms_num) < 100000 Then
                                    For mini_len_add = 0 To 5 - delta_ms_num.Length
                                        delta_ms_num = "0" & delta_ms_num
                                    Next
                                End If
                                'change result
                                If line_i = 0 Then
                                    time_text = time_text & vbCrLf & DateAdd("s", delta_sec_num, RecivTime_Second).ToString("yyyy/MM/dd HH:mm:ss") & "." & delta_ms_num & "," & Last_Time_Str & split_str(0).Trim
                                Else
                                    time_text = time_text & vbCrLf & DateAdd("s", delta_sec_num, RecivTime_Second).ToString("yyyy/MM/dd HH:mm:ss") & "." & delta_ms_num & "," & split_str(line_i).Trim
                                End If
                            Next
                            ''''''''''''''''''''''
                            RecivTime_Second = Now()
                            ' The microsecond reference is set from the same reading the span
                            ' ended on, so the next chunk's spread starts where this one stopped.
                            ' The seconds come from a separate Now call.
                            RecivTime_Microsec = Last_Receive_time
                            Last_Time_Str = split_str(split_str.Count - 1).Trim
                        End If
                        'update report
                        report_text(arduino_number) = time_text
                        ' report_text holds this chunk's stamped lines, and buf below keeps
                        ' collecting them until five chunks have arrived.
                        worker.ReportProgress(Check_Status_Result)
                        'save string for write file
                        buf = buf & time_text
                        'it's ready to write file data
                        If buf_count = buf_max Then
                            'write file or report
                            If Check_Status_Result = 0 Then
                                ' Batches are routed exactly as in the mode 5 loop: status 0 to
                                ' WriteData_BW, 1 to WriteData_ByRunMode_BW, and any other status
                                ' clears buf without writing.
                                WriteData_BW(arduino_number, buf)
                            ElseIf Check_Status_Result = 1 Then
                                WriteData_ByRunMode_BW(arduino_number, buf)
                            End If
                            'reset values
                            buf = ""
                            buf_count = 1
                        Else
                            buf_count = buf_count + 1
                        End If
                    End If
                End If
                'Check job is quit.
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit Do
                End If
                Thread.Sleep(delay_time)
            Loop

        ElseIf Reading_Mode = 1 Then
            ' Mode 1 handles every complete line, including the one completed from the tail, by
            ' passing it to Add_TimeSerial_By_Millis_BW and using the returned text.
            Do While receive_work = True
                Try
                    Received_Data = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    Received_Data = ""
                End Try
                'if receive nothing, do not write file
                If Received_Data <> "" Then
                    'split 
                    split_str = Received_Data.Split(Crlf_Char_Str)
                    'init time
                    time_text = ""
                    '檢查目前要執行寫檔或傳遞資料給SAVE,UPDATE
                    Check_Status_Result = Check_Recive_Status(arduino_number)
                    'counting read numbers
                    If split_str.Count = 1 Then
                        Last_Time_Str = Last_Time_Str & split_str(0).Trim
                    Else
                        If split_str.Count = 2 Then
                            ' With a single separator, only the tail-completed line is passed on,
                            ' and the text after the separator waits for the next chunk.
                            time_text = vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, Last_Time_Str & split_str(0).Trim)
                            Last_Time_Str = split_str(1).Trim
                        ElseIf split_str.Count > 2 Then
                            time_text = vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, Last_Time_Str & split_str(0).Trim)
                            For line_i = 1 To split_str.Count - 2
                                ' Each middle part is a complete line and is passed on by itself.
                                time_text = time_text & vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, split_str(line_i).Trim)
                            Next
                            Last_Time_Str = split_str(split_str.Count - 1).Trim
                        End If
                        'update report
                        report_text(arduino_number) = time_text
                        worker.ReportProgress(Check_Status_Result)
                        'save string for write file
                        buf = buf & time_text
                        'it's ready to write file data
                        If buf_count = buf_max Then
                            'write file or report
                            If Check_Status_Result = 0 Then
                                WriteData_BW(arduino_number, buf)
                            ElseIf Check_Status_Result = 1 Then
                                WriteData_ByRunMode_BW(arduino_number, buf)
                            End If
                            'reset values
                            buf = ""
                            buf_count = 1
                        Else
                            buf_count = buf_count + 1
                        End If
                    End If
                End If
                'Check job is quit.
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit Do
                End If
                Thread.Sleep(delay_time)
            Loop

        ElseIf Reading_Mode = 2 Then
            ' Mode 2 is mode 1 with Add_TimeSerial_By_Micros_BW producing each output line.
            Do While receive_work = True
                Try
                    Received_Data = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    Received_Data = ""
                End Try
                'if receive nothing, do not write file
                If Received_Data <> "" Then
                    'split 
                    split_str = Received_Data.Split(Crlf_Char_Str)
                    'init time
                    time_text = ""
                    '檢查目前要執行寫檔或傳遞資料給SAVE,UPDATE
                    Check_Status_Result = Check_Recive_Status(arduino_number)
                    'counting read numbers
                    If split_str.Count = 1 Then
                        Last_Time_Str = Last_Time_Str & split_str(0).Trim
                    Else
                        If split_str.Count = 2 Then
                            time_text = vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, Last_Time_Str & split_str(0).Trim)
                            Last_Time_Str = split_str(1).Trim
                        ElseIf split_str.Count > 2 Then
                            time_text = vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, Last_Time_Str & split_str(0).Trim)
                            For line_i = 1 To split_str.Count - 2
                                time_text = time_text & vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, split_str(line_i).Trim)
                            Next
                            Last_Time_Str = split_str(split_str.Count - 1).Trim
                        End If
                        'update report
                        report_text(arduino_number) = time_text
                        worker.ReportProgress(Check_Status_Result)
                        'save string for write file
                        buf = buf & time_text
                        'it's ready to write file data
                        If buf_count = buf_max Then
                            'write file or report
                            If Check_Status_Result = 0 Then
                                WriteData_BW(arduino_number, buf)
                            ElseIf Check_Status_Result = 1 Then
                                WriteData_ByRunMode_BW(arduino_number, buf)
                            End If
                            'reset values
                            buf = ""
                            buf_count = 1
                        Else
                            buf_count = buf_count + 1
                        End If
                    End If
                End If
                'Check job is quit.
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit Do
                End If
                Thread.Sleep(delay_time)
            Loop
        ElseIf Reading_Mode = 15 Then
            ' Mode 15 is mode 5 with the split on vbCr, so the LF left at the start of each part
            ' is removed by Trim.
            Do While receive_work = True
                Try
                    Received_Data = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    Received_Data = ""
                End Try
                'if receive nothing, do not write file
                If Received_Data <> "" Then
                    'split 
                    split_str = Received_Data.Split(vbCr)
                    'init time
                    time_text = ""
                    '檢查目前要執行寫檔或傳遞資料給SAVE,UPDATE
                    Check_Status_Result = Check_Recive_Status(arduino_number)
                    'counting read numbers
                    If split_str.Count = 1 Then
                        ' With no CR in the chunk, its text only extends the tail.
                        Last_Time_Str = Last_Time_Str & split_str(0).Trim
                    Else
                        If split_str.Count = 2 Then
                            time_text = vbCrLf & Last_Time_Str & split_str(0).Trim
                            Last_Time_Str = split_str(1).Trim
                        ElseIf split_str.Count > 2 Then
                            time_text = vbCrLf & Last_Time_Str & split_str(0).Trim
                            For line_i = 1 To split_str.Count - 2
                                time_text = time_text & vbCrLf & split_str(line_i).Trim
                            Next
                            Last_Time_Str = split_str(split_str.Count - 1).Trim
                        End If
                        'update report
                        report_text(arduino_number) = time_text
                        worker.ReportProgress(Check_Status_Result)
                        'save string for write file
                        buf = buf & time_text
                        'it's ready to write file data
                        If buf_count = buf_max Then
                            'write file or report
                            If Check_Status_Result = 0 Then
                                WriteData_BW(arduino_number, buf)
                            ElseIf Check_Status_Result = 1 Then
                                WriteData_ByRunMode_BW(arduino_number, buf)
                            End If
                            'reset values
                            buf = ""
                            buf_count = 1
                        Else
                            buf_count = buf_count + 1
                        End If
                    End If
                End If
                'Check job is quit.
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit Do
                End If
                Thread.Sleep(delay_time)
            Loop

        ElseIf Reading_Mode = 10 Then
            ' Mode 10 is the same even-spread stamping as mode 0, applied to lines split on vbCr.
            Do While receive_work = True
                Try
                    Received_Data = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    Received_Data = ""
                End Try
                'if receive nothing, do not write file
                If Received_Data <> "" Then
                    'split 
                    split_str = Received_Data.Split(vbCr)
                    'init time
                    time_text = ""
                    '檢查目前要執行寫檔或傳遞資料給SAVE,UPDATE
                    Check_Status_Result = Check_Recive_Status(arduino_number)
                    'counting read numbers
                    If split_str.Count = 1 Then
                        Last_Time_Str = Last_Time_Str & split_str(0).Trim
                    Else
                        ' One CR gives one complete line, stamped with the reference time from the
                        ' previous chunk.
                        If split_str.Count = 2 Then
                            Dim mini_second As String = RecivTime_Microsec
                            Dim mini_len As Integer = mini_second.Length
                            If RecivTime_Microsec < 100000 Then
                                For mini_len_add = 0 To 5 - mini_len
                                    mini_second = "0" & mini_second
                                Next
                            End If
                            time_text = time_text & vbCrLf & RecivTime_Second.ToString("yyyy/MM/dd HH:mm:ss") & "." & mini_second & "," & Last_Time_Str & split_str(0).Trim
                            RecivTime_Second = Now()
                            RecivTime_Microsec = RecivTime_Second.Millisecond * 1000
                            Last_Time_Str = split_str(1).Trim
                        ElseIf split_str.Count > 2 Then
                            ' This marks the end of the span for spreading several lines, as in
                            ' mode 0.
                            Dim Last_Receive_time As Integer = Now.Millisecond * 1000
                            Dim delta_num As Integer
                            'mili to micro  
                            If Last_Receive_time < RecivTime_Microsec Then
                                ' The span wraps past a second boundary here exactly as in the
                                ' mode 0 example.
                                delta_num = ((Last_Receive_time + (1000 * 1000)) - RecivTime_Microsec) / (split_str.Count - 1)
                            Else
                                delta_num = (Last_Receive_time - RecivTime_Microsec) / (split_str.Count - 1)
                            End If
                            Dim delta_sec_num As Integer
                            Dim delta_ms_num As String

                            For line_i = 0 To split_str.Count - 2
                                ' Whole seconds beyond the reference are carried into the date
                                ' part, as in mode 0.
                                delta_sec_num = Math.Floor((RecivTime_Microsec + (delta_num * line_i)) / (1000 * 1000))
                                delta_ms_num = (RecivTime_Microsec + (delta_num * line_i)) Mod (1000 * 1000)
                                If Int(delta_ms_num) < 100000 Then
                                    For mini_len_add = 0 To 5 - delta_ms_num.Length
                                        delta_ms_num = "0" & delta_ms_num
                                    Next
                                End If
                                'change result
                                If line_i = 0 Then
                                    time_text = time_text & vbCrLf & DateAdd("s", delta_sec_num, RecivTime_Second).ToString("yyyy/MM/dd HH:mm:ss") & "." & delta_ms_num & "," & Last_Time_Str & split_str(0).Trim
                                Else
                                    time_text = time_text & vbCrLf & DateAdd("s", delta_sec_num, RecivTime_Second).ToString("yyyy/MM/dd HH:mm:ss") & "." & delta_ms_num & "," & split_str(line_i).Trim
                                End If
                            Next
                            ''''''''''''''''''''''
                            RecivTime_Second = Now()
                            ' The next spread starts from the reading this span ended on.
                            RecivTime_Microsec = Last_Receive_time
                            Last_Time_Str = split_str(split_str.Count - 1).Trim
                        End If
                        'update report
                        report_text(arduino_number) = time_text
                        worker.ReportProgress(Check_Status_Result)
                        'save string for write file
                        buf = buf & time_text
                        'it's ready to write file data
                        If buf_count = buf_max Then
                            'write file or report
                            If Check_Status_Result = 0 Then
                                WriteData_BW(arduino_number, buf)
                            ElseIf Check_Status_Result = 1 Then
                                WriteData_ByRunMode_BW(arduino_number, buf)
                            End If
                            'reset values
                            buf = ""
                            buf_count = 1
                        Else
                            buf_count = buf_count + 1
                        End If
                    End If
                End If
                'Check job is quit.
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit Do
                End If
                Thread.Sleep(delay_time)
            Loop

        ElseIf Reading_Mode = 11 Then
            ' Mode 11 passes each vbCr-separated complete line to Add_TimeSerial_By_Millis_BW.
            Do While receive_work = True
                Try
                    Received_Data = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    Received_Data = ""
                End Try
                'if receive nothing, do not write file
                If Received_Data <> "" Then
                    'split 
                    split_str = Received_Data.Split(vbCr)
                    'init time
                    time_text = ""
                    '檢查目前要執行寫檔或傳遞資料給SAVE,UPDATE
                    Check_Status_Result = Check_Recive_Status(arduino_number)
                    'counting read numbers
                    If split_str.Count = 1 Then
                        Last_Time_Str = Last_Time_Str & split_str(0).Trim
                    Else
                        If split_str.Count = 2 Then
                            time_text = vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, Last_Time_Str & split_str(0).Trim)
                            Last_Time_Str = split_str(1).Trim
                        ElseIf split_str.Count > 2 Then
                            time_text = vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, Last_Time_Str & split_str(0).Trim)
                            For line_i = 1 To split_str.Count - 2
                                time_text = time_text & vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, split_str(line_i).Trim)
                            Next
                            Last_Time_Str = split_str(split_str.Count - 1).Trim
                        End If
                        'update report
                        report_text(arduino_number) = time_text
                        worker.ReportProgress(Check_Status_Result)
                        'save string for write file
                        buf = buf & time_text
                        'it's ready to write file data
                        If buf_count = buf_max Then
                            'write file or report
                            If Check_Status_Result = 0 Then
                                WriteData_BW(arduino_number, buf)
                            ElseIf Check_Status_Result = 1 Then
                                WriteData_ByRunMode_BW(arduino_number, buf)
                            End If
                            'reset values
                            buf = ""
                            buf_count = 1
                        Else
                            buf_count = buf_count + 1
                        End If
                    End If
                End If
                'Check job is quit.
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit Do
                End If
                Thread.Sleep(delay_time)
            Loop

        ElseIf Reading_Mode = 12 Then
            ' Mode 12 passes each vbCr-separated complete line to Add_TimeSerial_By_Micros_BW.
            Do While receive_work = True
                Try
                    Received_Data = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    Received_Data = ""
                End Try
                'if receive nothing, do not write file
                If Received_Data <> "" Then
                    'split 
                    split_str = Received_Data.Split(vbCr)
                    'init time
                    time_text = ""
                    '檢查目前要執行寫檔或傳遞資料給SAVE,UPDATE
                    Check_Status_Result = Check_Recive_Status(arduino_number)
                    'counting read numbers
                    If split_str.Count = 1 Then
                        Last_Time_Str = Last_Time_Str & split_str(0).Trim
                    Else
                        If split_str.Count = 2 Then
                            time_text = vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, Last_Time_Str & split_str(0).Trim)
                            Last_Time_Str = split_str(1).Trim
                        ElseIf split_str.Count > 2 Then
                            time_text = vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, Last_Time_Str & split_str(0).Trim)
                            For line_i = 1 To split_str.Count - 2
                                time_text = time_text & vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, split_str(line_i).Trim)
                            Next
                            Last_Time_Str = split_str(split_str.Count - 1).Trim
                        End If
                        'update report
                        report_text(arduino_number) = time_text
                        worker.ReportProgress(Check_Status_Result)
                        'save string for write file
                        buf = buf & time_text
                        'it's ready to write file data
                        If buf_count = buf_max Then
                            'write file or report
                            If Check_Status_Result = 0 Then
                                WriteData_BW(arduino_number, buf)
                            ElseIf Check_Status_Result = 1 Then
                                WriteData_ByRunMode_BW(arduino_number, buf)
                            End If
                            'reset values
                            buf = ""
                            buf_count = 1
                        Else
                            buf_count = buf_count + 1
                        End If
                    End If
                End If
                'Check job is quit.
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit Do
                End If
                Thread.Sleep(delay_time)
            Loop

        End If
        ' A stop leaves the loop with up to four chunks in buf; they are written as a full batch is.
        If buf <> "" Then
            ' The routing uses the status from the last chunk that was handled, or from the check
            ' made before the loop if no chunk arrived.
            If Check_Status_Result = 0 Then
                WriteData_BW(arduino_number, buf)
            ElseIf Check_Status_Result = 1 Then
                WriteData_ByRunMode_BW(arduino_number, buf)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns whatever text port Port has buffered at the moment of the call, so one line may be
    ''' split across calls. When the port is not open it calls On_Off_Connection and returns
    ''' Nothing, which Recive_Data treats as no data.
    ''' </summary>
    Public Function ReceiveSerialData(ByVal Port As Integer) As String

        Dim Incoming As String

        Try
            ' ArduinoPort must have an entry at Port. Any exception except TimeoutException,
            ' including an index error, passes up to the caller's Try.
            If ArduinoPort(Port).IsOpen = True Then
                ' ReadExisting returns all characters currently in the stream and input buffer
                ' without waiting for a line end. It gives "" when nothing is waiting.
                Incoming = ArduinoPort(Port).ReadExisting()

                If Incoming Is Nothing Then
                    ' A Nothing result is turned into a line with a CR LF ending, so the caller
                    ' would handle it as one complete line.
                    ReceiveSerialData = "nothing" & vbCrLf
                Else
                    ReceiveSerialData = Incoming
                End If
            Else
                On_Off_Connection(Port)
            End If

        Catch ex As TimeoutException
            ' The timeout message is returned as ordinary text. Recive_Data then splits it and may
            ' report or write it like port data.
            ReceiveSerialData = "Error: Serial Port read timed out."
        End Try

    End Function

End Class
