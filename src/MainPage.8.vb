Imports System.IO.Ports
Partial Public Class MainPage
    Inherits System.Windows.Forms.Form

#Region "宣言"


#End Region

End Class
