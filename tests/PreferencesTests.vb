' Drives the Preferences page as a user does, one test a job: GETs and form posts against the served page,
' reading the returned HTML and the database. The user is the anonymous request's, whose rows each test
' clears first.
<TestFixture>
Public Class PreferencesTests
    Private page As PageClient

    <SetUp>
    Public Sub OpenPage()
        ' Both tables are cleared for UserID '', the anonymous request's user, so every test
        ' starts with nothing saved and the page's defaults apply.
        Server.Scalar("DELETE FROM UserPreferences WHERE UserID = ''; DELETE FROM IgnoredURLs WHERE UserID = ''")
        page = New PageClient()
        Assert.That(page.Open(), [Is].EqualTo(HttpStatusCode.OK))
    End Sub

    ''' <summary>
    ''' A new client starts with no cookies and none of this client's rendered values, so what it
    ''' shows has to come from what was stored.
    ''' </summary>
    Private Function Reopened() As PageClient
        Dim again As New PageClient()
        Assert.That(again.Open(), [Is].EqualTo(HttpStatusCode.OK))
        Return again
    End Function

    Private Sub PostBack(target As String, argument As String, ParamArray changes As String())
        ' The returned HTML becomes the failure message, so a server error page shows up in the
        ' test output.
        Assert.That(page.PostBack(target, argument, changes), [Is].EqualTo(HttpStatusCode.OK), page.Html)
    End Sub

    Private Function IgnoredUrls() As String()
        ' Each match ends at .com, so a stored URL with a path, such as two.example.com/<x>, is
        ' read as two.example.com.
        Return Text.RegularExpressions.Regex.Matches(page.Html, "\S+\.example\.com").Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Value).ToArray()
    End Function

    <Test>
    Public Sub PageOpensWithItsTabsAndSettings()
        For Each tab As String In {">Miscellaneous<", ">Color Theme<", ">Browser Extension<"}
            StringAssert.Contains(tab, page.Html)
        Next
        For Each id As String In {"RadioButtonList1", "AutoGenerateRadio", "EnableSearchStickiness", "ShowActionsToolbar", "SortPasswordListGrids",
                                  "SortHomeFolderGrids", "DefaultPasswordListTemplate", "DefaultPasswordListTemplatePermissions", "LocaleComboBox", "SaveButton", "SaveCloseButton"}
            Assert.That(page.Shows(id), id)
        Next
        ' Tab indexes start at zero: 0 is Miscellaneous, 1 is Color Theme and 2 is Browser
        ' Extension, as TabClickShowsThatTabsViewOnly checks.
        PostBack("RadTabStrip1", "1")
        Assert.That(page.Value("ChooseColorTheme"), [Is].EqualTo("SystemWide"))
        Assert.That(page.Html, Does.Contain("<option value=""Apex""").And.Contain("<option value=""Verve"""))
        PostBack("RadTabStrip1", "2")
        Assert.That(page.Value("BEAutoLogoutAfterClose"), [Is].EqualTo("False"))
        Assert.That(page.Value("BEAutoLogoutIdle"), [Is].EqualTo("0"))
        Assert.That(page.Shows("URL") AndAlso page.Shows("AddButton") AndAlso page.Shows("RadGrid1"))
    End Sub

    <Test>
    Public Sub TabClickShowsThatTabsViewOnly()
        ' Only the active tab's view is rendered, so a hidden tab's id is absent from the HTML.
        Assert.That(page.Shows("MiscellaneousPage") AndAlso Not page.Shows("ColorThemePage"))
        PostBack("RadTabStrip1", "1")
        Assert.That(page.Shows("ColorThemePage") AndAlso Not page.Shows("MiscellaneousPage") AndAlso Not page.Shows("BrowserExtensionPage"))
        PostBack("RadTabStrip1", "2")
        Assert.That(page.Shows("BrowserExtensionPage") AndAlso Not page.Shows("ColorThemePage"))
    End Sub

    <Test>
    Public Sub MiscellaneousPreferencesSavedAreShownAgain()
        ' The pairs are both posted and expected back verbatim from a fresh client, so each value
        ' must be the exact form value its control renders.
        Dim changes As String() = {"RadioButtonList1", "True", "AutoGenerateRadio", "False", "EnableSearchStickiness", "True", "ShowActionsToolbar", "False",
            "SortPasswordListGrids", "UserName", "SortHomeFolderGrids", "TreePath", "DefaultPasswordListTemplate", "Standard",
            "DefaultPasswordListTemplatePermissions", "Modify", "LocaleComboBox", "de-DE"}
        PostBack("SaveButton", "", changes)
        Dim again As PageClient = Reopened()
        For i As Integer = 0 To changes.Length - 1 Step 2
            Assert.That(again.Value(changes(i)), [Is].EqualTo(changes(i + 1)), changes(i))
        Next
    End Sub

    <Test>
    Public Sub OwnPaletteIsChosenOnlyWithChooseMyOwn()
        PostBack("RadTabStrip1", "1")
        ' While the theme is not MyOwn the palette select is disabled, so it is left out of posts
        ' and Value reads its selected option.
        Assert.That(page.IsDisabled("ColorPalette"))
        ' The radio's postback is given the new group value, because otherwise FormFields would
        ' post the previously checked SystemWide.
        PostBack("ChooseColorTheme_1", "", "ChooseColorTheme", "MyOwn")
        Assert.That(page.IsDisabled("ColorPalette"), [Is].False)
        PostBack("SaveButton", "", "ColorPalette", "Metro")

        page = Reopened()
        PostBack("RadTabStrip1", "1")
        Assert.That(page.Value("ChooseColorTheme"), [Is].EqualTo("MyOwn"))
        Assert.That(page.Value("ColorPalette"), [Is].EqualTo("Metro"))
        Assert.That(page.IsDisabled("ColorPalette"), [Is].False)

        ' Switching back to SystemWide disables the palette again, and the save then stores a NULL
        ' palette, which Scalar returns as DBNull.Value.
        PostBack("ChooseColorTheme_0", "", "ChooseColorTheme", "SystemWide")
        Assert.That(page.IsDisabled("ColorPalette"))
        PostBack("SaveButton", "")
        Assert.That(Server.Scalar("SELECT ColorTheme FROM UserPreferences WHERE UserID = ''"), [Is].EqualTo("SystemWide"))
        Assert.That(Server.Scalar("SELECT ColorPalette FROM UserPreferences WHERE UserID = ''"), [Is].EqualTo(DBNull.Value))
    End Sub

    <Test>
    Public Sub BrowserExtensionAutoLogoutIsSavedAndIdleMinutesAreChecked()
        PostBack("RadTabStrip1", "2")
        PostBack("BEAutoLogoutAfterClose_0", "", "BEAutoLogoutAfterClose", "True")
        PostBack("SaveButton", "", "BEAutoLogoutIdle", "15")
        ' NUnit compares numbers by value, so 15 matches whatever integer type the column returns.
        Assert.That(Server.Scalar("SELECT BEAutoLogoutIdle FROM UserPreferences WHERE UserID = ''"), [Is].EqualTo(15))
        Assert.That(Server.Scalar("SELECT BEAutoLogoutAfterClose FROM UserPreferences WHERE UserID = ''"), [Is].True)

        ' Text that is not a number and 99999999999, which exceeds Int32.MaxValue (2147483647),
        ' are both refused with the message, and the stored 15 stays.
        PostBack("SaveButton", "", "BEAutoLogoutIdle", "ten")
        StringAssert.Contains("whole number of minutes", page.Html)
        PostBack("SaveButton", "", "BEAutoLogoutIdle", "99999999999")
        StringAssert.Contains("whole number of minutes", page.Html)
        Assert.That(Server.Scalar("SELECT BEAutoLogoutIdle FROM UserPreferences WHERE UserID = ''"), [Is].EqualTo(15))
        page = Reopened()
        PostBack("RadTabStrip1", "2")
        Assert.That(page.Value("BEAutoLogoutAfterClose"), [Is].EqualTo("True"))
        Assert.That(page.Value("BEAutoLogoutIdle"), [Is].EqualTo("15"))
    End Sub

    <Test>
    Public Sub IgnoredUrlsAreAddedAndDeleted()
        PostBack("RadTabStrip1", "2")
        PostBack("AddButton", "", "URL", "one.example.com")
        ' The URL is stored exactly as typed, markup included, as the final query shows; the empty
        ' third entry adds no row.
        PostBack("AddButton", "", "URL", "two.example.com/<x>")
        PostBack("AddButton", "", "URL", "")
        Assert.That(IgnoredUrls(), [Is].EqualTo({"one.example.com", "two.example.com"}))
        Assert.That(Server.Scalar("SELECT count(*) FROM IgnoredURLs WHERE UserID = ''"), [Is].EqualTo(2))

        ' The target is the first row's menu, and argument 0:0 picks the item that deletes that
        ' row, one.example.com.
        PostBack("RadGrid1$i0$RadMenu1", "0:0")
        Assert.That(IgnoredUrls(), [Is].EqualTo({"two.example.com"}))
        Assert.That(Server.Scalar("SELECT URL FROM IgnoredURLs WHERE UserID = ''"), [Is].EqualTo("two.example.com/<x>"))
    End Sub

    <Test>
    Public Sub SaveAndCloseSavesAndLeavesThePage()
        ' The local PostBack helper expects 200, so the client is called directly here to see the
        ' 302 and its Location.
        Assert.That(page.PostBack("SaveCloseButton", "", "RadioButtonList1", "True"), [Is].EqualTo(HttpStatusCode.Found))
        Assert.That(page.Location, Does.Not.Contain("preferences"))
        Assert.That(Server.Scalar("SELECT PasswordVisible FROM UserPreferences WHERE UserID = ''"), [Is].True)
    End Sub
    ' Rules the jobs rest on.
    <Test>
    Public Sub EmptyIdleTimeIsRefusedAndNothingIsSaved()
        PostBack("RadTabStrip1", "2")
        PostBack("SaveButton", "", "BEAutoLogoutIdle", "")
        StringAssert.Contains("Please enter the Browser Extension idle time", page.Html)
        ' A refused save must not create the user's row at all.
        Assert.That(Server.Scalar("SELECT count(*) FROM UserPreferences WHERE UserID = ''"), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub DeleteOnTheSecondGridPageRemovesThatPagesRow()
        ' Eleven rows, u00 to u10, are inserted; with ten shown on the first grid page, the second
        ' page holds only u10.
        Server.Scalar("INSERT INTO IgnoredURLs (UserID, URL) SELECT '', 'u' || lpad(n::text, 2, '0') || '.example.com' FROM generate_series(0, 10) n")
        PostBack("RadTabStrip1", "2")
        Assert.That(IgnoredUrls().Length, [Is].EqualTo(10))
        PostBack("RadGrid1", "Next")
        Assert.That(IgnoredUrls(), [Is].EqualTo({"u10.example.com"}))
        ' Row i0 counts from the top of the page currently shown, so this deletes u10, not u00,
        ' and leaves ten rows.
        PostBack("RadGrid1$i0$RadMenu1", "0:0")
        Assert.That(Server.Scalar("SELECT count(*) FROM IgnoredURLs WHERE UserID = '' AND URL = 'u10.example.com'"), [Is].EqualTo(0))
        Assert.That(Server.Scalar("SELECT count(*) FROM IgnoredURLs WHERE UserID = ''"), [Is].EqualTo(10))
    End Sub

    <Test>
    Public Sub AnotherUsersPreferencesAndUrlsAreNeitherShownNorChanged()
        ' Another user's row holds values unlike the defaults (de-DE, MyOwn, idle 30), so seeing
        ' any of them would show a leak.
        Server.Scalar("DELETE FROM UserPreferences WHERE UserID = 'someone'; DELETE FROM IgnoredURLs WHERE UserID = 'someone'; " &
            "INSERT INTO IgnoredURLs (UserID, URL) VALUES ('someone', 'theirs.example.com'); " &
            "INSERT INTO UserPreferences (UserID, PasswordVisible, AutoGeneratePassword, EnableSearchStickiness, ShowActionsToolbar, SortPasswordListGrids, " &
            "SortHomeFolderGrids, DefaultPasswordListTemplate, DefaultPasswordListTemplatePermissions, Locale, ColorTheme, BEAutoLogoutAfterClose, BEAutoLogoutIdle) " &
            "SELECT 'someone', true, true, true, true, 'UserName', 'TreePath', 'Standard', 'Modify', 'de-DE', 'MyOwn', true, 30")
        page = Reopened()
        ' The anonymous user still gets the defaults, en-US and idle 0, and no ignored URLs.
        Assert.That(page.Value("LocaleComboBox"), [Is].EqualTo("en-US"))
        PostBack("RadTabStrip1", "2")
        Assert.That(page.Value("BEAutoLogoutIdle"), [Is].EqualTo("0"))
        Assert.That(IgnoredUrls(), [Is].Empty)
        PostBack("SaveButton", "", "BEAutoLogoutIdle", "5")
        ' Saving as the anonymous user leaves the other user's stored 30 untouched.
        Assert.That(Server.Scalar("SELECT BEAutoLogoutIdle FROM UserPreferences WHERE UserID = 'someone'"), [Is].EqualTo(30))
    End Sub
End Class
