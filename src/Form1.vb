''' <summary>
''' Form1 is the main page: choosing a saved shop shows the items sold in it, read from the
''' shop's PlayerShopLog.html.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Lists every value under HKCU\Software\AO Shop Agent; CreateSubKey makes the key the first
    ''' time, so that frmLogPath finds it.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim acc As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\AO Shop Agent")
            For Each Shop As String In acc.GetValueNames()
                Call Me.Cbx_Shops.Items.Add(New ShopClass(Shop, acc.GetValue(Shop), Shop))
            Next
            Call acc.Close()
        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Shows the text of the chosen shop's log without its HTML markup.
    ''' </summary>
    Private Sub Cbx_Shops_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx_Shops.SelectedIndexChanged

        Try
            Dim Data As ShopClass = Cbx_Shops.SelectedItem
            Me.Rtb_Items.Text = System.Text.RegularExpressions.Regex.Replace(System.IO.File.ReadAllText(Data.Url), "<[^>]*>", "")
        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try

    End Sub

    Private Sub Btn_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Config.Click

        Try
            Dim LP As New frmLogPath
            LP.MdiParent = Me.MdiParent
            Call LP.Show()
            Call Me.Hide()
        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try

    End Sub

    Private Sub Btn_Howto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Howto.Click

        Try
            Dim HT As New Howto
            Call HT.Show()
        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try

    End Sub

End Class
