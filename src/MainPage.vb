' Logs data from up to eight serial-connected boards. Per-board state lives in parallel arrays and
' control lists indexed 0 to 7, and detected port names live in 16-slot arrays. On load the form
' sets the settings paths, fills the control lists, loads settings and scans ports, then restores
' the last run status once on the first tick of a delay timer. The port combo boxes share one pool
' of detected ports: choosing a port in one box removes it from the others. Timers lock the
' settings while any board is on, delete old buffer files on a background worker, and write the
' run status to AutoRunPath, as the Closed handler also does.
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports System.Threading

Partial Public Class MainPage
#Region "宣言"
    ''' <summary>
    ''' Search_ComPort fills one slot per detected name in order, so these arrays hold at most 16
    ''' ports. ComPortNameBuffer keeps the de-duplicated names at the same indexes, with gaps, and
    ''' Comport_Used marks which of those indexes a combo box currently shows.
    ''' </summary>
    Public ComPortName(15) As String
    Public ComPortNameBuffer(15) As String
    Public Comport_Used(15) As Boolean
    ''' <summary>
    ''' Arrays declared with bound 7 have eight slots, 0 to 7, one per board; messages show board i
    ''' as i + 1. RunModeType has nine slots and RunModeStatus has 8 by 32.
    ''' </summary>
    Public A_start_time(7) As DateTime
    Public AutoClose(7) As Integer
    Public used_comport(7) As String
    ''' <summary>
    ''' Every loop here indexes these lists 0 to 7, so each list must hold one control or object per
    ''' board, in board order, before any handler reads it.
    ''' </summary>
    Public ComPortBox As New List(Of ComboBox)
    Public NameBox As New List(Of ComboBox)
    Public TimeBox As New List(Of ComboBox)
    Public TimeType As New List(Of ComboBox)
    Public BaudRateBox As New List(Of ComboBox)
    Public FileTimeBox As New List(Of TextBox)
    Public TextVbcrlfBox As New List(Of TextBox)
    Public Auto_Delete_Days As New List(Of TextBox)
    Public ArduinoPort As New List(Of SerialPort)
    Public RichText As New List(Of RichTextBox)
    Public RichBuffer As New List(Of RichTextBox)
    Public StartButton As New List(Of Button)
    Public ArduinoNameBox As New List(Of Label)
    Public Recive_BW As New List(Of BackgroundWorker)
    Public Auto_Delete As New List(Of CheckBox)
    Public RunModeType(8) As String
    Public File_Time_Long(7) As Integer
    Public Baud_Rate(7) As Integer
    Public Time_Seq_Type(7) As Integer
    Public Columns_Quantity(7) As Integer
    Public RichText_Max_Lines(7) As Integer
    Public File_Name_Type(7) As String
    Public Crlf_Char(7) As String
    Public Project_Name(7) As String
    Public Columns_name(7) As String
    Public Run_Mode(7) As String
    Public Transfer_Time_Seq(7) As Boolean
    Public auto_del_switch(7) As Boolean
    Public LogPath(7) As String
    Public Start_Time_Point(7) As UInteger
    Public Start_Millis(7) As UInteger
    Public Recive_Start_Time(7) As DateTime
    Public ArduinoOnOff(7) As Boolean
    Public New_Start_Point_Used(7) As Boolean
    Public File_Save_Times(7) As Integer
    Public CycleTimes(7) As Integer
    Public del_days(7) As Integer
    Public report_text(7) As String
    Public RunModeStatus(7, 31) As String
    Public Auto_Receive_Project(7) As Boolean
    Public Check_Point_Time(7) As DateTime
    Public Run_Status_now(7) As Integer
    Public Run_Step(7) As Integer
    Public recive_start_mode(7) As Integer
#End Region

    ''' <summary>
    ''' The designer must build the controls before the Load handler fills the lists that refer to
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub MainPage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Timer_Interlock enables the settings buttons and shows the auto-delete row only when
        ' User is 1, so the form starts with them locked.
        User = 0

        SettingPath = "C:\ProgramData\SystemSetting\ArduinoReciveSetting.txt"
        AutoRunPath = "C:\ProgramData\SystemSetting\ArduinoReciveAutoRun.txt"
        SettingDir1 = "C:\ProgramData"
        SettingDir2 = "C:\ProgramData\SystemSetting"
        ComboBox_FileType.Text = ".csv"
        ' add_list runs before Search_ComPort and before any timer, because those index
        ' ComPortBox, Recive_BW and the other lists.
        add_list()
        New_Load_Setting()
        Search_ComPort()
        ' The run status is restored from the delay timer's tick rather than here, so
        ' Load_Run_Status runs after the form has finished loading.
        Timer_AutoRun_Delay.Enabled = True
    End Sub

    Private Sub MainPage_Close(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Keeps the port choices and receive state on disk for the next start.
        Save_Run_Status()
    End Sub

    Private Sub Button_ComPortSearch_Click(sender As Object, e As EventArgs) Handles Button_ComPortSearch.Click
        Search_ComPort()
    End Sub
    Private Sub Button_RunModeSetting_Click(sender As Object, e As EventArgs) Handles Button_RunModeSetting.Click
        RunModeSetting.Show()
    End Sub

    Private Sub Button_Display_RunMode_Click(sender As Object, e As EventArgs) Handles Button_Display_RunMode.Click
        ' Re-applies each board's stored Run_Mode string through Transfer_RunMode, one call per
        ' board.
        For i As Integer = 0 To 7
            Transfer_RunMode(Run_Mode(i), i)
        Next
    End Sub

    Private Sub Main_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Ctrl+Shift+K opens the password form after storing this form's position in loc_x and
        ' loc_y. Timer_Interlock sets KeyPreview only while every board is off, so while any board
        ' runs this handler sees the keys only when the form itself has focus.
        If e.KeyCode = Keys.K Then
            If e.Control Then
                If e.Shift Then
                    loc_x = Me.Location.X
                    loc_y = Me.Location.Y
                    Password.Show()
                End If
            End If
        End If
    End Sub

    Private Sub Button_OtherSetting_Click(sender As Object, e As EventArgs) Handles Button_OtherSetting.Click
        OtherSetting.Show()
    End Sub

    Private Sub Button_SavePathSetting_Click(sender As Object, e As EventArgs) Handles Button_SavePathSetting.Click
        New_Save_Setting()
    End Sub

    Private Sub Button_Auto_Receive_Click(sender As Object, e As EventArgs) Handles Button_Auto_Receive.Click
        Auto_Receive.Show()
    End Sub

    Private Sub Button_Send_1_Click(sender As Object, e As EventArgs) Handles Button_Send_1.Click
        ' Always sends to the first board only; WriteLine appends the port's NewLine to the text.
        ' A port that is not open keeps the text and shows why in the first board's box.
        Try
            ArduinoPort(0).WriteLine(TextBox_Send_1.Text)
            TextBox_Send_1.Text = ""
        Catch ex As Exception
            RichText(0).Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds every port list from scratch. Both name arrays are blanked, the current names are
    ''' copied in, later duplicates are blanked, and each of the eight boxes gets "---" followed by
    ''' every unique name. For example, detecting COM3, COM3 and COM5 leaves COM3, empty, COM5 in
    ''' the first three slots, and every box lists ---, COM3, COM5. Any earlier selection is
    ''' discarded.
    ''' </summary>
    Public Sub Search_ComPort()
        Dim name_i As Integer = 0
        Dim buffer_i As Integer = 0

        For buffer_i = 0 To 15
            ComPortName(buffer_i) = ""
            ComPortNameBuffer(buffer_i) = ""
        Next
        ' The names are stored as returned, duplicates included, which is why the next pass is
        ' needed.
        For Each name As String In My.Computer.Ports.SerialPortNames()     '將目前所有的COM埠存入陣列(包含重複的)
            ComPortName(name_i) = name
            name_i += 1
        Next

        ComboBox_ComPort1.Items.Clear()
        ComboBox_ComPort2.Items.Clear()
        ComboBox_ComPort3.Items.Clear()
        ComboBox_ComPort4.Items.Clear()
        ComboBox_ComPort5.Items.Clear()
        ComboBox_ComPort6.Items.Clear()
        ComboBox_ComPort7.Items.Clear()
        ComboBox_ComPort8.Items.Clear()
        ' The first copy of each name is kept, and later equal slots are blanked.
        ' ComPortNameBuffer gets the same name at the same index, so its gaps match ComPortName.
        For port_i As Integer = 0 To 15                                          '將重複的COM清除只留下一個
            If ComPortName(port_i) <> "" Then
                For port_find_i As Integer = port_i + 1 To 15
                    If ComPortName(port_i) = ComPortName(port_find_i) Then
                        ComPortName(port_find_i) = ""
                    End If
                Next
                ComPortNameBuffer(port_i) = ComPortName(port_i)
            End If
        Next
        ' "---" is always the first item and stands for "no port". used_comport is reset to it for
        ' every board.
        For add_i As Integer = 0 To 7
            ComPortBox(add_i).Items.Add("---")
            used_comport(add_i) = "---"
        Next
        For port_i As Integer = 0 To 15
            If ComPortName(port_i) <> "" Then
                For box_i As Integer = 0 To 7
                    ComPortBox(box_i).Items.Add(ComPortName(port_i))
                Next
            End If
        Next

        ComboBox_ComPort1.Text = "---"
        ComboBox_ComPort2.Text = "---"
        ComboBox_ComPort3.Text = "---"
        ComboBox_ComPort4.Text = "---"
        ComboBox_ComPort5.Text = "---"
        ComboBox_ComPort6.Text = "---"
        ComboBox_ComPort7.Text = "---"
        ComboBox_ComPort8.Text = "---"
    End Sub
    ''' <summary>
    ''' Closes the port first, because a SerialPort cannot change PortName while it is open; closing
    ''' a port that is already closed is harmless. The line is set to 8 data bits, no parity, one
    ''' stop bit, no handshake, the system default encoding and a 10 second read timeout. The port
    ''' is opened only after every setting is applied.
    ''' </summary>
    Public Sub ConnectionArduino(ComName As String, BaudRate As Integer, arduino_index As Integer)
        ' Cleared first, so after a successful open the box shows only the baud-rate line, or
        ' nothing when the fallback rate is used.
        RichText(arduino_index).Text = ""
        Try
            ArduinoPort(arduino_index).Close()
            ArduinoPort(arduino_index).PortName = ComName
            ArduinoPort(arduino_index).DataBits = 8
            ' Only these twelve rates are accepted as given. Any other value, for example 250000,
            ' opens at 9600 and shows no message.
            If BaudRate = 4800 Then
                ArduinoPort(arduino_index).BaudRate = 4800
                RichText(arduino_index).Text = "通訊鮑率：4800 Bit/s！"
            ElseIf BaudRate = 9600 Then
                ArduinoPort(arduino_index).BaudRate = 9600
                RichText(arduino_index).Text = "通訊鮑率：9600 Bit/s！"
            ElseIf BaudRate = 19200 Then
                ArduinoPort(arduino_index).BaudRate = 19200
                RichText(arduino_index).Text = "通訊鮑率：19200 Bit/s！"
            ElseIf BaudRate = 38400 Then
                ArduinoPort(arduino_index).BaudRate = 38400
                RichText(arduino_index).Text = "通訊鮑率：38400 Bit/s！"
            ElseIf BaudRate = 57600 Then
                ArduinoPort(arduino_index).BaudRate = 57600
                RichText(arduino_index).Text = "通訊鮑率：57600 Bit/s！"
            ElseIf BaudRate = 74880 Then
                ArduinoPort(arduino_index).BaudRate = 74880
                RichText(arduino_index).Text = "通訊鮑率：74880 Bit/s！"
            ElseIf BaudRate = 115200 Then
                ArduinoPort(arduino_index).BaudRate = 115200
                RichText(arduino_index).Text = "通訊鮑率：115200 Bit/s！"
            ElseIf BaudRate = 230400 Then
                ArduinoPort(arduino_index).BaudRate = 230400
                RichText(arduino_index).Text = "通訊鮑率：230400 Bit/s！"
            ElseIf BaudRate = 460800 Then
                ArduinoPort(arduino_index).BaudRate = 460800
                RichText(arduino_index).Text = "通訊鮑率：460800 Bit/s！"
            ElseIf BaudRate = 921600 Then
                ArduinoPort(arduino_index).BaudRate = 921600
                RichText(arduino_index).Text = "通訊鮑率：921600 Bit/s！"
            ElseIf BaudRate = 1000000 Then
                ArduinoPort(arduino_index).BaudRate = 1000000
                RichText(arduino_index).Text = "通訊鮑率：1000000 Bit/s！"
            ElseIf BaudRate = 2000000 Then
                ArduinoPort(arduino_index).BaudRate = 2000000
                RichText(arduino_index).Text = "通訊鮑率：2000000 Bit/s！"
            Else
                ArduinoPort(arduino_index).BaudRate = 9600
            End If
            ArduinoPort(arduino_index).Parity = Parity.None                         ' (Parity = 同位檢查)
            ArduinoPort(arduino_index).StopBits = StopBits.One                      ' 停止位元
            ArduinoPort(arduino_index).Handshake = Handshake.None                   ' 串流控制(無)
            ArduinoPort(arduino_index).Encoding = Encoding.Default                  ' 與設備台請求數據時的編碼類型
            ' A blocking read on this port that gets no data for 10 seconds throws
            ' TimeoutException to its caller.
            ArduinoPort(arduino_index).ReadTimeout = 10000                          ' 讀秒逾時為10000毫秒
            ArduinoPort(arduino_index).Open()
        Catch ex As Exception
            ' A port that does not open is shown, and On_Off_Connection ends the start.
            RichText(arduino_index).Text = ex.Message
            ' Clearing the flag also lets Timer_Interlock unlock the settings on its next tick if
            ' no other board is on.
            ArduinoOnOff(arduino_index) = False
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every tick, so the lock follows ArduinoOnOff and User without any explicit call.
    ''' Settings unlock only when all eight flags are False and User is 1. Any board that is on
    ''' locks everything for every user.
    ''' </summary>
    Private Sub Timer_Interlock_Tick(sender As Object, e As EventArgs) Handles Timer_Interlock.Tick
        If (Not (ArduinoOnOff(0))) And (Not (ArduinoOnOff(1))) And (Not (ArduinoOnOff(2))) And (Not (ArduinoOnOff(3))) _
            And (Not (ArduinoOnOff(4))) And (Not (ArduinoOnOff(5))) And (Not (ArduinoOnOff(6))) And (Not (ArduinoOnOff(7))) Then

            Me.KeyPreview = True
            If User = 1 Then
                Me.Button_ComPortSearch.Enabled = True
                Me.Button_RunModeSetting.Enabled = True
                Me.Button_OtherSetting.Enabled = True
                Me.Button_SavePathSetting.Enabled = True
                Me.Button_Display_RunMode.Enabled = True
                Me.CheckBox_Auto_Restart.Enabled = True
                ' The 800-pixel cap allows 80 more pixels of height while the auto-delete controls
                ' are visible; the 720 cap applies whenever they are hidden.
                Me.MaximumSize = New Size(1280, 800)
                For i = 0 To 7
                    Auto_Delete(i).Visible = True
                    Auto_Delete_Days(i).Visible = True
                Next
            Else
                Me.Button_ComPortSearch.Enabled = False
                Me.Button_RunModeSetting.Enabled = False
                Me.Button_OtherSetting.Enabled = False
                Me.Button_SavePathSetting.Enabled = False
                Me.Button_Display_RunMode.Enabled = False
                Me.CheckBox_Auto_Restart.Enabled = False
                Me.MaximumSize = New Size(1280, 720)
                For i = 0 To 7
                    Auto_Delete(i).Visible = False
                    Auto_Delete_Days(i).Visible = False
                Next
            End If

        Else
            Me.KeyPreview = False
            Me.Button_ComPortSearch.Enabled = False
            Me.Button_RunModeSetting.Enabled = False
            Me.Button_OtherSetting.Enabled = False
            Me.Button_SavePathSetting.Enabled = False
            Me.Button_Display_RunMode.Enabled = False
            Me.CheckBox_Auto_Restart.Enabled = False
            Me.MaximumSize = New Size(1280, 720)
            For i = 0 To 7
                Auto_Delete(i).Visible = False
                Auto_Delete_Days(i).Visible = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' The sender's Tag must convert to its board index, 0 to 7. Every other box is cleared back to
    ''' "---" and refilled with the ports that no box shows. The sender's own item list is left as
    ''' Search_ComPort or an earlier change built it. For example, with COM3 and COM5 detected and
    ''' only box 1 set to COM3, boxes 2 to 8 end with ---, COM5.
    ''' </summary>
    Private Sub ComboBox_ComPort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_ComPort1.SelectedIndexChanged, ComboBox_ComPort2.SelectedIndexChanged, ComboBox_ComPort3.SelectedIndexChanged, ComboBox_ComPort4.SelectedIndexChanged, ComboBox_ComPort5.SelectedIndexChanged, ComboBox_ComPort8.SelectedIndexChanged, ComboBox_ComPort7.SelectedIndexChanged, ComboBox_ComPort6.SelectedIndexChanged
        Dim sender_index As Integer
        Dim i, j, k, m As Integer
        sender_index = Int(sender.tag)
        ''將不是此船所選擇的COM清除
        For i = 0 To 7
            If i = sender_index Then
            Else
                ComPortBox(i).Items.Clear()
                ComPortBox(i).Items.Add("---")
            End If
        Next
        ' The used marks are rebuilt from scratch on each change, by comparing each box's current
        ' Text with the de-duplicated names.
        For k = 0 To 15
            Comport_Used(k) = False
        Next
        For i = 0 To 7
            If ComPortBox(i).Text <> "---" Then
                For j = 0 To 15
                    If ComPortNameBuffer(j) <> "" Then
                        If ComPortNameBuffer(j) = ComPortBox(i).Text Then
                            Comport_Used(j) = True
                        End If
                    End If
                Next
            End If
        Next
        ' A port shown by any box, the sender included, is left out of the other boxes' lists.
        For m = 0 To 15
            If ComPortNameBuffer(m) <> "" And Comport_Used(m) = False Then
                For i = 0 To 7
                    If i = sender_index Then
                    Else
                        ComPortBox(i).Items.Add(ComPortNameBuffer(m))
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub ComboBox_TimeSerial_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_TimeSerial1.SelectedIndexChanged, ComboBox_TimeSerial2.SelectedIndexChanged, ComboBox_TimeSerial3.SelectedIndexChanged, ComboBox_TimeSerial4.SelectedIndexChanged, ComboBox_TimeSerial5.SelectedIndexChanged, ComboBox_TimeSerial8.SelectedIndexChanged, ComboBox_TimeSerial7.SelectedIndexChanged, ComboBox_TimeSerial6.SelectedIndexChanged
        Dim index As Integer
        index = Int(sender.tag)
        ' Any text other than "Yes" or "No" leaves the time-type box as it was.
        If TimeBox(index).Text = "Yes" Then
            TimeType(index).Enabled = True
        ElseIf TimeBox(index).Text = "No" Then
            TimeType(index).Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Copies each board's checkbox and day count into arrays on the UI thread, because the worker
    ''' reads only those arrays. Text that does not convert falls back to 30 days, and Int
    ''' truncates, so "7.9" gives 7. If the previous pass is still running, no new pass starts on
    ''' this tick.
    ''' </summary>
    Private Sub Timer_AutoDelete_Tick(sender As Object, e As EventArgs) Handles Timer_AutoDelete.Tick
        For i As Integer = 0 To 7
            auto_del_switch(i) = Auto_Delete(i).Checked
            Try
                del_days(i) = Int(Auto_Delete_Days(i).Text)
            Catch ex As Exception
                del_days(i) = 30
            End Try
        Next
        If Not BW_Auto_Delete.IsBusy Then
            BW_Auto_Delete.RunWorkerAsync()
        End If
    End Sub

    Private Sub Button_Delete_File_Click(sender As Object, e As EventArgs)
        ' Takes the same snapshot and start steps as the auto-delete timer tick.
        For i As Integer = 0 To 7
            auto_del_switch(i) = Auto_Delete(i).Checked
            Try
                del_days(i) = Int(Auto_Delete_Days(i).Text)
            Catch ex As Exception
                del_days(i) = 30
            End Try
        Next
        If Not BW_Auto_Delete.IsBusy Then
            BW_Auto_Delete.RunWorkerAsync()
        End If
    End Sub

    Private Sub BW_Auto_Delete_DoWork(sender As Object, e As DoWorkEventArgs) Handles BW_Auto_Delete.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        auto_delete_bw(worker, e)
    End Sub

    ''' <summary>
    ''' Errors are not reported. If the buffer folder is missing, for example, the pass ends at the
    ''' first enumeration and the next timer tick tries again.
    ''' </summary>
    Private Sub BW_Auto_Delete_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BW_Auto_Delete.RunWorkerCompleted
        If e.Error IsNot Nothing Then
        ElseIf e.Cancelled Then
            Return
        End If
    End Sub

    ''' <summary>
    ''' For each board that is switched on and has a project name, this deletes the matching files
    ''' in File_Save_Path whose last write time is earlier than now minus that board's day count.
    ''' With 30 days, a file last written 31 days ago is deleted and one written 29 days ago is
    ''' kept. A file that cannot be deleted is printed to the debug output, and the loop goes on.
    ''' </summary>
    Public Sub auto_delete_bw(ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs)
        Dim ff As New ArrayList
        Dim filetime As DateTime
        Dim del_time As DateTime
        For i As Integer = 0 To 7
            ' DateAdd subtracts whole days from the current time of day. A day count of 0 puts the
            ' cutoff at now, so every matching file qualifies.
            del_time = DateAdd("d", -1 * del_days(i), Now())
            If auto_del_switch(i) And Project_Name(i) <> "" Then
                ff.Clear()
                ' Every entry in the buffer folder whose name contains the project name is
                ' collected, so two projects whose names overlap both act on the same files. An
                ' empty name would match every entry, so such a board deletes nothing.
                For Each delete_path As String In IO.Directory.GetFileSystemEntries(File_Save_Path & "\", "*" & Project_Name(i) & "*")
                    ff.Add(delete_path)
                Next
                If ff.Count > 0 Then
                    For j = 0 To ff.Count - 1
                        ' GetFileSystemEntries also returns folders, and FileExists is False for
                        ' those, so matching subfolders are never deleted.
                        If My.Computer.FileSystem.FileExists(ff(j).ToString()) Then
                            filetime = File.GetLastWriteTime(ff(j).ToString())
                            If filetime < del_time Then
                                Try
                                    My.Computer.FileSystem.DeleteFile(ff(j).ToString())
                                Catch ex As Exception
                                    Debug.Print("無法刪除檔案：" & ff(j).ToString())
                                End Try
                            End If
                        End If
                    Next
                End If
            End If
        Next
    End Sub

    Private Sub Timer_AutoRunSave_Tick(sender As Object, e As EventArgs) Handles Timer_AutoRunSave.Tick
        ' Writes the run status on a schedule, so a recent copy exists even if the Closed handler
        ' never runs.
        Save_Run_Status()
    End Sub

    Private Sub Timer_AutoRun_Delay_Tick(sender As Object, e As EventArgs) Handles Timer_AutoRun_Delay.Tick
        ' Disabled before the load, so the restore happens exactly once per start.
        Timer_AutoRun_Delay.Enabled = False
        Load_Run_Status()
    End Sub

    Private Sub CheckBox_Auto_Restart_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Auto_Restart.CheckedChanged
        ' Saves at once, so the new auto-restart choice is on disk before the next timer save.
        Save_Run_Status()
    End Sub
    ''' <summary>
    ''' Writes the whole settings file in a fixed line order: both paths, one line per board, eight
    ''' run modes, display line limits, project names, column names joined by "$", column counts, a blank
    ''' line, the auto-receive condition, the auto-receive flags and the auto-receive path.
    ''' </summary>
    Public Sub New_Save_Setting()
        Dim SettingText As String
        Try
            ' An invalid or unreachable buffer path makes CreateDirectory throw. The user then
            ' sees a message, and nothing is written.
            If Not My.Computer.FileSystem.DirectoryExists(TextBox_BufferPath.Text) Then
                My.Computer.FileSystem.CreateDirectory(TextBox_BufferPath.Text)
            End If
            ' Both path fields are updated in memory here, even if a later board field fails
            ' validation and the file is not written.
            File_Save_Path = TextBox_BufferPath.Text
            File_Move_Path = TextBox_SavePath.Text
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            SettingText = TextBox_BufferPath.Text & "," & File_Move_Path
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Catch ex As Exception     ' 路徑是否存在
            MsgBox("儲存路徑不是有效的路徑！")
            Exit Sub
        End Try
        ' Validation stops at the first bad file time or baud rate. Earlier boards' arrays are
        ' already updated, but the settings file is not rewritten.
        For i As Integer = 0 To 7
            Dim time_seq_flag As String
            Try
                File_Time_Long(i) = Int(FileTimeBox(i).Text)
            Catch ex As Exception
                MsgBox("Arduino " & CStr(i + 1) & "：不是有效的檔案時間！")
                Exit Sub
            End Try
            File_Name_Type(i) = NameBox(i).Text          ' 檔名類型
            If TimeBox(i).Text = "Yes" Then
                Transfer_Time_Seq(i) = True
            Else
                Transfer_Time_Seq(i) = False
            End If
            Crlf_Char(i) = TextVbcrlfBox(i).Text
            Try
                Baud_Rate(i) = Int(BaudRateBox(i).Text)
            Catch ex As Exception
                MsgBox("Arduino " & CStr(i + 1) & "：不是有效的鮑率！")
                Exit Sub
            End Try
            ' Text that matches none of the three options leaves Time_Seq_Type at its previous
            ' value.
            If TimeType(i).Text = "自動添加" Then
                Time_Seq_Type(i) = 0
            ElseIf TimeType(i).Text = "millis 轉換" Then
                Time_Seq_Type(i) = 1
            ElseIf TimeType(i).Text = "micros 轉換" Then
                Time_Seq_Type(i) = 2
            End If
            If Transfer_Time_Seq(i) Then
                time_seq_flag = "1"
            Else
                time_seq_flag = "0"
            End If
            ' Each board line holds six comma-separated fields, for example 60,name type,1,line
            ' end,9600,0. So the name type and line-end text must not contain commas, or the line
            ' gains extra fields.
            SettingText = SettingText & vbCrLf &
                File_Time_Long(i) & "," & File_Name_Type(i) & "," &
                time_seq_flag & "," &
                Crlf_Char(i) & "," & Baud_Rate(i) & "," & Time_Seq_Type(i)
        Next
        For i As Integer = 0 To 7
            SettingText = SettingText & vbCrLf & Run_Mode(i)        ' 模式更換
        Next
        SettingText = SettingText & vbCrLf & RichText_Max_Lines(0) & "," & RichText_Max_Lines(1) & "," & RichText_Max_Lines(2) & "," & RichText_Max_Lines(3) _
                                     & "," & RichText_Max_Lines(4) & "," & RichText_Max_Lines(5) & "," & RichText_Max_Lines(6) & "," & RichText_Max_Lines(7)

        SettingText = SettingText & vbCrLf & Project_Name(0) & "," & Project_Name(1) & "," & Project_Name(2) & "," & Project_Name(3) _
                                          & "," & Project_Name(4) & "," & Project_Name(5) & "," & Project_Name(6) & "," & Project_Name(7)


        ' Column names are joined with "$" instead of commas, so each name can itself contain
        ' commas but not "$".
        SettingText = SettingText & vbCrLf & Columns_name(0) & "$" & Columns_name(1) & "$" & Columns_name(2) & "$" & Columns_name(3) _
                                     & "$" & Columns_name(4) & "$" & Columns_name(5) & "$" & Columns_name(6) & "$" & Columns_name(7)


        SettingText = SettingText & vbCrLf & Columns_Quantity(0) & "," & Columns_Quantity(1) & "," & Columns_Quantity(2) & "," & Columns_Quantity(3) _
                                           & "," & Columns_Quantity(4) & "," & Columns_Quantity(5) & "," & Columns_Quantity(6) & "," & Columns_Quantity(7)
        ' The empty line is part of the fixed layout, so a reader must skip it before the
        ' auto-receive condition line.
        SettingText = SettingText & vbCrLf & vbCrLf & Auto_Receive_Condition_index & "," & Condition_Direction & "," & Condition_Value & "," & By_Average
        ' The Booleans are written as True or False by string concatenation.
        SettingText = SettingText & vbCrLf & Auto_Receive_Project(0)
        For i As Integer = 1 To 7
            SettingText = SettingText & "," & Auto_Receive_Project(i)
        Next
        SettingText = SettingText & vbCrLf & Auto_Receive_Path

        Dim SettingFile As System.IO.FileStream                           ' 宣告檔案資料流
        ' File.Create replaces any existing file. GetBytes returns only the text's bytes; the
        ' byte-order-mark flag of UTF8Encoding(True) affects only GetPreamble, so the file has no
        ' byte order mark.
        SettingFile = System.IO.File.Create(SettingPath)
        Dim info As Byte() = New UTF8Encoding(True).GetBytes(SettingText)
        SettingFile.Write(info, 0, info.Length)
        SettingFile.Close()
        MsgBox("儲存完成！")
    End Sub

    ''' <summary>
    ''' Writes four lines to AutoRunPath: the auto-restart flag, the eight port box texts, whether
    ''' each receive worker is busy, and each board's recive_start_mode. For example, True, then
    ''' COM3,---,…, then True,False,…, then 0,0,…. Load_Run_Status reads it back from the delay
    ''' timer at start.
    ''' </summary>
    Public Sub Save_Run_Status()
        Dim Setting_text As String
        Dim i As Integer
        Setting_text = CheckBox_Auto_Restart.Checked
        Setting_text = Setting_text & vbCrLf & ComPortBox(0).Text
        For i = 1 To 7
            Setting_text = Setting_text & "," & ComPortBox(i).Text
        Next
        ' A board counts as receiving when its receive worker is running at the time of the save.
        Setting_text = Setting_text & vbCrLf & Recive_BW(0).IsBusy()
        For i = 1 To 7
            Setting_text = Setting_text & "," & Recive_BW(i).IsBusy()
        Next
        Setting_text = Setting_text & vbCrLf & recive_start_mode(0)
        For i = 1 To 7
            Setting_text = Setting_text & "," & recive_start_mode(i)
        Next
        Dim Setting_file As System.IO.FileStream
        Setting_file = System.IO.File.Create(AutoRunPath)
        Dim BText() As Byte
        BText = New UTF8Encoding(True).GetBytes(Setting_text)
        Setting_file.Write(BText, 0, BText.Length)
        Setting_file.Close()
    End Sub
End Class
