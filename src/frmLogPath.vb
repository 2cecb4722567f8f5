' Keeps a list of shops, each a name paired with the path to its PlayerShopLog.html file, stored
' as string values under HKEY_CURRENT_USER\Software\AO Shop Agent. Loading the form fills the list
' box from that key, and selecting an entry copies its name and path into the two text boxes. New
' and Edit unlock those boxes and set Flag to 1 or 2. Save then reads Flag to either add a value
' or replace the one Edit started from, and reloads the list. Delete removes the selected value,
' and the handlers pass the current name and path through the shared Navn and Path fields.
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry

''' <summary>
''' frmLogPath is used to add, edit and delete shops and the paths to their log files in the registry.
''' </summary>
Partial Public Class frmLogPath

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The boxes start read-only so a shop can only be viewed until New or Edit is clicked; forcing
    ''' a white background keeps read-only boxes from looking greyed out.
    ''' </summary>
    Private Sub frmLogPath_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            MaximizeBox = False
            MinimizeBox = False

            Call Me.Btn_Save.Hide()
            Me.Tbx_Char.ReadOnly = True
            Me.Tbx_Path.ReadOnly = True
            Me.Btn_Browse.Enabled = False

            Me.Tbx_Char.BackColor = System.Drawing.Color.White
            Me.Tbx_Path.BackColor = System.Drawing.Color.White
            Me.Btn_Browse.BackColor = System.Drawing.Color.White
            Call Me.Fill_Lbx_Chars()
        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Save mode: 0 until a button sets it, 1 after New, 2 after Edit. Save never resets it, so it
    ''' keeps the last mode chosen.
    ''' </summary>
    Dim Flag As Integer

    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click

        Try
            ' With Flag still 0, neither branch runs and Save only hides itself and reloads the
            ' list.
            If Flag = 1 Then

                If Me.Tbx_Char.Text = "" Then

                    Call MsgBox("You have to fill in the name of the Shop!", 64)

                ElseIf Me.Tbx_Path.Text = "" Then

                    Call MsgBox("You have to fill in the path to the PlayerShopLog.html file!", 64)
                Else

                    Navn = Me.Tbx_Char.Text
                    Path = Me.Tbx_Path.Text
                    Dim Acc As RegistryKey
                    Acc = CurrentUser.OpenSubKey("Software\AO Shop Agent", True)
                    ' SetValue overwrites an existing value with the same name, so a new shop
                    ' named like an existing one silently replaces that shop's path instead of
                    ' adding a second entry.
                    Acc.SetValue(Navn, Path)
                    Call MsgBox("The new Shop " & Navn & " has been saved.", , "New Shop")
                    Acc.Close()
                    Me.Tbx_Char.Text = ""
                    Me.Tbx_Path.Text = ""
                    Call Fill_Lbx_Chars()
                End If

            End If

            If Flag = 2 Then

                If Me.Tbx_Char.Text = "" Then

                    Call MsgBox("You have to fill in the name of the Shop!", 64)
                ElseIf Me.Tbx_Path.Text = "" Then

                    Call MsgBox("You have to fill in the path to the PlayerShopLog.html file!", 64)
                Else

                    ' tempname holds the name the shop had when Edit was clicked. Renaming "Alpha"
                    ' to "Beta" therefore deletes "Alpha" and writes "Beta", while an unchanged
                    ' name deletes and rewrites the same value.
                    Navn = Me.Tbx_Char.Text
                    Path = Me.Tbx_Path.Text
                    Dim Acc As RegistryKey
                    Acc = CurrentUser.OpenSubKey("Software\AO Shop Agent", True)
                    ' The value Edit was clicked on is removed only now, so a changed name
                    ' replaces the entry instead of adding a second one.
                    Acc.DeleteValue(tempname, False)
                    Acc.SetValue(Navn, Path)
                    Call MsgBox("The changes made to the shop " & Navn & " has been saved.", , "Edited Shop")
                    Acc.Close()
                    Me.Tbx_Char.Text = ""
                    Me.Tbx_Path.Text = ""
                    Call Fill_Lbx_Chars()
                End If

            End If

            ' This runs even after a validation message, so the user has to click New or Edit
            ' again before saving.
            Call Me.Btn_Save.Hide()
            Call Fill_Lbx_Chars()
            Call Btn_Main.Focus()

        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try

    End Sub

    Private Sub Btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_New.Click

        Try
            Flag = 1
            Call Me.Btn_Save.Show()
            Me.Tbx_Char.Text = ""
            Me.Tbx_Path.Text = ""
            Me.Tbx_Char.ReadOnly = False
            Me.Tbx_Path.ReadOnly = False
            Me.Btn_Browse.Enabled = True
            Call Me.Tbx_Char.Focus()
        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try

    End Sub

    Private Sub Btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Edit.Click

        Try
            ' Flag is set before the empty-name check, so a refused Edit still leaves Save in edit
            ' mode.
            Flag = 2
            Navn = Me.Tbx_Char.Text
            If Navn <> "" Then

                Dim Acc As RegistryKey
                Acc = CurrentUser.OpenSubKey("Software\AO Shop Agent", True)

                Call Me.Tbx_Char.Focus()
                ' The original name and path are captured here, before the user can change the
                ' boxes; Save uses tempname to find the value to remove.
                tempname = Me.Tbx_Char.Text
                temppath = Me.Tbx_Path.Text

                Call Me.Btn_Save.Show()
                Me.Tbx_Char.ReadOnly = False
                Me.Tbx_Path.ReadOnly = False
                Me.Btn_Browse.Enabled = True
                Acc.Close()

            Else
                Call MsgBox("You have to choose a shop to edit.", 64, "Information")
            End If

        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try

    End Sub

    Private Sub Btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Delete.Click

        Try
            Navn = Me.Tbx_Char.Text
            If Navn <> "" Then

                Dim Acc As RegistryKey
                Acc = CurrentUser.OpenSubKey("Software\AO Shop Agent", True)
                ' The Finally closes the key even when DeleteValue throws, which it does if no
                ' value has that name; the outer Catch then reports the error.
                Try
                    Acc.DeleteValue(Navn)
                Finally
                    Acc.Close()
                End Try

                ' Clearing the boxes means a second Delete click is refused until another shop is
                ' selected.
                Me.Tbx_Char.Text = ""
                Me.Tbx_Path.Text = ""
                Call Fill_Lbx_Chars()

            Else
                Call MsgBox("You have to choose a shop to delete.", 64, "Information")
            End If

        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the list box from the registry. Load, Save and Delete all call it so the list
    ''' matches the stored values after each change.
    ''' </summary>
    Private Sub Fill_Lbx_Chars()
        Try
            Call Me.Lbx_Chars.Items.Clear()
            ' Opened without write access, since this only reads names and values.
            Dim acc As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\AO Shop Agent")
            Dim i As Integer
            Dim ValueNames() As String
            ValueNames = acc.GetValueNames()


            If Not ValueNames Is Nothing Then
                ' ValueCount equals the length of ValueNames, so i covers every value name once.
                For i = 0 To acc.ValueCount - 1
                    Navn = ValueNames(i)
                    Path = acc.GetValue(ValueNames(i))
                    ' Each list entry carries the name and path that SelectedIndexChanged reads
                    ' back through Name and Url.
                    ShopItem = New ShopClass(Navn, Path, Navn)
                    Call Me.Lbx_Chars.Items.Add(ShopItem)
                Next
            End If
            Call acc.Close()
        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new Form1 under the same MDI parent and only hides this form, so it is not disposed.
    ''' </summary>
    Private Sub Btn_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Main.Click

        Try

            Dim MF As New Form1
            MF.MdiParent = Me.MdiParent
            Call MF.Show()

            Call Me.Hide()

        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim table As DataTable = New DataTable("Customers")

        Try

            Dim column As DataColumn
            Dim row As DataRow


            Dim columnName As DataColumn = New DataColumn("Name")
            columnName.DataType = System.Type.GetType("System.String")
            table.Columns.Add(columnName)

            Dim columnProduct As DataColumn = New DataColumn("Product")
            columnProduct.DataType = System.Type.GetType("System.String")
            table.Columns.Add(columnProduct)

            column = New DataColumn("Location")
            column.DataType = System.Type.GetType("System.String")
            table.Columns.Add(column)



        Catch
        End Try

        Dim ds As DataSet = New DataSet

        ds.Tables.Add(table)

    End Sub

    Private Sub Lbx_Chars_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbx_Chars.SelectedIndexChanged

        Try
            Dim Acc As RegistryKey
            Acc = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\AO Shop Agent", True)
            Dim Data As ShopClass
            ' SelectedItem is Nothing when no row is selected, for example after the list is
            ' cleared.
            Data = Lbx_Chars.SelectedItem
            If Not Data Is Nothing Then
                Path = Data.Url
                Navn = Data.Name
            End If
            ' When nothing is selected, the boxes show whatever Navn and Path last held instead of
            ' being emptied.
            Tbx_Path.Text = Path
            Tbx_Char.Text = Navn
            Call Acc.Close()

        Catch ex As Exception
            Call MsgBox(ex.Message, 16, "Error")
        End Try
    End Sub
    Private WithEvents folderMenuItem As MenuItem
    Private WithEvents closeMenuItem As MenuItem
    Private WithEvents openMenuItem As MenuItem

    ''' <summary>
    ''' A folder is chosen rather than a file, and the fixed file name is appended. Picking folder
    ''' C:\Logs gives C:\Logs\PlayerShopLog.html in the path box.
    ''' </summary>
    Private Sub Btn_Browse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Browse.Click

        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()

        If (result = DialogResult.OK) Then
            Dim folder_name As String = FolderBrowserDialog1.SelectedPath
            FolderPath = folder_name & "\PlayerShopLog.html"
            Tbx_Path.Text = FolderPath
        ElseIf (result = DialogResult.Cancel) Then
            ' On Cancel the path box keeps its previous text.
            Exit Sub
        End If

    End Sub

#Region "Open File"

    Private mainMenu1 As MainMenu
    Private fileMenuItem As MenuItem
    Private openFileName As String

    Private folderName As String
    Private fileOpened As Boolean = False

#End Region

End Class
