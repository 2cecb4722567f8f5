''' <summary>
''' Base form of the pages (frmLogPath and the main page, Form1): a page stands at the top left
''' corner of the main window instead of cascading.
''' </summary>
Public Class Arv1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        StartPosition = System.Windows.Forms.FormStartPosition.Manual
    End Sub

End Class
