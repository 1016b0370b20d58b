Namespace My
    ' The start: the main window is MainPage's default instance, which the other forms reach as
    ' MainPage.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ArduinoReciveTool.MainPage
        End Sub
    End Class
End Namespace
