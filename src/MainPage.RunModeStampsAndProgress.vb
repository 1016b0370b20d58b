' Runs each Arduino channel's timed receive cycle and stamps its incoming lines with wall-clock
' time, using per-channel arrays that are all indexed by the same channel number.
' Check_Recive_Status walks the RunModeStatus step table, rotates log files through Move_File,
' SettingFileName and File.Create, and returns a code. Those codes match the do_type values that
' Progress_Change handles. The two Add_TimeSerial converters turn the device counter in a line's
' first field into a timestamp. Resetting Start_Time_Point to UInt32.MaxValue makes the next
' stamped line re-anchor the clock. The BackgroundWorker handlers pass each channel's work,
' progress and completion to these shared routines.
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Partial Public Class MainPage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a fresh log for the channel: it builds a new LogPath, then writes only the
    ''' Columns_name header to it.
    ''' </summary>
    Public Sub Auto_Receive_create_new_file(arduino_index As Integer)
        ' Every counter is at or below UInt32.MaxValue, so the next line through Add_TimeSerial_*
        ' takes the re-anchor branch and restarts timing from Now().
        Start_Time_Point(arduino_index) = UInt32.MaxValue
        SettingFileName(arduino_index)
        ' File.Create replaces any file already at the path, and the stream is closed at once so
        ' that other code can reopen the file to append data.
        Dim fs1 As FileStream = File.Create(LogPath(arduino_index))
        Dim info = New UTF8Encoding(True).GetBytes(Columns_name(arduino_index))
        fs1.Write(info, 0, info.Length)
        fs1.Close()
    End Sub

    ''' <summary>
    ''' Advances the channel's run-mode state machine by at most a few steps per call. Each
    ''' RunModeStatus(channel, step) string starts with a mode digit. For modes 5 and 6, the
    ''' characters from the third one on give a wait in seconds. Run_Status_now holds the current
    ''' mode, Run_Step the table row, and Check_Point_Time the deadline of the current wait. For
    ''' example, the row "5:10","4","6:20","4","7" waits 10 s, rotates the file, waits 20 s and then
    ''' ends.
    ''' </summary>
    Public Function Check_Recive_Status(arduino_index As Integer)
        ' Stays 0 unless a branch sets it, as for mode 1 or a restart that lands on a mode other
        ' than 5 or 6.
        Dim status_change As Integer
        ' Mode 9 marks the first call of a run: load step 0, reset the step counter and open the
        ' first log file.
        If Run_Status_now(arduino_index) = 9 Then
            Run_Status_now(arduino_index) = Int(Mid(RunModeStatus(arduino_index, 0), 1, 1))
            Debug.Print("模式切換為：" & Run_Status_now(arduino_index) & " " & Now().ToString("yyyy-MM-dd HH:mm:ss") & " - 第一次執行。")
            Run_Step(arduino_index) = 0
            SettingFileName(arduino_index)
            Debug.Print("檢查狀態時建立新檔案！ - " & Now().ToString("yyyy-MM-dd HH:mm:ss"))
            Dim fs1 As FileStream = File.Create(LogPath(arduino_index))
            Dim info = New UTF8Encoding(True).GetBytes(Columns_name(arduino_index))
            fs1.Write(info, 0, info.Length)
            fs1.Close()
            If Run_Status_now(arduino_index) = 5 Then
                ' Seconds are read from the third character on, so "5:30" waits 30 seconds.
                Check_Point_Time(arduino_index) = DateAdd("s", Int(Mid(RunModeStatus(arduino_index, 0), 3, RunModeStatus(arduino_index, 0).Length - 2)), Now())
                Debug.Print("下次檢查時間點為：" & Check_Point_Time(arduino_index).ToString("yyyy-MM-dd HH:mm:ss"))
            ElseIf Run_Status_now(arduino_index) = 1 Then
                ' File_Save_Times is counted only here, when step 0 itself is a collecting step.
                File_Save_Times(arduino_index) = File_Save_Times(arduino_index) + 1
            End If
        End If
        ' The first chain handles modes 1, 2, 3 and 7. The mode-4 block and the 5/6 block below
        ' are separate If statements, so a mode loaded by 9, 3 or 7 is acted on again in the same
        ' call.
        If Run_Status_now(arduino_index) = 1 Then 'Getting Data
            status_change = 0
        ElseIf Run_Status_now(arduino_index) = 2 Then 'Stop Getting Data, Move File
            status_change = 5
        ElseIf Run_Status_now(arduino_index) = 3 Then 'Start Sending and Wait
            ' Mode 3 restarts the table from step 0 without rotating the file.
            Run_Status_now(arduino_index) = Int(Mid(RunModeStatus(arduino_index, 0), 1, 1))
            Debug.Print("模式切換為：" & Run_Status_now(arduino_index) & " " & Now().ToString("yyyy-MM-dd HH:mm:ss"))
            Run_Step(arduino_index) = 0
            If Run_Status_now(arduino_index) = 5 Then
                Check_Point_Time(arduino_index) = DateAdd("s", Int(Mid(RunModeStatus(arduino_index, 0), 3, RunModeStatus(arduino_index, 0).Length - 2)), Now())
                Debug.Print("下次檢查時間點為：" & Check_Point_Time(arduino_index).ToString("yyyy-MM-dd HH:mm:ss"))
            End If
        ElseIf Run_Status_now(arduino_index) = 7 Then 'Cycle END
            ' With CycleTimes 3, the end step restarts at 3 and at 2, and finishes at 1 by
            ' returning 5. The counter is decremented on every pass, so the table runs CycleTimes
            ' times in total.
            If CycleTimes(arduino_index) > 1 Then
                Run_Status_now(arduino_index) = Int(Mid(RunModeStatus(arduino_index, 0), 1, 1))
                Debug.Print("模式切換為：" & Run_Status_now(arduino_index) & " " & Now().ToString("yyyy-MM-dd HH:mm:ss"))
                Run_Step(arduino_index) = 0
                If Run_Status_now(arduino_index) = 5 Then
                    Check_Point_Time(arduino_index) = DateAdd("s", Int(Mid(RunModeStatus(arduino_index, 0), 3, RunModeStatus(arduino_index, 0).Length - 2)), Now())
                    Debug.Print("下次檢查時間點為：" & Check_Point_Time(arduino_index).ToString("yyyy-MM-dd HH:mm:ss"))
                End If
            Else
                status_change = 5
            End If
            CycleTimes(arduino_index) = CycleTimes(arduino_index) - 1
        End If
        If Run_Status_now(arduino_index) = 4 Then 'Check Time Point Mid
            ' Moves to the row after the current step, then rotates the log so that each segment
            ' between 4 steps gets its own file.
            Run_Status_now(arduino_index) = Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index) + 1), 1, 1))
            Debug.Print("模式切換為：" & Run_Status_now(arduino_index) & " " & Now().ToString("yyyy-MM-dd HH:mm:ss"))
            Run_Step(arduino_index) = Run_Step(arduino_index) + 1
            ' The deadline is set before the file rotation, and the 5/6 block below then sees it
            ' in this same call.
            If Run_Status_now(arduino_index) = 5 Or Run_Status_now(arduino_index) = 6 Then
                Check_Point_Time(arduino_index) = DateAdd("s", Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index)), 3, RunModeStatus(arduino_index, Run_Step(arduino_index)).Length - 2)), Now())
                Debug.Print("下次檢查時間點為：" & Check_Point_Time(arduino_index).ToString("yyyy-MM-dd HH:mm:ss"))
            End If
            ' Flag 0 is the normal-close value, as the note in Run_Worker_Completed shows.
            Move_File(LogPath(arduino_index), 0)
            SettingFileName(arduino_index)
            Debug.Print("CHANGE NEW!---4")
            Dim fs1 As FileStream = File.Create(LogPath(arduino_index))
            Dim info = New UTF8Encoding(True).GetBytes(Columns_name(arduino_index))
            fs1.Write(info, 0, info.Length)
            fs1.Close()
        End If
        If Run_Status_now(arduino_index) = 5 Then 'Wait for Time set and Check File
            ' The comparison is strict, so the wait ends on the first call after the deadline.
            If Now() > Check_Point_Time(arduino_index) Then
                Run_Status_now(arduino_index) = Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index) + 1), 1, 1))
                Debug.Print("模式切換為：" & Run_Status_now(arduino_index) & " " & Now().ToString("yyyy-MM-dd HH:mm:ss"))
                Run_Step(arduino_index) = Run_Step(arduino_index) + 1

                ' A 5→6 change keeps the same log file and reports 3, so the screen shows a
                ' countdown.
                If Run_Status_now(arduino_index) = 6 Then
                    Check_Point_Time(arduino_index) = DateAdd("s", Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index)), 3, RunModeStatus(arduino_index, Run_Step(arduino_index)).Length - 2)), Now())
                    Debug.Print("下次檢查時間點為：" & Check_Point_Time(arduino_index).ToString("yyyy-MM-dd HH:mm:ss"))
                    status_change = 3
                ElseIf Run_Status_now(arduino_index) = 4 Then
                    'check END
                    If Mid(RunModeStatus(arduino_index, Run_Step(arduino_index) + 1), 1, 1) = "7" And CycleTimes(arduino_index) < 2 Then
                        ' Look-ahead: if the row after this 4 is 7 and this is the last cycle,
                        ' jump straight to 7 without rotating the file or advancing Run_Step. The
                        ' next call's mode-7 branch then returns 5. In the example row, the second
                        ' 4 is followed by "7", so with CycleTimes 1 no empty final file is
                        ' created.
                        Run_Status_now(arduino_index) = Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index) + 1), 1, 1))
                        Debug.Print("模式切換為：" & Run_Status_now(arduino_index) & " " & Now().ToString("yyyy-MM-dd HH:mm:ss"))
                        Debug.Print("END!")
                        status_change = 3
                    Else
                        ' Otherwise the 4 step is consumed here: Run_Step moves once onto the 4
                        ' and once past it, so a 4 never stays as the current mode.
                        Run_Status_now(arduino_index) = Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index) + 1), 1, 1))
                        Debug.Print("模式切換為：" & Run_Status_now(arduino_index) & " " & Now().ToString("yyyy-MM-dd HH:mm:ss"))
                        Run_Step(arduino_index) = Run_Step(arduino_index) + 1
                        Move_File(LogPath(arduino_index), 0)
                        SettingFileName(arduino_index)
                        Debug.Print("CHANGE NEW!--5-->4")
                        Dim fs1 As FileStream = File.Create(LogPath(arduino_index))
                        Dim info = New UTF8Encoding(True).GetBytes(Columns_name(arduino_index))
                        fs1.Write(info, 0, info.Length)
                        fs1.Close()
                        If Run_Status_now(arduino_index) = 5 Then
                            Check_Point_Time(arduino_index) = DateAdd("s", Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index)), 3, RunModeStatus(arduino_index, Run_Step(arduino_index)).Length - 2)), Now())
                            Debug.Print("下次檢查時間點為：" & Check_Point_Time(arduino_index).ToString("yyyy-MM-dd HH:mm:ss"))
                            ' Once a new wait of mode 5 begins, this call reports 1, the same as a
                            ' wait that is still running.
                            status_change = 1
                        ElseIf Run_Status_now(arduino_index) = 6 Then
                            Check_Point_Time(arduino_index) = DateAdd("s", Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index)), 3, RunModeStatus(arduino_index, Run_Step(arduino_index)).Length - 2)), Now())
                            Debug.Print("下次檢查時間點為：" & Check_Point_Time(arduino_index).ToString("yyyy-MM-dd HH:mm:ss"))
                            status_change = 3
                        End If
                    End If
                End If
            Else
                ' A mode-5 wait that has not reached its deadline returns 1, so Progress_Change
                ' keeps showing received data.
                status_change = 1
            End If
        ElseIf Run_Status_now(arduino_index) = 6 Then 'Stop Sending and Wait
            If Now() > Check_Point_Time(arduino_index) Then
                ' Resets the timing anchor when a mode-6 wait ends, so the first line received
                ' afterwards starts a new time base instead of counting from before the pause.
                Start_Time_Point(arduino_index) = UInt32.MaxValue
                Run_Status_now(arduino_index) = Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index) + 1), 1, 1))
                Debug.Print("模式切換為：" & Run_Status_now(arduino_index) & " " & Now().ToString("yyyy-MM-dd HH:mm:ss"))
                Run_Step(arduino_index) = Run_Step(arduino_index) + 1
                If Run_Status_now(arduino_index) = 5 Then
                    Check_Point_Time(arduino_index) = DateAdd("s", Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index)), 3, RunModeStatus(arduino_index, Run_Step(arduino_index)).Length - 2)), Now())
                    Debug.Print("下次檢查時間點為：" & Check_Point_Time(arduino_index).ToString("yyyy-MM-dd HH:mm:ss"))
                    status_change = 1
                ElseIf Run_Status_now(arduino_index) = 4 Then
                    'check END
                    If Mid(RunModeStatus(arduino_index, Run_Step(arduino_index) + 1), 1, 1) = "7" And CycleTimes(arduino_index) < 2 Then
                        Run_Status_now(arduino_index) = Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index) + 1), 1, 1))
                        Debug.Print("模式切換為：" & Run_Status_now(arduino_index) & " " & Now().ToString("yyyy-MM-dd HH:mm:ss"))
                        status_change = 3
                    Else
                        Run_Status_now(arduino_index) = Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index) + 1), 1, 1))
                        Debug.Print("模式切換為：" & Run_Status_now(arduino_index) & " " & Now().ToString("yyyy-MM-dd HH:mm:ss"))
                        Run_Step(arduino_index) = Run_Step(arduino_index) + 1
                        Move_File(LogPath(arduino_index), 0)
                        SettingFileName(arduino_index)
                        Debug.Print("CHANGE NEW!--6-->4")
                        Dim fs1 As FileStream = File.Create(LogPath(arduino_index))
                        Dim info = New UTF8Encoding(True).GetBytes(Columns_name(arduino_index))
                        fs1.Write(info, 0, info.Length)
                        fs1.Close()
                        ' Unlike the mode-5 path, a 6→4→6 change reports 1 here, not 3.
                        status_change = 1
                        If Run_Status_now(arduino_index) = 5 Or Run_Status_now(arduino_index) = 6 Then
                            Check_Point_Time(arduino_index) = DateAdd("s", Int(Mid(RunModeStatus(arduino_index, Run_Step(arduino_index)), 3, RunModeStatus(arduino_index, Run_Step(arduino_index)).Length - 2)), Now())
                        End If
                    End If
                End If
            Else
                ' A mode-6 wait that has not reached its deadline returns 3, which Progress_Change
                ' shows as the remaining seconds.
                status_change = 3
            End If
        End If

        ' The function has no As clause, so the Integer is returned as an Object.
        Return status_change
    End Function

    ''' <summary>
    ''' Sets LogPath only while AutoClose is 0 and File_Name_Type matches one of the two patterns
    ''' built from Project_Name. If there is no match, or the type is neither .txt nor .csv, LogPath
    ''' keeps its old value. For example, project "Rig" with type "Rig_Time" and .csv gives
    ''' File_Save_Path\Rig_yyyyMMddHHmmss.csv. Two calls within the same second give the same path.
    ''' </summary>
    Public Sub SettingFileName(ArduinoChannel As Integer)
        If AutoClose(ArduinoChannel) = 0 Then
            If File_Name_Type(ArduinoChannel) = "Time_" + Project_Name(ArduinoChannel) Then
                If File_Save_Type = ".txt" Then
                    LogPath(ArduinoChannel) = File_Save_Path + "\" & Now().ToString("yyyyMMddHHmmss") + "_" + Project_Name(ArduinoChannel) & ".txt"
                ElseIf File_Save_Type = ".csv" Then
                    LogPath(ArduinoChannel) = File_Save_Path + "\" & Now().ToString("yyyyMMddHHmmss") + "_" + Project_Name(ArduinoChannel) & ".csv"
                End If
            ElseIf File_Name_Type(ArduinoChannel) = Project_Name(ArduinoChannel) + "_Time" Then
                If File_Save_Type = ".txt" Then
                    LogPath(ArduinoChannel) = File_Save_Path + "\" + Project_Name(ArduinoChannel) + "_" & Now().ToString("yyyyMMddHHmmss") & ".txt"
                ElseIf File_Save_Type = ".csv" Then
                    LogPath(ArduinoChannel) = File_Save_Path + "\" + Project_Name(ArduinoChannel) + "_" & Now().ToString("yyyyMMddHHmmss") & ".csv"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Replaces the first field of a data line, a millisecond counter from the device, with a
    ''' "yyyy/MM/dd HH:mm:ss.ffffff" timestamp. It measures the counter against an anchor: the
    ''' counter value and the Now() reading taken when the anchor was set. An empty line falls
    ''' through and returns Nothing.
    ''' </summary>
    Public Function Add_TimeSerial_By_Millis_BW(Port As Integer, TextString As String)
        Try
            Dim temp_date As String
            Dim temp_text As String
            If TextString <> "" Then

                Dim ArrText() As String = TextString.Split(",")
                ' The flag is per call. It records only whether this line set a new anchor.
                New_Start_Point_Used(Port) = False
                ' Only lines whose field count equals Columns_Quantity plus the counter field get a
                ' timestamp. When Columns_Quantity is 0, every line does. Any other line is returned
                ' unchanged.
                If Columns_Quantity(Port) = 0 Or Columns_Quantity(Port) = ArrText.Count - 1 Then 'Check Start Time For Where!

                    ' The anchor is reset when the counter is at or below the last anchor value.
                    ' This happens after the MaxValue reset or when the device counter starts
                    ' over.
                    If Start_Time_Point(Port) >= Int(ArrText(0)) Then
                        A_start_time(Port) = Now()
                        ' Only the millisecond part of Now() is kept, because the offset below is
                        ' added to it and whole seconds are added to A_start_time.
                        Start_Millis(Port) = A_start_time(Port).Millisecond
                        Start_Time_Point(Port) = Int(ArrText(0))
                        New_Start_Point_Used(Port) = True
                    End If

                    If New_Start_Point_Used(Port) = False Then
                        'Offset Calculate
                        Dim Outstring As String
                        ' Example: anchor at 12:00:00.250 with Start_Time_Point 1000 and counter
                        ' 2800 gives 2800 - 1000 + 250 = 2050.
                        Outstring = Int(ArrText(0)) - Start_Time_Point(Port) + Start_Millis(Port)
                        Dim ISNullCount As Integer
                        ' Pads to at least three digits so the last three are always the
                        ' milliseconds. For example, "7" gains 2 - 1 + 1 = 2 zeros and becomes
                        ' "007".
                        If Outstring.Length < 3 Then
                            ISNullCount = 2 - Outstring.Length
                            For NullCount = 0 To ISNullCount Step 1
                                Outstring = "0" + Outstring
                            Next NullCount
                        End If

                        ' For 2050, floor(2050 / 1000) = 2 s is added to the anchor, and "050"
                        ' plus "000" forms the fraction, giving 12:00:02.050000. The anchor's own
                        ' milliseconds are not shown by the seconds format.
                        temp_date = DateAdd("s", Math.Floor(Int(Outstring) / 1000), A_start_time(Port)).ToString("yyyy/MM/dd HH:mm:ss") & "." & Mid(Outstring, Outstring.Length - 2, 3) & "000"
                        ' IndexOf is 0-based and Mid is 1-based, so the slice starts at the first
                        ' comma. For "2800,1.2,3.4" it keeps ",1.2,3.4".
                        temp_text = temp_date & Mid(TextString, TextString.IndexOf(",") + 1, TextString.Length - TextString.IndexOf(","))
                        Return temp_text
                    Else
                        Dim Outstring As String
                        Outstring = Start_Millis(Port)

                        Dim ISNullCount As Integer

                        If Outstring.Length < 3 Then
                            ISNullCount = 2 - Outstring.Length
                            For NullCount = 0 To ISNullCount Step 1
                                Outstring = "0" + Outstring
                            Next NullCount
                        End If
                        ' The line that sets the anchor is stamped with the anchor time itself,
                        ' using the padded millisecond part.
                        temp_date = A_start_time(Port).ToString("yyyy/MM/dd HH:mm:ss") & "." & Outstring & "000"
                        temp_text = temp_date & Mid(TextString, TextString.IndexOf(",") + 1, TextString.Length - TextString.IndexOf(","))
                        Return temp_text
                    End If
                End If
                Return TextString
            End If
        Catch ex As Exception
            ' A non-numeric counter, or any other failure, lands here. With ignore_error set, the
            ' line becomes a fixed placeholder. Otherwise the channel's connection is toggled once
            ' and the function returns Nothing.
            If ignore_error = True Then
                Return "2000/01/01 00:00:00.000000,99999"
            Else
                If AutoClose(Port) = 0 Then
                    AutoClose(Port) = 1
                    On_Off_Connection(Port)
                End If
            End If
        End Try
    End Function
    ''' <summary>
    ''' Microsecond version of the converter above. Start_Millis holds the anchor's milliseconds
    ''' times 1000, the offset is padded to six digits, and whole seconds are floor(offset /
    ''' 1000000).
    ''' </summary>
    Public Function Add_TimeSerial_By_Micros_BW(Port As Integer, TextString As String)
        Try
            Dim temp_date As String
            Dim temp_text As String
            If TextString <> "" Then
                Dim ArrText() As String = TextString.Split(",")
                New_Start_Point_Used(Port) = False
                If Columns_Quantity(Port) = 0 Or Columns_Quantity(Port) = ArrText.Count - 1 Then 'Check Start Time For Where!

                    If Start_Time_Point(Port) >= Int(ArrText(0)) Then
                        A_start_time(Port) = Now()
                        ' Example: an anchor at .250 stores 250000, so the counter and the offset
                        ' share microsecond units.
                        Start_Millis(Port) = A_start_time(Port).Millisecond * 1000
                        Start_Time_Point(Port) = Int(ArrText(0))
                        New_Start_Point_Used(Port) = True
                    End If

                    If New_Start_Point_Used(Port) = False Then
                        'Offset Calculate
                        Dim Outstring As String
                        ' With Start_Time_Point 1000000 and counter 3500000: 2500000 + 250000 =
                        ' 2750000, which adds 2 s with the fraction "750000".
                        Outstring = Int(ArrText(0)) - Start_Time_Point(Port) + Start_Millis(Port)
                        Dim ISNullCount As Integer
                        ' The loop adds 6 - length zeros. For example, 5000 from a 5 ms anchor
                        ' becomes "005000".
                        If Outstring.Length < 6 Then
                            ISNullCount = 5 - Outstring.Length
                            For NullCount = 0 To ISNullCount Step 1
                                Outstring = "0" + Outstring
                            Next NullCount
                        End If

                        temp_date = DateAdd("s", Math.Floor(Int(Outstring) / 1000000), A_start_time(Port)).ToString("yyyy/MM/dd HH:mm:ss") & "." & Mid(Outstring, Outstring.Length - 5, 6)
                        temp_text = temp_date & Mid(TextString, TextString.IndexOf(",") + 1, TextString.Length - TextString.IndexOf(","))
                        Return temp_text
                    Else
                        Dim Outstring As String
                        Outstring = Start_Millis(Port)

                        Dim ISNullCount As Integer

                        If Outstring.Length < 6 Then
                            ISNullCount = 5 - Outstring.Length
                            For NullCount = 0 To ISNullCount Step 1
                                Outstring = "0" + Outstring
                            Next NullCount
                        End If
                        temp_date = A_start_time(Port).ToString("yyyy/MM/dd HH:mm:ss") & "." & Outstring
                        temp_text = temp_date & Mid(TextString, TextString.IndexOf(",") + 1, TextString.Length - TextString.IndexOf(","))
                        Return temp_text
                    End If
                End If
                Return TextString
            End If
        Catch ex As Exception
            If ignore_error = True Then
                ' The placeholder is the same for both converters, so downstream data sees one
                ' fixed bad-line marker.
                Return "2000/01/01 00:00:00.000000,99999"
            Else
                If AutoClose(Port) = 0 Then
                    AutoClose(Port) = 1
                    On_Off_Connection(Port)
                End If
            End If
        End Try
    End Function

    ''' <summary>
    ''' This checkbox decides how a conversion failure is handled: a placeholder line when checked,
    ''' or closing the channel when unchecked.
    ''' </summary>
    Private Sub CheckBox_ReleaseError_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_ReleaseError.CheckedChanged
        If CheckBox_ReleaseError.Checked = True Then
            ignore_error = True
        Else
            ignore_error = False
        End If
    End Sub

    ''' <summary>
    ''' Updates a channel's text box from a progress code: 0 or 1 shows received text, 3 a
    ''' countdown, 5 a close message followed by toggling the connection, and 7 a waiting message.
    ''' Any other code leaves the display unchanged.
    ''' </summary>
    Public Sub Progress_Change(arduino_index As Integer, do_type As Integer)
        If do_type = 0 Or do_type = 1 Then 'Finish receive 1 Second Data
            If CheckBox_Display_Mode.Checked = True Then 'Fast Mode
                RichText(arduino_index).Text = report_text(arduino_index).Trim()
            Else 'Smooth Mode
                ' In smooth mode, the hidden RichBuffer control is used only to split report_text
                ' into lines.
                RichBuffer(arduino_index).Text = report_text(arduino_index)

                Dim LinesInTextRich As List(Of String) = RichText(arduino_index).Lines.ToList
                Dim LinesInTextRich2 As List(Of String) = RichBuffer(arduino_index).Lines.ToList
                ' Starts at index 1, so the first line of the new block is never appended.
                For i = 1 To LinesInTextRich2.Count - 1
                    LinesInTextRich.Add(LinesInTextRich2(i))
                Next

                'and there are more lines
                If LinesInTextRich.Count > RichText_Max_Lines(arduino_index) Then
                    ' The inclusive bound removes Count - Max + 1 lines. With a maximum of 100 and
                    ' 105 lines, 6 are removed and 99 remain.
                    For i As Integer = 0 To LinesInTextRich.Count - RichText_Max_Lines(arduino_index)
                        LinesInTextRich.RemoveAt(0)
                    Next i
                End If

                RichText(arduino_index).Lines = LinesInTextRich.ToArray
            End If


        ElseIf do_type = 3 Then 'Update Remaining Time
            ' Rounds the seconds left until Check_Point_Time, the deadline that
            ' Check_Recive_Status set for the current wait.
            RichText(arduino_index).Text = "等待中 ‧‧‧ " & Math.Round((Check_Point_Time(arduino_index) - Now()).TotalSeconds, 0) & "s"
        ElseIf do_type = 5 Then 'Task Complete
            RichText(arduino_index).Text = RichText(arduino_index).Text + vbNewLine + "已關閉連線！"
            On_Off_Connection(arduino_index)
        ElseIf do_type = 7 Then 'Wait for next time
            RichText(arduino_index).Text = "等待中 ‧‧‧ "
        End If

    End Sub
    ''' <summary>
    ''' Clean-up after a worker stops. Moving the log depends on recive_start_mode, so this must
    ''' happen before the mode is cleared to 0. Mode 1 moves with flag 0, mode 3 with flag 1, and
    ''' mode 2 leaves the file in place.
    ''' </summary>
    Public Sub Run_Worker_Completed(arduino_index As Integer)
        ArduinoOnOff(arduino_index) = False
        If LogPath(arduino_index) IsNot Nothing Then
            If LogPath(arduino_index) <> "" Then
                If recive_start_mode(arduino_index) = 1 Then

                    Move_File(LogPath(arduino_index), 0) '0 : normal close, 1 : Error close
                ElseIf recive_start_mode(arduino_index) = 3 Then
                    Move_File(LogPath(arduino_index), 1) '0 : normal close, 1 : Error close
                End If

            End If
        End If
        recive_start_mode(arduino_index) = 0
        ' After releasing the lock, the serial port is closed and the Start button re-enabled, so
        ' the channel can be started again.
        lock_release_unit(arduino_index)
        ArduinoPort(arduino_index).Close()
        StartButton(arduino_index).Enabled = True
    End Sub
    ''' <summary>
    ''' Chooses the receive loop for channel 0 from recive_start_mode. Mode 0 or any other value
    ''' makes the worker finish at once.
    ''' </summary>
    Private Sub BW_ReciveData1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BW_ReciveData1.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        If recive_start_mode(0) = 1 Then
            Recive_Data(0, worker, e)
        ElseIf recive_start_mode(0) = 2 Then
            Recive_Data_AutoReceive_Condition(0, worker, e)
        ElseIf recive_start_mode(0) = 3 Then
            Recive_Data_AutoReceive(0, worker, e)
        End If

    End Sub
    Private Sub BW_ReciveData1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BW_ReciveData1.ProgressChanged
        ' BackgroundWorker raises ProgressChanged on the thread that owns the form, which is why
        ' the text boxes are updated here and not in the receive loops.
        Progress_Change(0, e.ProgressPercentage)
    End Sub
    Private Sub BW_ReciveData1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BW_ReciveData1.RunWorkerCompleted
        ' A cancelled worker, or one that failed with its message shown, runs
        ' Run_Worker_Completed. A normal finish skips that cleanup.
        If e.Error IsNot Nothing Then
            RichText(0).Text = e.Error.Message
            Run_Worker_Completed(0)
        ElseIf e.Cancelled Then
            Run_Worker_Completed(0)
        End If

    End Sub
    ''' <summary>
    ''' Channel 1 counterpart of the channel 0 dispatcher. Only the index changes.
    ''' </summary>
    Private Sub BW_ReciveData2_DoWork(sender As Object, e As DoWorkEventArgs) Handles BW_ReciveData2.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        If recive_start_mode(1) = 1 Then
            Recive_Data(1, worker, e)
        ElseIf recive_start_mode(1) = 2 Then
            Recive_Data_AutoReceive_Condition(1, worker, e)
        ElseIf recive_start_mode(1) = 3 Then
            Recive_Data_AutoReceive(1, worker, e)
        End If

    End Sub
    Private Sub BW_ReciveData2_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BW_ReciveData2.ProgressChanged
        Progress_Change(1, e.ProgressPercentage)
    End Sub
    ''' <summary>
    ''' Same completion rule as channel 0, for index 1.
    ''' </summary>
    Private Sub BW_ReciveData2_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BW_ReciveData2.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            RichText(1).Text = e.Error.Message
            Run_Worker_Completed(1)
        ElseIf e.Cancelled Then
            Run_Worker_Completed(1)
        End If

    End Sub
    ''' <summary>
    ''' Channel 2 counterpart of the channel 0 dispatcher.
    ''' </summary>
    Private Sub BW_ReciveData3_DoWork(sender As Object, e As DoWorkEventArgs) Handles BW_ReciveData3.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        If recive_start_mode(2) = 1 Then
            Recive_Data(2, worker, e)
        ElseIf recive_start_mode(2) = 2 Then
            Recive_Data_AutoReceive_Condition(2, worker, e)
        ElseIf recive_start_mode(2) = 3 Then
            Recive_Data_AutoReceive(2, worker, e)
        End If

    End Sub
    ''' <summary>
    ''' Forwards channel 2's progress code to Progress_Change as its do_type.
    ''' </summary>
    Private Sub BW_ReciveData3_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BW_ReciveData3.ProgressChanged
        Progress_Change(2, e.ProgressPercentage)
    End Sub

End Class
