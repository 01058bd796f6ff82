Imports Xunit

''' <summary>
''' Each of the four sections that MainForm creates: what is typed into it, saved and read back
''' into a fresh control comes back the same.
''' </summary>
Public Class SectionTests

    ''' <summary>
    ''' xUnit creates a new instance for each test, so Prepare runs before every test and copies the
    ''' lists to where the controls look for them.
    ''' </summary>
    Public Sub New()
        Prepare()
    End Sub

    ''' <summary>
    ''' The same Name control is saved as member 0 under the tag "Name" and as member 3 under
    ''' "SpouseHolderName". The class name stays "Name" in both cases; only the load tag and the
    ''' member number change.
    ''' </summary>
    <Theory>
    <InlineData(0, "Name")>
    <InlineData(3, "SpouseHolderName")>
    Public Sub NameComesBackForEachHolder(ByVal intMember As Integer, ByVal strTag As String)
        Dim typed As New Name.Name
        Field(typed, "FirstName").Text = "Ann"
        Field(typed, "MiddleInitial").Text = "B"
        Field(typed, "LastName").Text = "Carter"
        Field(typed, "Suffix").Text = "Jr"
        Dim loaded As New Name.Name
        loaded.RetrieveArrayList(SaveAndReload("Name", strTag, intMember, typed.RetrieveXMLObject))
        Assert.Equal({"Ann", "B", "Carter", "Jr"}, {loaded.FirstName, loaded.MiddleName, loaded.LastName, loaded.Suffix})
    End Sub

    <Fact>
    Public Sub IncomeComesBack()
        Dim typed As New Income.Income
        ' Passing "" fills each list with nothing preselected. The values are then typed into the
        ' combo text, which is what RetrieveXMLObject reads.
        typed.GetIncomeList("")
        typed.GetLiquidAssetsList("")
        typed.GetNetWorthList("")
        Field(typed, "IncomeType").Text = "$50,000 - $100,000"
        Field(typed, "LiquidAssets").Text = "Under $25,000"
        Field(typed, "NetWorth").Text = "Over $1,000,000"
        Dim loaded As New Income.Income
        ' The fresh control needs its lists loaded before RetrieveArrayList, so that each combo
        ' has an item to match.
        loaded.GetIncomeList("")
        loaded.GetLiquidAssetsList("")
        loaded.GetNetWorthList("")
        loaded.RetrieveArrayList(SaveAndReload("Income", "Income", 2, typed.RetrieveXMLObject))
        Assert.Equal({"$50,000 - $100,000", "Under $25,000", "Over $1,000,000"}, {loaded.Income, loaded.LiquidAsset, loaded.NetWorth})
        ' RetrieveArrayList sets AlreadyLoaded even for a control that was never cleared.
        Assert.True(loaded.AlreadyLoaded)
    End Sub

    <Fact>
    Public Sub PrimaryAdditionalComesBack()
        Dim typed As New PrimaryAdditional.PrimaryAdditional
        typed.GetStateCountryControl("", True)
        typed.GetAmountList("")
        ' Only the typed control calls SetDatePicker, because it changes labels and fonts, not the
        ' date.
        typed.SetDatePicker()
        typed.Citizenship = "CA - Canada"
        typed.DateofBirth = "02/03/1961"
        ' Typing into the combo does not change its selection, so the typed control's CostBasis
        ' stays empty. The loaded control's CostBasis is set when FindComboMatch selects "$25,000
        ' - $50,000".
        Field(typed, "CostBasis").Text = "$25,000 - $50,000"
        Field(typed, "ShortName1").Text = "CARTER A"
        Field(typed, "ShortName2").Text = "A CARTER"
        Dim loaded As New PrimaryAdditional.PrimaryAdditional
        loaded.GetStateCountryControl("", True)
        loaded.GetAmountList("")
        ' Saved as class "AdditionalInformation" and read back under the same tag, as member 0.
        loaded.RetrieveArrayList(SaveAndReload("AdditionalInformation", "AdditionalInformation", 0, typed.RetrieveXMLObject))
        Assert.Equal({"CA - Canada", "02/03/1961", "$25,000 - $50,000", "CARTER A", "A CARTER"},
                     {loaded.Citizenship, loaded.DateofBirth, loaded.CostBasis, loaded.FirstShortName, loaded.SecondShortName})
    End Sub

    ''' <summary>
    ''' Fills fourteen text fields by Tag, two state properties and two check boxes. After
    ''' reloading, each text must match, the states must come back, and each checked box must read
    ''' back as "Yes".
    ''' </summary>
    <Fact>
    Public Sub CheckingComesBackWithBothCheckBoxes()
        Dim typed As New Checking.Checking
        typed.GetStateCountryControl("", True)
        Dim values As New Dictionary(Of String, String) From {
            {"CheckingPrimaryName", "Ann Carter"}, {"CheckingSecondaryName", "Bo Carter"}, {"CheckingAddress1", "1 Main St"},
            {"CheckingZipCode", "60601"}, {"CheckingCity", "Chicago"}, {"ShippingPrimaryName", "Ann C"},
            {"ShippingSecondaryName", "Bo C"}, {"ShippingAddress1", "2 Elm St"}, {"ShippingZipCode", "10001"},
            {"ShippingCity", "New York"}, {"YearsAtAddress", "4"}, {"YearsAtEmployer", "9"},
            {"PrimaryMothersMaidenName", "Doe"}, {"SecondaryMothersMaidenName", "Roe"}}
        For Each pair In values
            Field(typed, pair.Key).Text = pair.Value
        Next
        typed.AccountState = "IL - Illinois"
        typed.ShipState = "NY - New York"
        CType(Field(typed, "IsPrintOnCheck"), CheckBox).Checked = True
        CType(Field(typed, "IsWantingMargin"), CheckBox).Checked = True
        Dim loaded As New Checking.Checking
        loaded.GetStateCountryControl("", True)
        loaded.RetrieveArrayList(SaveAndReload("CheckWriting", "CheckWriting", 0, typed.RetrieveXMLObject))
        For Each pair In values
            Assert.Equal(pair.Value, Field(loaded, pair.Key).Text)
        Next
        Assert.Equal({"IL - Illinois", "NY - New York", "Yes", "Yes"}, {loaded.AccountState, loaded.ShipState, loaded.Redemption, loaded.Margin})
    End Sub

    <Theory>
    <InlineData(GetType(Dependents.Dependents), "lsvDependents", "txtFirstname")>
    <InlineData(GetType(Associates.Associate), "lsvAssociate", "txtFirst")>
    <InlineData(GetType(OtherBrokerage.OtherBrokerage), "lsvOtherBrokerage", "txtInstitutionName")>
    <InlineData(GetType(DuplicateCopy.DuplicateCopy), "lsvDuplicate", "txtFirst")>
    Public Sub EditAndRemoveActOnTheRowDoubleClicked(ByVal typList As Type, ByVal strList As String, ByVal strNameBox As String)
        ' Each list control is placed on a shown form, as it is in the program, so that its
        ' buttons and selection act as they do for a user.
        Using frmHost As New Form
            Dim ctl As Control = Activator.CreateInstance(typList)
            frmHost.Controls.Add(ctl)
            frmHost.Show()
            For Each strName In {"Ann", "Bo", "Cy"}
                Named(ctl, strNameBox).Text = strName
                CType(Named(ctl, "btnAdd"), Button).PerformClick()
            Next
            Dim lsvRows As ListView = Named(ctl, strList)
            ' Row 0 is double-clicked, but row 1 is selected before Edit. Edit must still change
            ' the double-clicked row, turning "Ann" into "Ada".
            DoubleClickRow(lsvRows, 0)
            lsvRows.Items(0).Selected = False
            lsvRows.Items(1).Selected = True
            Named(ctl, strNameBox).Text = "Ada"
            CType(Named(ctl, "btnEdit"), Button).PerformClick()
            ' In the same way, Remove must drop the double-clicked row 2 ("Cy") and not the
            ' selected row 1, leaving "Ada" and "Bo".
            DoubleClickRow(lsvRows, 2)
            lsvRows.Items(2).Selected = False
            lsvRows.Items(1).Selected = True
            CType(Named(ctl, "btnRemove"), Button).PerformClick()
            Assert.Equal({"Ada", "Bo"}, lsvRows.Items.Cast(Of ListViewItem)().Select(Function(lsi) lsi.Text))
        End Using
    End Sub

    <Fact>
    Public Sub OtherBrokerageRowShowsOnlyItsOwnChecks()
        Using frmHost As New Form
            Dim ctl As New OtherBrokerage.OtherBrokerage
            frmHost.Controls.Add(ctl)
            frmHost.Show()
            ' The stock box is ticked when the first row is added. Showing row 0 and then row 1
            ' must leave it unticked, so the second row has to hold the stock check off, and
            ' loading that row must clear the tick left by the first row.
            Dim ckStock As CheckBox = Named(ctl, "ckStockYes")
            ckStock.Checked = True
            CType(Named(ctl, "btnAdd"), Button).PerformClick()
            CType(Named(ctl, "btnAdd"), Button).PerformClick()
            DoubleClickRow(Named(ctl, "lsvOtherBrokerage"), 0)
            DoubleClickRow(Named(ctl, "lsvOtherBrokerage"), 1)
            Assert.False(ckStock.Checked)
        End Using
    End Sub

    ''' <summary>
    ''' Selects one row of the list and double-clicks it, as a user picks a row to change.
    ''' </summary>
    Private Sub DoubleClickRow(ByVal lsvRows As ListView, ByVal intRow As Integer)
        For Each lsi As ListViewItem In lsvRows.Items
            ' Only intRow ends up selected; every other row is deselected.
            lsi.Selected = (lsi.Index = intRow)
        Next
        ' OnDoubleClick is protected, so it is called through reflection on the ListView to raise
        ' its DoubleClick event as a user's double-click would.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(lsvRows, {EventArgs.Empty})
    End Sub

End Class
