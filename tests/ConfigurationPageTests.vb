Imports Microsoft.Win32

''' <summary>
''' The configuration page (frmLogPath), opened as a user opens it: the main window's main page,
''' then Configure Shops. Each test begins with a shop named Stub saved.
''' </summary>
<Collection("Forms")>
Public Class ConfigurationPageTests
    Implements IDisposable

    ''' <summary>
    ''' Registry.SetValue and GetValue need the full hive path, while OpenSubKey in the first test
    ''' takes the path relative to CurrentUser; both name the key that the main page lists.
    ''' </summary>
    Private Const Key As String = "HKEY_CURRENT_USER\Software\AO Shop Agent"
    ''' <summary>
    ''' Stub is a PlayerShopLog.html beside the test assembly, and the last test expects it to hold
    ''' a sold-item line; Folder is its directory, so Folder &amp; "\PlayerShopLog.html" names the
    ''' same file.
    ''' </summary>
    Private ReadOnly Stub As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PlayerShopLog.html")
    Private ReadOnly Folder As String = IO.Path.GetDirectoryName(Stub)
    Private ReadOnly P As New Parent
    Private ReadOnly LP As frmLogPath

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts from a fresh window with Stub
    ''' saved; a null answer means showing the window raised no error box, and the first MDI child
    ''' is the main page.
    ''' </summary>
    Public Sub New()
        Registry.SetValue(Key, "Stub", Stub)
        Assert.Null(Answer(AddressOf P.Show))
        CType(P.MdiChildren(0), Form1).Btn_Config.PerformClick()
        ' Single fails unless Configure Shops opened exactly one configuration page inside the
        ' same main window.
        LP = P.MdiChildren.OfType(Of frmLogPath).Single()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        P.Dispose()
    End Sub

    ''' <summary>
    ''' Registry.GetValue gives Nothing when the value is missing, so a null result means the shop
    ''' is not saved.
    ''' </summary>
    Private Shared Function Saved(ByVal Name As String) As Object
        Return Registry.GetValue(Key, Name, Nothing)
    End Function

    ''' <summary>
    ''' Items are compared by ToString, which for ShopClass returns its display text; ToList takes a
    ''' snapshot so later changes to the list do not alter it.
    ''' </summary>
    Private Function Listed() As IEnumerable(Of String)
        Return LP.Lbx_Chars.Items.Cast(Of Object).Select(Function(I) I.ToString()).ToList()
    End Function

    ''' <summary>
    ''' Single throws on zero or duplicate matches; setting SelectedItem raises the list's selection
    ''' event as a user's click would.
    ''' </summary>
    Private Sub Choose(ByVal Name As String)
        LP.Lbx_Chars.SelectedItem = LP.Lbx_Chars.Items.Cast(Of ShopClass).Single(Function(S) S.Name = Name)
    End Sub

    <Fact>
    Public Sub OpeningListsEverySavedShopAndChoosingOneFillsTheReadOnlyBoxes()
        ' Assert.Equal compares sequences in order, so the page must list the names in the order
        ' the registry returns them.
        Assert.Equal(Registry.CurrentUser.OpenSubKey("Software\AO Shop Agent").GetValueNames(), Listed())
        Choose("Stub")
        Assert.Equal("Stub", LP.Tbx_Char.Text)
        Assert.Equal(Stub, LP.Tbx_Path.Text)
        Assert.True(LP.Tbx_Char.ReadOnly)
        Assert.True(LP.Tbx_Path.ReadOnly)
    End Sub

    <Fact>
    Public Sub NewShopIsSavedAndListed()
        LP.Btn_New.PerformClick()
        LP.Tbx_Char.Text = "Added"
        LP.Tbx_Path.Text = Stub
        Assert.Equal("The new Shop Added has been saved.", Answer(AddressOf LP.Btn_Save.PerformClick))
        Assert.Equal(Stub, Saved("Added"))
        Assert.Contains("Added", Listed())
    End Sub

    <Fact>
    Public Sub EmptyNameEmptyPathAndNoShopChosenGiveTheirMessages()
        ' No shop is chosen when the page opens, so Edit and Delete have nothing to act on.
        Assert.Equal("You have to choose a shop to edit.", Answer(AddressOf LP.Btn_Edit.PerformClick))
        Assert.Equal("You have to choose a shop to delete.", Answer(AddressOf LP.Btn_Delete.PerformClick))
        LP.Btn_New.PerformClick()
        LP.Tbx_Path.Text = Stub
        Assert.Equal("You have to fill in the name of the Shop!", Answer(AddressOf LP.Btn_Save.PerformClick))
        LP.Btn_New.PerformClick()
        LP.Tbx_Char.Text = "Pathless"
        Assert.Equal("You have to fill in the path to the PlayerShopLog.html file!", Answer(AddressOf LP.Btn_Save.PerformClick))
        ' Neither failed save writes anything, and the Stub value already saved is untouched.
        Assert.Null(Saved("Pathless"))
        Assert.Equal(Stub, Saved("Stub"))
    End Sub

    <Fact>
    Public Sub BrowseOkPutsTheFolderLogInThePathBoxAndCancelLeavesIt()
        LP.Btn_New.PerformClick()
        ' The picker opens on SelectedPath, so OK accepts Folder; the second pass sets another
        ' folder and cancels, and the box must keep the first path.
        LP.FolderBrowserDialog1.SelectedPath = Folder
        Answer(AddressOf LP.Btn_Browse.PerformClick, "OK")
        Assert.Equal(Folder & "\PlayerShopLog.html", LP.Tbx_Path.Text)
        LP.FolderBrowserDialog1.SelectedPath = IO.Path.GetTempPath()
        Answer(AddressOf LP.Btn_Browse.PerformClick, "Cancel")
        Assert.Equal(Folder & "\PlayerShopLog.html", LP.Tbx_Path.Text)
    End Sub

    <Fact>
    Public Sub EditShopKeepsTheShopUntilSavedThenSavesItUnderItsNewName()
        Choose("Stub")
        LP.Btn_Edit.PerformClick()
        ' A save with an empty path is refused, and the shop stays under its old name; Edit is
        ' pressed again without choosing, so the selection is kept.
        LP.Tbx_Path.Text = ""
        Answer(AddressOf LP.Btn_Save.PerformClick)
        Assert.Equal(Stub, Saved("Stub"))
        LP.Btn_Edit.PerformClick()
        LP.Tbx_Path.Text = Stub
        LP.Tbx_Char.Text = "Renamed"
        Assert.Equal("The changes made to the shop Renamed has been saved.", Answer(AddressOf LP.Btn_Save.PerformClick))
        Assert.Null(Saved("Stub"))
        Assert.Equal(Stub, Saved("Renamed"))
        Assert.Contains("Renamed", Listed())
        Assert.DoesNotContain("Stub", Listed())
    End Sub

    <Fact>
    Public Sub DeleteShopRemovesTheChosenShop()
        Choose("Stub")
        ' The click is not wrapped in Answer, so the delete must finish without a modal window,
        ' which would otherwise block the test.
        LP.Btn_Delete.PerformClick()
        Assert.Null(Saved("Stub"))
        Assert.DoesNotContain("Stub", Listed())
    End Sub

    <Fact>
    Public Sub MainPageShowsANewMainPageListingTheShopsSavedMeanwhile()
        LP.Btn_New.PerformClick()
        LP.Tbx_Char.Text = "Browsed"
        LP.Tbx_Path.Text = Folder & "\PlayerShopLog.html"
        Answer(AddressOf LP.Btn_Save.PerformClick)
        ' The first main page was only hidden, so the new one is picked as the single visible
        ' Form1; its load reads the registry again and lists Browsed.
        LP.Btn_Main.PerformClick()
        Assert.False(LP.Visible)
        Dim MF = P.MdiChildren.OfType(Of Form1).Single(Function(F) F.Visible)
        MainPageTests.Choose(MF, "Browsed")
        Assert.Contains("Sold Bracer of the Sentinel for 2500000 credits", MF.Rtb_Items.Text)
    End Sub

End Class
