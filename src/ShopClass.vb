''' <summary>
''' A saved shop: its name, the path of its PlayerShopLog.html and the text that the lists show.
''' </summary>
Public Class ShopClass

    Public Name As String
    Public Url As String
    Private Text As String

    Public Sub New(ByVal Name As String, ByVal Url As String, ByVal Text As String)
        Me.Name = Name
        Me.Url = Url
        Me.Text = Text
    End Sub

    Public Overrides Function ToString() As String
        Return Text
    End Function

End Class
