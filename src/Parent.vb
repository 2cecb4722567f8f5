''' <summary>
''' Parent is the main window: the MDI container that holds the pages, starting with a main page.
''' </summary>
Public Class Parent

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Parent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim MF As New Form1
            MF.MdiParent = Me
            Call MF.Show()
        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try

    End Sub

End Class
