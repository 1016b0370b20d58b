Imports Xunit

''' <summary>
''' The tests expect the setting controls to stay off after Start until Unlock, and to be off again
''' while a board runs.
''' </summary>
Public Class LockTests
    ''' <summary>
    ''' Enabled state of six setting controls plus the visibility of the auto-delete controls of the
    ''' first and eighth boards, so one Assert.All covers both the locked and the unlocked case.
    ''' </summary>
    Private Function Settings_Enabled() As Boolean()
        Return {Main().Button_ComPortSearch.Enabled, Main().Button_RunModeSetting.Enabled, Main().Button_OtherSetting.Enabled,
                Main().Button_SavePathSetting.Enabled, Main().Button_Display_RunMode.Enabled, Main().CheckBox_Auto_Restart.Enabled,
                Main().Auto_Delete(0).Visible, Main().Auto_Delete_Days(7).Visible}
    End Function

    <Fact>
    Sub Settings_Are_Locked_Until_The_Administrator_Unlocks_Them()
        OnUi(Sub()
                 Start()
                 Pump(0.6)
                 Assert.All(Settings_Enabled(), Sub(enabled) Assert.False(enabled))
                 Unlock()
                 Assert.All(Settings_Enabled(), Sub(enabled) Assert.True(enabled))
             End Sub)
    End Sub

    <Fact>
    Sub Empty_And_Wrong_Entries_Are_Refused_And_Three_Wrong_Ones_Block_For_15_Seconds()
        OnUi(Sub()
                 Start()
                 Dim password = ArduinoReciveTool.My.MyProject.Forms.Password
                 password.Show()
                 password.Button_Confirm.PerformClick()
                 Assert.Equal("Not Entered yet!", password.Label_Message.Text)
                 For i As Integer = 1 To 3
                     password.TextBox_Password.Text = "guess " & i
                     password.Button_Confirm.PerformClick()
                     Assert.Equal("Wrong Password!", password.Label_Message.Text)
                 Next
                 ' After three wrong guesses even the right phrase is refused and User stays 0, so
                 ' the block comes from the count of tries, not from the phrase.
                 password.TextBox_Password.Text = "u fu3d04b4tj " & Now.ToString("HHmm")
                 password.Button_Confirm.PerformClick()
                 Assert.Equal("More than Allowed! Please wait a moment.", password.Label_Message.Text)
                 Assert.Equal(0, Main().User)
                 Pump(15)
                 ' The phrase is built again because the 15-second pump can carry the clock into
                 ' the next minute, which changes its HHmm ending.
                 password.TextBox_Password.Text = "u fu3d04b4tj " & Now.ToString("HHmm")
                 password.Button_Confirm.PerformClick()
                 Assert.Equal(1, Main().User)
             End Sub)
    End Sub

    <Fact>
    Sub Settings_And_The_Shortcut_Are_Locked_While_A_Board_Runs()
        With_Board("/dev/ttyUSB0", {"1"}, Sub()
                 Start()
                 Save_Paths()
                 Start_Board(0, "/dev/ttyUSB0")
                 Pump(0.6)
                 Assert.All(Settings_Enabled(), Sub(enabled) Assert.False(enabled))
                 ' With KeyPreview off the form no longer sees keys before its controls, so the
                 ' unlock shortcut is expected to stay dead until Stop_Board puts the panel back
                 ' to 開始.
                 Assert.False(Main().KeyPreview)
                 Stop_Board(0)
                 Pump(0.6)
                 Assert.True(Main().KeyPreview)
             End Sub)
    End Sub
End Class
