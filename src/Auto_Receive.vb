''' <summary>
''' Lets the user pick one condition project, a comparison (大於 = 1, 等於 = 0, 小於 = -1) with a value
''' and an average flag, the projects to receive from, and a save path, then starts or stops
''' auto-receive through MainPage. All settings live in shared MainPage fields: load_setting copies
''' them into the controls, and the change handlers and AutoRun_Start write them back. The start
''' button's caption doubles as the run state, so AutoRun_Start toggles on it and load_setting
''' restores it from MainPage.Auto_Receive_Is_Working. Index i in project_list,
''' project_working_info, Project_Name, ComPortBox and Recive_BW always refers to the same project,
''' 0 to 7. The is_load_setting flag is true only while load_setting runs, and the condition,
''' average and project-selection handlers skip writing to MainPage during that time.
''' </summary>
Public Class Auto_Receive
    'A part for project setting
    Dim project_list As New List(Of CheckBox)
    Dim project_working_info As New List(Of Label)
    Dim is_load_setting As Boolean

    ''' <summary>
    ''' add_list must run first because every later loop indexes project_list and
    ''' project_working_info. The combo holds "select project" at item 0 and the eight project names
    ''' at items 1 to 8.
    ''' </summary>
    Private Sub Auto_Receive_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        add_list()
        ComboBox_Auto_By_Project.Items.Clear()
        ComboBox_Auto_By_Project.Items.Add("select project")
        ComboBox_Auto_By_Project.Items.Add(MainPage.Project_Name(0))
        ComboBox_Auto_By_Project.Items.Add(MainPage.Project_Name(1))
        ComboBox_Auto_By_Project.Items.Add(MainPage.Project_Name(2))
        ComboBox_Auto_By_Project.Items.Add(MainPage.Project_Name(3))
        ComboBox_Auto_By_Project.Items.Add(MainPage.Project_Name(4))
        ComboBox_Auto_By_Project.Items.Add(MainPage.Project_Name(5))
        ComboBox_Auto_By_Project.Items.Add(MainPage.Project_Name(6))
        ComboBox_Auto_By_Project.Items.Add(MainPage.Project_Name(7))
        ComboBox_Auto_By_Project.Text = "select project"
        ComboBox_AutoRun_Condition.Text = "大於"
        TextBox_AutoSave_Path.Text = "N/A"
        For i = 0 To 7
            project_list(i).Text = MainPage.Project_Name(i)
        Next
        'load_auto_setting
        is_load_setting = True
        load_setting()
        ' A pending auto-run is started through the one-shot timer rather than directly. The flag
        ' is cleared so that reopening the form does not start it again.
        If MainPage.is_load_auto_run = True Then
            Timer_AutoRun_Start.Enabled = True
            MainPage.is_load_auto_run = False
        End If
    End Sub

    Private Sub Auto_Receive_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' The path box is copied back on close, so an edited path persists even when auto-receive
        ' was never started.
        MainPage.Auto_Receive_Path = TextBox_AutoSave_Path.Text
    End Sub


    Private Sub Timer_AutoRun_Start_Tick(sender As Object, e As EventArgs) Handles Timer_AutoRun_Start.Tick
        ' The timer disables itself before starting, so AutoRun_Start runs only once per enable.
        Timer_AutoRun_Start.Enabled = False
        AutoRun_Start()
    End Sub


    ''' <summary>
    ''' Restores the controls from MainPage. Here 99 marks that no condition project is set. The
    ''' status checks run in order: an empty or "---" port wins, then a busy worker, then
    ''' Established!. While auto-receive is running, the busy check is skipped.
    ''' </summary>
    Sub load_setting()
        If MainPage.Auto_Receive_Condition_index <> 99 Then
            ComboBox_Auto_By_Project.Text = MainPage.Project_Name(MainPage.Auto_Receive_Condition_index)
            ' The condition project's own box is disabled and its status label hidden, so it
            ' cannot also be chosen as a receive target.
            project_list(MainPage.Auto_Receive_Condition_index).Enabled = False
            project_working_info(MainPage.Auto_Receive_Condition_index).Visible = False
            If MainPage.ComPortBox(MainPage.Auto_Receive_Condition_index).Text = "" Or MainPage.ComPortBox(MainPage.Auto_Receive_Condition_index).Text = "---" Then
                Label_Condition_Status.Text = "No ComPort Selected!"
                Label_Condition_Status.ForeColor = Color.IndianRed
                Label_Condition_Status.Visible = True
            Else
                If Not MainPage.Auto_Receive_Is_Working Then
                    If MainPage.Recive_BW(MainPage.Auto_Receive_Condition_index).IsBusy Then
                        Label_Condition_Status.Text = "Project is Busy!"
                        Label_Condition_Status.ForeColor = Color.IndianRed
                        Label_Condition_Status.Visible = True
                    Else
                        Label_Condition_Status.Text = "Established!"
                        Label_Condition_Status.ForeColor = Color.YellowGreen
                        Label_Condition_Status.Visible = True
                    End If
                Else
                    Label_Condition_Status.Text = "Established!"
                    Label_Condition_Status.ForeColor = Color.YellowGreen
                    Label_Condition_Status.Visible = True
                End If
            End If
        End If

        If MainPage.Condition_Direction = 1 Then
            ComboBox_AutoRun_Condition.Text = "大於"
        ElseIf MainPage.Condition_Direction = 0 Then
            ComboBox_AutoRun_Condition.Text = "等於"
        ElseIf MainPage.Condition_Direction = -1 Then
            ComboBox_AutoRun_Condition.Text = "小於"
        End If
        TextBox_AutoRun_Condition.Text = MainPage.Condition_Value
        CheckBox_AutoRun_Condition.Checked = MainPage.By_Average
        TextBox_AutoSave_Path.Text = MainPage.Auto_Receive_Path
        ' The project checkbox handler does not test is_load_setting, so each of these assignments
        ' runs it. It rebuilds that box's status label and writes the stored value and the path
        ' back. The path was already loaded above, so the stored path is what gets copied, not
        ' "N/A".
        For i = 0 To 7
            project_list(i).Checked = MainPage.Auto_Receive_Project(i)
        Next
        If MainPage.Auto_Receive_Is_Working Then
            Button_AutoRun_Start.Text = "停止"
            Button_AutoRun_Start.BackColor = Color.LightPink
            Button_AutoRun_Start.FlatAppearance.MouseOverBackColor = Color.Pink
            Button_AutoRun_Start.FlatAppearance.MouseDownBackColor = Color.DarkGray
            lock_unit()
        Else
            Button_AutoRun_Start.Text = "啟動"
            Button_AutoRun_Start.BackColor = Color.Silver
            Button_AutoRun_Start.FlatAppearance.MouseOverBackColor = Color.DarkGray
            Button_AutoRun_Start.FlatAppearance.MouseDownBackColor = Color.Pink
            release_unit()
        End If
        is_load_setting = False
    End Sub

    ''' <summary>
    ''' Fixes the order of both lists to match project indices 0 to 7.
    ''' CheckBox_Project_CheckedChanged depends on this order through each box's Tag.
    ''' </summary>
    Sub add_list()
        project_list.Add(CheckBox_Project1)
        project_list.Add(CheckBox_Project2)
        project_list.Add(CheckBox_Project3)
        project_list.Add(CheckBox_Project4)
        project_list.Add(CheckBox_Project5)
        project_list.Add(CheckBox_Project6)
        project_list.Add(CheckBox_Project7)
        project_list.Add(CheckBox_Project8)
        project_working_info.Add(Label_IsWorking_Project1)
        project_working_info.Add(Label_IsWorking_Project2)
        project_working_info.Add(Label_IsWorking_Project3)
        project_working_info.Add(Label_IsWorking_Project4)
        project_working_info.Add(Label_IsWorking_Project5)
        project_working_info.Add(Label_IsWorking_Project6)
        project_working_info.Add(Label_IsWorking_Project7)
        project_working_info.Add(Label_IsWorking_Project8)
    End Sub

    ''' <summary>
    ''' The start button stays enabled while everything else is locked, so a running auto-receive
    ''' can still be stopped.
    ''' </summary>
    Sub lock_unit()
        ComboBox_Auto_By_Project.Enabled = False
        ComboBox_AutoRun_Condition.Enabled = False
        TextBox_AutoRun_Condition.Enabled = False
        CheckBox_AutoRun_Condition.Enabled = False
        CheckBox_Project1.Enabled = False
        CheckBox_Project2.Enabled = False
        CheckBox_Project3.Enabled = False
        CheckBox_Project4.Enabled = False
        CheckBox_Project5.Enabled = False
        CheckBox_Project6.Enabled = False
        CheckBox_Project7.Enabled = False
        CheckBox_Project8.Enabled = False
    End Sub
    ''' <summary>
    ''' The box of the condition project stays disabled. With the index at 99, no i matches, so all
    ''' eight boxes are enabled.
    ''' </summary>
    Sub release_unit()
        ComboBox_Auto_By_Project.Enabled = True
        ComboBox_AutoRun_Condition.Enabled = True
        TextBox_AutoRun_Condition.Enabled = True
        CheckBox_AutoRun_Condition.Enabled = True
        For i = 0 To 7
            If i = MainPage.Auto_Receive_Condition_index Then
                project_list(i).Enabled = False
            Else
                project_list(i).Enabled = True
            End If
        Next
    End Sub

    Private Sub Button_AutoRun_Start_Click(sender As Object, e As EventArgs) Handles Button_AutoRun_Start.Click
        AutoRun_Start()
    End Sub

    ''' <summary>
    ''' With the caption "啟動", the run validates in this order: the condition project, then every
    ''' checked project, then the value. Any failure shows a message and exits before
    ''' MainPage.auto_receive_start_up is called, so nothing is started half-way.
    ''' </summary>
    Sub AutoRun_Start()
        If Button_AutoRun_Start.Text = "啟動" Then
            If ComboBox_Auto_By_Project.Text <> "select project" Then
                For i = 0 To 7
                    If ComboBox_Auto_By_Project.Text = MainPage.Project_Name(i) Then
                        If MainPage.ComPortBox(i).Text = "" Or MainPage.ComPortBox(i).Text = "---" Then
                            MsgBox(MainPage.Project_Name(i) & " No ComPort Selected !")
                            Exit Sub
                        Else
                            If MainPage.Recive_BW(i).IsBusy Then
                                MsgBox(MainPage.Project_Name(i) & " is Working !")
                                Exit Sub
                            Else
                                MainPage.Auto_Receive_Condition_index = i
                                ' Setting the loop variable to 7 makes Next end the loop after
                                ' this match.
                                i = 7
                            End If
                        End If
                    End If
                Next
            Else
                MsgBox("No Condition Project Selected !")
                Exit Sub
            End If
            ' A checked project is refused if its worker is already busy or it has no port. For
            ' example, if project 3 is checked and busy, the start aborts before any setting is
            ' saved.
            For i = 0 To 7
                If project_list(i).Checked Then
                    If MainPage.Recive_BW(i).IsBusy Then
                        MsgBox(MainPage.Project_Name(i) & " is Working !")
                        Exit Sub
                    ElseIf MainPage.ComPortBox(i).Text = "" Or MainPage.ComPortBox(i).Text = "---" Then
                        MsgBox(MainPage.Project_Name(i) & " No ComPort Selected !")
                        Exit Sub
                    End If
                End If
            Next
            ' A non-numeric entry resets the box to "0" and refuses the start, so no board runs on
            ' the value stored before.
            Try
                MainPage.Condition_Value = TextBox_AutoRun_Condition.Text
            Catch ex As Exception
                MsgBox("Condition Value must be Number！")
                TextBox_AutoRun_Condition.Text = "0"
                Exit Sub
            End Try

            ' If the combo text matches none of the three words, Condition_Direction keeps its
            ' previous value.
            If ComboBox_AutoRun_Condition.Text = "大於" Then
                MainPage.Condition_Direction = 1
            ElseIf ComboBox_AutoRun_Condition.Text = "等於" Then
                MainPage.Condition_Direction = 0
            ElseIf ComboBox_AutoRun_Condition.Text = "小於" Then
                MainPage.Condition_Direction = -1
            End If
            ' The checkbox states are copied only after all checks pass, right before startup.
            For i = 0 To 7
                MainPage.Auto_Receive_Project(i) = project_list(i).Checked
            Next
            MainPage.Auto_Receive_Path = TextBox_AutoSave_Path.Text
            MainPage.auto_receive_start_up()
            lock_unit()
            Button_AutoRun_Start.Text = "停止"
            Button_AutoRun_Start.BackColor = Color.LightPink
            Button_AutoRun_Start.FlatAppearance.MouseOverBackColor = Color.Pink
            Button_AutoRun_Start.FlatAppearance.MouseDownBackColor = Color.DarkGray
        ElseIf Button_AutoRun_Start.Text = "停止" Then
            ' The caption "停止" means running: this branch stops through MainPage and unlocks the
            ' controls. Any other caption text does nothing.
            MainPage.auto_receive_close()
            release_unit()
            Button_AutoRun_Start.Text = "啟動"
            Button_AutoRun_Start.BackColor = Color.Silver
            Button_AutoRun_Start.FlatAppearance.MouseOverBackColor = Color.DarkGray
            Button_AutoRun_Start.FlatAppearance.MouseDownBackColor = Color.Pink
        End If
    End Sub

    ''' <summary>
    ''' Choosing a condition project records its index and unchecks its box. The uncheck fires the
    ''' project handler, which clears its receive flag and hides its label. The box is then disabled
    ''' while every other box is re-enabled. Status follows the same order as in load_setting.
    ''' </summary>
    Private Sub ComboBox_Auto_By_Project_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Auto_By_Project.SelectedIndexChanged
        If Not is_load_setting Then
            If ComboBox_Auto_By_Project.Text <> "select project" Then
                For i = 0 To 7
                    If ComboBox_Auto_By_Project.Text = MainPage.Project_Name(i) Then
                        MainPage.Auto_Receive_Condition_index = i
                        project_list(i).Checked = False
                        project_list(i).Enabled = False
                        project_working_info(i).Visible = False
                        If MainPage.ComPortBox(i).Text = "" Or MainPage.ComPortBox(i).Text = "---" Then
                            Label_Condition_Status.Text = "No ComPort Selected!"
                            Label_Condition_Status.ForeColor = Color.IndianRed
                            Label_Condition_Status.Visible = True
                        Else
                            If Not MainPage.Auto_Receive_Is_Working Then
                                If MainPage.Recive_BW(i).IsBusy Then
                                    Label_Condition_Status.Text = "Project is Busy!"
                                    Label_Condition_Status.ForeColor = Color.IndianRed
                                    Label_Condition_Status.Visible = True
                                Else
                                    Label_Condition_Status.Text = "Established!"
                                    Label_Condition_Status.ForeColor = Color.YellowGreen
                                    Label_Condition_Status.Visible = True
                                End If
                            Else
                                Label_Condition_Status.Text = "Established!"
                                Label_Condition_Status.ForeColor = Color.YellowGreen
                                Label_Condition_Status.Visible = True
                            End If
                        End If
                    Else
                        project_list(i).Enabled = True
                    End If
                Next
            Else
                ' Going back to "select project" only hides the status.
                ' Auto_Receive_Condition_index and the disabled box are left as they were.
                Label_Condition_Status.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the comparison word to MainPage.Condition_Direction as it changes, so the direction is
    ''' stored even before a start.
    ''' </summary>
    Private Sub ComboBox_AutoRun_Condition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_AutoRun_Condition.SelectedIndexChanged
        If Not is_load_setting Then
            If ComboBox_AutoRun_Condition.Text = "大於" Then
                MainPage.Condition_Direction = 1
            ElseIf ComboBox_AutoRun_Condition.Text = "等於" Then
                MainPage.Condition_Direction = 0
            ElseIf ComboBox_AutoRun_Condition.Text = "小於" Then
                MainPage.Condition_Direction = -1
            End If
        End If
    End Sub

    Private Sub CheckBox_AutoRun_Condition_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_AutoRun_Condition.CheckedChanged
        If Not is_load_setting Then
            ' By_Average is stored before the value is parsed, so a bad value resets the box to
            ' "0" but keeps the new average flag.
            MainPage.By_Average = CheckBox_AutoRun_Condition.Checked
            Try
                MainPage.Condition_Value = TextBox_AutoRun_Condition.Text
            Catch ex As Exception
                MsgBox("啟動條件必須是數字！")
                TextBox_AutoRun_Condition.Text = "0"
            End Try
        End If
    End Sub

    Private Sub CheckBox_Project_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Project8.CheckedChanged, CheckBox_Project7.CheckedChanged, CheckBox_Project6.CheckedChanged, CheckBox_Project5.CheckedChanged, CheckBox_Project4.CheckedChanged, CheckBox_Project3.CheckedChanged, CheckBox_Project2.CheckedChanged, CheckBox_Project1.CheckedChanged
        ' Each project checkbox's Tag must hold its zero-based index. For example, a Tag of 2
        ' addresses project_list(2), ComPortBox(2) and Recive_BW(2).
        Dim project As Integer = Int(sender.tag)
        MainPage.Auto_Receive_Path = TextBox_AutoSave_Path.Text
        ' Checking a box sets its receive flag and shows a status label: a missing port is shown
        ' first, then a busy worker (only when auto-receive is idle), otherwise Established!.
        ' Unchecking clears the flag and shows a gray Not Selected!.
        If project_list(project).Checked Then
            MainPage.Auto_Receive_Project(project) = True
            project_working_info(project).Visible = True
            If MainPage.ComPortBox(project).Text = "" Or MainPage.ComPortBox(project).Text = "---" Then
                project_working_info(project).Text = "No ComPort Selected!"
                project_working_info(project).ForeColor = Color.IndianRed
            Else
                If Not MainPage.Auto_Receive_Is_Working Then
                    If MainPage.Recive_BW(project).IsBusy Then
                        project_working_info(project).Text = "Project is Busy!"
                        project_working_info(project).ForeColor = Color.IndianRed
                    Else
                        project_working_info(project).Text = "Established!"
                        project_working_info(project).ForeColor = Color.YellowGreen
                    End If
                Else
                    project_working_info(project).Text = "Established!"
                    project_working_info(project).ForeColor = Color.YellowGreen
                End If

            End If
        Else
            MainPage.Auto_Receive_Project(project) = False
            project_working_info(project).Visible = False
            project_working_info(project).Text = "Not Selected!"
            project_working_info(project).ForeColor = Color.DarkGray
        End If
    End Sub

End Class
