Imports WizardXMLBinary
Imports WizardSerializer
Imports XMLTypes
''' <summary>
''' Holds one loaded account file at a time. Every reader below indexes into it through the same
''' stored position, so one instance serves one selected account until FindAccountIndex runs again.
''' </summary>
Public Class ptretrv
    ''' <summary>
    ''' The object graph every reader walks. It starts as a new Petuna and is replaced only when a
    ''' Load function's deserializer returns normally, so a failed load leaves the previous graph in
    ''' place.
    ''' </summary>
    Private gclsAccount As New WizardXMLBinary.Petuna
    ''' <summary>
    ''' Position in gclsAccount.AcctType of the selected account, written only by FindAccountIndex
    ''' on a match. A failed search leaves the old value here, so readers rely on gblnAccountFound
    ''' as their guard rather than on this value.
    ''' </summary>
    Private gintClsIndex As Integer
    ''' <summary>
    ''' True only after FindAccountIndex has matched an account, and GetCtrlInfo returns an empty
    ''' list while it is False. No Load function clears it, so after a new load it can still
    ''' describe a selection made against the previous graph.
    ''' </summary>
    Private gblnAccountFound As Boolean

    ''' <summary>
    ''' Replaces the account graph with one read from a binary file through WizardSerializer and
    ''' reports success. Any exception from the read is caught here, shown in a message box with its
    ''' error number and description, and turned into False, so callers only need to test the
    ''' Boolean result.
    ''' </summary>
    Public Function LoadBinary(ByVal strFileName As String) As Boolean
        Dim blnRetrun As Boolean = True
        Try
            ' The assignment runs only if the deserializer returns, so on failure gclsAccount
            ' still holds whatever was loaded before, and the earlier account selection still
            ' points into that old graph.
            gclsAccount = WizardSerializer.Serializer.BinaryDeserialize(strFileName)
        Catch ex As Exception
            blnRetrun = False
            ' Inside a Catch block the Err object is filled from the caught exception, so
            ' Err.Number and Err.Description describe the same failure as ex. The message box is
            ' modal and blocks until the user dismisses it.
            MsgBox("Data file could not be loaded.  Err: " & Err.Number & " Description: " & Err.Description, , "Date File Load Error")
        End Try
        Return blnRetrun
    End Function

    ''' <summary>
    ''' Same contract as LoadBinary for an XML file: True on success, False and a message box on any
    ''' exception, and the previous graph kept on failure.
    ''' </summary>
    Public Function LoadXML(ByVal strFileName As String) As Boolean
        Dim blnRetrun As Boolean = True
        Try
            gclsAccount = WizardSerializer.Serializer.XMLDeserialize(strFileName)
        Catch ex As Exception
            blnRetrun = False
            MsgBox("Data file could not be loaded.  Err: " & Err.Number & " Description: " & Err.Description, , "Date File Load Error")
        End Try
        Return blnRetrun
    End Function
    ''' <summary>
    ''' Same contract as LoadBinary for a SOAP-formatted file. The three Load functions differ only
    ''' in which WizardSerializer method they call.
    ''' </summary>
    Public Function LoadSOAP(ByVal strFileName As String) As Boolean
        Dim blnRetrun As Boolean = True
        Try
            gclsAccount = WizardSerializer.Serializer.SoapDeserialize(strFileName)
        Catch ex As Exception
            blnRetrun = False
            MsgBox("Data file could not be loaded.  Err: " & Err.Number & " Description: " & Err.Description, , "Date File Load Error")
        End Try
        Return blnRetrun
    End Function
    ''' <summary>
    ''' Lists the AccountID of each AcctType entry in array order, so the item at position i belongs
    ''' to AcctType(i). For example, IDs A, B and C give the list A, B, C, and passing B to
    ''' FindAccountIndex stores index 1. There is no Try, so an exception from reading AcctType
    ''' reaches the caller.
    ''' </summary>
    Public Function IndexAccounts() As ArrayList
        Dim arrAcct As New ArrayList
        Dim iAcct As Integer
        ' Zero-based bound: Length - 1 is the last valid index. An empty array gives the range 0
        ' to -1, the body never runs, and an empty list is returned.
        For iAcct = 0 To (gclsAccount.AcctType.Length - 1)
            arrAcct.Add(gclsAccount.AcctType(iAcct).AccountID)
        Next
        Return arrAcct
    End Function

    ''' <summary>
    ''' Selects the account that later GetCtrlInfo calls read. The search is linear from index 0 and
    ''' stops at the first AccountID equal to the argument, so when IDs repeat only the first of
    ''' them can be selected. The argument is compared directly with AccountID as a String, and with
    ''' no Try a missing AcctType array throws to the caller.
    ''' </summary>
    Public Sub FindAccountIndex(ByVal intMyAccount As String)
        Dim intMaxAcct As Integer = gclsAccount.AcctType.Length - 1
        ' The flag is cleared before the search, so a miss leaves GetCtrlInfo returning empty
        ' lists. gintClsIndex is not cleared and keeps its last value.
        gblnAccountFound = False
        Dim intIndex As Integer
        For intIndex = 0 To intMaxAcct
            If gclsAccount.AcctType(intIndex).AccountID = intMyAccount Then
                ' The index and the flag are set together, and the loop then exits so the first
                ' match wins.
                gintClsIndex = intIndex
                gblnAccountFound = True
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sends a control's tag name to the reader for that part of the selected account and returns
    ''' its list. intAttribute goes only to readers that work per person, where 0 usually selects
    ''' the primary holder and other values are compared with each record's MemberID. Readers for
    ''' account-wide data ignore it. Several tags map to one reader with a fixed key; for example,
    ''' AssetStocks calls GetSpecificAsset with Stocks, and LongTermCare calls GetGoal with
    ''' Long-TermCare.
    ''' </summary>
    Public Function GetCtrlInfo(ByVal strTagName As String, ByVal intAttribute As Integer) As ArrayList
        ' Guard for the call order: until FindAccountIndex has matched, no reader runs and the
        ' caller gets a new empty list, so AcctType is never indexed for an account that was not
        ' found.
        If gblnAccountFound Then
            Select Case strTagName
                Case "AccountInformation"
                    Return GetAccountInfomation()
                Case "AccountInstructions"
                    Return GetAccountInstruction()
                Case "NYSERegistration"
                    Return GetNYSERegistration()
                Case "TaxWithholdingsW9Backup"
                    Return GetTaxWithholdingsW9Backup()
                Case "EstablishMargin"
                    Return GetEstablisMargin()
                Case "AccountDetailOptions"
                    Return GetAccountDetailOptins()
                ' Both tags share GetName, where intAttribute chooses between the primary holder,
                ' a member record, all beneficiaries or all associates.
                Case "Name", "SpouseHolderName"
                    Return GetName(intAttribute)
                Case "AddressInformation"
                    Return GetAddressInformation(intAttribute)
                Case "AdditionalInformation"
                    Return GetAdditionalInformation(intAttribute)
                ' Returns every beneficiary whatever intAttribute holds, as a list of per-person
                ' lists rather than a flat list of entries.
                Case "BeneficiaryName"
                    Return GetBeneficiariesAll()
                Case "AssociatesName"
                    Return GetAssociatesAll()
                Case "PhoneNumber"
                    Return GetPhoneNumber(intAttribute)
                Case "EmailAddresses"
                    Return GetEmailAddresses(intAttribute)
                Case "PreferredContactMethod"
                    Return GetContactMethod(intAttribute)
                Case "PhysicalAddress"
                    Return GetPhysicalAddress(intAttribute)
                Case "PublicSecurities"
                    Return GetPublicSecurities(intAttribute)
                Case "OfficerStatus"
                    Return GetOfficerStatus(intAttribute)
                Case "ClientCompanyRelationship"
                    Return GetRelationship(intAttribute)
                Case "EmployerOfClient"
                    Return GetEmployerOfClient(intAttribute)
                Case "AttorneyInformation"
                    Return GetAttorneyInfo(intAttribute)
                Case "CPAInformation"
                    Return GetCPAInfo(intAttribute)
                Case "Employment"
                    Return GetEmploymentInfo(intAttribute)
                Case "BusinessInformation"
                    Return GetBusinessInfo(intAttribute)
                Case "TemporaryAddress"
                    Return GetTempAddress(intAttribute)
                Case "DuplicateCopies"
                    Return GetDuplicateCopies(intAttribute)
                Case "Asset"
                    Return GetAssets(intAttribute)
                ' Each asset tag maps to the Name stored on Asset records: the tag without its
                ' Asset prefix is the key, so AssetMutualFunds looks for an Asset whose Name is
                ' MutualFunds.
                Case "AssetMunicipalBonds"
                    Return GetSpecificAsset("MunicipalBonds", intAttribute)
                Case "AssetGovernmentBonds"
                    Return GetSpecificAsset("GovernmentBonds", intAttribute)
                Case "AssetMutualFunds"
                    Return GetSpecificAsset("MutualFunds", intAttribute)
                Case "AssetStocks"
                    Return GetSpecificAsset("Stocks", intAttribute)
                Case "AssetCDs"
                    Return GetSpecificAsset("CDs", intAttribute)
                Case "AssetRealEstate"
                    Return GetSpecificAsset("RealEstate", intAttribute)
                Case "AssetAnnuities"
                    Return GetSpecificAsset("Annuities", intAttribute)
                Case "AssetStockOptions"
                    Return GetSpecificAsset("StockOptions", intAttribute)
                Case "AssetOther"
                    Return GetSpecificAsset("Other", intAttribute)
                Case "FutureIncome"
                    Return GetFutureIncome(intAttribute)
                Case "BankInformation"
                    Return GetBankInFormation(intAttribute)
                Case "InsuranceTypes"
                    Return GetInsuranceTypes(intAttribute)
                Case "Transactions"
                    Return GetTransactions()
                Case "MaritalInformation"
                    Return GetMaritialInfo(intAttribute)
                Case "DependentInformation"
                    Return GetDependentInfo(intAttribute)
                Case "Income"
                    Return GetIncomeInfo(intAttribute)
                Case "OtherBrokerage"
                    Return GetOtherBrokerage(intAttribute)
                Case "FinancialPlans"
                    Return GetFinancialPlan(intAttribute)
                ' Goal tags pass the stored goal name, which is not always the tag text:
                ' LongTermCare becomes Long-TermCare, ProvideForDependent becomes
                ' ProvideforDependent and ExperienceOther becomes Other. Changing these strings
                ' changes which InvestmentGoals entry can be found.
                Case "Retirement"
                    Return GetGoal("Retirement")
                Case "Education"
                    Return GetGoal("Education")
                Case "WealthPreservation"
                    Return GetGoal("WealthPreservation")
                Case "VacationHome"
                    Return GetGoal("VacationHome")
                Case "LongTermCare"
                    Return GetGoal("Long-TermCare")
                Case "ProvideForDependent"
                    Return GetGoal("ProvideforDependent")
                Case "ExperienceOther"
                    Return GetGoal("Other")
                ' These tags read InvestmentExperience instead of InvestmentGoals, and the tag
                ' text itself is the key.
                Case "Stocks"
                    Return GetExperience("Stocks")
                Case "MutualFunds"
                    Return GetExperience("MutualFunds")
                Case "Margin"
                    Return GetExperience("Margin")
                Case "Bonds"
                    Return GetExperience("Bonds")
                Case "Options"
                    Return GetExperience("Options")
                Case "CDs"
                    Return GetExperience("CDs")
                Case "BrokerTradeDiscretion"
                    Return GetBrokerDiscretion()
                Case "ThirdPartyTradeAuth"
                    Return GetThirdPartyAuth()
                Case "Experience"

                Case "MoneyMarketInformation"
                    Return GetMoneyMarket()
                Case "CheckWriting"
                    Return GetCheckWriting()
                ' One Case covers eight plan tags whose text equals the stored
                ' RetirementType.Type, so the tag is passed through unchanged. RetirementOther is
                ' the one plan tag that is mapped, to Other.
                Case "IRA", "Keogh", "401(k)", "QualifiedPensionPlan", "403(b)", "MoneyPurchasePlan", "ProfitSharing", "SEP/SARSEP"
                    Return GetRetirementPlan(intAttribute, strTagName)
                Case "RetirementOther"
                    Return GetRetirementPlan(intAttribute, "Other")
                Case "WillPOAInformation"
                    Return getWillPoaInfo(intAttribute)


            End Select
        Else
            ' Every call made before a successful FindAccountIndex gets this fresh empty list.
            Return New ArrayList
        End If
    End Function
    ''' <summary>
    ''' Flattens the selected account's AccountInformation, including the nested SSNTaxID and W8
    ''' values, into one list of sixteen entries in a fixed order. The member number is the empty
    ''' string because these values belong to the account and not to a person. There is no Try, so a
    ''' missing nested object such as SSNTaxID or W8 throws out through GetCtrlInfo to its caller.
    ''' </summary>
    Private Function GetAccountInfomation() As ArrayList
        Dim arrList As New ArrayList
        ' The New instance is replaced on the next line by the account's own object, and the With
        ' block then reads the stored data directly.
        Dim infAccountInformation As New AccountInformation
        infAccountInformation = gclsAccount.AcctType(gintClsIndex).AccountDetail.AccountInformation
        With infAccountInformation
            Me.AddToList(arrList, "", .AccountResidency, "AccountResidency")
            Me.AddToList(arrList, "", .AcquiredExplanation, "AcquiredExplanation")
            Me.AddToList(arrList, "", .BusinessType, "BusinessType")
            Me.AddToList(arrList, "", .HowAcquired, "HowAcquired")
            Me.AddToList(arrList, "", .InitialTransaction, "InitialTransaction")
            Me.AddToList(arrList, "", .Managed, "Managed")
            Me.AddToList(arrList, "", .Number, "Number")
            Me.AddToList(arrList, "", .Plan, "Plan")
            Me.AddToList(arrList, "", .RepNumber, "RepNumber")
            ' Tags use only the leaf property name, so TaxNumber and TaxType come from SSNTaxID,
            ' and BEN, CI, EXP and IMY come from W8. Consumers match on these tags, not on the
            ' property path.
            Me.AddToList(arrList, "", .SSNTaxID.TaxNumber, "TaxNumber")
            Me.AddToList(arrList, "", .SSNTaxID.TaxType, "TaxType")
            Me.AddToList(arrList, "", .Type, "Type")
            Me.AddToList(arrList, "", .W8.BEN, "BEN")
            Me.AddToList(arrList, "", .W8.CI, "CI")
            Me.AddToList(arrList, "", .W8.EXP, "EXP")
            Me.AddToList(arrList, "", .W8.IMY, "IMY")
        End With

        Return arrList
    End Function

    ''' <summary>
    ''' Same pattern as GetAccountInfomation for AccountInstructions: seven entries with an empty
    ''' member number and no exception handling.
    ''' </summary>
    Private Function GetAccountInstruction() As ArrayList
        Dim arrList As New ArrayList
        Dim accInstruction As New AccountInstructions
        accInstruction = gclsAccount.AcctType(gintClsIndex).AccountDetail.AccountInstructions
        With accInstruction
            Me.AddToList(arrList, "", .Stock, "Stock")
            Me.AddToList(arrList, "", .Cash, "Cash")
            Me.AddToList(arrList, "", .Dividend, "Dividend")
            Me.AddToList(arrList, "", .Reinvestment, "Reinvestment")
            Me.AddToList(arrList, "", .ReinvestPrincipal, "ReinvestPrincipal")
            Me.AddToList(arrList, "", .Receive1099, "Receive1099")
            Me.AddToList(arrList, "", .InvestmentStyle, "InvestmentStyle")
        End With
        Return arrList
    End Function
    ''' <summary>
    ''' Copies the six registration lines and LineCount. When NYSERegistration exists the list
    ''' always has seven entries, whatever LineCount says.
    ''' </summary>
    Private Function GetNYSERegistration() As ArrayList
        Dim arrList As New ArrayList
        Dim infNYSE As New NYSERegistration
        infNYSE = gclsAccount.AcctType(gintClsIndex).AccountDetail.NYSERegistration
        With infNYSE
            Me.AddToList(arrList, "", .Line1, "Line1")
            Me.AddToList(arrList, "", .Line2, "Line2")
            Me.AddToList(arrList, "", .Line3, "Line3")
            Me.AddToList(arrList, "", .Line4, "Line4")
            Me.AddToList(arrList, "", .Line5, "Line5")
            Me.AddToList(arrList, "", .Line6, "Line6")
            Me.AddToList(arrList, "", .LineCount, "LineCount")
        End With
        Return arrList
    End Function
    ''' <summary>
    ''' Returns a one-entry list for a single property of the whole AccountDetail object.
    ''' </summary>
    Private Function GetTaxWithholdingsW9Backup() As ArrayList
        Dim arrList As New ArrayList
        Dim infNYSE As New AccountDetail
        infNYSE = gclsAccount.AcctType(gintClsIndex).AccountDetail
        With infNYSE
            Me.AddToList(arrList, "", .TaxWithholdingsW9Backup, "TaxWithholdingsW9Backup")
        End With
        Return arrList
    End Function
    ''' <summary>
    ''' Also a one-entry list taken straight from AccountDetail, with an empty member number.
    ''' </summary>
    Private Function GetEstablisMargin() As ArrayList
        Dim arrList As New ArrayList
        Dim infEstblish As New AccountDetail
        infEstblish = gclsAccount.AcctType(gintClsIndex).AccountDetail
        With infEstblish
            Me.AddToList(arrList, "", .EstablishMargin, "EstablishMargin")
        End With
        Return arrList
    End Function
    ''' <summary>
    ''' Two entries, OptionLevel then Options, with an empty member number.
    ''' </summary>
    Private Function GetAccountDetailOptins() As ArrayList
        Dim arrList As New ArrayList
        Dim infAccDetOpts As New AccountDetailOptions
        infAccDetOpts = gclsAccount.AcctType(gintClsIndex).AccountDetail.AccountDetailOptions
        With infAccDetOpts
            Me.AddToList(arrList, "", .OptionLevel, "OptionLevel")
            Me.AddToList(arrList, "", .Options, "Options")
        End With
        Return arrList
    End Function

    ''' <summary>
    ''' Chooses by intAttrib. 0 reads PrimaryName; any other value up to 4, negative ones included,
    ''' reads the matching SpouseHolderName items; 5 through 10 return GetBeneficiariesAll; anything
    ''' above 10 returns GetAssociatesAll. For example, 3 gives the name fields of the item whose
    ''' MemberID is 3, while 7 and 8 both give every beneficiary. The first two branches give a flat
    ''' list tagged with intAttrib. The last two give a nested list whose entries carry each
    ''' person's own MemberID.
    ''' </summary>
    Private Function GetName(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infNames As New Names
        Dim infSpouseMember As SpouseHolderName


        Try
            infNames = gclsAccount.AcctType(gintClsIndex).Names
            Select Case intAttrib
                Case 0
                    With infNames
                        ' CType of the Integer gives its decimal text, so member 0 yields entries
                        ' whose AttrData is the string 0.
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.Name.FirstName, "FirstName")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.Name.LastName, "LastName")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.Name.MiddleInitial, "MiddleInitial")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.Name.Suffix, "Suffix")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.CountryOfCitizenship, "CountryOfCitizenship")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.DateOfBirth, "DateOfBirth")

                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.ShortName1, "ShortName1")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.ShortName2, "ShortName2")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.CostBasis, "CostBasis")
                    End With
                ' Case Is arms are tested in order, so this arm receives 1 to 4 and also any
                ' negative number, since 0 was taken by the arm above.
                Case Is <= 4
                    ' The loop variable is typed SpouseHolderName, so each item visited is
                    ' converted to that type. An item of another type throws, and the empty Catch
                    ' returns whatever was gathered before it. There is no Exit For, so every item
                    ' with a matching MemberID adds its own full set of entries.
                    For Each infSpouseMember In gclsAccount.AcctType(gintClsIndex).Names.Items
                        If infSpouseMember.MemberID = intAttrib Then
                            With infSpouseMember
                                Me.AddToList(arrList, CType(intAttrib, String), .Name.FirstName, "FirstName")
                                Me.AddToList(arrList, CType(intAttrib, String), .Name.LastName, "LastName")
                                Me.AddToList(arrList, CType(intAttrib, String), .Name.MiddleInitial, "MiddleInitial")
                                Me.AddToList(arrList, CType(intAttrib, String), .Name.Suffix, "Suffix")
                                Me.AddToList(arrList, CType(intAttrib, String), .CountryOfCitizenship, "CountryOfCitizenship")
                                Me.AddToList(arrList, CType(intAttrib, String), .DateOfBirth, "DateOfBirth")
                                ' Unlike the primary branch, member entries include the tax number
                                ' and tax type, and leave out short names and cost basis.
                                Me.AddToList(arrList, CType(intAttrib, String), .SSNTaxID.TaxNumber, "TaxNumber")
                                Me.AddToList(arrList, CType(intAttrib, String), .SSNTaxID.TaxType, "TaxType")
                            End With
                        End If
                    Next
                ' Values above 4 no longer pick one person: intAttrib is ignored and the whole
                ' beneficiary or associate list is returned.
                Case Is <= 10
                    Return Me.GetBeneficiariesAll()
                Case Else
                    Return Me.GetAssociatesAll()
            End Select
        Catch ex As Exception
        End Try
        Return arrList
    End Function
    ''' <summary>
    ''' Returns seven address entries for one person: PrimaryName's address when intAttrib is 0,
    ''' otherwise the address of each SpouseHolderName item whose MemberID equals intAttrib. Each
    ''' branch has its own empty Catch, so a missing Address object or an item of another type ends
    ''' that branch with the entries gathered so far. No match returns an empty list.
    ''' </summary>
    Private Function GetAddressInformation(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infNames As Names
        Dim infSpouseMember As SpouseHolderName
        Select Case intAttrib
            Case 0
                infNames = New Names
                Try
                    infNames = gclsAccount.AcctType(gintClsIndex).Names
                    With infNames
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.Address.Addr1, "Addr1")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.Address.Addr2, "Addr2")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.Address.Apt, "Apt")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.Address.City, "City")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.Address.CountryOfResidence, "CountryOfResidence")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.Address.StateCountry, "StateCountry")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.Address.ZipCode, "ZipCode")
                    End With
                Catch ex As Exception

                End Try
            Case Else
                ' This instance is overwritten by the first loop iteration and does not affect the
                ' result.
                infSpouseMember = New SpouseHolderName
                Try
                    For Each infSpouseMember In gclsAccount.AcctType(gintClsIndex).Names.Items
                        ' The whole list is scanned without an early exit, so every item with this
                        ' MemberID contributes its address, in list order.
                        If infSpouseMember.MemberID = intAttrib Then
                            With infSpouseMember
                                Me.AddToList(arrList, CType(intAttrib, String), .Address.Addr1, "Addr1")
                                Me.AddToList(arrList, CType(intAttrib, String), .Address.Addr2, "Addr2")
                                Me.AddToList(arrList, CType(intAttrib, String), .Address.Apt, "Apt")
                                Me.AddToList(arrList, CType(intAttrib, String), .Address.City, "City")
                                Me.AddToList(arrList, CType(intAttrib, String), .Address.CountryOfResidence, "CountryOfResidence")
                                Me.AddToList(arrList, CType(intAttrib, String), .Address.StateCountry, "StateCountry")
                                Me.AddToList(arrList, CType(intAttrib, String), .Address.ZipCode, "ZipCode")
                            End With
                        End If
                    Next
                Catch ex As Exception

                End Try

        End Select
        Return arrList
    End Function

    ''' <summary>
    ''' Returns citizenship, birth date and related entries for one person. Member 0 reads
    ''' PrimaryName. Any other value picks an Items entry by position, intAttrib - 1, not by
    ''' MemberID, and tags the entries with that zero-based position; for example, intAttrib 2 reads
    ''' Items(1) and writes AttrData 1. The Names lookup sits outside both Try blocks, so a failure
    ''' there reaches the caller, while a failure inside either branch returns what was added so
    ''' far.
    ''' </summary>
    Private Function GetAdditionalInformation(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infNames As New Names
        infNames = gclsAccount.AcctType(gintClsIndex).Names
        Select Case intAttrib
            Case 0
                Try
                    With infNames
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.CountryOfCitizenship, "CountryOfCitizenship")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.DateOfBirth, "DateOfBirth")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.CostBasis, "CostBasis")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.ShortName1, "ShortName1")
                        Me.AddToList(arrList, CType(intAttrib, String), .PrimaryName.ShortName2, "ShortName2")
                    End With
                Catch
                End Try
            Case Else
                Try
                    Dim osSpouseMember As Object
                    ' Held as Object so the properties below are bound at run time. Any entry type
                    ' that exposes these names works, and an out-of-range position or a missing
                    ' member throws into the empty Catch.
                    osSpouseMember = CType(infNames.Items(intAttrib - 1), Object)
                    Me.AddToList(arrList, CType(intAttrib - 1, String), osSpouseMember.CountryOfCitizenship, "CountryOfCitizenship")
                    Me.AddToList(arrList, CType(intAttrib - 1, String), osSpouseMember.DateOfBirth, "DateOfBirth")
                    Me.AddToList(arrList, CType(intAttrib - 1, String), osSpouseMember.SSNTaxID.TaxNumber, "TaxNumber")
                    Me.AddToList(arrList, CType(intAttrib - 1, String), osSpouseMember.SSNTaxID.TaxType, "TaxType")
                    osSpouseMember = Nothing
                Catch
                End Try
        End Select
        Return arrList
    End Function

    ''' <summary>
    ''' Reads one Names item by position, intAttrib - 11, and returns a list holding one inner list
    ''' of thirteen entries tagged with that position; for example, 12 reads Items(1) and tags it 1.
    ''' Members are bound at run time, and VB's late binding ignores case, so lower-case names such
    ''' as ssntaxid and zipcode still resolve. There is no Try, so a bad position or a missing
    ''' member throws to the caller.
    ''' </summary>
    Private Function GetAssociate(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As ArrayList
        Dim arrListName As New ArrayList
        Dim infNames As New Names
        arrList = New ArrayList

        infNames = gclsAccount.AcctType(gintClsIndex).Names
        ' Shifts the control numbering into a zero-based Items position, so 11 maps to 0.
        intAttrib = intAttrib - 11

        With infNames

            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).name.FirstName, String), "FirstName")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).name.MiddleInitial, String), "MiddleInitial")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).name.LastName, String), "LastName")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).name.Suffix, String), "Suffix")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).ssntaxid.TaxNumber, String), "TaxNumber")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).SSNTaxID.TaxType, String), "TaxType")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).address.Addr1, String), "Addr1")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).address.Addr2, String), "Addr2")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).address.zipcode, String), "ZipCode")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).address.city, String), "City")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).address.StateCountry, String), "StateCountry")
            ' Only the Home number is copied, under the tag PhoneNumber.
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).PhoneNumber.Home, String), "PhoneNumber")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).MemberID, String), "MemberID")
            ' Wrapping the single list gives the same nested shape as GetAssociatesAll, where each
            ' inner list is one person.
            arrListName.Add(arrList)
        End With

        Return arrListName

    End Function

    ''' <summary>
    ''' Gathers every AssociatesName item in Names.Items, in list order, as one inner list of
    ''' thirteen entries per person. Items of other types are skipped rather than converted, so
    ''' unlike GetName's loop this one accepts a list that mixes types. Each entry's AttrData is the
    ''' person's own MemberID, turned into text by AddToList, not the caller's intAttribute.
    ''' </summary>
    Private Function GetAssociatesAll() As ArrayList
        Dim arrList As New ArrayList
        Dim ioNames As Object
        Dim ioAssociateName As New AssociatesName
        Try
            For Each ioNames In gclsAccount.AcctType(gintClsIndex).Names.Items
                ' GetType Is compares exact runtime types, so a type derived from AssociatesName
                ' would not match. The New instance exists only to supply that Type.
                If ioNames.GetType Is ioAssociateName.GetType Then
                    With ioNames
                        Dim arrListName As New ArrayList
                        Me.AddToList(arrListName, .MemberID, .Name.FirstName, "FirstName")
                        Me.AddToList(arrListName, .MemberID, .Name.MiddleInitial, "MiddleInitial")
                        Me.AddToList(arrListName, .MemberID, .Name.LastName, "LastName")
                        Me.AddToList(arrListName, .MemberID, .Name.Suffix, "Suffix")
                        Me.AddToList(arrListName, .MemberID, .SSNTaxID.TaxNumber, "TaxNumber")
                        Me.AddToList(arrListName, .MemberID, .SSNTaxID.TaxType, "TaxType")
                        Me.AddToList(arrListName, .MemberID, .Address.Addr1, "Addr1")
                        Me.AddToList(arrListName, .MemberID, .Address.Addr2, "Addr2")
                        Me.AddToList(arrListName, .MemberID, .Address.ZipCode, "ZipCode")
                        Me.AddToList(arrListName, .MemberID, .Address.City, "City")
                        Me.AddToList(arrListName, .MemberID, .Address.StateCountry, "StateCountry")
                        ' Home is turned to text with ToString before the call, so a missing
                        ' PhoneNumber or Home throws here, and the empty Catch returns the people
                        ' completed before this one.
                        Me.AddToList(arrListName, .MemberID, .PhoneNumber.Home.ToString, "PhoneNumber")
                        Me.AddToList(arrListName, .MemberID, .MemberID, "MemberID")
                        ' The inner list is added only after all thirteen entries succeed, so a
                        ' person is never returned half-filled. An exception stops the loop but
                        ' keeps the earlier people.
                        arrList.Add(arrListName)
                    End With
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Position-based counterpart of GetAssociate for beneficiaries. intAttrib - 5 selects the
    ''' Items entry (for example, 6 reads Items(1)), and one inner list of seventeen entries is
    ''' returned inside an outer list. With no Try, a bad position or a missing member throws to the
    ''' caller.
    ''' </summary>
    Private Function GetBeneficiary(ByVal intAttrib As Integer) As ArrayList
        Dim arrListOuter As New ArrayList
        Dim arrList As ArrayList
        Dim infNames As New Names
        arrList = New ArrayList

        infNames = gclsAccount.AcctType(gintClsIndex).Names
        ' Shifts the control numbering so that 5 maps to Items(0).
        intAttrib = intAttrib - 5

        With infNames

            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).name.FirstName, String), "FirstName")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).name.MiddleInitial, String), "MiddleInitial")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).name.LastName, String), "LastName")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).name.Suffix, String), "Suffix")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).ssntaxid.TaxNumber, String), "TaxNumber")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).SSNTaxID.TaxType, String), "TaxType")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).DateOfBirth, String), "DateOfBirth")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).address.Addr1, String), "Addr1")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).address.Addr2, String), "Addr2")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).address.zipcode, String), "ZipCode")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).address.city, String), "City")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).address.StateCountry, String), "StateCountry")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).address.Apt, String), "Apt")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).address.CountryOfResidence, String), "CountryOfResidence")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).Relationship, String), "Relationship")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).TypeOfBeneficiary, String), "TypeOfBeneficiary")
            Me.AddToList(arrList, CType(intAttrib, String), CType(.Items(intAttrib).MemberID, String), "MemberID")
            arrListOuter.Add(arrList)

        End With

        Return arrListOuter

    End Function
    ''' <summary>
    ''' Same type filter and nesting as GetAssociatesAll, keyed on BeneficiaryName, with fifteen
    ''' entries per person including Relationship, TypeOfBeneficiary and SharePercentage. Nothing is
    ''' summed or checked, so share percentages pass through as stored.
    ''' </summary>
    Private Function GetBeneficiariesAll() As ArrayList
        Dim arrList As New ArrayList
        Dim ioNames As Object

        Dim ioBeneficiaryName As New BeneficiaryName
        Try
            For Each ioNames In gclsAccount.AcctType(gintClsIndex).Names.Items
                If ioNames.GetType Is ioBeneficiaryName.GetType Then
                    ' Created for each matching item so each beneficiary gets its own inner list
                    ' and no two people's entries are merged.
                    Dim arrListName As New ArrayList
                    With ioNames
                        Me.AddToList(arrListName, .MemberID, .Name.FirstName, "FirstName")
                        Me.AddToList(arrListName, .MemberID, .Name.MiddleInitial, "MiddleInitial")
                        Me.AddToList(arrListName, .MemberID, .Name.LastName, "LastName")
                        Me.AddToList(arrListName, .MemberID, .SSNTaxID.TaxNumber, "TaxNumber")
                        Me.AddToList(arrListName, .MemberID, .SSNTaxID.TaxType, "TaxType")
                        Me.AddToList(arrListName, .MemberID, .DateOfBirth, "DateOfBirth")
                        Me.AddToList(arrListName, .MemberID, .Address.Addr1, "Addr1")
                        Me.AddToList(arrListName, .MemberID, .Address.Addr2, "Addr2")
                        Me.AddToList(arrListName, .MemberID, .Address.ZipCode, "ZipCode")
                        Me.AddToList(arrListName, .MemberID, .Address.City, "City")
                        Me.AddToList(arrListName, .MemberID, .Address.StateCountry, "StateCountry")
                        Me.AddToList(arrListName, .MemberID, .Relationship, "Relationship")
                        Me.AddToList(arrListName, .MemberID, .TypeOfBeneficiary, "TypeOfBeneficiary")
                        Me.AddToList(arrListName, .MemberID, .SharePercentage, "SharePercentage")
                        Me.AddToList(arrListName, .MemberID, .MemberID, "MemberID")
                        arrList.Add(arrListName)
                    End With
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Finds the first Contacts record whose MemberID equals intAttrib and returns its five phone
    ''' entries, tagged with intAttrib. No matching record gives an empty list. A missing Contacts
    ''' collection makes For Each throw and a missing PhoneNumber throws on first read; both go into
    ''' the empty Catch and return an empty list. GetEmailAddresses, GetContactMethod and
    ''' GetPhysicalAddress use the same search and differ only in the sub-object copied.
    ''' </summary>
    Private Function GetPhoneNumber(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        ' The New instance is discarded once For Each assigns the first record.
        Dim infContact As New Contact
        Dim infPhone As PhoneNumber
        Try
            For Each infContact In gclsAccount.AcctType(gintClsIndex).Contacts
                If infContact.MemberID = intAttrib Then
                    infPhone = infContact.PhoneNumber
                    With infPhone
                        Me.AddToList(arrList, CType(intAttrib, String), .Home, "Home")
                        Me.AddToList(arrList, CType(intAttrib, String), .Work, "Work")
                        Me.AddToList(arrList, CType(intAttrib, String), .WorkExt, "WorkExt")
                        Me.AddToList(arrList, CType(intAttrib, String), .Mobile, "Mobile")
                        Me.AddToList(arrList, CType(intAttrib, String), .Fax, "Fax")
                    End With
                    ' Clearing the local does not affect the list, because AddToList already
                    ' stored each value as a String in a new cXMLObject.
                    infPhone = Nothing
                    ' Keeps only the first matching record; later records with the same MemberID
                    ' are ignored.
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Two entries, Primary then Secondary, from the first Contacts record for intAttrib.
    ''' </summary>
    Private Function GetEmailAddresses(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infContact As New Contact
        Dim infEmail As EmailAddresses
        Try
            For Each infContact In gclsAccount.AcctType(gintClsIndex).Contacts
                If infContact.MemberID = intAttrib Then
                    infEmail = infContact.EmailAddresses
                    With infEmail
                        Me.AddToList(arrList, CType(intAttrib, String), .Primary, "Primary")
                        Me.AddToList(arrList, CType(intAttrib, String), .Secondary, "Secondary")
                    End With
                    infEmail = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Seven contact-preference entries from the first matching Contacts record. Whatever their
    ''' stored type, values become text when passed to AddToList's String parameter.
    ''' </summary>
    Private Function GetContactMethod(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infContact As New Contact
        Dim infPref As PreferredContactMethod
        Try
            For Each infContact In gclsAccount.AcctType(gintClsIndex).Contacts
                If infContact.MemberID = intAttrib Then
                    infPref = infContact.PreferredContactMethod
                    With infPref
                        Me.AddToList(arrList, CType(intAttrib, String), .Mail, "Mail")
                        Me.AddToList(arrList, CType(intAttrib, String), .Phone, "Phone")
                        Me.AddToList(arrList, CType(intAttrib, String), .Email, "Email")
                        Me.AddToList(arrList, CType(intAttrib, String), .BestContactTime, "BestContactTime")
                        Me.AddToList(arrList, CType(intAttrib, String), .PreferredLocation, "PreferredLocation")
                        Me.AddToList(arrList, CType(intAttrib, String), .PreferredAddress, "PreferredAddress")
                        Me.AddToList(arrList, CType(intAttrib, String), .InvestmentEmail, "InvestmentEmail")
                    End With
                    infPref = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Five street-address entries from the first matching Contacts record.
    ''' </summary>
    Private Function GetPhysicalAddress(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infContact As New Contact
        Dim infPerAdd As PhysicalAddress
        Try
            For Each infContact In gclsAccount.AcctType(gintClsIndex).Contacts
                If infContact.MemberID = intAttrib Then
                    infPerAdd = infContact.PhysicalAddress
                    With infPerAdd
                        Me.AddToList(arrList, CType(intAttrib, String), .StreetAddr1, "StreetAddr1")
                        Me.AddToList(arrList, CType(intAttrib, String), .StreetAddr2, "StreetAddr2")
                        Me.AddToList(arrList, CType(intAttrib, String), .City, "City")
                        Me.AddToList(arrList, CType(intAttrib, String), .ZipCode, "ZipCode")
                        Me.AddToList(arrList, CType(intAttrib, String), .StateCountry, "StateCountry")
                    End With
                    infPerAdd = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Searches Securities instead of Contacts, with the same first-match rule, and returns the two
    ''' PublicSecurities entries for intAttrib. GetOfficerStatus, GetRelationship and
    ''' GetEmployerOfClient read other parts of the same Security record in the same way.
    ''' </summary>
    Private Function GetPublicSecurities(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infSecurity As New Security
        Dim infPublicSec As PublicSecurities
        Try
            For Each infSecurity In gclsAccount.AcctType(gintClsIndex).Securities
                If infSecurity.MemberID = intAttrib Then
                    infPublicSec = infSecurity.PublicSecurities
                    With infPublicSec
                        Me.AddToList(arrList, CType(intAttrib, String), .Client10Percent, "Client10Percent")
                        Me.AddToList(arrList, CType(intAttrib, String), .PublicCompanyNames, "PublicCompanyNames")
                    End With
                    infPublicSec = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Two entries from OfficerStatus of the first Security record for intAttrib.
    ''' </summary>
    Private Function GetOfficerStatus(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infSecurity As New Security
        Dim infOfficerStatus As OfficerStatus
        Try
            For Each infSecurity In gclsAccount.AcctType(gintClsIndex).Securities
                If infSecurity.MemberID = intAttrib Then
                    infOfficerStatus = infSecurity.OfficerStatus
                    With infOfficerStatus
                        Me.AddToList(arrList, CType(intAttrib, String), .CurrentlyOfficer, "CurrentlyOfficer")
                        Me.AddToList(arrList, CType(intAttrib, String), .OfficerCompanyNames, "OfficerCompanyNames")
                    End With
                    infOfficerStatus = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Flattens ClientCompanyRelationship, including its nested ClientRelative, into four entries.
    ''' If ClientRelative is missing, the first read throws and the list comes back empty.
    ''' </summary>
    Private Function GetRelationship(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infSecurity As New Security
        Dim infClientCompanyRelationship As ClientCompanyRelationship
        Try
            For Each infSecurity In gclsAccount.AcctType(gintClsIndex).Securities
                If infSecurity.MemberID = intAttrib Then
                    infClientCompanyRelationship = infSecurity.ClientCompanyRelationship
                    With infClientCompanyRelationship
                        Me.AddToList(arrList, CType(intAttrib, String), .ClientRelative.IsClientRelativeOfEmployee, "IsClientRelativeOfEmployee")
                        Me.AddToList(arrList, CType(intAttrib, String), .ClientRelative.RelativeName, "RelativeName")
                        Me.AddToList(arrList, CType(intAttrib, String), .IsClientCompanyOfficer, "IsClientCompanyOfficer")
                        Me.AddToList(arrList, CType(intAttrib, String), .IsClientEmployee, "IsClientEmployee")
                    End With
                    infClientCompanyRelationship = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Flattens four nested parts of EmployerOfClient into eleven entries in a fixed order. A
    ''' missing part stops the list at that point through the empty Catch, and the earlier entries
    ''' are kept.
    ''' </summary>
    Private Function GetEmployerOfClient(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infSecurity As New Security
        Dim infEmployer As EmployerOfClient
        Try
            For Each infSecurity In gclsAccount.AcctType(gintClsIndex).Securities
                If infSecurity.MemberID = intAttrib Then
                    infEmployer = infSecurity.EmployerOfClient
                    With infEmployer
                        Me.AddToList(arrList, CType(intAttrib, String), .IsNASD, "IsNASD")
                        Me.AddToList(arrList, CType(intAttrib, String), .ExchangeFirm.IsExchange, "IsExchange")
                        Me.AddToList(arrList, CType(intAttrib, String), .ExchangeFirm.ExchangeName, "ExchangeName")
                        Me.AddToList(arrList, CType(intAttrib, String), .MemberFirm.IsMember, "IsMember")
                        Me.AddToList(arrList, CType(intAttrib, String), .MemberFirm.MemberFirmName, "MemberFirmName")
                        Me.AddToList(arrList, CType(intAttrib, String), .InsuranceCompany.IsInsuranceCompany, "IsInsuranceCompany")
                        Me.AddToList(arrList, CType(intAttrib, String), .InsuranceCompany.InsurancePosition, "InsurancePosition")
                        Me.AddToList(arrList, CType(intAttrib, String), .InsuranceCompany.InsuranceCompanyName, "InsuranceCompanyName")
                        Me.AddToList(arrList, CType(intAttrib, String), .Bank.IsBank, "IsBank")
                        Me.AddToList(arrList, CType(intAttrib, String), .Bank.BankPosition, "BankPosition")
                        Me.AddToList(arrList, CType(intAttrib, String), .Bank.BankCompanyName, "BankCompanyName")
                    End With
                    infEmployer = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Searches Legals for the first record with this MemberID and flattens AttorneyInformation and
    ''' its Address into eleven entries.
    ''' </summary>
    Private Function GetAttorneyInfo(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infLegal As New Legal
        Dim infAttorney As AttorneyInformation
        Try
            For Each infLegal In gclsAccount.AcctType(gintClsIndex).Legals
                If infLegal.MemberID = intAttrib Then
                    infAttorney = infLegal.AttorneyInformation
                    With infAttorney
                        Me.AddToList(arrList, CType(intAttrib, String), .ClientHasAttorney, "ClientHasAttorney")
                        Me.AddToList(arrList, CType(intAttrib, String), .Name, "Name")
                        Me.AddToList(arrList, CType(intAttrib, String), .Phone, "Phone")
                        Me.AddToList(arrList, CType(intAttrib, String), .Contact, "Contact")
                        Me.AddToList(arrList, CType(intAttrib, String), .Share, "Share")
                        Me.AddToList(arrList, CType(intAttrib, String), .Company, "Company")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.Addr1, "Addr1")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.Addr2, "Addr2")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.ZipCode, "ZipCode")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.City, "City")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.StateCountry, "StateCountry")
                    End With
                    infAttorney = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Same search over Legals. CPAInformation is read through the same property names as the
    ''' attorney object, ClientHasAttorney included, and emitted under the same tags as
    ''' GetAttorneyInfo, so the requested tag name is what tells the two results apart.
    ''' </summary>
    Private Function GetCPAInfo(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infLegal As New Legal
        Dim infCPA As CPAInformation
        Try
            For Each infLegal In gclsAccount.AcctType(gintClsIndex).Legals
                If infLegal.MemberID = intAttrib Then
                    infCPA = infLegal.CPAInformation
                    With infCPA
                        Me.AddToList(arrList, CType(intAttrib, String), .ClientHasAttorney, "ClientHasAttorney")
                        Me.AddToList(arrList, CType(intAttrib, String), .Name, "Name")
                        Me.AddToList(arrList, CType(intAttrib, String), .Phone, "Phone")
                        Me.AddToList(arrList, CType(intAttrib, String), .Contact, "Contact")
                        Me.AddToList(arrList, CType(intAttrib, String), .Share, "Share")
                        Me.AddToList(arrList, CType(intAttrib, String), .Company, "Company")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.Addr1, "Addr1")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.Addr2, "Addr2")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.ZipCode, "ZipCode")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.City, "City")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.StateCountry, "StateCountry")
                    End With
                    infCPA = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Searches Employments for the first record with this MemberID and flattens CurrentEmployer,
    ''' Retired, Unemployed and Other into fourteen entries.
    ''' </summary>
    Private Function GetEmploymentInfo(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infEmp As New Employment
        Dim infEmployer As Employment
        Try
            For Each infEmployer In gclsAccount.AcctType(gintClsIndex).Employments
                If infEmployer.MemberID = intAttrib Then
                    ' infEmp and infEmployer refer to the same record here; the assignment only
                    ' carries it into the With block.
                    infEmp = infEmployer
                    With infEmp
                        Me.AddToList(arrList, CType(intAttrib, String), .CurrentEmployer.IsEmployed, "IsEmployed")
                        Me.AddToList(arrList, CType(intAttrib, String), .CurrentEmployer.Employer, "Employer")
                        Me.AddToList(arrList, CType(intAttrib, String), .CurrentEmployer.Address.Addr1, "Addr1")
                        Me.AddToList(arrList, CType(intAttrib, String), .CurrentEmployer.Address.Addr2, "Addr2")
                        Me.AddToList(arrList, CType(intAttrib, String), .CurrentEmployer.Address.ZipCode, "ZipCode")
                        Me.AddToList(arrList, CType(intAttrib, String), .CurrentEmployer.Address.City, "City")
                        Me.AddToList(arrList, CType(intAttrib, String), .CurrentEmployer.Address.StateCountry, "StateCountry")
                        Me.AddToList(arrList, CType(intAttrib, String), .CurrentEmployer.Phone, "Phone")
                        Me.AddToList(arrList, CType(intAttrib, String), .CurrentEmployer.Occupation, "Occupation")
                        Me.AddToList(arrList, CType(intAttrib, String), .Retired.IsRetired, "IsRetired")
                        Me.AddToList(arrList, CType(intAttrib, String), .Retired.PreviousEmployer, "PreviousEmployer")
                        Me.AddToList(arrList, CType(intAttrib, String), .Unemployed, "Unemployed")
                        Me.AddToList(arrList, CType(intAttrib, String), .Other.IsOther, "IsOther")
                        Me.AddToList(arrList, CType(intAttrib, String), .Other.Description, "Description")
                    End With
                    infEmp = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Same Employments search as GetEmploymentInfo, returning the eight BusinessInformation
    ''' entries.
    ''' </summary>
    Private Function GetBusinessInfo(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infEmp As New Employment
        Dim infBusiness As BusinessInformation
        Try
            For Each infEmp In gclsAccount.AcctType(gintClsIndex).Employments
                If infEmp.MemberID = intAttrib Then
                    infBusiness = infEmp.BusinessInformation
                    With infBusiness
                        Me.AddToList(arrList, CType(intAttrib, String), .IsPartnerOwner, "IsPartnerOwner")
                        Me.AddToList(arrList, CType(intAttrib, String), .BusinessName, "BusinessName")
                        Me.AddToList(arrList, CType(intAttrib, String), .TypeofBusiness, "TypeofBusiness")
                        Me.AddToList(arrList, CType(intAttrib, String), .OwnershipPercentage, "OwnershipPercentage")
                        Me.AddToList(arrList, CType(intAttrib, String), .BusinessSuccession, "BusinessSuccession")
                        Me.AddToList(arrList, CType(intAttrib, String), .KeyPerson, "KeyPerson")
                        Me.AddToList(arrList, CType(intAttrib, String), .EmployeeBenefitPlan, "EmployeeBenefitPlan")
                        Me.AddToList(arrList, CType(intAttrib, String), .Employees, "Employees")
                    End With
                    infBusiness = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Searches Mails for the first record with this MemberID and returns nine entries: the
    ''' temporary address, its begin and end dates, Frequency and Send1099.
    ''' </summary>
    Private Function GetTempAddress(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infMail As New Mail
        Dim infTempAdd As TemporaryAddress
        Try
            For Each infMail In gclsAccount.AcctType(gintClsIndex).Mails
                If infMail.MemberID = intAttrib Then
                    infTempAdd = infMail.TemporaryAddress
                    With infTempAdd
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.Addr1, "Addr1")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.Addr2, "Addr2")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.ZipCode, "ZipCode")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.City, "City")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.StateCountry, "StateCountry")
                        Me.AddToList(arrList, CType(intAttrib, String), .BeginDate, "BeginDate")
                        Me.AddToList(arrList, CType(intAttrib, String), .EndDate, "EndDate")
                        Me.AddToList(arrList, CType(intAttrib, String), .Frequency, "Frequency")
                        Me.AddToList(arrList, CType(intAttrib, String), .Send1099, "Send1099")
                    End With
                    infTempAdd = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Returns a nested list: for the first Mails record with this MemberID, one inner list of nine
    ''' entries per DuplicateCopy, in stored order. No matching record, or a record with no copies,
    ''' gives an empty outer list. If one copy fails part way, the empty Catch returns the copies
    ''' completed before it.
    ''' </summary>
    Private Function GetDuplicateCopies(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infMail As Mail
        Dim infCopy As DuplicateCopy
        Dim arrCopy As ArrayList
        Dim infCopyOption As DuplicateCopy
        Try
            For Each infMail In gclsAccount.AcctType(gintClsIndex).Mails
                If infMail.MemberID = intAttrib Then
                    For Each infCopy In infMail.DuplicateCopies
                        infCopyOption = infCopy
                        ' A fresh inner list for each copy. It is added to the outer list only
                        ' after all nine entries, so a partly read copy is never returned.
                        arrCopy = New ArrayList
                        With infCopyOption
                            Me.AddToList(arrCopy, CType(intAttrib, String), .Name, "Name")
                            Me.AddToList(arrCopy, CType(intAttrib, String), .Address.Addr1, "Addr1")
                            Me.AddToList(arrCopy, CType(intAttrib, String), .Address.Addr2, "Addr2")
                            Me.AddToList(arrCopy, CType(intAttrib, String), .Address.ZipCode, "ZipCode")
                            Me.AddToList(arrCopy, CType(intAttrib, String), .Address.City, "City")
                            Me.AddToList(arrCopy, CType(intAttrib, String), .Address.StateCountry, "StateCountry")
                            Me.AddToList(arrCopy, CType(intAttrib, String), .Confirm, "Confirm")
                            Me.AddToList(arrCopy, CType(intAttrib, String), .Statement, "Statement")
                            Me.AddToList(arrCopy, CType(intAttrib, String), .Proxy, "Proxy")
                            arrList.Add(arrCopy)
                        End With
                        infCopyOption = Nothing
                    Next
                    ' Stops after the first matching Mails record even if later records share the
                    ' MemberID.
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Two-level search: the first OutsideAssets record for intAttrib, then the first Asset in it
    ''' whose Name equals strType, such as Stocks. Four entries are returned as a flat list, tagged
    ''' with member 0 whatever intAttrib is. If the member has no such asset the list is empty, and
    ''' because the outer loop exits, later records for the same member are not searched.
    ''' </summary>
    Private Function GetSpecificAsset(ByVal strType As String, ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infOutsideAsset As New OutsideAsset
        Dim infAsset As New Asset
        Try
            For Each infOutsideAsset In gclsAccount.AcctType(gintClsIndex).OutsideAssets
                If infOutsideAsset.MemberID = intAttrib Then
                    For Each infAsset In infOutsideAsset.Assets.Asset
                        If infAsset.Name = strType Then
                            With infAsset
                                ' CType(0, String) gives the text 0, so these entries carry member
                                ' 0 even when another member's asset was read.
                                Me.AddToList(arrList, CType(0, String), .IsAsset, "IsAsset")
                                Me.AddToList(arrList, CType(0, String), .Where, "Where")
                                Me.AddToList(arrList, CType(0, String), .Amount, "Amount")
                                Me.AddToList(arrList, CType(0, String), .Description, "Description")
                            End With
                            infAsset = Nothing
                            Exit For
                        End If
                    Next
                    ' Leaves the outer loop whether or not an asset matched.
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Returns every Asset of the first OutsideAssets record for intAttrib, one inner list of four
    ''' entries each. Unlike GetSpecificAsset, the entries carry intAttrib and include Name, so the
    ''' caller can tell the asset types apart.
    ''' </summary>
    Private Function GetAssets(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infOutsideAsset As New OutsideAsset
        Dim infAsset As Asset
        Dim lt As Integer
        Try
            For Each infOutsideAsset In gclsAccount.AcctType(gintClsIndex).OutsideAssets
                If infOutsideAsset.MemberID = intAttrib Then
                    For Each infAsset In infOutsideAsset.Assets.Asset
                        Dim arrAsset As New ArrayList
                        With infAsset
                            Me.AddToList(arrAsset, CType(intAttrib, String), .Description, "Description")
                            Me.AddToList(arrAsset, CType(intAttrib, String), .Where, "Where")
                            Me.AddToList(arrAsset, CType(intAttrib, String), .Amount, "Amount")
                            Me.AddToList(arrAsset, CType(intAttrib, String), .Name, "Name")
                        End With
                        infAsset = Nothing
                        arrList.Add(arrAsset)
                    Next
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Returns a nested list holding one inner list of three FutureIncome entries for the first
    ''' OutsideAssets record matching intAttrib, the same shape as GetAssets. No match gives an
    ''' empty outer list.
    ''' </summary>
    Private Function GetFutureIncome(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infOutsideAsset As New OutsideAsset
        Dim infFutureIncome As FutureIncome
        Try
            For Each infOutsideAsset In gclsAccount.AcctType(gintClsIndex).OutsideAssets
                If infOutsideAsset.MemberID = intAttrib Then
                    infFutureIncome = infOutsideAsset.Assets.FutureIncome
                    Dim arrListFuture As New ArrayList
                    With infFutureIncome
                        Me.AddToList(arrListFuture, CType(intAttrib, String), .IsFutureIncome, "IsFutureIncome")
                        Me.AddToList(arrListFuture, CType(intAttrib, String), .Source, "Source")
                        Me.AddToList(arrListFuture, CType(intAttrib, String), .Amount, "Amount")
                    End With
                    ' Added after the With block, so a failure while reading FutureIncome leaves
                    ' the outer list empty.
                    arrList.Add(arrListFuture)
                    infFutureIncome = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Flat list of nine BankInformation entries from the BankInsurance part of the first
    ''' OutsideAssets record for intAttrib.
    ''' </summary>
    Private Function GetBankInFormation(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infOutsideAsset As New OutsideAsset
        Dim infBankInf As BankInformation
        Try
            For Each infOutsideAsset In gclsAccount.AcctType(gintClsIndex).OutsideAssets
                If infOutsideAsset.MemberID = intAttrib Then
                    infBankInf = infOutsideAsset.BankInsurance.BankInformation
                    With infBankInf
                        Me.AddToList(arrList, CType(intAttrib, String), .BankName, "BankName")
                        Me.AddToList(arrList, CType(intAttrib, String), .IsChecking, "IsChecking")
                        Me.AddToList(arrList, CType(intAttrib, String), .IsCD, "IsCD")
                        Me.AddToList(arrList, CType(intAttrib, String), .IsTrust, "IsTrust")
                        Me.AddToList(arrList, CType(intAttrib, String), .IsSavings, "IsSavings")
                        Me.AddToList(arrList, CType(intAttrib, String), .IsMoneyMarket, "IsMoneyMarket")
                        Me.AddToList(arrList, CType(intAttrib, String), .IsOnlineBanking, "IsOnlineBanking")
                        Me.AddToList(arrList, CType(intAttrib, String), .IsOther, "IsOther")
                        Me.AddToList(arrList, CType(intAttrib, String), .Description, "Description")
                    End With
                    infBankInf = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Flat list of nine insurance entries, flattening Disability and InsuranceOther. A missing
    ''' nested part stops the list at that point, keeping the earlier entries.
    ''' </summary>
    Private Function GetInsuranceTypes(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infOutsideAsset As New OutsideAsset
        Dim infInsType As InsuranceTypes
        Try
            For Each infOutsideAsset In gclsAccount.AcctType(gintClsIndex).OutsideAssets
                If infOutsideAsset.MemberID = intAttrib Then
                    infInsType = infOutsideAsset.BankInsurance.InsuranceTypes
                    With infInsType
                        Me.AddToList(arrList, CType(intAttrib, String), .Life, "Life")
                        Me.AddToList(arrList, CType(intAttrib, String), .LongTermCare, "LongTermCare")
                        Me.AddToList(arrList, CType(intAttrib, String), .Disability.IsDisability, "IsDisability")
                        Me.AddToList(arrList, CType(intAttrib, String), .Disability.DisabilityWithWhom, "DisabilityWithWhom")
                        Me.AddToList(arrList, CType(intAttrib, String), .Disability.DisabilityAmount, "DisabilityAmount")
                        Me.AddToList(arrList, CType(intAttrib, String), .InsuranceOther.IsInsuranceOther, "IsInsuranceOther")
                        Me.AddToList(arrList, CType(intAttrib, String), .InsuranceOther.InsuranceOtherWithWhom, "InsuranceOtherWithWhom")
                        Me.AddToList(arrList, CType(intAttrib, String), .InsuranceOther.InsuranceOtherAmount, "InsuranceOtherAmount")
                        Me.AddToList(arrList, CType(intAttrib, String), .IsSecondToDie, "IsSecondToDie")
                    End With
                    infInsType = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Reads the single Transactions object of the selected account, so no member number is needed,
    ''' and its eleven entries carry member 0. A missing Transactions object gives an empty list
    ''' through the empty Catch.
    ''' </summary>
    Private Function GetTransactions() As ArrayList
        Dim arrList As New ArrayList
        Dim infTransactions As New Transactions
        Try
            infTransactions = gclsAccount.AcctType(gintClsIndex).Transactions
            With infTransactions
                Me.AddToList(arrList, CType(0, String), .IsCorpEquity, "IsCorpEquity")
                Me.AddToList(arrList, CType(0, String), .IsCorpDebt, "IsCorpDebt")
                Me.AddToList(arrList, CType(0, String), .IsGovSecurities, "IsGovSecurities")
                Me.AddToList(arrList, CType(0, String), .IsAgencySecurities, "IsAgencySecurities")
                Me.AddToList(arrList, CType(0, String), .IsMuni, "IsMuni")
                Me.AddToList(arrList, CType(0, String), .IsPhysicalCommodities, "IsPhysicalCommodities")
                Me.AddToList(arrList, CType(0, String), .IsCommodityOptions, "IsCommodityOptions")
                Me.AddToList(arrList, CType(0, String), .IsCommodityFutures, "IsCommodityFutures")
                Me.AddToList(arrList, CType(0, String), .IsMargin, "IsMargin")
                Me.AddToList(arrList, CType(0, String), .IsShortSell, "IsShortSell")
                Me.AddToList(arrList, CType(0, String), .IsSecurityOptions, "IsSecurityOptions")
            End With
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Searches Families for the first record with this MemberID and flattens MaritalInformation,
    ''' its SSNTaxID and its Address into thirteen entries.
    ''' </summary>
    Private Function GetMaritialInfo(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infFamily As New Family
        Dim infMaritial As MaritalInformation
        Try
            For Each infFamily In gclsAccount.AcctType(gintClsIndex).Families
                If infFamily.MemberID = intAttrib Then
                    infMaritial = infFamily.MaritalInformation
                    With infMaritial
                        Me.AddToList(arrList, CType(intAttrib, String), .MaritalStatus, "MaritalStatus")
                        Me.AddToList(arrList, CType(intAttrib, String), .Name, "Name")
                        Me.AddToList(arrList, CType(intAttrib, String), .SSNTaxID.TaxNumber, "TaxNumber")
                        Me.AddToList(arrList, CType(intAttrib, String), .SSNTaxID.TaxType, "TaxType")
                        Me.AddToList(arrList, CType(intAttrib, String), .DateOfBirth, "DateOfBirth")
                        Me.AddToList(arrList, CType(intAttrib, String), .Is401KParticipant, "Is401KParticipant")
                        Me.AddToList(arrList, CType(intAttrib, String), .Value401K, "Value401K")
                        Me.AddToList(arrList, CType(intAttrib, String), .EmployerName, "EmployerName")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.Addr1, "Addr1")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.Addr2, "Addr2")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.ZipCode, "ZipCode")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.City, "City")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.StateCountry, "StateCountry")
                    End With
                    infMaritial = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Returns one inner list of seven entries per dependent of the first Families record with this
    ''' MemberID, followed by a final one-entry list holding NumberOfDependents. For example, two
    ''' stored dependents give three inner lists, the third holding the count. The count is copied
    ''' as stored, not counted from the dependents listed.
    ''' </summary>
    Private Function GetDependentInfo(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As ArrayList
        Dim infFamily As New Family
        Dim infDependent As New Dependent
        Dim infDepends As Dependent
        arrList = New ArrayList
        Dim arrTmp As ArrayList
        Try
            For Each infFamily In gclsAccount.AcctType(gintClsIndex).Families
                If infFamily.MemberID = intAttrib Then
                    ' The inner Try isolates the dependents loop: if it throws, the dependents
                    ' read so far stay and the NumberOfDependents list is still appended.
                    Try
                        For Each infDependent In infFamily.DependentInformation.Dependent
                            arrTmp = New ArrayList
                            infDepends = infDependent
                            With infDepends
                                Me.AddToList(arrTmp, CType(intAttrib, String), .FirstName, "FirstName")
                                Me.AddToList(arrTmp, CType(intAttrib, String), .LastName, "LastName")
                                Me.AddToList(arrTmp, CType(intAttrib, String), .MiddleName, "MiddleName")
                                Me.AddToList(arrTmp, CType(intAttrib, String), .Suffix, "Suffix")
                                Me.AddToList(arrTmp, CType(intAttrib, String), .Male, "Male")
                                Me.AddToList(arrTmp, CType(intAttrib, String), .Female, "Female")
                                Me.AddToList(arrTmp, CType(intAttrib, String), .DateOfBirth, "DateOfBirth")
                            End With
                            arrList.Add(arrTmp)
                            infDepends = Nothing
                        Next
                    Catch
                    End Try
                    Dim arrListOuter As New ArrayList
                    ' If DependentInformation itself is missing, this line throws into the outer
                    ' Catch and no count list is added.
                    Me.AddToList(arrListOuter, CType(intAttrib, String), infFamily.DependentInformation.NumberOfDependents, "NumberOfDependents")
                    arrList.Add(arrListOuter)
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Searches Financials for the first record with this MemberID and returns its three Income
    ''' entries.
    ''' </summary>
    Private Function GetIncomeInfo(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infFinance As New Financial
        Dim infFin As Financial
        Try
            For Each infFin In gclsAccount.AcctType(gintClsIndex).Financials
                If infFin.MemberID = intAttrib Then
                    infFinance = infFin
                    With infFinance
                        Me.AddToList(arrList, CType(intAttrib, String), .Income.IncomeType, "IncomeType")
                        Me.AddToList(arrList, CType(intAttrib, String), .Income.LiquidAssets, "LiquidAssets")
                        Me.AddToList(arrList, CType(intAttrib, String), .Income.NetWorth, "NetWorth")
                    End With
                    infFinance = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Nested list: one inner list of eight entries for each OtherBrokerage of the first Financials
    ''' record matching intAttrib, in stored order.
    ''' </summary>
    Private Function GetOtherBrokerage(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infFinance As New Financial
        Dim arrBrokerage As ArrayList
        Dim infBrokerage As New OtherBrokerage
        Dim infOtherBrokerage As OtherBrokerage
        Try
            For Each infFinance In gclsAccount.AcctType(gintClsIndex).Financials
                If infFinance.MemberID = intAttrib Then
                    For Each infBrokerage In infFinance.OtherBrokerage
                        infOtherBrokerage = infBrokerage
                        arrBrokerage = New ArrayList
                        With infOtherBrokerage
                            Me.AddToList(arrBrokerage, CType(intAttrib, String), .InstitutionName, "InstitutionName")
                            Me.AddToList(arrBrokerage, CType(intAttrib, String), .Stocks, "Stocks")
                            Me.AddToList(arrBrokerage, CType(intAttrib, String), .CheckWriting, "CheckWriting")
                            Me.AddToList(arrBrokerage, CType(intAttrib, String), .Bonds, "Bonds")
                            Me.AddToList(arrBrokerage, CType(intAttrib, String), .DebitCard, "DebitCard")
                            Me.AddToList(arrBrokerage, CType(intAttrib, String), .Value, "Value")
                            Me.AddToList(arrBrokerage, CType(intAttrib, String), .MutualFunds, "MutualFunds")
                            Me.AddToList(arrBrokerage, CType(intAttrib, String), .Margin, "Margin")
                            arrList.Add(arrBrokerage)
                        End With
                        infOtherBrokerage = Nothing
                    Next
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Two FinancialPlans entries from the first Financials record matching intAttrib.
    ''' </summary>
    Private Function GetFinancialPlan(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infFinance As New Financial
        Dim infPlan As FinancialPlans
        Try
            For Each infFinance In gclsAccount.AcctType(gintClsIndex).Financials
                If infFinance.MemberID = intAttrib Then
                    infPlan = infFinance.FinancialPlans
                    With infPlan
                        Me.AddToList(arrList, CType(intAttrib, String), .IsClientHavePlan, "IsClientHavePlan")
                        Me.AddToList(arrList, CType(intAttrib, String), .IsGivenCopy, "IsGivenCopy")
                    End With
                    infPlan = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Scans Experiences.InvestmentGoals for the first entry whose Name equals strType and returns
    ''' its four entries tagged with member 0. No match gives an empty list. The key must equal the
    ''' stored Name exactly as GetCtrlInfo passes it.
    ''' </summary>
    Private Function GetGoal(ByVal strType As String) As ArrayList
        Dim arrList As New ArrayList
        ' The qualified name picks the WizardXMLBinary type rather than System.Type.
        Dim info As New WizardXMLBinary.Type
        Try
            For Each info In gclsAccount.AcctType(gintClsIndex).Experiences.InvestmentGoals
                If info.Name = strType Then
                    Me.AddToList(arrList, CType(0, String), info.Name, "Name")
                    Me.AddToList(arrList, CType(0, String), info.TimeFrame, "TimeFrame")
                    Me.AddToList(arrList, CType(0, String), info.Description, "Description")
                    Me.AddToList(arrList, CType(0, String), info.IsType, "IsType")
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Same lookup as GetGoal, run over Experiences.InvestmentExperience with the tag text as the
    ''' key.
    ''' </summary>
    Private Function GetExperience(ByVal strType As String) As ArrayList
        Dim arrList As New ArrayList
        Dim info As New WizardXMLBinary.Type
        Try
            For Each info In gclsAccount.AcctType(gintClsIndex).Experiences.InvestmentExperience
                If info.Name = strType Then
                    Me.AddToList(arrList, CType(0, String), info.Name, "Name")
                    Me.AddToList(arrList, CType(0, String), info.TimeFrame, "TimeFrame")
                    Me.AddToList(arrList, CType(0, String), info.Description, "Description")
                    Me.AddToList(arrList, CType(0, String), info.IsType, "IsType")
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Two entries from the account-wide ThirdPartyTradeAuth object, tagged member 0.
    ''' </summary>
    Private Function GetThirdPartyAuth() As ArrayList
        Dim arrList As New ArrayList
        Dim info As New ThirdPartyTradeAuth
        Try
            info = gclsAccount.AcctType(gintClsIndex).Experiences.ThirdPartyTradeAuth
            With info
                Me.AddToList(arrList, CType(0, String), .IsThirdPartyTradeAuth, "IsThirdPartyTradeAuth")
                Me.AddToList(arrList, CType(0, String), .Name, "Name")
            End With
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Five entries from the account-wide BrokerTradeDiscretion object, tagged member 0.
    ''' </summary>
    Private Function GetBrokerDiscretion() As ArrayList
        Dim arrList As New ArrayList
        Dim info As New BrokerTradeDiscretion
        Try
            info = gclsAccount.AcctType(gintClsIndex).Experiences.BrokerTradeDiscretion
            With info
                Me.AddToList(arrList, CType(0, String), .IsBrokerDiscretion, "IsBrokerDiscretion")
                Me.AddToList(arrList, CType(0, String), .IsCustomerPreference, "IsCustomerPreference")
                Me.AddToList(arrList, CType(0, String), .IsCustomerTravels, "IsCustomerTravels")
                Me.AddToList(arrList, CType(0, String), .IsOther, "IsOther")
                Me.AddToList(arrList, CType(0, String), .Description, "Description")
            End With
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Three entries from Checking.MoneyMarketInformation. A missing Checking object gives an empty
    ''' list.
    ''' </summary>
    Private Function GetMoneyMarket() As ArrayList
        Dim arrList As New ArrayList
        Dim info As New MoneyMarketInformation
        Try
            info = gclsAccount.AcctType(gintClsIndex).Checking.MoneyMarketInformation
            With info
                Me.AddToList(arrList, CType(0, String), .FundSymbol, "FundSymbol")
                Me.AddToList(arrList, CType(0, String), .FundName, "FundName")
                Me.AddToList(arrList, CType(0, String), .IsAccountSweep, "IsAccountSweep")
            End With
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Builds one flat list of eighteen entries in three groups of six: the checking address, the
    ''' shipping address, then the CheckWriting flags and personal fields. The groups are read in
    ''' that order, so if ShippingAddress is missing the list holds only the six checking entries,
    ''' and if CheckingAddress is missing the list is empty.
    ''' </summary>
    Private Function GetCheckWriting() As ArrayList
        Dim arrList As New ArrayList
        Dim info As New CheckWriting
        Try
            info = gclsAccount.AcctType(gintClsIndex).Checking.CheckWriting
            With info.CheckingAddress
                Me.AddToList(arrList, CType(0, String), .CheckingPrimaryName, "CheckingPrimaryName")
                Me.AddToList(arrList, CType(0, String), .CheckingSecondaryName, "CheckingSecondaryName")
                Me.AddToList(arrList, CType(0, String), .CheckingAddress1, "CheckingAddress1")
                Me.AddToList(arrList, CType(0, String), .CheckingZipCode, "CheckingZipCode")
                Me.AddToList(arrList, CType(0, String), .CheckingCity, "CheckingCity")
                Me.AddToList(arrList, CType(0, String), .CheckingState, "CheckingState")
            End With
            With info.ShippingAddress
                Me.AddToList(arrList, CType(0, String), .ShippingPrimaryName, "ShippingPrimaryName")
                Me.AddToList(arrList, CType(0, String), .ShippingSecondaryName, "ShippingSecondaryName")
                Me.AddToList(arrList, CType(0, String), .ShippingAddress1, "ShippingAddress1")
                Me.AddToList(arrList, CType(0, String), .ShippingZipCode, "ShippingZipCode")
                Me.AddToList(arrList, CType(0, String), .ShippingCity, "ShippingCity")
                Me.AddToList(arrList, CType(0, String), .ShippingState, "ShippingState")
            End With
            With info
                Me.AddToList(arrList, CType(0, String), .IsPrintOnCheck, "IsPrintOnCheck")
                Me.AddToList(arrList, CType(0, String), .IsWantingMargin, "IsWantingMargin")
                Me.AddToList(arrList, CType(0, String), .YearsAtAddress, "YearsAtAddress")
                Me.AddToList(arrList, CType(0, String), .YearsAtEmployer, "YearsAtEmployer")
                Me.AddToList(arrList, CType(0, String), .PrimaryMothersMaidenName, "PrimaryMothersMaidenName")
                Me.AddToList(arrList, CType(0, String), .SecondaryMothersMaidenName, "SecondaryMothersMaidenName")
            End With
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Finds the first Retirements record for intAttrib, then the first RetirementPlan whose Type
    ''' equals strPlan, such as 401(k), and returns its three entries. A member with no record, or
    ''' no plan of that type, gives an empty list, and later records for the same member are not
    ''' searched.
    ''' </summary>
    Private Function GetRetirementPlan(ByVal intAttrib As Integer, ByVal strPlan As String) As ArrayList
        Dim arrList As New ArrayList
        Dim infRetirement As New Retirement
        Dim infPlan As New RetirementType
        arrList = New ArrayList
        Dim infPlans As RetirementType
        Try
            For Each infRetirement In gclsAccount.AcctType(gintClsIndex).Retirements
                If infRetirement.MemberID = intAttrib Then
                    For Each infPlan In infRetirement.RetirementPlan
                        If infPlan.Type = strPlan Then
                            infPlans = infPlan
                            With infPlans
                                Me.AddToList(arrList, CType(intAttrib, String), .IsType, "IsType")
                                Me.AddToList(arrList, CType(intAttrib, String), .IsTransferable, "IsTransferable")
                                Me.AddToList(arrList, CType(intAttrib, String), .Custodian, "Custodian")
                            End With
                            infPlans = Nothing
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Searches Retirements for the first record with this MemberID and returns eleven
    ''' WillPOAInformation entries: the four Has flags, then Name, the address fields and Phone.
    ''' </summary>
    Private Function getWillPoaInfo(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infRetirement As New Retirement
        Dim infWillPOAInformation As WillPOAInformation
        Try
            For Each infRetirement In gclsAccount.AcctType(gintClsIndex).Retirements
                If infRetirement.MemberID = intAttrib Then
                    infWillPOAInformation = infRetirement.WillPOAInformation
                    With infWillPOAInformation
                        Me.AddToList(arrList, CType(intAttrib, String), .HasWill, "HasWill")
                        Me.AddToList(arrList, CType(intAttrib, String), .HasLivingWill, "HasLivingWill")
                        Me.AddToList(arrList, CType(intAttrib, String), .HasLivingTrust, "HasLivingTrust")
                        Me.AddToList(arrList, CType(intAttrib, String), .HasExecutePOA, "HasExecutePOA")
                        Me.AddToList(arrList, CType(intAttrib, String), .Name, "Name")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.Addr1, "Addr1")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.Addr2, "Addr2")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.ZipCode, "ZipCode")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.City, "City")
                        Me.AddToList(arrList, CType(intAttrib, String), .Address.StateCountry, "StateCountry")
                        Me.AddToList(arrList, CType(intAttrib, String), .Phone, "Phone")
                    End With
                    infWillPOAInformation = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    Private Function GetIt() As ArrayList
        Dim arrList As New ArrayList
        Dim infDetail As New AccountDetail
        Try
            infDetail = gclsAccount.AcctType(gintClsIndex).AccountDetail
            With infDetail
            End With
        Catch
        End Try
        Return arrList
    End Function

    Private Function GetThem(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infSecurity As New Security
        Try
            Dim infClientCompanyRelationship As ClientCompanyRelationship
            For Each infSecurity In gclsAccount.AcctType(gintClsIndex).Securities
                If infSecurity.MemberID = intAttrib Then
                    infClientCompanyRelationship = infSecurity.ClientCompanyRelationship
                    With infClientCompanyRelationship
                        Me.AddToList(arrList, CType(intAttrib, String), .IsClientEmployee, "")
                    End With
                    infClientCompanyRelationship = Nothing
                    Exit For
                End If
            Next
        Catch
        End Try
        Return arrList
    End Function

    Private Function GetArray(ByVal intAttrib As Integer) As ArrayList
        Dim arrList As New ArrayList
        Dim infNames As New Names
        Try
            infNames = gclsAccount.AcctType(gintClsIndex).Names
            Dim lt As Integer = CType(infNames.Items, Object()).Length
            With infNames
                Dim arrListName As ArrayList
                For i As Integer = 0 To lt - 1
                    arrListName = New ArrayList
                    arrList.Add(arrListName)
                Next
            End With
        Catch
        End Try
        Return arrList
    End Function

    ''' <summary>
    ''' Appends one cXMLObject holding a member number, a value and a tag, and returns the same
    ''' list; callers here ignore the return value. ArrayList is a reference type, so the list
    ''' passed in is the one that grows. The value parameter is a String, so Booleans, numbers and
    ''' dates are turned into text on the way in, while a String argument that is Nothing stays
    ''' Nothing.
    ''' </summary>
    Private Function AddToList(ByRef MyList As ArrayList, ByVal strAttrib As String, ByVal strElement As String, ByVal strTag As String) As ArrayList
        ' A new object for each call, so entries never share state even when tags repeat.
        Dim cls As New cXMLObject
        cls.AttrData = strAttrib
        cls.CtrlTagName = strTag
        cls.ElementData = strElement
        MyList.Add(cls)
        Return MyList
    End Function

End Class
