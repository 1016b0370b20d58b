<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainPage
    Inherits System.Windows.Forms.Form

    Public SettingPath As String
    Public SettingDir1 As String
    Public SettingDir2 As String
    Public AutoRunPath As String
    Public User As Integer
    Public loc_x As Integer
    Public loc_y As Integer
    Public password_error_time As DateTime
    Public wrong_times As Integer
    Public is_load_auto_run As Boolean
    Public File_Save_Path As String
    Public File_Move_Path As String
    Public File_Save_Type As String
    Private ignore_error As Boolean
    Public Auto_Receive_Condition_index As Integer
    Public Condition_Direction As Integer
    Public By_Average As Boolean
    Public Auto_Receive_Is_Working As Boolean
    Public Condition_Value As Double
    Public Auto_Receive_Path As String
    Private Auto_Receive_Switch As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label_Arduino1 As Label
    Friend WithEvents Label_ComPort1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents TextBox_FileTime1 As TextBox
    Friend WithEvents ComboBox_TimeSerial1 As ComboBox
    Friend WithEvents ComboBox_FileName1 As ComboBox
    Friend WithEvents ComboBox_ComPort1 As ComboBox
    Friend WithEvents Label_TimeSerial1 As Label
    Friend WithEvents Label_FileName1 As Label
    Friend WithEvents Label_FileTime1 As Label
    Friend WithEvents Button_ComPortSearch As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Button2 As Button
    Friend WithEvents RichTextBox2 As RichTextBox
    Friend WithEvents TextBox_FileTime2 As TextBox
    Friend WithEvents ComboBox_TimeSerial2 As ComboBox
    Friend WithEvents ComboBox_FileName2 As ComboBox
    Friend WithEvents ComboBox_ComPort2 As ComboBox
    Friend WithEvents Label_TimeSerial2 As Label
    Friend WithEvents Label_FileName2 As Label
    Friend WithEvents Label_FileTime2 As Label
    Friend WithEvents Label_ComPort2 As Label
    Friend WithEvents Label_Arduino2 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Button3 As Button
    Friend WithEvents RichTextBox3 As RichTextBox
    Friend WithEvents TextBox_FileTime3 As TextBox
    Friend WithEvents ComboBox_TimeSerial3 As ComboBox
    Friend WithEvents ComboBox_FileName3 As ComboBox
    Friend WithEvents ComboBox_ComPort3 As ComboBox
    Friend WithEvents Label_TimeSerial3 As Label
    Friend WithEvents Label_FileName3 As Label
    Friend WithEvents Label_FileTime3 As Label
    Friend WithEvents Label_ComPort3 As Label
    Friend WithEvents Label_Arduino3 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Button4 As Button
    Friend WithEvents RichTextBox4 As RichTextBox
    Friend WithEvents TextBox_FileTime4 As TextBox
    Friend WithEvents ComboBox_TimeSerial4 As ComboBox
    Friend WithEvents ComboBox_FileName4 As ComboBox
    Friend WithEvents ComboBox_ComPort4 As ComboBox
    Friend WithEvents Label_TimeSerial4 As Label
    Friend WithEvents Label_FileName4 As Label
    Friend WithEvents Label_FileTime4 As Label
    Friend WithEvents Label_ComPort4 As Label
    Friend WithEvents Label_Arduino4 As Label
    Friend WithEvents TextBox_vbcrlf1 As TextBox
    Friend WithEvents Label_vbcrlf1 As Label
    Friend WithEvents TextBox_vbcrlf2 As TextBox
    Friend WithEvents Label_vbcrlf2 As Label
    Friend WithEvents TextBox_vbcrlf3 As TextBox
    Friend WithEvents Label_vbcrlf3 As Label
    Friend WithEvents TextBox_vbcrlf4 As TextBox
    Friend WithEvents Label_vbcrlf4 As Label
    Friend WithEvents Label_BaudRate1 As Label
    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents SerialPort2 As IO.Ports.SerialPort
    Friend WithEvents SerialPort3 As IO.Ports.SerialPort
    Friend WithEvents SerialPort4 As IO.Ports.SerialPort
    Friend WithEvents TextBox_BufferPath As TextBox
    Friend WithEvents Label_bufferpath As Label
    Friend WithEvents ComboBox_BaudRate1 As ComboBox
    Friend WithEvents ComboBox_BaudRate2 As ComboBox
    Friend WithEvents Label_BaudRate2 As Label
    Friend WithEvents ComboBox_BaudRate3 As ComboBox
    Friend WithEvents Label_BaudRate3 As Label
    Friend WithEvents ComboBox_BaudRate4 As ComboBox
    Friend WithEvents Label_BaudRate4 As Label
    Friend WithEvents Button_RunModeSetting As Button
    Friend WithEvents Button_SavePathSetting As Button
    Friend WithEvents Button_OtherSetting As Button
    Friend WithEvents Timer_Interlock As Timer
    Friend WithEvents ComboBox_FileType As ComboBox
    Friend WithEvents ComboBox_TimeType1 As ComboBox
    Friend WithEvents Label_TimeType1 As Label
    Friend WithEvents Label_FileType As Label
    Friend WithEvents ComboBox_TimeType2 As ComboBox
    Friend WithEvents Label_TimeType2 As Label
    Friend WithEvents ComboBox_TimeType3 As ComboBox
    Friend WithEvents Label_TimeType3 As Label
    Friend WithEvents ComboBox_TimeType4 As ComboBox
    Friend WithEvents Label_TimeType4 As Label
    Friend WithEvents Label_Design As Label
    Friend WithEvents Label_Describe1 As Label
    Friend WithEvents Label_Describe2 As Label
    Friend WithEvents CheckBox_ReleaseError As CheckBox
    Friend WithEvents BW_ReciveData1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents RichTextBox_Buffer_01 As RichTextBox
    Friend WithEvents RichTextBox_Buffer_02 As RichTextBox
    Friend WithEvents RichTextBox_Buffer_03 As RichTextBox
    Friend WithEvents RichTextBox_Buffer_04 As RichTextBox
    Friend WithEvents BW_ReciveData2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW_ReciveData3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW_ReciveData4 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel_Play As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Button5 As Button
    Friend WithEvents RichTextBox5 As RichTextBox
    Friend WithEvents TextBox_vbcrlf5 As TextBox
    Friend WithEvents TextBox_FileTime5 As TextBox
    Friend WithEvents ComboBox_BaudRate5 As ComboBox
    Friend WithEvents ComboBox_TimeType5 As ComboBox
    Friend WithEvents ComboBox_TimeSerial5 As ComboBox
    Friend WithEvents ComboBox_FileName5 As ComboBox
    Friend WithEvents ComboBox_ComPort5 As ComboBox
    Friend WithEvents Label_BaudRate5 As Label
    Friend WithEvents Label_vbcrlf5 As Label
    Friend WithEvents Label_TimeType5 As Label
    Friend WithEvents Label_TimeSerial5 As Label
    Friend WithEvents Label_FileName5 As Label
    Friend WithEvents Label_FileTime5 As Label
    Friend WithEvents Label_ComPort5 As Label
    Friend WithEvents Label_Arduino5 As Label
    Friend WithEvents Label_Design_Date As Label
    Friend WithEvents Button_Display_RunMode As Button
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Button8 As Button
    Friend WithEvents RichTextBox8 As RichTextBox
    Friend WithEvents TextBox_vbcrlf8 As TextBox
    Friend WithEvents TextBox_FileTime8 As TextBox
    Friend WithEvents ComboBox_BaudRate8 As ComboBox
    Friend WithEvents ComboBox_TimeType8 As ComboBox
    Friend WithEvents ComboBox_TimeSerial8 As ComboBox
    Friend WithEvents ComboBox_FileName8 As ComboBox
    Friend WithEvents ComboBox_ComPort8 As ComboBox
    Friend WithEvents Label_BaudRate8 As Label
    Friend WithEvents Label_vbcrlf8 As Label
    Friend WithEvents Label_TimeType8 As Label
    Friend WithEvents Label_TimeSerial8 As Label
    Friend WithEvents Label_FileName8 As Label
    Friend WithEvents Label_FileTime8 As Label
    Friend WithEvents Label_ComPort8 As Label
    Friend WithEvents Label_Arduino8 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Button7 As Button
    Friend WithEvents RichTextBox7 As RichTextBox
    Friend WithEvents TextBox_vbcrlf7 As TextBox
    Friend WithEvents TextBox_FileTime7 As TextBox
    Friend WithEvents ComboBox_BaudRate7 As ComboBox
    Friend WithEvents ComboBox_TimeType7 As ComboBox
    Friend WithEvents ComboBox_TimeSerial7 As ComboBox
    Friend WithEvents ComboBox_FileName7 As ComboBox
    Friend WithEvents ComboBox_ComPort7 As ComboBox
    Friend WithEvents Label_BaudRate7 As Label
    Friend WithEvents Label_vbcrlf7 As Label
    Friend WithEvents Label_TimeType7 As Label
    Friend WithEvents Label_TimeSerial7 As Label
    Friend WithEvents Label_FileName7 As Label
    Friend WithEvents Label_FileTime7 As Label
    Friend WithEvents Label_ComPort7 As Label
    Friend WithEvents Label_Arduino7 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Button6 As Button
    Friend WithEvents RichTextBox6 As RichTextBox
    Friend WithEvents TextBox_vbcrlf6 As TextBox
    Friend WithEvents TextBox_FileTime6 As TextBox
    Friend WithEvents ComboBox_BaudRate6 As ComboBox
    Friend WithEvents ComboBox_TimeType6 As ComboBox
    Friend WithEvents ComboBox_TimeSerial6 As ComboBox
    Friend WithEvents ComboBox_FileName6 As ComboBox
    Friend WithEvents ComboBox_ComPort6 As ComboBox
    Friend WithEvents Label_BaudRate6 As Label
    Friend WithEvents Label_vbcrlf6 As Label
    Friend WithEvents Label_TimeType6 As Label
    Friend WithEvents Label_TimeSerial6 As Label
    Friend WithEvents Label_FileName6 As Label
    Friend WithEvents Label_FileTime6 As Label
    Friend WithEvents Label_ComPort6 As Label
    Friend WithEvents Label_Arduino6 As Label
    Friend WithEvents RichTextBox_Buffer_05 As RichTextBox
    Friend WithEvents RichTextBox_Buffer_06 As RichTextBox
    Friend WithEvents RichTextBox_Buffer_07 As RichTextBox
    Friend WithEvents RichTextBox_Buffer_08 As RichTextBox
    Friend WithEvents SerialPort5 As IO.Ports.SerialPort
    Friend WithEvents SerialPort6 As IO.Ports.SerialPort
    Friend WithEvents SerialPort7 As IO.Ports.SerialPort
    Friend WithEvents SerialPort8 As IO.Ports.SerialPort
    Friend WithEvents BW_ReciveData5 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW_ReciveData6 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW_ReciveData7 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW_ReciveData8 As System.ComponentModel.BackgroundWorker
    Friend WithEvents CheckBox_AutoDelete01 As CheckBox
    Friend WithEvents CheckBox_AutoDelete02 As CheckBox
    Friend WithEvents CheckBox_AutoDelete03 As CheckBox
    Friend WithEvents CheckBox_AutoDelete04 As CheckBox
    Friend WithEvents CheckBox_AutoDelete08 As CheckBox
    Friend WithEvents CheckBox_AutoDelete07 As CheckBox
    Friend WithEvents CheckBox_AutoDelete06 As CheckBox
    Friend WithEvents CheckBox_AutoDelete05 As CheckBox
    Friend WithEvents Timer_AutoDelete As Timer
    Friend WithEvents BW_Auto_Delete As System.ComponentModel.BackgroundWorker
    Friend WithEvents TextBox_Delete_Days_01 As TextBox
    Friend WithEvents TextBox_Delete_Days_02 As TextBox
    Friend WithEvents TextBox_Delete_Days_03 As TextBox
    Friend WithEvents TextBox_Delete_Days_04 As TextBox
    Friend WithEvents TextBox_Delete_Days_08 As TextBox
    Friend WithEvents TextBox_Delete_Days_07 As TextBox
    Friend WithEvents TextBox_Delete_Days_06 As TextBox
    Friend WithEvents TextBox_Delete_Days_05 As TextBox
    Friend WithEvents CheckBox_Display_Mode As CheckBox
    Friend WithEvents TextBox_SavePath As TextBox
    Friend WithEvents Label_savepath As Label
    Friend WithEvents Button_Auto_Receive As Button
    Friend WithEvents CheckBox_Auto_Restart As CheckBox
    Friend WithEvents Timer_AutoRunSave As Timer
    Friend WithEvents Timer_AutoRun_Delay As Timer
    Friend WithEvents Button_Send_1 As Button
    Friend WithEvents TextBox_Send_1 As TextBox
End Class
