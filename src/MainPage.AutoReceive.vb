' Runs one serial port's receive loop on a BackgroundWorker thread. It reads raw text through
' ReceiveSerialData and rebuilds complete lines across reads by carrying each unterminated tail
' forward. Lines can be prefixed with a time stamp, and each batch is stored in report_text,
' announced with ReportProgress and passed to WriteData_ByRunMode_BW. The port's settings are read
' once and folded into a type code that picks one of eight near-identical loops; the loops differ
' only in the separator and in the stamping. The order is a discarded read, a first kept read
' whose leading fragment is dropped, the chosen loop until cancellation, and a final flush. State
' shared with the form is the per-port arrays indexed by arduino_number, Recive_Start_Time, and
' Auto_Receive_Switch, which the loop polls to open or close a log file.
Imports System.ComponentModel
Imports System.Threading
Partial Public Class MainPage
    Inherits Form

    ''' <summary>
    ''' DoWork body for one port, selected by arduino_number as the index into every per-port array.
    ''' It polls the port, splits text into lines, carries the unfinished last piece into the next
    ''' read, reports each batch of lines, and writes them to the log while auto receive is on. It
    ''' runs until cancellation is requested.
    ''' </summary>
    Public Sub Recive_Data_AutoReceive(arduino_number As Integer, worker As BackgroundWorker, e As DoWorkEventArgs)
        ' Holds the dialog_text of every report in the current batch. It is cleared at each batch
        ' boundary and whenever a new log file is opened.
        Dim full_text As String = ""
        ' intNumberCount counts reports in the current batch, and a batch is written when it
        ' reaches intUpDateMax. cycletime is the sleep between reads in milliseconds, so
        ' cancellation is noticed within about one cycle after a read returns.
        Dim intNumberCount As Integer = 1
        Dim intUpDateMax As Integer = 5
        Dim cycletime As Integer = 100
        Dim recive_text As String, dialog_text As String
        Dim receive_textArray As String()
        ' The separator, the stamping switch and the stamp kind are copied into locals here, so
        ' changing them for this port while the worker runs does not affect it.
        Dim Crlf_Char_Str As String = Crlf_Char(arduino_number)
        Dim Transfer_Time As Boolean = Transfer_Time_Seq(arduino_number)
        Dim Time_Type As Integer = Time_Seq_Type(arduino_number)
        ' The unterminated tail of the previous read, to be joined with the start of the next one.
        ' It starts as Nothing, which VB string concatenation treats as an empty string.
        Dim pre_text As String
        ' pre_text_Date and pre_text_Milli record when the carried tail began. pre_text_Milli is
        ' always a Millisecond value times 1000, so 42 ms becomes 42000 and prints as the
        ' six-digit fraction 042000.
        Dim pre_text_Date As Date
        Dim pre_text_Milli As Integer
        ' Nothing in this method sets this to False, so each loop below ends only through the
        ' cancellation check.
        Dim receive_work As Boolean = True
        Dim type As Integer

        ' The worker waits a second before its first read. Cancellation is not checked during this
        ' start-up phase or during the two reads that follow.
        Thread.Sleep(1000)
        Debug.Print("port:" & arduino_number & " start recive!")

        ' A non-empty separator gives codes 0 to 5, and an empty one gives 10 to 15, whose loops
        ' split on vbCrLf instead. 5 and 15 mean no stamp. Otherwise the units digit is Time_Type:
        ' 0 for an interpolated wall-clock stamp, 1 for Add_TimeSerial_By_Millis_BW, 2 for
        ' Add_TimeSerial_By_Micros_BW. A Time_Type outside 0 to 2 leaves type at its default of 0.
        If Not Crlf_Char_Str = "" Then
            If Transfer_Time = False Then
                type = 5
            Else
                If Time_Type = 0 Then
                    type = 0
                ElseIf Time_Type = 1 Then
                    type = 1
                ElseIf Time_Type = 2 Then
                    type = 2
                End If
            End If
        Else
            If Transfer_Time = False Then
                type = 15
            Else
                If Time_Type = 0 Then
                    type = 10
                ElseIf Time_Type = 1 Then
                    type = 11
                ElseIf Time_Type = 2 Then
                    type = 12
                End If
            End If
        End If

        Debug.Print("cycle type: " & type)

        Dim log_state As Integer

        ' This read only empties whatever the port already holds. Its text is discarded right
        ' after the Try, so data received before this point never reaches the display or the file.
        Try
            recive_text = ReceiveSerialData(arduino_number)
        Catch ex As Exception
            recive_text = ""
        End Try
        recive_text = ""

        Thread.Sleep(cycletime)

        ' Set after the discarding read and one cycle of waiting, just before the first read whose
        ' text is kept. The stamps start from it when the first read holds no separator.
        Recive_Start_Time(arduino_number) = Now()
        pre_text_Date = Recive_Start_Time(arduino_number)
        pre_text_Milli = pre_text_Date.Millisecond * 1000

        ' A failed read is treated like an empty one, here and in every loop, so an exception from
        ' ReceiveSerialData does not end the worker.
        Try
            recive_text = ReceiveSerialData(arduino_number)
        Catch ex As Exception
            recive_text = ""
        End Try

        ' The log file is opened before the first kept read is processed, so that read's lines can
        ' be written straight to it. Setting log_state to 7 means those lines are only reported.
        If Auto_Receive_Switch = True Then
            Auto_Receive_create_new_file(arduino_number)
            log_state = 0
        Else
            log_state = 7
        End If

        '第1筆資料要先掉落
        'first receive 
        If Not recive_text = "" Then
            ' In the first kept read, the piece before the first separator is dropped because it
            ' can be the end of a line whose start was never read. A read with no separator at all
            ' is dropped entirely and leaves pre_text empty.
            If type <= 9 Then
                ' Crlf_Char_Str is narrowed to a single Char here, so only its first character acts as
                ' the separator.
                receive_textArray = recive_text.Split(Crlf_Char_Str)
                ' Example with separator ';': the read 'ab;cd;ef' splits into 'ab', 'cd' and 'ef'.
                ' 'ab' is dropped, 'cd' is reported and 'ef' is carried. The read 'ab;cd' reports
                ' nothing and carries 'cd'.
                If receive_textArray.Count = 2 Then
                    ' The carried tail's start time becomes the time of this read. Types 0 and 10
                    ' stamp the tail's line from this value once it is completed.
                    pre_text_Date = Now()
                    pre_text_Milli = pre_text_Date.Millisecond * 1000
                    pre_text = receive_textArray(1).Trim()
                ElseIf receive_textArray.Count > 2 Then
                    pre_text_Date = Now()
                    pre_text_Milli = pre_text_Date.Millisecond * 1000
                    For intcount As Integer = 1 To receive_textArray.Count - 2
                        If Transfer_Time = False Then
                            dialog_text &= vbCrLf & receive_textArray(intcount).Trim()
                        ElseIf Transfer_Time = True Then
                            If type = 0 Then
                                ' Every line of this first batch gets the same stamp, the time of
                                ' this read, because there is no earlier read time to interpolate
                                ' from.
                                dialog_text &= vbCrLf & pre_text_Date.ToString("yyyy/MM/dd HH:mm:ss") & "." & pre_text_Milli.ToString("000000") & "," & receive_textArray(intcount).Trim()
                            ElseIf type = 1 Then
                                ' The conversion routines get only the port index and the trimmed
                                ' line, and the string they return is used in place of the line.
                                dialog_text &= vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, receive_textArray(intcount).Trim())
                            ElseIf type = 2 Then
                                dialog_text &= vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, receive_textArray(intcount).Trim())
                            End If
                        End If
                    Next
                    pre_text = receive_textArray(receive_textArray.Count - 1).Trim()
                    ' This first batch bypasses full_text and intNumberCount. It is reported on
                    ' its own and, while logging, written immediately rather than waiting for a
                    ' batch of five.
                    report_text(arduino_number) = dialog_text
                    worker.ReportProgress(log_state)
                    If log_state = 0 Then
                        WriteData_ByRunMode_BW(arduino_number, dialog_text)
                    End If
                End If
            Else
                ' With no custom separator the text is split on vbCrLf. Trim on each piece removes
                ' any carriage return or line feed left at either end of a piece.
                receive_textArray = recive_text.Split(vbCrLf)
                If receive_textArray.Count = 2 Then
                    pre_text_Date = Now()
                    pre_text_Milli = pre_text_Date.Millisecond * 1000
                    ' An empty tail leaves pre_text as Nothing, which acts like an empty string in
                    ' the joins that follow.
                    If receive_textArray(1).Length > 0 Then
                        pre_text = receive_textArray(1).Trim()
                    End If
                ElseIf receive_textArray.Count > 2 Then
                    pre_text_Date = Now()
                    pre_text_Milli = pre_text_Date.Millisecond * 1000
                    For intcount As Integer = 1 To receive_textArray.Count - 2
                        If Transfer_Time = False Then
                            dialog_text &= vbCrLf & receive_textArray(intcount).Trim()
                        ElseIf Transfer_Time = True Then
                            If type = 10 Then
                                dialog_text &= vbCrLf & pre_text_Date.ToString("yyyy/MM/dd HH:mm:ss") & "." & pre_text_Milli.ToString("000000") & "," & receive_textArray(intcount).Trim()
                            ElseIf type = 11 Then
                                dialog_text &= vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, receive_textArray(intcount).Trim())
                            ElseIf type = 12 Then
                                dialog_text &= vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, receive_textArray(intcount).Trim())
                            End If
                        End If
                    Next
                    pre_text = receive_textArray(receive_textArray.Count - 1).Trim()
                    report_text(arduino_number) = dialog_text
                    worker.ReportProgress(log_state)
                    If log_state = 0 Then
                        WriteData_ByRunMode_BW(arduino_number, dialog_text)
                    End If
                End If
            End If
        End If

        ' One more cycle of waiting happens before the selected loop takes its first read.
        Thread.Sleep(cycletime)

        ' Exactly one of the loops below runs. Each one repeats the same steps: read, check the
        ' switch, split into lines, report, batch-write, check for cancellation, then sleep.
        If type = 5 Then
            While receive_work
                Try
                    recive_text = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    recive_text = ""
                End Try

                ' An empty read skips straight to the cancellation check and the sleep, so it
                ' neither reports nor advances the batch count.
                If Not recive_text = "" Then
                    receive_textArray = recive_text.Split(Crlf_Char_Str)
                    dialog_text = ""

                    ' In log_state, 7 means not writing and 0 means writing
                    ' to the current file. It is also the value passed to ReportProgress. The
                    ' switch is only checked when a read returns text, so toggling it while the
                    ' device is silent takes effect at the next incoming data.
                    If log_state = 7 Then
                        If Auto_Receive_Switch = True Then
                            ' A new file is opened on every switch-on. The reset drops anything
                            ' full_text gathered while not logging, so only lines from this read
                            ' onward reach the new file.
                            Auto_Receive_create_new_file(arduino_number)
                            log_state = 0
                            full_text = ""
                            intNumberCount = 1
                        End If
                    ElseIf log_state = 0 Then
                        If Auto_Receive_Switch = False Then
                            ' On switch-off, the partial batch is written and Move_File is called
                            ' on the current log path. full_text is not cleared here. What it
                            ' still holds, plus this read's lines, is discarded at the next batch
                            ' boundary because log_state is then 7.
                            If Not full_text = "" Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            Move_File(LogPath(arduino_number), 1)
                            log_state = 7
                        End If
                    End If

                    ' With no separator in this read, the whole text is appended to the carried
                    ' tail, and nothing is reported or counted toward the batch.
                    If receive_textArray.Count = 1 Then
                        pre_text &= receive_textArray(0).Trim()
                    Else
                        If receive_textArray.Count = 2 Then
                            ' The first piece completes the line that the carried tail began, and
                            ' the piece after the separator becomes the new tail.
                            dialog_text = vbCrLf & pre_text & receive_textArray(0).Trim()
                            pre_text = receive_textArray(1).Trim()
                        ElseIf receive_textArray.Count > 2 Then
                            ' Example with separator ';': with pre_text 'te' and the read
                            ' 'mp=1;hum=2;x', the pieces are 'mp=1', 'hum=2' and 'x'. dialog_text
                            ' becomes CRLF 'temp=1' CRLF 'hum=2', and 'x' is carried. Each line is
                            ' preceded, not followed, by CRLF.
                            dialog_text = vbCrLf & pre_text & receive_textArray(0).Trim()
                            For intcount As Integer = 1 To receive_textArray.Count - 2
                                dialog_text &= vbCrLf & receive_textArray(intcount).Trim()
                            Next
                            pre_text = receive_textArray(receive_textArray.Count - 1).Trim()
                        End If
                        ' ReportProgress carries only log_state, and the text reaches the
                        ' handler through report_text, so the text must be stored first.
                        report_text(arduino_number) = dialog_text
                        worker.ReportProgress(log_state)

                        ' full_text keeps the same CRLF-prefixed form, so every batch passed to
                        ' WriteData_ByRunMode_BW begins with a line break.
                        full_text &= dialog_text

                        ' Lines are written in batches of intUpDateMax reports. intNumberCount
                        ' starts at 1, so the fifth report triggers the write. Batches gathered
                        ' while log_state is 7 are cleared without being written.
                        If intNumberCount = intUpDateMax Then
                            If log_state = 0 Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            full_text = ""
                            intNumberCount = 1
                        Else
                            intNumberCount += 1
                        End If
                    End If
                End If

                ' Setting e.Cancel makes the worker's completion report the run as cancelled
                ' rather than finished normally.
                If worker.CancellationPending = True Then
                    e.Cancel = True
                    Exit While
                End If

                Thread.Sleep(cycletime)
            End While
        ElseIf type = 0 Then
            While receive_work
                Try
                    recive_text = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    recive_text = ""
                End Try

                If Not recive_text = "" Then
                    receive_textArray = recive_text.Split(Crlf_Char_Str)
                    dialog_text = ""

                    If log_state = 7 Then
                        If Auto_Receive_Switch = True Then
                            Auto_Receive_create_new_file(arduino_number)
                            log_state = 0
                            full_text = ""
                            intNumberCount = 1
                        End If
                    ElseIf log_state = 0 Then
                        If Auto_Receive_Switch = False Then
                            If Not full_text = "" Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            Move_File(LogPath(arduino_number), 1)
                            log_state = 7
                        End If
                    End If

                    If receive_textArray.Count = 1 Then
                        pre_text &= receive_textArray(0).Trim()
                    Else
                        ' With one complete line, that line is stamped with the time its tail
                        ' started, not with the time of this read. This read then becomes the
                        ' start time of the new tail.
                        If receive_textArray.Count = 2 Then
                            Dim strMilli As String = pre_text_Milli
                            ' The padding loop runs six minus the length times. For example, 42000
                            ' gets one zero and becomes 042000, and 0 gets five and becomes
                            ' 000000.
                            Dim strMilliLength As Integer = strMilli.Length
                            If pre_text_Milli < 100000 Then
                                For i As Integer = 0 To 5 - strMilliLength
                                    strMilli = "0" & strMilli
                                Next
                            End If
                            dialog_text &= vbCrLf & pre_text_Date.ToString("yyyy/MM/dd HH:mm:ss") & "." & strMilli & "," & pre_text & receive_textArray(0).Trim()
                            pre_text_Date = Now()
                            pre_text_Milli = pre_text_Date.Millisecond * 1000
                            pre_text = receive_textArray(1).Trim()
                        ElseIf receive_textArray.Count > 2 Then
                            ' With several complete lines, the time from the tail's start to now
                            ' is spread evenly over the Count-1 complete lines. The first line
                            ' gets the start time, and each following line gets one step more.
                            Dim nowMilli As Integer = Now.Millisecond * 1000
                            Dim step_milli As Integer
                            ' Only the fraction of the second is compared. If it went down, a
                            ' second boundary was crossed and 1000000 is added; for example,
                            ' 900000 to 100000 gives a span of 200000. The division yields a
                            ' Double, which is rounded when it is stored in the Integer.
                            If nowMilli < pre_text_Milli Then
                                step_milli = ((nowMilli + 1000000) - pre_text_Milli) / (receive_textArray.Count - 1)
                            Else
                                step_milli = (nowMilli - pre_text_Milli) / (receive_textArray.Count - 1)
                            End If

                            Dim second_add As Integer
                            Dim millis_text As String

                            For intcount As Integer = 0 To receive_textArray.Count - 2
                                second_add = Math.Floor((pre_text_Milli + (step_milli * intcount)) / 1000000)
                                millis_text = (pre_text_Milli + (step_milli * intcount)) Mod 1000000
                                ' Int converts the text back to a number for the comparison, and
                                ' the loop then pads it to six digits; for example, 50000 becomes
                                ' 050000.
                                If Int(millis_text) < 100000 Then
                                    For i As Integer = 0 To 5 - millis_text.Length
                                        millis_text = "0" & millis_text
                                    Next
                                End If
                                If intcount = 0 Then
                                    ' The whole seconds come from pre_text_Date plus second_add,
                                    ' and the fraction comes from the computed offset, because the
                                    ' date format stops at whole seconds.
                                    dialog_text &= vbCrLf & DateAdd("s", second_add, pre_text_Date).ToString("yyyy/MM/dd HH:mm:ss") & "." & millis_text & "," & pre_text & receive_textArray(0).Trim()
                                Else
                                    dialog_text &= vbCrLf & DateAdd("s", second_add, pre_text_Date).ToString("yyyy/MM/dd HH:mm:ss") & "." & millis_text & "," & receive_textArray(intcount).Trim()
                                End If
                            Next

                            ' The new tail starts at this read, and pre_text_Milli takes nowMilli,
                            ' which was computed before the stamping loop.
                            pre_text_Date = Now()
                            pre_text_Milli = nowMilli
                            pre_text = receive_textArray(receive_textArray.Count - 1).Trim()
                        End If
                        report_text(arduino_number) = dialog_text
                        worker.ReportProgress(log_state)

                        full_text &= dialog_text

                        If intNumberCount = intUpDateMax Then
                            If log_state = 0 Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            full_text = ""
                            intNumberCount = 1
                        Else
                            intNumberCount += 1
                        End If
                    End If
                End If

                If worker.CancellationPending = True Then
                    e.Cancel = True
                    Exit While
                End If

                Thread.Sleep(cycletime)
            End While
        ElseIf type = 1 Then
            While receive_work
                Try
                    recive_text = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    recive_text = ""
                End Try

                If Not recive_text = "" Then
                    receive_textArray = recive_text.Split(Crlf_Char_Str)
                    dialog_text = ""

                    If log_state = 7 Then
                        If Auto_Receive_Switch = True Then
                            Auto_Receive_create_new_file(arduino_number)
                            log_state = 0
                            full_text = ""
                            intNumberCount = 1
                        End If
                    ElseIf log_state = 0 Then
                        If Auto_Receive_Switch = False Then
                            If Not full_text = "" Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            Move_File(LogPath(arduino_number), 1)
                            log_state = 7
                        End If
                    End If

                    ' As in the type 5 loop, a read without a separator only grows the tail. The
                    ' tail is converted only once it becomes a complete line.
                    If receive_textArray.Count = 1 Then
                        pre_text &= receive_textArray(0).Trim()
                    Else
                        If receive_textArray.Count = 2 Then
                            ' Each complete line, including the one finished from the tail, is
                            ' passed with the port index through Add_TimeSerial_By_Millis_BW, and
                            ' the returned text follows the CRLF.
                            dialog_text = vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, pre_text & receive_textArray(0).Trim())
                            pre_text = receive_textArray(1).Trim()
                        ElseIf receive_textArray.Count > 2 Then
                            dialog_text = vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, pre_text & receive_textArray(0).Trim())
                            For intcount As Integer = 1 To receive_textArray.Count - 2
                                dialog_text &= vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, receive_textArray(intcount).Trim())
                            Next
                            pre_text = receive_textArray(receive_textArray.Count - 1).Trim()
                        End If
                        report_text(arduino_number) = dialog_text
                        worker.ReportProgress(log_state)

                        full_text &= dialog_text

                        ' While not logging, full_text is still cleared every fifth report, so it
                        ' does not keep growing.
                        If intNumberCount = intUpDateMax Then
                            If log_state = 0 Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            full_text = ""
                            intNumberCount = 1
                        Else
                            intNumberCount += 1
                        End If
                    End If
                End If

                If worker.CancellationPending = True Then
                    e.Cancel = True
                    Exit While
                End If

                Thread.Sleep(cycletime)
            End While
        ElseIf type = 2 Then
            While receive_work
                Try
                    recive_text = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    recive_text = ""
                End Try

                If Not recive_text = "" Then
                    receive_textArray = recive_text.Split(Crlf_Char_Str)
                    dialog_text = ""

                    If log_state = 7 Then
                        If Auto_Receive_Switch = True Then
                            Auto_Receive_create_new_file(arduino_number)
                            log_state = 0
                            full_text = ""
                            intNumberCount = 1
                        End If
                    ElseIf log_state = 0 Then
                        If Auto_Receive_Switch = False Then
                            If Not full_text = "" Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            Move_File(LogPath(arduino_number), 1)
                            log_state = 7
                        End If
                    End If

                    If receive_textArray.Count = 1 Then
                        pre_text &= receive_textArray(0).Trim()
                    Else
                        If receive_textArray.Count = 2 Then
                            ' This loop works like the type 1 loop, but each complete line goes
                            ' through Add_TimeSerial_By_Micros_BW instead.
                            dialog_text = vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, pre_text & receive_textArray(0).Trim())
                            pre_text = receive_textArray(1).Trim()
                        ElseIf receive_textArray.Count > 2 Then
                            dialog_text = vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, pre_text & receive_textArray(0).Trim())
                            For intcount As Integer = 1 To receive_textArray.Count - 2
                                dialog_text &= vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, receive_textArray(intcount).Trim())
                            Next
                            pre_text = receive_textArray(receive_textArray.Count - 1).Trim()
                        End If
                        report_text(arduino_number) = dialog_text
                        worker.ReportProgress(log_state)

                        full_text &= dialog_text

                        If intNumberCount = intUpDateMax Then
                            If log_state = 0 Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            full_text = ""
                            intNumberCount = 1
                        Else
                            intNumberCount += 1
                        End If
                    End If
                End If

                If worker.CancellationPending = True Then
                    e.Cancel = True
                    Exit While
                End If

                Thread.Sleep(cycletime)
            End While
        ElseIf type = 15 Then
            While receive_work
                Try
                    recive_text = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    recive_text = ""
                End Try

                If Not recive_text = "" Then

                    ' This loop handles text like type 5 does, but splits on vbCrLf because the
                    ' port has no custom separator. Trim removes the line-ending characters left
                    ' at the ends of the pieces.
                    receive_textArray = recive_text.Split(vbCrLf)
                    dialog_text = ""

                    If log_state = 7 Then
                        If Auto_Receive_Switch = True Then
                            Auto_Receive_create_new_file(arduino_number)
                            log_state = 0
                            full_text = ""
                            intNumberCount = 1
                        End If
                    ElseIf log_state = 0 Then
                        If Auto_Receive_Switch = False Then
                            If Not full_text = "" Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            Move_File(LogPath(arduino_number), 1)
                            log_state = 7
                        End If
                    End If

                    If receive_textArray.Count = 1 Then
                        pre_text &= receive_textArray(0).Trim()
                    Else
                        If receive_textArray.Count = 2 Then
                            dialog_text = vbCrLf & pre_text & receive_textArray(0).Trim()
                            pre_text = receive_textArray(1).Trim()
                        ElseIf receive_textArray.Count > 2 Then
                            dialog_text = vbCrLf & pre_text & receive_textArray(0).Trim()
                            For intcount As Integer = 1 To receive_textArray.Count - 2
                                dialog_text &= vbCrLf & receive_textArray(intcount).Trim()
                            Next
                            pre_text = receive_textArray(receive_textArray.Count - 1).Trim()
                        End If
                        report_text(arduino_number) = dialog_text
                        worker.ReportProgress(log_state)

                        full_text &= dialog_text

                        If intNumberCount = intUpDateMax Then
                            If log_state = 0 Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            full_text = ""
                            intNumberCount = 1
                        Else
                            intNumberCount += 1
                        End If
                    End If
                End If

                If worker.CancellationPending = True Then
                    e.Cancel = True
                    Exit While
                End If

                Thread.Sleep(cycletime)
            End While
        ElseIf type = 10 Then
            While receive_work
                Try
                    recive_text = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    recive_text = ""
                End Try

                If Not recive_text = "" Then
                    ' This loop stamps lines with the same interpolation as type 0, splitting on
                    ' vbCrLf.
                    receive_textArray = recive_text.Split(vbCrLf)
                    dialog_text = ""

                    If log_state = 7 Then
                        If Auto_Receive_Switch = True Then
                            Auto_Receive_create_new_file(arduino_number)
                            log_state = 0
                            full_text = ""
                            intNumberCount = 1
                        End If
                    ElseIf log_state = 0 Then
                        If Auto_Receive_Switch = False Then
                            If Not full_text = "" Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            Move_File(LogPath(arduino_number), 1)
                            log_state = 7
                        End If
                    End If

                    If receive_textArray.Count = 1 Then
                        pre_text &= receive_textArray(0).Trim()
                    Else
                        If receive_textArray.Count = 2 Then
                            Dim strMilli As String = pre_text_Milli
                            Dim strMilliLength As Integer = strMilli.Length
                            If pre_text_Milli < 100000 Then
                                For i As Integer = 0 To 5 - strMilliLength
                                    strMilli = "0" & strMilli
                                Next
                            End If
                            ' As in type 0, a single complete line gets its tail's start time
                            ' rather than the time of this read.
                            dialog_text &= vbCrLf & pre_text_Date.ToString("yyyy/MM/dd HH:mm:ss") & "." & strMilli & "," & pre_text & receive_textArray(0).Trim()
                            pre_text_Date = Now()
                            pre_text_Milli = pre_text_Date.Millisecond * 1000
                            pre_text = receive_textArray(1).Trim()
                        ElseIf receive_textArray.Count > 2 Then
                            Dim nowMilli As Integer = Now.Millisecond * 1000
                            Dim step_milli As Integer
                            If nowMilli < pre_text_Milli Then
                                step_milli = ((nowMilli + 1000000) - pre_text_Milli) / (receive_textArray.Count - 1)
                            Else
                                step_milli = (nowMilli - pre_text_Milli) / (receive_textArray.Count - 1)
                            End If

                            Dim second_add As Integer
                            Dim millis_text As String

                            For intcount As Integer = 0 To receive_textArray.Count - 2
                                ' Example: with pre_text_Milli 300000, a span of 600000 and four
                                ' pieces, the step is 200000. The three lines get .300000, .500000
                                ' and .700000, all in the same second as pre_text_Date.
                                second_add = Math.Floor((pre_text_Milli + (step_milli * intcount)) / 1000000)
                                millis_text = (pre_text_Milli + (step_milli * intcount)) Mod 1000000
                                If Int(millis_text) < 100000 Then
                                    For i As Integer = 0 To 5 - millis_text.Length
                                        millis_text = "0" & millis_text
                                    Next
                                End If
                                If intcount = 0 Then
                                    dialog_text &= vbCrLf & DateAdd("s", second_add, pre_text_Date).ToString("yyyy/MM/dd HH:mm:ss") & "." & millis_text & "," & pre_text & receive_textArray(0).Trim()
                                Else
                                    dialog_text &= vbCrLf & DateAdd("s", second_add, pre_text_Date).ToString("yyyy/MM/dd HH:mm:ss") & "." & millis_text & "," & receive_textArray(intcount).Trim()
                                End If
                            Next

                            pre_text_Date = Now()
                            pre_text_Milli = nowMilli
                            pre_text = receive_textArray(receive_textArray.Count - 1).Trim()
                        End If
                        report_text(arduino_number) = dialog_text
                        worker.ReportProgress(log_state)

                        full_text &= dialog_text

                        If intNumberCount = intUpDateMax Then
                            If log_state = 0 Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            full_text = ""
                            intNumberCount = 1
                        Else
                            intNumberCount += 1
                        End If
                    End If
                End If

                If worker.CancellationPending = True Then
                    e.Cancel = True
                    Exit While
                End If

                Thread.Sleep(cycletime)
            End While
        ElseIf type = 11 Then
            While receive_work
                Try
                    recive_text = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    recive_text = ""
                End Try

                If Not recive_text = "" Then
                    ' This loop works like the type 1 loop, splitting on vbCrLf.
                    receive_textArray = recive_text.Split(vbCrLf)
                    dialog_text = ""

                    If log_state = 7 Then
                        If Auto_Receive_Switch = True Then
                            Auto_Receive_create_new_file(arduino_number)
                            log_state = 0
                            full_text = ""
                            intNumberCount = 1
                        End If
                    ElseIf log_state = 0 Then
                        If Auto_Receive_Switch = False Then
                            If Not full_text = "" Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            Move_File(LogPath(arduino_number), 1)
                            log_state = 7
                        End If
                    End If

                    If receive_textArray.Count = 1 Then
                        pre_text &= receive_textArray(0).Trim()
                    Else
                        If receive_textArray.Count = 2 Then
                            dialog_text = vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, pre_text & receive_textArray(0).Trim())
                            pre_text = receive_textArray(1).Trim()
                        ElseIf receive_textArray.Count > 2 Then
                            dialog_text = vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, pre_text & receive_textArray(0).Trim())
                            For intcount As Integer = 1 To receive_textArray.Count - 2
                                dialog_text &= vbCrLf & Add_TimeSerial_By_Millis_BW(arduino_number, receive_textArray(intcount).Trim())
                            Next
                            pre_text = receive_textArray(receive_textArray.Count - 1).Trim()
                        End If
                        ' As in every loop, the text is stored in report_text before
                        ' ReportProgress so that the handler reads this batch.
                        report_text(arduino_number) = dialog_text
                        worker.ReportProgress(log_state)

                        full_text &= dialog_text

                        If intNumberCount = intUpDateMax Then
                            If log_state = 0 Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            full_text = ""
                            intNumberCount = 1
                        Else
                            intNumberCount += 1
                        End If
                    End If
                End If

                If worker.CancellationPending = True Then
                    e.Cancel = True
                    Exit While
                End If

                Thread.Sleep(cycletime)
            End While
        ElseIf type = 12 Then
            While receive_work
                Try
                    recive_text = ReceiveSerialData(arduino_number)
                Catch ex As Exception
                    recive_text = ""
                End Try

                If Not recive_text = "" Then
                    ' This loop works like the type 2 loop, splitting on vbCrLf.
                    receive_textArray = recive_text.Split(vbCrLf)
                    dialog_text = ""

                    If log_state = 7 Then
                        If Auto_Receive_Switch = True Then
                            Auto_Receive_create_new_file(arduino_number)
                            log_state = 0
                            full_text = ""
                            intNumberCount = 1
                        End If
                    ElseIf log_state = 0 Then
                        If Auto_Receive_Switch = False Then
                            If Not full_text = "" Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            Move_File(LogPath(arduino_number), 1)
                            log_state = 7
                        End If
                    End If

                    If receive_textArray.Count = 1 Then
                        pre_text &= receive_textArray(0).Trim()
                    Else
                        If receive_textArray.Count = 2 Then
                            dialog_text = vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, pre_text & receive_textArray(0).Trim())
                            pre_text = receive_textArray(1).Trim()
                        ElseIf receive_textArray.Count > 2 Then
                            dialog_text = vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, pre_text & receive_textArray(0).Trim())
                            For intcount As Integer = 1 To receive_textArray.Count - 2
                                dialog_text &= vbCrLf & Add_TimeSerial_By_Micros_BW(arduino_number, receive_textArray(intcount).Trim())
                            Next
                            pre_text = receive_textArray(receive_textArray.Count - 1).Trim()
                        End If
                        report_text(arduino_number) = dialog_text
                        worker.ReportProgress(log_state)

                        full_text &= dialog_text

                        ' Only reads that contain a separator reach this count, so a batch is five
                        ' such reads, however many lines each one holds.
                        If intNumberCount = intUpDateMax Then
                            If log_state = 0 Then
                                WriteData_ByRunMode_BW(arduino_number, full_text)
                            End If
                            full_text = ""
                            intNumberCount = 1
                        Else
                            intNumberCount += 1
                        End If
                    End If
                End If

                If worker.CancellationPending = True Then
                    e.Cancel = True
                    Exit While
                End If

                Thread.Sleep(cycletime)
            End While
        End If
        ' A stop leaves the loop with up to four reports in full_text; they go to the file while
        ' logging.
        If log_state = 0 And full_text <> "" Then
            ' Lines gathered after the last switch-off are not written here, since log_state is
            ' then 7.
            WriteData_ByRunMode_BW(arduino_number, full_text)
        End If
    End Sub

End Class
