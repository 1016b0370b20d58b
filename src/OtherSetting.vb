''' <summary>
''' Lets the user edit eight per-slot settings held in MainPage arrays: a name, a line limit, a
''' column title and a column count. On load, the eight boxes of each kind are gathered into lists
''' so that index i always means slot i, and they are filled from MainPage. Applying checks both
''' numeric fields in every slot before writing anything back. It then resets RunModeSetting and
''' rebuilds MainPage controls for renamed slots.
''' </summary>
Public Class OtherSetting
    Private NameBox As New List(Of TextBox)
    Private MaxLinesBox As New List(Of TextBox)
    Private TitleBox As New List(Of TextBox)
    Private DataBox As New List(Of TextBox)
    Private Sub OtherSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NameBox.Add(TextBox_Name1)
        NameBox.Add(TextBox_Name2)
        NameBox.Add(TextBox_Name3)
        NameBox.Add(TextBox_Name4)
        NameBox.Add(TextBox_Name5)
        NameBox.Add(TextBox_Name6)
        NameBox.Add(TextBox_Name7)
        NameBox.Add(TextBox_Name8)
        MaxLinesBox.Add(TextBox_ResetTime1)
        MaxLinesBox.Add(TextBox_ResetTime2)
        MaxLinesBox.Add(TextBox_ResetTime3)
        MaxLinesBox.Add(TextBox_ResetTime4)
        MaxLinesBox.Add(TextBox_ResetTime5)
        MaxLinesBox.Add(TextBox_ResetTime6)
        MaxLinesBox.Add(TextBox_ResetTime7)
        MaxLinesBox.Add(TextBox_ResetTime8)
        TitleBox.Add(TextBox_Title1)
        TitleBox.Add(TextBox_Title2)
        TitleBox.Add(TextBox_Title3)
        TitleBox.Add(TextBox_Title4)
        TitleBox.Add(TextBox_Title5)
        TitleBox.Add(TextBox_Title6)
        TitleBox.Add(TextBox_Title7)
        TitleBox.Add(TextBox_Title8)
        DataBox.Add(TextBox_ColunmsCount1)
        DataBox.Add(TextBox_ColunmsCount2)
        DataBox.Add(TextBox_ColunmsCount3)
        DataBox.Add(TextBox_ColunmsCount4)
        DataBox.Add(TextBox_ColunmsCount5)
        DataBox.Add(TextBox_ColunmsCount6)
        DataBox.Add(TextBox_ColunmsCount7)
        DataBox.Add(TextBox_ColunmsCount8)
        ' Each list must hold its eight boxes in slot order, or these indexes go wrong.
        For i As Integer = 0 To 7
            NameBox(i).Text = MainPage.Project_Name(i)
            MaxLinesBox(i).Text = MainPage.RichText_Max_Lines(i)
            TitleBox(i).Text = MainPage.Columns_name(i)
            DataBox(i).Text = MainPage.Columns_Quantity(i)
        Next
    End Sub

    Private Sub Button_SetSetting_Click(sender As Object, e As EventArgs) Handles Button_SetSetting.Click
        Dim intMax As Integer
        ' Int throws on text such as "abc" or an empty box, so one bad entry stops the whole apply
        ' before MainPage changes; intMax is discarded.
        Try
            For i As Integer = 0 To 7
                intMax = Int(DataBox(i).Text)
            Next
        Catch ex As Exception
            MsgBox("資料數量必須是數字格式！")
            Return
        End Try
        Try
            For i As Integer = 0 To 7
                intMax = Int(MaxLinesBox(i).Text)
            Next
        Catch ex As Exception
            MsgBox("重置時間必須是數字格式！")
            Return
        End Try
        ' These conversions cannot throw after the checks above; Int truncates, so "12.7" becomes
        ' 12.
        For i As Integer = 0 To 7
            MainPage.Project_Name(i) = NameBox(i).Text
            MainPage.RichText_Max_Lines(i) = Int(MaxLinesBox(i).Text)
            MainPage.Columns_name(i) = TitleBox(i).Text
            MainPage.Columns_Quantity(i) = Int(DataBox(i).Text)
        Next
        RunModeSetting.ComboBox_ArduinoSelect.Items.Clear()
        RunModeSetting.RichTextBox1.Text = ""
        ' Only slots whose name changed are rebuilt, with the entries name_Time and Time_name, and
        ' the first is selected.
        For i As Integer = 0 To 7
            If MainPage.ArduinoNameBox(i).Text <> NameBox(i).Text Then
                MainPage.ArduinoNameBox(i).Text = NameBox(i).Text
                MainPage.NameBox(i).Items.Clear()
                MainPage.NameBox(i).Items.Add(NameBox(i).Text & "_Time")
                MainPage.NameBox(i).Items.Add("Time_" & NameBox(i).Text)
                MainPage.NameBox(i).SelectedItem = NameBox(i).Text & "_Time"
            End If

        Next
        MsgBox("套用完成，請記得存檔！")
    End Sub
End Class
