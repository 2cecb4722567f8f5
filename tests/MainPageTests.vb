Imports Microsoft.Win32

''' <summary>
''' The main window and its main page, opened as the start opens them: Parent, the main form,
''' shows a main page.
''' </summary>
<Collection("Forms")>
Public Class MainPageTests
    Implements IDisposable

    Private ReadOnly Stub As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PlayerShopLog.html")
    ''' <summary>
    ''' A new main window is made for each test and is only shown by Page, so a test can change the
    ''' registry first.
    ''' </summary>
    Private ReadOnly P As New Parent

    Private Function Page() As Form1
        ' Showing the window makes and shows the main page in its Load; a null answer means no
        ' error box appeared.
        Assert.Null(Answer(AddressOf P.Show))
        Return CType(P.MdiChildren(0), Form1)
    End Function

    ''' <summary>
    ''' Shared so the configuration tests can reuse it; setting SelectedItem runs the selection
    ''' handler, which reads the log.
    ''' </summary>
    Friend Shared Sub Choose(ByVal MF As Form1, ByVal Name As String)
        MF.Cbx_Shops.SelectedItem = MF.Cbx_Shops.Items.Cast(Of ShopClass).Single(Function(S) S.Name = Name)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        P.Dispose()
    End Sub

    <Fact>
    Public Sub MainWindowOpensWithAMainPageThatMakesTheShopsKey()
        ' Passing False skips the error when the key is already gone, so the main page's load must
        ' create it again.
        Registry.CurrentUser.DeleteSubKeyTree("Software\AO Shop Agent", False)
        Dim MF = Page()
        Assert.Single(P.MdiChildren)
        Assert.True(MF.Visible)
        Assert.NotNull(Registry.CurrentUser.OpenSubKey("Software\AO Shop Agent"))
    End Sub

    <Fact>
    Public Sub MainPageListsEverySavedShop()
        ' Other tests leave values in the key, so the whole registry list is compared, not just
        ' Listed.
        Registry.SetValue("HKEY_CURRENT_USER\Software\AO Shop Agent", "Listed", Stub)
        Dim MF = Page()
        Assert.Equal(Registry.CurrentUser.OpenSubKey("Software\AO Shop Agent").GetValueNames(), MF.Cbx_Shops.Items.Cast(Of Object).Select(Function(I) I.ToString()))
    End Sub

    <Fact>
    Public Sub ChoosingAShopShowsItsSoldItemsWithoutMarkup()
        Registry.SetValue("HKEY_CURRENT_USER\Software\AO Shop Agent", "Stub", Stub)
        Dim MF = Page()
        Choose(MF, "Stub")
        ' The markup regex removes every tag, so no "<" should remain.
        Assert.Contains("Sold Bracer of the Sentinel for 2500000 credits", MF.Rtb_Items.Text)
        Assert.DoesNotContain("<", MF.Rtb_Items.Text)
    End Sub

    <Fact>
    Public Sub ChoosingAShopWhoseLogCannotBeReadGivesTheError()
        ' Missing.html is expected not to exist; the failed read's message, holding the path,
        ' appears in an error box, and the text stays empty.
        Dim Missing = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Missing.html")
        Registry.SetValue("HKEY_CURRENT_USER\Software\AO Shop Agent", "Missing", Missing)
        Dim MF = Page()
        Assert.Contains(Missing, Answer(Sub() Choose(MF, "Missing")))
        Assert.Equal("", MF.Rtb_Items.Text)
    End Sub

    <Fact>
    Public Sub ConfigureShopsOpensTheConfigurationPageInTheMainWindow()
        Dim MF = Page()
        MF.Btn_Config.PerformClick()
        Assert.True(P.MdiChildren.OfType(Of frmLogPath).Single().Visible)
        Assert.False(MF.Visible)
    End Sub

    <Fact>
    Public Sub HowToOpensTheHelpWindowAndItsCloseClosesIt()
        Page().Btn_Howto.PerformClick()
        ' Howto gets no MdiParent, so it is found among the application's open forms; the test
        ' expects Button1 to close it.
        Dim HT = Application.OpenForms.OfType(Of Howto).Single()
        Assert.True(HT.Visible)
        HT.Button1.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of Howto))
    End Sub

End Class
