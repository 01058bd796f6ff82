' Saves the page the user is leaving, then moves forward through nested tab controls, and can
' reset the many input user controls placed inside tab pages and group boxes. Each tab control's
' Click stores that control in objGlobalTabControl, and the move-next handler reads it, so a tab
' control must be clicked or set before the button is used. When the page being left is
' tbpAccountDetail, SetAccountNumber runs before the save so that a newly entered account number
' is already in place. It may send the previous account's information, opens and reads the queue
' once, and calls ManageTabs. Saving is skipped while no account number is held.
Option Strict Off
Option Explicit On

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    '*************************************************************************
    '* This code performs the following:
    '* 1. Saves the data completed on an individual tab
    '* 2. Sequences forward controlling tab selection
    '* 3. Clears the controls on the active tab
    '*************************************************************************

    Private Sub InnerControlLoop(ByVal ctlTabControl As Control)
        ' Walks the children of the given control depth first. Enabled TabPage, TabControl and
        ' GroupBox children are entered. A disabled container of those kinds falls into the Else
        ' branch, matches none of the listed types, and is skipped together with everything inside
        ' it. Every other child is tested against the listed user control types, and only the
        ' first match has its ClearControls called. A matched control is not searched further, and
        ' unlisted controls such as plain text boxes are left unchanged.
        For Each ctlControl As Control In ctlTabControl.Controls
            If TypeOf ctlControl Is TabPage And ctlControl.Enabled = True Then
                InnerControlLoop(ctlControl)
            ElseIf TypeOf ctlControl Is TabControl And ctlControl.Enabled = True Then
                InnerControlLoop(ctlControl)
            ElseIf TypeOf ctlControl Is GroupBox And ctlControl.Enabled = True Then
                InnerControlLoop(ctlControl)
            Else
                ' The choice is made by concrete type, so a section control whose type has no
                ' branch in this chain is never cleared. A new section control type needs its own
                ' branch and cast here.
                If TypeOf ctlControl Is AccountInfo.AccountInfo Then
                    CType(ctlControl, AccountInfo.AccountInfo).ClearControls()
                ElseIf TypeOf ctlControl Is AdditionalInformation.AdditionalInformation Then
                    CType(ctlControl, AdditionalInformation.AdditionalInformation).ClearControls()
                ElseIf TypeOf ctlControl Is Address.Address Then
                    CType(ctlControl, Address.Address).ClearControls()
                ElseIf TypeOf ctlControl Is AssetControl.AssetControl Then
                    CType(ctlControl, AssetControl.AssetControl).ClearControls()
                ElseIf TypeOf ctlControl Is Associates.Associate Then
                    CType(ctlControl, Associates.Associate).ClearControls()
                ElseIf TypeOf ctlControl Is Attorney.Attorney Then
                    CType(ctlControl, Attorney.Attorney).ClearControls()
                ElseIf TypeOf ctlControl Is Bank.Bank Then
                    CType(ctlControl, Bank.Bank).ClearControls()
                ElseIf TypeOf ctlControl Is Beneficiary.Beneficiary Then
                    CType(ctlControl, Beneficiary.Beneficiary).ClearControls()
                ElseIf TypeOf ctlControl Is BrokerDiscretion.BrokerDiscretion Then
                    CType(ctlControl, BrokerDiscretion.BrokerDiscretion).ClearControls()
                ElseIf TypeOf ctlControl Is Business.Business Then
                    CType(ctlControl, Business.Business).ClearControls()
                ElseIf TypeOf ctlControl Is Checking.Checking Then
                    CType(ctlControl, Checking.Checking).ClearControls()
                ElseIf TypeOf ctlControl Is ContactMethod.ContactMethod Then
                    CType(ctlControl, ContactMethod.ContactMethod).ClearControls()
                ElseIf TypeOf ctlControl Is Dependents.Dependents Then
                    CType(ctlControl, Dependents.Dependents).ClearControls()
                ElseIf TypeOf ctlControl Is DuplicateCopy.DuplicateCopy Then
                    CType(ctlControl, DuplicateCopy.DuplicateCopy).ClearControls()
                ElseIf TypeOf ctlControl Is Email.Email Then
                    CType(ctlControl, Email.Email).ClearControls()
                ElseIf TypeOf ctlControl Is Employer.Employer Then
                    CType(ctlControl, Employer.Employer).ClearControls()
                ElseIf TypeOf ctlControl Is Employment.Employment Then
                    CType(ctlControl, Employment.Employment).ClearControls()
                ElseIf TypeOf ctlControl Is FinancialPlans.FinancialPlans Then
                    CType(ctlControl, FinancialPlans.FinancialPlans).ClearControls()
                ElseIf TypeOf ctlControl Is FutureIncome.FutureIncome Then
                    CType(ctlControl, FutureIncome.FutureIncome).ClearControls()
                ElseIf TypeOf ctlControl Is Income.Income Then
                    CType(ctlControl, Income.Income).ClearControls()
                ElseIf TypeOf ctlControl Is Instructions.Instructions Then
                    CType(ctlControl, Instructions.Instructions).ClearControls()
                ElseIf TypeOf ctlControl Is Insurance.Insurance Then
                    CType(ctlControl, Insurance.Insurance).ClearControls()
                ElseIf TypeOf ctlControl Is Investment.Investment Then
                    CType(ctlControl, Investment.Investment).ClearControls()
                ElseIf TypeOf ctlControl Is Margin.Margin Then
                    CType(ctlControl, Margin.Margin).ClearControls()
                ElseIf TypeOf ctlControl Is Marital.Marital Then
                    CType(ctlControl, Marital.Marital).ClearControls()
                ElseIf TypeOf ctlControl Is MMKT.MoneyMarket Then
                    CType(ctlControl, MMKT.MoneyMarket).ClearControls()
                ElseIf TypeOf ctlControl Is Name.Name Then
                    CType(ctlControl, Name.Name).ClearControls()
                ElseIf TypeOf ctlControl Is Officer.Officer Then
                    CType(ctlControl, Officer.Officer).ClearControls()
                ElseIf TypeOf ctlControl Is Options.Options Then
                    CType(ctlControl, Options.Options).ClearControls()
                ElseIf TypeOf ctlControl Is OtherBrokerage.OtherBrokerage Then
                    CType(ctlControl, OtherBrokerage.OtherBrokerage).ClearControls()
                ElseIf TypeOf ctlControl Is Phone.Phone Then
                    CType(ctlControl, Phone.Phone).ClearControls()
                ElseIf TypeOf ctlControl Is PhysicalAddress.PhysicalAddress Then
                    CType(ctlControl, PhysicalAddress.PhysicalAddress).ClearControls()
                ElseIf TypeOf ctlControl Is PrimaryAdditional.PrimaryAdditional Then
                    CType(ctlControl, PrimaryAdditional.PrimaryAdditional).ClearControls()
                ElseIf TypeOf ctlControl Is PublicSecurities.PublicSecurities Then
                    CType(ctlControl, PublicSecurities.PublicSecurities).ClearControls()
                ElseIf TypeOf ctlControl Is Registration.Registration Then
                    CType(ctlControl, Registration.Registration).ClearControls()
                ElseIf TypeOf ctlControl Is Related.Related Then
                    CType(ctlControl, Related.Related).ClearControls()
                ElseIf TypeOf ctlControl Is Retirement.Retirement Then
                    CType(ctlControl, Retirement.Retirement).ClearControls()
                ElseIf TypeOf ctlControl Is TempAddress.TemporaryAddress Then
                    CType(ctlControl, TempAddress.TemporaryAddress).ClearControls()
                ElseIf TypeOf ctlControl Is ThirdParty.ThirdParty Then
                    CType(ctlControl, ThirdParty.ThirdParty).ClearControls()
                ElseIf TypeOf ctlControl Is TrustTransactions.TrustTransactions Then
                    CType(ctlControl, TrustTransactions.TrustTransactions).ClearControls()
                ElseIf TypeOf ctlControl Is Will.Will Then
                    CType(ctlControl, Will.Will).ClearControls()
                ElseIf TypeOf ctlControl Is Withholdings.Withholdings Then
                    CType(ctlControl, Withholdings.Withholdings).ClearControls()
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Takes the account number typed in AccountInfo1 when the account detail page is left. A blank
    ''' or whitespace-only number does nothing. So does a number equal to the one already held,
    ''' which means ManageTabs runs only when the number changes. The equality test uses the
    ''' untrimmed text, so " A100" and "A100" count as different numbers. Account must not be
    ''' Nothing, because Trim is called on it directly.
    ''' </summary>
    Private Sub SetAccountNumber(ByVal objTab As TabPage)
        Dim strAccount As String = AccountInfo1.Account
        If strAccount.Trim().Length > 0 Then
            If strAccountNumber <> strAccount Then
                If blnModifyRecord Then
                    ' In modify mode the account information is sent under the number being
                    ' replaced, before strAccountNumber is overwritten. Swapping these two steps
                    ' would send it under the new number. For example, when A100 is held and A200
                    ' is entered, the send uses A100, and A200 is held afterward.
                    objXMLClassCreator.SendToClass(strAccountNumber, "AccountInformation", 0, AccountInfo1.RetrieveXMLObject())
                End If
                strAccountNumber = strAccount
                ' The queue is opened and read only the first time an account number is
                ' taken. Later changes of number reuse the open queue.
                If Not blnQueueOpen Then
                    OpenXMLQueue()
                    DeserializeQueue()
                End If
                ' ManageTabs receives the page being left. It is reached only after the new number
                ' is stored and the queue has been opened and read.
                ManageTabs(objTab)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every listed tab control sends its Click here, so objGlobalTabControl holds the one clicked
    ''' most recently. The move-next handler saves and navigates within that control, which is not
    ''' necessarily the one showing the page the user is looking at.
    ''' </summary>
    Private Sub TabClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbcRetirementUsers.Click, _
                                                                                        tbcSecurity.Click, _
                                                                                        tbcOutsideAssets.Click, _
                                                                                        tbcPrimaryMail.Click, _
                                                                                        tbcMail.Click, _
                                                                                        tbcHolder2Mail.Click, _
                                                                                        tbcHolder3Mail.Click, _
                                                                                        tbcHolder4Mail.Click, _
                                                                                        tbcPrimaryAssets.Click, _
                                                                                        tbcHolder2Assets.Click, _
                                                                                        tbcHolder3Assets.Click, _
                                                                                        tbcHolder4Assets.Click, _
                                                                                        tbcLegal.Click, _
                                                                                        tbcFinancial.Click, _
                                                                                        tbcFamily.Click, _
                                                                                        tbcEmployment.Click, _
                                                                                        tbcContacts.Click, _
                                                                                        tbcContactInfo.Click, _
                                                                                        tbcAccountName.Click

        ' The cast holds because only TabControl Click events are wired to this handler.
        objGlobalTabControl = CType(sender, TabControl)
    End Sub

    ''' <summary>
    ''' Saves the selected page of the last clicked tab control, then moves forward. Pages are
    ''' matched by Name against SelectedTab, so the loop finds the selected page itself, and Exit
    ''' For stops after the first match, so at most one page is saved per click.
    ''' </summary>
    Private Sub btnContactMovenext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactMovenext.Click
        ' The wait cursor stays up through account setup, any queue loading, the save and the
        ' navigation below.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        For Each objTab As TabPage In objGlobalTabControl.TabPages
            If objTab.Name = objGlobalTabControl.SelectedTab.Name Then
                ' SetAccountNumber runs before the length check, so entering the first account
                ' number lets this same page be saved on the same click. On other pages, nothing
                ' is saved until an account number is held.
                If objTab.Name = "tbpAccountDetail" Then SetAccountNumber(objTab)
                If strAccountNumber.Length > 0 Then
                    SaveTabData(objTab)
                End If
                Exit For
            End If
        Next
        ' intFactor is set to 1 on each click, before either navigation path runs.
        intFactor = 1
        ' When CheckForTabControl accepts the selected page, CheckForNextLevel continues the move
        ' from that page. Otherwise NavigateTabs advances within objGlobalTabControl itself.
        If CheckForTabControl(objGlobalTabControl.SelectedTab) Then
            CheckForNextLevel(objGlobalTabControl.SelectedTab)
        Else
            NavigateTabs(objGlobalTabControl)
        End If
        ' The page moved to is the one a later tab click saves.
        strActiveTab = tbcContacts.SelectedTab.Name
        ' Reached after navigation, so the cursor returns to normal only once the new page is
        ' selected and strActiveTab is updated.
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

End Class
