Imports System.IO
Imports Xunit
Imports ContractTracker

' The program's forms share one state and one display, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program as its users run it: the start screen, and the wizard shown for a new file.
''' </summary>
Public Class MainFormTests

    <Fact>
    Public Sub StartScreenListsTheFilesInDataFiles()
        ' StartProgram gives each run a new, empty data folder, so the one file written here must
        ' be the only one listed.
        StartProgram()
        File.WriteAllText(strFileLocation & "clients", "")
        Using frmOpen As New OpenForm
            Dim cboFiles As ComboBox = frmOpen.Controls.Find("cboOpenFile", True)(0)
            Assert.Equal({"clients"}, cboFiles.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub EveryPageFillsItsListsWhenShown()
        ' Naming a file that does not yet exist starts the program as it does for a new file.
        StartProgram("new.xml")
        Using frmMain As New MainForm
            frmMain.Show()
            ' Every page is shown first so that each page's Paint handler fills its lists. Any
            ' combo still empty is then reported as Parent.Name and Name.
            ShowPages(frmMain.tbcContacts)
            Dim empty = From cbo In AllControls(frmMain).OfType(Of ComboBox)() Where cbo.Items.Count = 0 Select cbo.Parent.Name & "." & cbo.Name
            Assert.Empty(empty)
        End Using
    End Sub

    ''' <summary>
    ''' Each row gives an account type, the caption expected on the primary page, and a
    ''' comma-separated list of the pages that should be enabled. Every other page of the seven
    ''' checked must be disabled.
    ''' </summary>
    <Theory>
    <InlineData("Individual", "Primary", "tbpFinancial")>
    <InlineData("Joint - Tenant by Entirety", "Primary", "tbpSpouse,tbpFinancial")>
    <InlineData("Joint - Tenants in Common", "Primary", "tbpHolder2,tbpHolder4Outside,tbpFinancial")>
    <InlineData("IRA - Roth", "Primary", "tbpBeneficiary,tbpFinancial")>
    <InlineData("Guardianship", "Minor", "tbpSpouse,tbpFinancial")>
    <InlineData("Trust", "Trust", "tbpAssociates,tbpTransactions")>
    Public Sub AccountTypeEnablesItsPages(ByVal strType As String, ByVal strPrimaryCaption As String, ByVal strEnabled As String)
        StartProgram("new.xml")
        Using frmMain As MainForm = StartAccount(strType)
            For Each strPage In {"tbpSpouse", "tbpHolder2", "tbpHolder4Outside", "tbpBeneficiary", "tbpAssociates", "tbpTransactions", "tbpFinancial"}
                ' Passes when a listed page is enabled or an unlisted page is disabled; the
                ' failure message names the page.
                Assert.True(strEnabled.Split(","c).Contains(strPage) = frmMain.Controls.Find(strPage, True)(0).Enabled, strPage)
            Next
            Assert.Equal(strPrimaryCaption, frmMain.tbpPrimary.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Trust enables the transactions page. Changing the type to "IRA - Roth" on the detail page
    ''' and clicking back to the names page must disable it again.
    ''' </summary>
    <Fact>
    Public Sub ChangingTheTypeFromTrustTurnsItsTransactionsPageOff()
        StartProgram("new.xml")
        Using frmMain As MainForm = StartAccount("Trust")
            ClickTab(frmMain.tbpAccountDetail)
            Pick(Field(frmMain.AccountInfo1, "Type"), "IRA - Roth")
            ClickTab(frmMain.tbpAccountNames)
            Assert.False(frmMain.tbpTransactions.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Presses Next 60 times. After each press, the selected page at every level of nested tab
    ''' controls is recorded and must be enabled, and the type's last names page must be among the
    ''' pages shown.
    ''' </summary>
    <Theory>
    <InlineData("Corporation", "tbpAssociates")>
    <InlineData("Joint - Tenant by Entirety", "tbpSpouse")>
    Public Sub MoveNextShowsOnlyEnabledPagesToTheEnd(ByVal strType As String, ByVal strLastNamesPage As String)
        StartProgram("new.xml")
        Using frmMain As MainForm = StartAccount(strType)
            Dim shown As New List(Of String)
            For intPress As Integer = 1 To 60
                frmMain.btnContactMovenext.PerformClick()
                Dim tbcPages As TabControl = frmMain.tbcContacts
                ' Walks down through the selected page's first inner TabControl until a page has
                ' none.
                While tbcPages IsNot Nothing
                    Assert.True(tbcPages.SelectedTab.Enabled, tbcPages.SelectedTab.Name)
                    shown.Add(tbcPages.SelectedTab.Name)
                    tbcPages = tbcPages.SelectedTab.Controls.OfType(Of TabControl)().FirstOrDefault()
                End While
            Next
            Assert.Contains(strLastNamesPage, shown)
        End Using
    End Sub

    <Fact>
    Public Sub ZipCodeFillsCityAndStateOnTheAddressPage()
        StartProgram("new.xml")
        Using frmMain As MainForm = StartAccount("Individual")
            Dim txtZip As Control = Field(frmMain.PrimaryAddress, "ZipCode")
            ' Focus is given to the zip box and then moved to City, because the test expects the
            ' lookup to run when focus leaves the box. "98101" must then fill "Seattle" and "WA -
            ' Washington".
            txtZip.Focus()
            txtZip.Text = "98101"
            Field(frmMain.PrimaryAddress, "City").Focus()
            Assert.Equal("Seattle", Field(frmMain.PrimaryAddress, "City").Text)
            Assert.Equal("WA - Washington", CType(Field(frmMain.PrimaryAddress, "StateCountry"), StateCountry.StateCountry).StateCountry)
        End Using
    End Sub

    ''' <summary>
    ''' Shows each page of the tab control, and of the tab controls inside it, in turn, so that
    ''' each page's Paint handler runs.
    ''' </summary>
    Private Sub ShowPages(ByVal tbcPages As TabControl)
        For Each tbpPage As TabPage In tbcPages.TabPages
            tbcPages.SelectedTab = tbpPage
            ' Refresh forces the page to paint, and DoEvents processes the pending messages, so
            ' the Paint handler runs before the next page is selected.
            tbpPage.Refresh()
            Application.DoEvents()
            For Each tbcInner In tbpPage.Controls.OfType(Of TabControl)()
                ShowPages(tbcInner)
            Next
        Next
    End Sub

    Private Function AllControls(ByVal ctlParent As Control) As IEnumerable(Of Control)
        ' Yields depth first, each control before its children; for a form holding a group box
        ' with a text box inside, that gives the group box, then the text box.
        Return ctlParent.Controls.Cast(Of Control)().SelectMany(Function(ctl) {ctl}.Concat(AllControls(ctl)))
    End Function

End Class
