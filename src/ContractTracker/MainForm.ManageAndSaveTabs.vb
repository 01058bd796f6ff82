' Decides which pages of the account form can be used for the chosen account type, then walks
' those pages and hands each data control's XML object to objXMLClassCreator under the current
' account number. ManageTabs runs when the account detail page is passed in. It reads the account
' type from AccountInfo1 and calls the Flip and Set helpers to enable pages and set their
' captions. SaveTabData depends on that state: it only recurses into tab pages and tab controls
' that are enabled, so a page turned off for the account type is never sent. The previous button
' saves the selected page before moving back, then hands the rest of the move to the shared
' navigation routines.
#Region "Imports"
Imports System.Data.OleDb
Imports WS = WizardSerializer
Imports WSO = WizardSerializer.WizardObjects
Imports WC = WizardClassCreator.XMLClassCreator
Imports XO = WizardSerializer.XMLObject
Imports System.Security.Cryptography
Imports twc = Bridelio.Controls.ToolStrip
#End Region


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Tab Functions"

    ''' <summary>
    ''' Acts only when the page passed in is named tbpAccountDetail; for any other page nothing
    ''' changes. Every account type branch below sets the same eighteen page flags, so the enabled
    ''' pages do not depend on which type was chosen before. An account type that matches no Case
    ''' changes only the previous button and strAccountType, and leaves the pages as the last
    ''' recognized type set them.
    ''' </summary>
    Private Sub ManageTabs(ByVal tabPageControl As TabPage)
        Select Case tabPageControl.Name
            Case "tbpAccountDetail"
                ' The previous button is turned on whenever the account detail page is managed,
                ' whatever the account type, including a type that matches no Case.
                FlipPrevious(True)
                ' The type is copied into the form field at this moment, so a later change in
                ' AccountInfo1 has no effect on the pages until ManageTabs runs again.
                strAccountType = AccountInfo1.AccountType
                Select Case strAccountType
                    ' Single-owner types put the primary page under the caption Primary and turn
                    ' off the spouse and Holder2 to Holder4 pages. The personal pages, such as
                    ' financial, employment and family, are on.
                    Case "Individual", "Sole Proprietorship"
                        ' Every listed type except Trust turns the transactions tab off, and only
                        ' Trust turns it on.
                        FlipTransactions(False)
                        FlipNames(True)
                        ' Resets the caption, because the entity and custodian branches replace it
                        ' with their own text on the same page.
                        SetPrimaryName("Primary")
                        ' A disabled spouse page keeps whatever caption an earlier branch gave it,
                        ' because only the branches that enable it call SetSpouseName.
                        FlipSpouse(False)
                        FlipJointTabs(False)
                        FlipBeneficiary(False)
                        FlipAssociates(False)
                        FlipContact(True)
                        FlipSecurity(True)
                        FlipFinancial(True)
                        FlipChecking(True)
                        FlipLegal(True)
                        FlipEmployment(True)

                        FlipFamily(True)
                        FlipMail(True)
                        FlipTempAddress(True)
                        FlipExperience(True)
                        FlipRetirement(True)
                        FlipOutsideAssets(True)
                    ' Tenant by entirety is the one joint type that records the second owner on
                    ' the spouse page rather than on the Holder2 to Holder4 pages.
                    Case "Joint - Tenant by Entirety"
                        FlipTransactions(False)
                        FlipNames(True)
                        SetPrimaryName("Primary")
                        FlipSpouse(True)
                        ' Restores the caption, since the custodian and guardianship branch
                        ' renames the same page to Custodian or Guardian.
                        SetSpouseName("Spouse")
                        FlipJointTabs(False)
                        FlipBeneficiary(False)
                        FlipAssociates(False)
                        FlipContact(True)
                        FlipSecurity(True)
                        FlipFinancial(True)
                        FlipChecking(True)
                        FlipLegal(True)
                        FlipEmployment(True)

                        FlipFamily(True)
                        FlipMail(True)
                        FlipTempAddress(True)
                        FlipExperience(True)
                        FlipRetirement(True)
                        FlipOutsideAssets(True)
                    ' These two joint types take their extra owners on the Holder2 to Holder4
                    ' pages, with the spouse page off.
                    Case "Joint - Tenants in Common", "Joint with Right of Survivorship"
                        FlipTransactions(False)
                        FlipNames(True)
                        SetPrimaryName("Primary")
                        FlipSpouse(False)
                        ' FlipJointTabs switches all three extra holders together, so this cannot
                        ' enable only Holder2 for a two-owner account; the unused holder pages
                        ' stay enabled and are walked by SaveTabData too.
                        FlipJointTabs(True)
                        FlipBeneficiary(False)
                        FlipAssociates(False)
                        FlipContact(True)
                        FlipSecurity(True)
                        FlipFinancial(True)
                        FlipChecking(True)
                        FlipLegal(True)
                        FlipEmployment(True)

                        FlipFamily(True)
                        FlipMail(True)
                        FlipTempAddress(True)
                        FlipExperience(True)
                        FlipRetirement(True)
                        FlipOutsideAssets(True)
                    ' The IRA types differ from the single-owner types only in turning the
                    ' beneficiary page on.
                    Case "IRA - Beneficiary", "IRA - Roth", "IRA - Sep", "IRA - Traditional"
                        FlipTransactions(False)
                        FlipNames(True)
                        SetPrimaryName("Primary")
                        FlipSpouse(False)
                        FlipJointTabs(False)
                        FlipBeneficiary(True)
                        FlipAssociates(False)
                        FlipContact(True)
                        FlipSecurity(True)
                        FlipFinancial(True)
                        FlipChecking(True)
                        FlipLegal(True)
                        FlipEmployment(True)

                        FlipFamily(True)
                        FlipMail(True)
                        FlipTempAddress(True)
                        FlipExperience(True)
                        FlipRetirement(True)
                        FlipOutsideAssets(True)
                    ' The minor is the primary holder, and the adult is recorded on the spouse
                    ' page, whose caption is changed to name the adult's role.
                    Case "Custodian/UTTMA", "Guardianship"
                        FlipTransactions(False)
                        FlipNames(True)
                        SetPrimaryName("Minor")
                        FlipSpouse(True)

                        ' Only two strings reach this branch, so any value here other than
                        ' Guardianship is Custodian/UTTMA.
                        If strAccountType = "Guardianship" Then
                            SetSpouseName("Guardian")
                        Else
                            SetSpouseName("Custodian")
                        End If

                        FlipJointTabs(False)
                        FlipBeneficiary(False)
                        FlipAssociates(False)
                        FlipContact(True)
                        FlipSecurity(True)
                        FlipFinancial(True)
                        FlipChecking(True)
                        FlipLegal(True)
                        FlipEmployment(True)

                        FlipFamily(True)
                        FlipMail(True)
                        FlipTempAddress(True)
                        FlipExperience(True)
                        FlipRetirement(True)
                        FlipOutsideAssets(True)
                    ' For entity types the primary caption becomes the account type text itself,
                    ' for example LLC or Estate. The associates page is on. The personal pages for
                    ' financial, employment, family, temporary address, retirement and outside
                    ' assets are off, so SaveTabData sends none of them for these types.
                    Case "Partnership", "Non-Profit/Religious", "Investment Club", "Estate", "Trust", "LLC", "Corporation"
                        ' Trust is the only entity type that turns on the transactions tab. The
                        ' other entity types turn it off.
                        FlipTransactions(strAccountType = "Trust")
                        FlipNames(True)
                        SetPrimaryName(strAccountType)
                        FlipSpouse(False)
                        FlipJointTabs(False)
                        FlipBeneficiary(False)
                        FlipAssociates(True)
                        FlipContact(True)
                        FlipSecurity(True)
                        FlipFinancial(False)
                        FlipChecking(True)
                        FlipLegal(True)
                        FlipEmployment(False)

                        FlipFamily(False)
                        FlipMail(True)
                        FlipTempAddress(False)
                        FlipExperience(True)
                        FlipRetirement(False)
                        FlipOutsideAssets(False)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' This sub takes a control and convert it to the appropriate object
    ''' </summary>
    Private Sub SaveTabData(ByVal ctlTabPage As Control)
        ' Walks only the direct children of the container; nested tab controls and pages are
        ' reached through the recursive calls below. Each child is tested against the type list in
        ' order and the first match wins. Controls of any type not listed, such as plain labels or
        ' text boxes, are passed over and nothing is sent for them.
        For Each cntlFlexible As Control In ctlTabPage.Controls
            ' The holder number is worked out again for each child from that child's own name, not
            ' taken from the container. It is 0 with no prefix, 1 for Spouse, and 2 to 4 for
            ' Holder2 to Holder4. IndexOf equal to 0 means the name begins with the text: a
            ' control named Holder3Phone gets 3, while one named PhoneHolder3 stays 0.
            Dim intIndicator As Integer = 0
            If cntlFlexible.Name.IndexOf("Spouse") = 0 Then intIndicator = 1
            If cntlFlexible.Name.IndexOf("Holder2") = 0 Then intIndicator = 2
            If cntlFlexible.Name.IndexOf("Holder3") = 0 Then intIndicator = 3
            If cntlFlexible.Name.IndexOf("Holder4") = 0 Then intIndicator = 4
            ' Recursion only goes into enabled pages and tab controls, so the page flags set by
            ' ManageTabs also decide what is saved; a disabled branch of the tree is skipped
            ' whole. These checks come before the loaded-page test, so nested pages are still
            ' walked when the current container itself was never loaded.
            If TypeOf cntlFlexible Is TabPage Then
                If cntlFlexible.Enabled Then SaveTabData(cntlFlexible)
            ElseIf TypeOf cntlFlexible Is TabControl Then
                If cntlFlexible.Enabled Then SaveTabData(cntlFlexible)
            ElseIf blnModifyRecord And Not colLoadedPages.Contains(ctlTabPage) Then
                ' A reopened account's page that was never loaded is not sent, so its sections
                ' keep what the record holds.
            ElseIf TypeOf cntlFlexible Is GroupBox Then
                ' The key sent for assets and retirement plans is fixed, while investments take
                ' the group box's Tag. A group box holding an Investment control therefore needs a
                ' Tag set, because Tag.ToString fails on Nothing.
                For Each cntlChildFlex As Control In cntlFlexible.Controls
                    ' The group box's name has no holder prefix, so the holder comes from each
                    ' control's own name, as LoadTabData reads it.
                    For intHolder As Integer = 2 To 4
                        ' Only the Holder2 to Holder4 prefixes are checked for children; a child
                        ' without one keeps the number already held in intIndicator.
                        If cntlChildFlex.Name.IndexOf("Holder" & intHolder) = 0 Then intIndicator = intHolder
                    Next
                    If TypeOf cntlChildFlex Is AssetControl.AssetControl Then
                        Dim myObject As AssetControl.AssetControl = cntlChildFlex
                        objXMLClassCreator.SendToClass(strAccountNumber, "Asset", intIndicator, myObject.RetrieveXMLObject)
                    ElseIf TypeOf cntlChildFlex Is Investment.Investment Then
                        Dim myObject As Investment.Investment = cntlChildFlex
                        objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag.ToString, intIndicator, myObject.RetrieveXMLObject)
                    ElseIf TypeOf cntlChildFlex Is Retirement.Retirement Then
                        Dim myObject As Retirement.Retirement = cntlChildFlex
                        ' Retirement plans use the fixed key RetirementPlan, as assets use Asset,
                        ' so the group box Tag does not affect them.
                        objXMLClassCreator.SendToClass(strAccountNumber, "RetirementPlan", intIndicator, myObject.RetrieveXMLObject)
                    End If
                Next
            ElseIf TypeOf cntlFlexible Is AccountInfo.AccountInfo Then
                Dim myObject As AccountInfo.AccountInfo = cntlFlexible
                ' From here on, most controls are sent with their own Tag as the object key, and
                ' the holder number chooses which holder the object belongs to. Name is the
                ' exception and uses a fixed key.
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is AdditionalInformation.AdditionalInformation Then
                Dim myObject As AdditionalInformation.AdditionalInformation = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Address.Address Then
                Dim myObject As Address.Address = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Associates.Associate Then
                Dim myObject As Associates.Associate = cntlFlexible
                ' Associates are cleared and then resent in full, so a row removed in the control
                ' is absent from what is sent next. The clear always uses holder 0, whatever
                ' intIndicator holds.
                objXMLClassCreator.RemoveAllAssociates(strAccountNumber, strAccountNumber, 0)
                Dim intItems As Integer = myObject.GetItemCount
                If intItems > 0 Then
                    For myInt As Integer = 0 To (intItems - 1)
                        ' Each associate gets its own number: the row index is added to the holder
                        ' number. With no prefix, three rows are sent as 0, 1 and 2.
                        objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator + myInt, myObject.RetrieveXMLObject(myInt))
                    Next
                End If
            ElseIf TypeOf cntlFlexible Is Attorney.Attorney Then
                Dim myObject As Attorney.Attorney = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Bank.Bank Then
                Dim myObject As Bank.Bank = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Beneficiary.Beneficiary Then
                Dim myObject As Beneficiary.Beneficiary = cntlFlexible
                ' Beneficiaries follow the same clear-then-resend pattern as associates: cleared
                ' at holder 0 and numbered by row index.
                objXMLClassCreator.RemoveAllBeneficiaries(strAccountNumber, strAccountNumber, 0)
                Dim intItems As Integer = myObject.GetItemCount
                If intItems > 0 Then
                    For myInt As Integer = 0 To (intItems - 1)
                        objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator + myInt, myObject.RetrieveXMLObject(myInt))
                    Next
                End If
            ElseIf TypeOf cntlFlexible Is BrokerDiscretion.BrokerDiscretion Then
                Dim myObject As BrokerDiscretion.BrokerDiscretion = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Business.Business Then
                Dim myObject As Business.Business = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Checking.Checking Then
                Dim myObject As Checking.Checking = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is ContactMethod.ContactMethod Then
                Dim myObject As ContactMethod.ContactMethod = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Dependents.Dependents Then
                Dim myObject As Dependents.Dependents = cntlFlexible
                Try
                    ' Dependents are cleared for this holder. The object from
                    ' RetrieveXMLDependents is then sent, followed by each row, all under the same
                    ' holder number rather than a row-based one.
                    objXMLClassCreator.RemoveAllDependents(strAccountNumber, strAccountNumber, intIndicator)
                    objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLDependents)
                    Dim intItems As Integer = myObject.GetItemCount
                    If intItems > 0 Then
                        For myInt As Integer = 0 To (intItems - 1)
                            objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject(myInt))
                        Next
                    End If
                Catch exErrorMessage As Exception
                    ' Any exception in the dependents block is shown to the user, and the loop
                    ' goes on to the next control, so the rest of the page is still sent.
                    MessageBox.Show(exErrorMessage.ToString)
                End Try
            ElseIf TypeOf cntlFlexible Is DuplicateCopy.DuplicateCopy Then
                Dim myObject As DuplicateCopy.DuplicateCopy = cntlFlexible
                ' Duplicate copies are cleared per holder, not at 0, and every row is sent with
                ' the same holder number. When the count is zero, only the clearing call runs.
                objXMLClassCreator.RemoveAllDuplicateCopies(strAccountNumber, strAccountNumber, intIndicator)
                Dim intItems As Integer = myObject.GetItemCount
                If intItems > 0 Then
                    For myInt As Integer = 0 To (intItems - 1)
                        objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject(myInt))
                    Next
                End If
            ElseIf TypeOf cntlFlexible Is Email.Email Then
                Dim myObject As Email.Email = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Employer.Employer Then
                Dim myObject As Employer.Employer = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Employment.Employment Then
                Dim myObject As Employment.Employment = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is FinancialPlans.FinancialPlans Then
                Dim myObject As FinancialPlans.FinancialPlans = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is FutureIncome.FutureIncome Then
                Dim myObject As FutureIncome.FutureIncome = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Income.Income Then
                Dim myObject As Income.Income = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Instructions.Instructions Then
                Dim myObject As Instructions.Instructions = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Insurance.Insurance Then
                Dim myObject As Insurance.Insurance = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Margin.Margin Then
                Dim myObject As Margin.Margin = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Marital.Marital Then
                Dim myObject As Marital.Marital = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is MMKT.MoneyMarket Then
                Dim myObject As MMKT.MoneyMarket = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Name.Name Then
                Dim myObject As Name.Name = cntlFlexible
                ' Name controls are sent under the fixed key Name rather than their Tag. Only the
                ' Spouse or Holder2 to Holder4 prefix separates the names of different owners.
                objXMLClassCreator.SendToClass(strAccountNumber, "Name", intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Officer.Officer Then
                Dim myObject As Officer.Officer = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Options.Options Then
                Dim myObject As Options.Options = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is OtherBrokerage.OtherBrokerage Then
                Dim myObject As OtherBrokerage.OtherBrokerage = cntlFlexible
                ' Other brokerages use the same per-holder clear and same-number rows as duplicate
                ' copies.
                objXMLClassCreator.RemoveAllOtherBrokerages(strAccountNumber, strAccountNumber, intIndicator)
                Dim intItems As Integer = myObject.GetItemCount
                If intItems > 0 Then
                    For myInt As Integer = 0 To (intItems - 1)
                        objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject(myInt))
                    Next
                End If
            ElseIf TypeOf cntlFlexible Is Phone.Phone Then
                Dim myObject As Phone.Phone = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is PhysicalAddress.PhysicalAddress Then
                Dim myObject As PhysicalAddress.PhysicalAddress = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is PrimaryAdditional.PrimaryAdditional Then
                Dim myObject As PrimaryAdditional.PrimaryAdditional = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is PublicSecurities.PublicSecurities Then
                Dim myObject As PublicSecurities.PublicSecurities = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Registration.Registration Then
                Dim myObject As Registration.Registration = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Related.Related Then
                Dim myObject As Related.Related = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is TempAddress.TemporaryAddress Then
                Dim myObject As TempAddress.TemporaryAddress = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is ThirdParty.ThirdParty Then
                Dim myObject As ThirdParty.ThirdParty = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is TrustTransactions.TrustTransactions Then
                Dim myObject As TrustTransactions.TrustTransactions = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Will.Will Then
                Dim myObject As Will.Will = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            ElseIf TypeOf cntlFlexible Is Withholdings.Withholdings Then
                Dim myObject As Withholdings.Withholdings = cntlFlexible
                objXMLClassCreator.SendToClass(strAccountNumber, cntlFlexible.Tag, intIndicator, myObject.RetrieveXMLObject)
            End If
        Next
    End Sub
#End Region


        ''' <summary>
        ''' Disables all enabled tabs
        ''' </summary>
        Private Sub DisableAllTabs()
            ' Turns off thirteen page groups. The spouse, joint holder, beneficiary, associates
            ' and temporary address pages, and the previous button, are not changed here. Because
            ' SaveTabData skips disabled pages, nothing on these thirteen is saved until
            ' ManageTabs enables them again.
            FlipTransactions(False) 'the transactions tab (trust and irrevocable trust
            FlipNames(False) 'Account Names Tab
            FlipContact(False) 'Contact Information Tab
            FlipSecurity(False) 'Customer Security
            FlipFinancial(False) 'Financial Information
            FlipChecking(False) 'Checking Acct Numbers
            FlipLegal(False) 'Legal Information
            FlipEmployment(False) 'petitioner Employment, check SSB
            FlipFamily(False) 'Petitioner Family, Check SSB
            FlipMail(False) 'Mail Personal
            FlipExperience(False) 'Investment Experience
            FlipRetirement(False) 'Retirement Instructions tab
            FlipOutsideAssets(False) 'Outside Assets
        End Sub



#Region "Tab flip functions"


        '''<summary>
        '''Shows all tabs related to transactions
        '''</summary>
        '''<param name="blnEnabled">Determines whether or not to show the tabs</param>
        Private Sub FlipTransactions(ByVal blnEnabled As Boolean)
            'show the transaction tabs
            tbpTransactions.Enabled = blnEnabled
        End Sub
        ''' <summary>
        ''' Enabling the names page also lets SaveTabData go into it; while it is off, nothing
        ''' inside it is sent.
        ''' </summary>
        Private Sub FlipNames(ByVal blnEnabled As Boolean)
            'shows tabs related to Account Name Group
            tbpAccountNames.Enabled = blnEnabled
        End Sub
        ''' <summary>
        ''' Changes only the caption of the primary page, not whether it is enabled. Entity types
        ''' pass the account type text, for example Trust.
        ''' </summary>
        Private Sub SetPrimaryName(ByVal strName As String)
            tbpPrimary.Text = strName
        End Sub

        ''' <summary>
        ''' Changes only whether the page is enabled; the caption stays as SetSpouseName last left
        ''' it.
        ''' </summary>
        Private Sub FlipSpouse(ByVal blnEnabled As Boolean)
            'Shows the tabs related to the spouses
            tbpSpouse.Enabled = blnEnabled
        End Sub

        ''' <summary>
        ''' The custodian and guardianship branch and the tenant by entirety branch set this
        ''' caption. Other account types keep the spouse page off.
        ''' </summary>
        Private Sub SetSpouseName(ByVal strName As String)
            tbpSpouse.Text = strName
        End Sub

        ''' <summary>
        ''' Sets one flag on ten page groups for each of Holder2, Holder3 and Holder4, thirty pages
        ''' in all, so the extra holders are always switched together.
        ''' </summary>
        Private Sub FlipJointTabs(ByVal blnEnabled As Boolean)
            'Shows tabs related to joint holders other than the spouse
            tbpHolder2.Enabled = blnEnabled
            tbpHolder3.Enabled = blnEnabled
            tbpHolder4.Enabled = blnEnabled
            tbpHolder2Contact.Enabled = blnEnabled
            tbpHolder3Contact.Enabled = blnEnabled
            tbpHolder4Contact.Enabled = blnEnabled
            tbpHolder2Security.Enabled = blnEnabled
            tbpHolder3Security.Enabled = blnEnabled
            tbpHolder4Security.Enabled = blnEnabled
            tbpHolder2Financial.Enabled = blnEnabled
            tbpHolder3Financial.Enabled = blnEnabled
            tbpHolder4Financial.Enabled = blnEnabled
            tbpHolder2Legal.Enabled = blnEnabled
            tbpHolder3Legal.Enabled = blnEnabled
            tbpHolder4Legal.Enabled = blnEnabled
            tbpHolder2Mail.Enabled = blnEnabled
            tbpHolder3Mail.Enabled = blnEnabled
            tbpHolder4Mail.Enabled = blnEnabled
            tbpHolder2Employment.Enabled = blnEnabled
            tbpHolder3Employment.Enabled = blnEnabled
            tbpHolder4Employment.Enabled = blnEnabled
            tbpHolder2Family.Enabled = blnEnabled
            tbpHolder3Family.Enabled = blnEnabled
            tbpHolder4Family.Enabled = blnEnabled



            tbpHolder2Retirement.Enabled = blnEnabled
            tbpHolder3Retirement.Enabled = blnEnabled
            tbpHolder4Retirement.Enabled = blnEnabled

            tbpHolder2Outside.Enabled = blnEnabled
            tbpHolder3Outside.Enabled = blnEnabled
            tbpHolder4Outside.Enabled = blnEnabled



        End Sub

        Private Sub FlipBeneficiary(ByVal blnEnabled As Boolean)
            'Shows the tab related to beneficiary
            tbpBeneficiary.Enabled = blnEnabled
        End Sub


        Private Sub FlipAssociates(ByVal blnEnabled As Boolean)
            'Shows the tab related to associates
            tbpAssociates.Enabled = blnEnabled
        End Sub

        Private Sub FlipContact(ByVal blnEnabled As Boolean)
            'Shows the tabs relating to contact information
            tbpContactInfo.Enabled = blnEnabled
        End Sub

        Private Sub FlipSecurity(ByVal blnEnabled As Boolean)
            'shows the tabs relating to the customer security information
            tbpSecurity.Enabled = blnEnabled
        End Sub

        Private Sub FlipFinancial(ByVal blnEnabled As Boolean)
            'shows the tabs relating to the customer financial Information
            tbpFinancial.Enabled = blnEnabled
        End Sub

        Private Sub FlipChecking(ByVal blnEnabled As Boolean)
            'Shows the tabs relating to the checking acct numb
            tbpChecking.Enabled = blnEnabled
        End Sub

        Private Sub FlipLegal(ByVal blnEnabled As Boolean)
            'shows the tabs relating to the legal information
            tbpLegal.Enabled = blnEnabled
        End Sub

        Private Sub FlipEmployment(ByVal blnEnabled As Boolean)
            'shows the tabs relating to the petitioner Employment Information
            tbpEmployment.Enabled = blnEnabled
        End Sub

        Private Sub FlipFamily(ByVal blnEnabled As Boolean)
            'shows the tabs related to the petitioner Family Information
            tbpFamily.Enabled = blnEnabled
        End Sub

        Private Sub FlipMail(ByVal blnEnabled As Boolean)
            'shows the tabs relating to the mailing information
            tbpMail.Enabled = blnEnabled
        End Sub

        ''' <summary>
        ''' The temporary address page switched here is tbpPrimaryTemporary; the entity branch of
        ''' ManageTabs turns it off.
        ''' </summary>
        Private Sub FlipTempAddress(ByVal blnEnabled As Boolean)
            'shows the tabs relating to the temp address information
            tbpPrimaryTemporary.Enabled = blnEnabled
        End Sub

        Private Sub FlipExperience(ByVal blnEnabled As Boolean)
            'shows the tabs relating to the experience information
            tbpExperience.Enabled = blnEnabled
        End Sub

        Private Sub FlipRetirement(ByVal blnEnabled As Boolean)
            'shows the tabs relating to the retirement inforamtion
            tbpRetirement.Enabled = blnEnabled
        End Sub

        Private Sub FlipOutsideAssets(ByVal blnEnabled As Boolean)
            tbpOutsideAssets.Enabled = blnEnabled
        End Sub

        ''' <summary>
        ''' In this file only ManageTabs calls this, and it always passes True.
        ''' </summary>
        Private Sub FlipPrevious(ByVal blnEnabled As Boolean)
            'Enables or disables the previous button
            btnContactMovePrevious.Enabled = blnEnabled
        End Sub

#End Region

        ''' <summary>
        ''' Saves the page being left before moving, but only once an account number exists, because
        ''' every save is keyed by strAccountNumber; with an empty number nothing is sent.
        ''' </summary>
        Private Sub btnContactMovePrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContactMovePrevious.Click
            'lette's save data first!!!
            If strAccountNumber.Length > 0 Then SaveTabData(tbcContacts.SelectedTab)
            ' The save has to happen before this step. Once the index drops, SelectedTab is the
            ' earlier page, and the page being left would never be sent.
            tbcContacts.SelectedIndex -= 1
            ' Set after the tab change and before the navigation calls just below, so they see the
            ' backward direction.
            intFactor = -1 'set to -1 to go to the previous control
            'call the recursive sub
            If CheckForTabControl(objGlobalTabControl.SelectedTab) Then
                CheckForNextLevel(objGlobalTabControl.SelectedTab)
            Else
                '--Call this sub to navigate the tab
                NavigateTabs(objGlobalTabControl)
            End If
        End Sub
End Class
