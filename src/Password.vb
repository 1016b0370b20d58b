''' <summary>
''' Raises the main page to administrator mode when the entered text matches the expected phrase,
''' enabling its setting controls, then closes. The failure count and lockout deadline live on
''' MainPage, so they persist across openings of this dialog.
''' </summary>
Public Class Password

    Private Sub Password_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Opens 100 pixels right of and below the position MainPage stored.
        Me.Location = New Point(MainPage.loc_x + 100, MainPage.loc_y + 100)
    End Sub

    Private Sub Button_Confirm_Click(sender As Object, e As EventArgs) Handles Button_Confirm.Click
        Dim text_Password As String = TextBox_Password.Text

        ' Before the deadline passes, input is not compared and attempts are not counted.
        If Now > MainPage.password_error_time Then

            ' Expected input is the phrase of the program's configuration file followed by the
            ' current 24-hour time as HHmm, so at 14:07 it ends in "1407".
            If text_Password = Configuration.ConfigurationManager.OpenExeConfiguration(GetType(Password).Assembly.Location).AppSettings.Settings("AdministratorPhrase").Value & Now.ToString("HHmm") Then
                MainPage.User = 1
                MainPage.Button_ComPortSearch.Enabled = True
                MainPage.Button_RunModeSetting.Enabled = True
                MainPage.Button_OtherSetting.Enabled = True
                MainPage.Button_SavePathSetting.Enabled = True
                MainPage.Button_Display_RunMode.Enabled = True
                MainPage.Button_Auto_Receive.Enabled = True
                MainPage.CheckBox_ReleaseError.Visible = True
                MainPage.CheckBox_Auto_Restart.Enabled = True
                Me.Close()
            ElseIf text_Password = "" Then
                Label_Message.Text = "Not Entered yet!"
            Else
                ' Empty input never reaches this branch, so it does not count toward lockout.
                MainPage.wrong_times = MainPage.wrong_times + 1
                Label_Message.Text = "Wrong Password!"
                If MainPage.wrong_times = 3 Or MainPage.wrong_times > 3 Then
                    ' A third miss at 10:00:00 blocks checking until 10:00:15, and resetting the
                    ' count means the next lockout takes three more misses.
                    MainPage.password_error_time = DateAdd("s", 15, Now)
                    MainPage.wrong_times = 0
                    Debug.Print(MainPage.password_error_time)
                End If
            End If
        Else
            Label_Message.Text = "More than Allowed! Please wait a moment."
        End If

    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

End Class
