' Code-behind of the Preferences page: the controls that the compiled page builds, and its handlers. The
' page reads and writes the preferences and ignored URLs of the request's user through SqlHelper.
Imports System.Data.SqlClient
Imports System.Globalization
Imports Microsoft.ApplicationBlocks.Data
Imports Telerik.Web.UI

Public Class preferences_default
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Each control field here is declared for the compiled page to assign from its markup.
    ''' WithEvents lets the Handles clauses below bind to the control's events without wiring them
    ''' by hand.
    ''' </summary>
    Protected WithEvents Head1 As HtmlHead
    Protected WithEvents litHead As Literal
    Protected WithEvents RadCodeBlock1 As RadCodeBlock
    Protected WithEvents form1 As HtmlForm
    Protected WithEvents RadScriptManager1 As RadScriptManager
    Protected WithEvents RadAjaxManager1 As RadAjaxManager
    Protected WithEvents MainPanel As RadAjaxPanel
    Protected WithEvents Image1 As Image
    Protected WithEvents UserAccountPolicyLabel As HtmlGenericControl
    Protected WithEvents RadTabStrip1 As RadTabStrip
    Protected WithEvents RadMultiPage1 As RadMultiPage

    ''' <summary>
    ''' Controls of the Miscellaneous tab. Page_Load fills them from the user's UserPreferences row,
    ''' and SavePreferences writes them back. Each setting has an Alert image and a Label beside its
    ''' input.
    ''' </summary>
    Protected WithEvents MiscellaneousPage As RadPageView
    Protected WithEvents PasswordVisibilityAlert As Image
    Protected WithEvents RadioButtonList1 As RadioButtonList
    Protected WithEvents Label1 As Label
    Protected WithEvents AutoGeneratePasswordAlert As Image
    Protected WithEvents AutoGenerateRadio As RadioButtonList
    Protected WithEvents Label5 As Label
    Protected WithEvents EnableSearchStickinessAlert As Image
    Protected WithEvents EnableSearchStickiness As RadioButtonList
    Protected WithEvents Label2 As Label
    Protected WithEvents ShowActionsToolbarAlert As Image
    Protected WithEvents ShowActionsToolbar As RadioButtonList
    Protected WithEvents Label4 As Label
    Protected WithEvents SortPasswordListGridsAlert As Image
    Protected WithEvents SortPasswordListGrids As RadComboBox
    Protected WithEvents Label7 As Label
    Protected WithEvents SortHomeFolderGridsAlert As Image
    Protected WithEvents SortHomeFolderGrids As RadComboBox
    Protected WithEvents Label3 As Label
    Protected WithEvents DefaultPasswordListTemplateAlert As Image
    Protected WithEvents DefaultPasswordListTemplate As RadComboBox
    Protected WithEvents Label8 As Label
    Protected WithEvents DefaultPasswordListTemplatePermissionsAlert As Image
    Protected WithEvents DefaultPasswordListTemplatePermissions As RadComboBox
    Protected WithEvents LocaleAlert As Image
    Protected WithEvents LocaleComboBox As RadComboBox

    ''' <summary>
    ''' Controls of the color theme tab. ColorPalette is enabled only while ChooseColorTheme has the
    ''' value MyOwn.
    ''' </summary>
    Protected WithEvents ColorThemePage As RadPageView
    Protected WithEvents ChooseColorTheme As RadioButtonList
    Protected WithEvents ColorThemeAlert1 As Image
    Protected WithEvents ColorPalette As RadComboBox

    ''' <summary>
    ''' Controls of the browser extension tab. BEAutoLogoutIdle holds a whole number as text, and
    ''' SavePreferences converts it with CInt. URL, AddButton and RadGrid1 manage the user's
    ''' IgnoredURLs rows, apart from the preferences row.
    ''' </summary>
    Protected WithEvents BrowserExtensionPage As RadPageView
    Protected WithEvents BEAutoLogoutAfterClose As RadioButtonList
    Protected WithEvents BEAutoLogoutIdle As TextBox
    Protected WithEvents BrowserSystemSettingsApplied As HtmlGenericControl
    Protected WithEvents Image5 As Image
    Protected WithEvents URL As TextBox
    Protected WithEvents AddButton As LinkButton
    Protected WithEvents RadGrid1 As RadGrid

    ''' <summary>
    ''' Save and Save and Close both check IsValid, so these validators decide whether anything is
    ''' written.
    ''' </summary>
    Protected WithEvents SaveButton As LinkButton
    Protected WithEvents SaveCloseButton As LinkButton
    Protected WithEvents RegularExpressionValidator1 As RegularExpressionValidator
    Protected WithEvents RegularExpressionValidator2 As RegularExpressionValidator
    Protected WithEvents RegularExpressionValidator3 As RegularExpressionValidator
    Protected WithEvents RegularExpressionValidator4 As RegularExpressionValidator
    Protected WithEvents RegularExpressionValidator5 As RegularExpressionValidator
    Protected WithEvents RegularExpressionValidator6 As RegularExpressionValidator
    Protected WithEvents RegularExpressionValidator7 As RegularExpressionValidator
    Protected WithEvents RegularExpressionValidator8 As RegularExpressionValidator
    Protected WithEvents RequiredFieldValidator1 As RequiredFieldValidator
    Protected WithEvents RequiredFieldValidator2 As RequiredFieldValidator
    Protected WithEvents RequiredFieldValidator3 As RequiredFieldValidator
    Protected WithEvents RequiredFieldValidator4 As RequiredFieldValidator
    Protected WithEvents ValidationSummary1 As ValidationSummary
    Protected WithEvents HiddenGoogleSecretKey As TextBox

    ' Named by the head's script and the AJAX settings; no tab of this page places it.
    Protected WithEvents AuthenticationOption As New RadioButtonList() With {.ID = "AuthenticationOption"}

    ' Mono's System.Web has no Control.ValidateRequestMode, which the compiled page sets before it runs; with
    ' web.config's requestValidationMode 2.0 Mono validates no input of a precompiled page, so the mode is only kept.
    Public Shadows Property ValidateRequestMode As ValidateRequestMode

    ''' <summary>
    ''' Read from configuration on every access, so each SqlHelper call below opens its own
    ''' connection from the entry named ConnectionString.
    ''' </summary>
    Private ReadOnly Property ConnectionString As String
        Get
            Return ConfigurationManager.ConnectionStrings("ConnectionString").ConnectionString
        End Get
    End Property

    ''' <summary>
    ''' Init runs on every request, postbacks included, so the list is rebuilt before posted data
    ''' and view state are applied. A locale chosen on a postback can then be matched to an existing
    ''' item.
    ''' </summary>
    Protected Sub Page_Init(sender As Object, e As EventArgs) Handles Me.Init
        ' Specific cultures are ordered by Name, so de-DE comes before en-US. Users see
        ' DisplayName, while Name is the value that is stored and matched against the Locale
        ' column.
        For Each culture As CultureInfo In CultureInfo.GetCultures(CultureTypes.SpecificCultures).OrderBy(Function(c) c.Name)
            LocaleComboBox.Items.Add(New RadComboBoxItem With {.Text = culture.DisplayName, .Value = culture.Name})
        Next
    End Sub

    ''' <summary>
    ''' Fills the form only on the first GET. On a postback the controls keep the user's unsaved
    ''' choices, which would otherwise be overwritten from the database.
    ''' </summary>
    Protected Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
        If IsPostBack Then Return
        Dim preferences As DataTable = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text,
            "SELECT * FROM UserPreferences WHERE UserID = @UserID", New SqlParameter("@UserID", User.Identity.Name)).Tables(0)
        ' A user with no saved row gets en-US and an idle logout of 0. Every other control keeps
        ' the default from its markup until the first save inserts a row.
        If preferences.Rows.Count = 0 Then
            LocaleComboBox.SelectedValue = "en-US"
            BEAutoLogoutIdle.Text = "0"
        Else
            ' Only the first row is read. SavePreferences keeps a single row per UserID through
            ' its ON CONFLICT clause.
            Dim row As DataRow = preferences.Rows(0)
            ' Boolean columns become "True" or "False" through ToString. These strings must match
            ' the values of the radio list items, and SavePreferences turns them back with CBool.
            RadioButtonList1.SelectedValue = row("PasswordVisible").ToString()
            AutoGenerateRadio.SelectedValue = row("AutoGeneratePassword").ToString()
            EnableSearchStickiness.SelectedValue = row("EnableSearchStickiness").ToString()
            ShowActionsToolbar.SelectedValue = row("ShowActionsToolbar").ToString()
            SortPasswordListGrids.SelectedValue = row("SortPasswordListGrids").ToString()
            SortHomeFolderGrids.SelectedValue = row("SortHomeFolderGrids").ToString()
            DefaultPasswordListTemplate.SelectedValue = row("DefaultPasswordListTemplate").ToString()
            DefaultPasswordListTemplatePermissions.SelectedValue = row("DefaultPasswordListTemplatePermissions").ToString()
            LocaleComboBox.SelectedValue = row("Locale").ToString()
            ChooseColorTheme.SelectedValue = row("ColorTheme").ToString()
            ColorPalette.SelectedValue = row("ColorPalette").ToString()
            BEAutoLogoutAfterClose.SelectedValue = row("BEAutoLogoutAfterClose").ToString()
            BEAutoLogoutIdle.Text = row("BEAutoLogoutIdle").ToString()
        End If
        ' Setting SelectedValue in code does not raise SelectedIndexChanged. The handler is called
        ' directly so that ColorPalette's Enabled state matches the loaded or default theme.
        ChooseColorTheme_SelectedIndexChanged(ChooseColorTheme, EventArgs.Empty)
    End Sub

    ' The own palette can be chosen only with Choose My Own.
    Protected Sub ChooseColorTheme_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ChooseColorTheme.SelectedIndexChanged
        ' The comparison is exact and case-sensitive. Any theme other than the value MyOwn
        ' disables the palette box.
        ColorPalette.Enabled = (ChooseColorTheme.SelectedValue = "MyOwn")
    End Sub

    Protected Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        ' IsValid reflects the page's validators. When any of them fails, nothing is saved and the
        ' page is shown again with the ValidationSummary.
        If IsValid Then SavePreferences()
    End Sub

    Protected Sub SaveCloseButton_Click(sender As Object, e As EventArgs) Handles SaveCloseButton.Click
        If Not IsValid Then Return
        SavePreferences()
        ' Runs only after a successful save. The browser is sent to the application root, and
        ' Response.Redirect ends the current response at this point.
        Response.Redirect("~/")
    End Sub

    Private Sub SavePreferences()
        ' A palette is kept only for the MyOwn theme. With any other theme the parameter value is
        ' Nothing, whatever the disabled box still shows.
        Dim palette As String = If(ChooseColorTheme.SelectedValue = "MyOwn", ColorPalette.SelectedValue, Nothing)
        ' Inserts the user's row, or updates every column of an existing one when UserID already
        ' exists. This keeps one row per user for Page_Load to read. The radio values go through
        ' CBool, so "True" becomes True, and the idle text goes through CInt, so "15" becomes 15.
        SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text,
            "INSERT INTO UserPreferences (UserID, PasswordVisible, AutoGeneratePassword, EnableSearchStickiness, ShowActionsToolbar, " &
            "SortPasswordListGrids, SortHomeFolderGrids, DefaultPasswordListTemplate, DefaultPasswordListTemplatePermissions, Locale, " &
            "ColorTheme, ColorPalette, BEAutoLogoutAfterClose, BEAutoLogoutIdle) " &
            "VALUES (@UserID, @PasswordVisible, @AutoGeneratePassword, @EnableSearchStickiness, @ShowActionsToolbar, " &
            "@SortPasswordListGrids, @SortHomeFolderGrids, @DefaultPasswordListTemplate, @DefaultPasswordListTemplatePermissions, @Locale, " &
            "@ColorTheme, @ColorPalette, @BEAutoLogoutAfterClose, @BEAutoLogoutIdle) " &
            "ON CONFLICT (UserID) DO UPDATE SET PasswordVisible = EXCLUDED.PasswordVisible, AutoGeneratePassword = EXCLUDED.AutoGeneratePassword, " &
            "EnableSearchStickiness = EXCLUDED.EnableSearchStickiness, ShowActionsToolbar = EXCLUDED.ShowActionsToolbar, " &
            "SortPasswordListGrids = EXCLUDED.SortPasswordListGrids, SortHomeFolderGrids = EXCLUDED.SortHomeFolderGrids, " &
            "DefaultPasswordListTemplate = EXCLUDED.DefaultPasswordListTemplate, " &
            "DefaultPasswordListTemplatePermissions = EXCLUDED.DefaultPasswordListTemplatePermissions, Locale = EXCLUDED.Locale, " &
            "ColorTheme = EXCLUDED.ColorTheme, ColorPalette = EXCLUDED.ColorPalette, " &
            "BEAutoLogoutAfterClose = EXCLUDED.BEAutoLogoutAfterClose, BEAutoLogoutIdle = EXCLUDED.BEAutoLogoutIdle",
            New SqlParameter("@UserID", User.Identity.Name),
            New SqlParameter("@PasswordVisible", CBool(RadioButtonList1.SelectedValue)),
            New SqlParameter("@AutoGeneratePassword", CBool(AutoGenerateRadio.SelectedValue)),
            New SqlParameter("@EnableSearchStickiness", CBool(EnableSearchStickiness.SelectedValue)),
            New SqlParameter("@ShowActionsToolbar", CBool(ShowActionsToolbar.SelectedValue)),
            New SqlParameter("@SortPasswordListGrids", SortPasswordListGrids.SelectedValue),
            New SqlParameter("@SortHomeFolderGrids", SortHomeFolderGrids.SelectedValue),
            New SqlParameter("@DefaultPasswordListTemplate", DefaultPasswordListTemplate.SelectedValue),
            New SqlParameter("@DefaultPasswordListTemplatePermissions", DefaultPasswordListTemplatePermissions.SelectedValue),
            New SqlParameter("@Locale", LocaleComboBox.SelectedValue),
            New SqlParameter("@ColorTheme", ChooseColorTheme.SelectedValue),
            New SqlParameter("@ColorPalette", palette),
            New SqlParameter("@BEAutoLogoutAfterClose", CBool(BEAutoLogoutAfterClose.SelectedValue)),
            New SqlParameter("@BEAutoLogoutIdle", CInt(BEAutoLogoutIdle.Text)))
    End Sub

    Protected Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        ' Blank or whitespace-only input is ignored. Otherwise the trimmed text is stored, so "
        ' abc " is saved as "abc".
        If URL.Text.Trim() = "" Then Return
        SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, "INSERT INTO IgnoredURLs (UserID, URL) VALUES (@UserID, @URL)",
            New SqlParameter("@UserID", User.Identity.Name), New SqlParameter("@URL", URL.Text.Trim()))
        ' Clears the box so the next entry starts empty.
        URL.Text = ""
        ' Rebind makes the grid raise NeedDataSource again, so the list reloads from the database
        ' and includes the new row in URL order.
        RadGrid1.Rebind()
    End Sub

    Protected Sub RadGrid1_NeedDataSource(sender As Object, e As GridNeedDataSourceEventArgs) Handles RadGrid1.NeedDataSource
        ' Only the current user's rows are loaded, sorted by URL. SettingID is fetched so that
        ' RadMenu1_ItemClick can read it as the row's data key.
        RadGrid1.DataSource = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text,
            "SELECT SettingID, URL FROM IgnoredURLs WHERE UserID = @UserID ORDER BY URL", New SqlParameter("@UserID", User.Identity.Name)).Tables(0)
    End Sub

    ' The row menu's Delete: removes the ignored URL of the menu's row.
    Protected Sub RadMenu1_ItemClick(sender As Object, e As RadMenuEventArgs)
        ' The menu sits inside a grid row, so its NamingContainer is that row's GridItem. The
        ' row's SettingID is read from there.
        Dim row As GridItem = CType(CType(sender, RadMenu).NamingContainer, GridItem)
        ' Matching on UserID as well as SettingID means the delete removes a row only when it
        ' belongs to the requesting user.
        SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, "DELETE FROM IgnoredURLs WHERE SettingID = @SettingID AND UserID = @UserID",
            New SqlParameter("@SettingID", row.GetDataKeyValue("SettingID")), New SqlParameter("@UserID", User.Identity.Name))
        ' Reloads the grid through NeedDataSource so the deleted URL disappears from the list.
        RadGrid1.Rebind()
    End Sub
End Class
