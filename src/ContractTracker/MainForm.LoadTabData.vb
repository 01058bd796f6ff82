' Fills the account form's section controls from the record by walking a container's child
' controls recursively, and records each container it walks in colLoadedPages. For each recognised
' section control it works out a holder index from the control's name. Unless the control reports
' AlreadyLoaded, it passes the control's Tag and that index to objRetrieve.GetCtrlInfo and hands
' the result to the control's own RetrieveArrayList. GroupBoxes are always entered, while
' TabControls and TabPages are entered only when enabled, so disabled pages never join the loaded
' set. A failure on one section is written to ErrorLog and the walk goes on with the next control.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ' The pages LoadTabData has walked for the account shown. On a reopened account SaveTabData
    ' sends only their sections, so a page never loaded keeps what the record holds.
    Private colLoadedPages As New HashSet(Of Control)

    ''' <summary>
    ''' Takes a page or any container and calls itself for nested containers, so one call on a
    ''' top-level tab page reaches every section control beneath it, however deeply grouped. Child
    ''' controls whose type matches none of the branches below, such as labels or plain text boxes,
    ''' are passed over with no lookup.
    ''' </summary>
    Private Sub LoadTabData(ByVal ctlTabPage As Control)

        ' Added before the children are walked, so the page counts as loaded even when every
        ' section in it fails and only logs an error. Nested GroupBoxes, TabControls and TabPages
        ' are added too through the recursive calls. Because the set is a HashSet, walking the
        ' same page again leaves it unchanged.
        colLoadedPages.Add(ctlTabPage)

        ' This procedure will be the main loop used to access data from the database and
        ' populate all of the controls and tabs with available information.

        Dim ctl As Control
        ' Holder index for the current child. It is 0 when the name holds none of the tested
        ' words, 1 when it contains Spouse, and 2 to 4 for Holder2 to Holder4. It goes to
        ' GetCtrlInfo together with the Tag, so controls of the same section type can ask for
        ' different holders.
        Dim ndxHolder As Integer

        ' Every GetCtrlInfo call below goes through this With block. If objRetrieve were Nothing,
        ' each call would throw inside its own Try and only be logged, leaving the unloaded
        ' sections empty.
        With objRetrieve

            ' Only the direct children are visited here; deeper levels are reached through the
            ' recursive calls in the GroupBox, TabControl and TabPage branches.
            For Each ctl In ctlTabPage.Controls

                ' Reset for each child so an index found on one sibling never carries over to the
                ' next. It is also not passed into recursive calls, so a control inside a box
                ' whose name contains Spouse gets 1 only if its own name contains Spouse.
                ndxHolder = 0
                ' The tests run in this order and the first match wins, using case-sensitive
                ' substring search. For example, a name containing both Spouse and Holder3 gets 1,
                ' and ctlHolder3Phone gets 3. A name containing Holder1 or Holder5, or spouse in
                ' lower case, matches none of them and stays 0.
                If ctl.Name.IndexOf("Spouse") >= 0 Then
                    ndxHolder = 1
                ElseIf ctl.Name.IndexOf("Holder2") >= 0 Then
                    ndxHolder = 2
                ElseIf ctl.Name.IndexOf("Holder3") >= 0 Then
                    ndxHolder = 3
                ElseIf ctl.Name.IndexOf("Holder4") >= 0 Then
                    ndxHolder = 4
                End If

                ' GroupBoxes are entered whether or not they are enabled, unlike the tab branches
                ' below. The holder index worked out from the box's own name is discarded, because
                ' the recursive call starts over for each child.
                If TypeOf (ctl) Is GroupBox Then
                    ' This recursive call also adds the group box to colLoadedPages.
                    LoadTabData(ctl)

                ElseIf TypeOf (ctl) Is AssetControl.AssetControl Then

                    Dim ctlAsset As AssetControl.AssetControl

                    ' The TypeOf test above guarantees this implicit narrowing assignment
                    ' succeeds; the same holds for the typed variable in every branch below.
                    ctlAsset = ctl

                    ' Each section has its own Try, so one failing lookup stops only that section
                    ' and the remaining siblings on the page still load.
                    Try
                        'Check to see if the control grid is initialized
                        If Not ctlAsset.AlreadyLoaded Then
                            ' The Tag text is the key GetCtrlInfo receives; a control whose Tag is
                            ' Nothing throws on ToString and lands in the Catch. The AlreadyLoaded
                            ' check means that walking a page a second time neither queries nor
                            ' refills a section that is already populated.
                            ctlAsset.RetrieveArrayList(.GetCtrlInfo(ctlAsset.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ' Writes the full exception text, stack trace included, as an Error entry,
                        ' then continues with the next sibling instead of abandoning the page.
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Investment.Investment Then

                    Dim ctlInv As Investment.Investment

                    ctlInv = ctl

                    Try
                        'Check to see if the control grid is initialized
                        If Not ctlInv.AlreadyLoaded Then
                            ' ctlInv.Tag and ctl.Tag are the same object, so reading the key
                            ' through the typed variable here gives the same string as the ctl.Tag
                            ' form used in later branches.
                            ctlInv.RetrieveArrayList(.GetCtrlInfo(ctlInv.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try


                ElseIf TypeOf (ctl) Is Retirement.Retirement Then

                    Dim ctlRet As Retirement.Retirement

                    ctlRet = ctl

                    Try
                        'Check to see if the control grid is initialized
                        If Not ctlRet.AlreadyLoaded Then
                            ' For a retirement control whose name contains Holder4, this call
                            ' receives that control's Tag and index 4; with no holder word in the
                            ' name it receives index 0.
                            ctlRet.RetrieveArrayList(.GetCtrlInfo(ctlRet.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is TabControl Then

                    ' Recurse through all tabcontrol Tabpages
                    If ctl.Enabled Then
                        ' A disabled TabControl is skipped together with all its pages. None of
                        ' them is added to colLoadedPages, so, by the rule on that field, a save
                        ' on a reopened account leaves their sections as the record holds them.
                        LoadTabData(ctl)
                    End If

                ElseIf TypeOf (ctl) Is TabPage Then

                    ' Recurse through all tabcontrol Tabpages
                    If ctl.Enabled Then
                        ' Enabled is tested again for each page, so inside an enabled TabControl a
                        ' single disabled page stays unloaded and unrecorded while its siblings
                        ' load. Control.Enabled also reports False when any parent is disabled.
                        LoadTabData(ctl)
                    End If

                ElseIf TypeOf (ctl) Is AccountInfo.AccountInfo Then

                    Dim ctlAcctInfo As AccountInfo.AccountInfo

                    ctlAcctInfo = ctl

                    Try
                        If Not ctlAcctInfo.AlreadyLoaded Then
                            ' From this branch on, the key is read through ctl.Tag rather than the
                            ' typed variable; both refer to the same control.
                            ctlAcctInfo.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is AdditionalInformation.AdditionalInformation Then
                    ' Only the first true ElseIf runs for a control, so a control caught by an
                    ' earlier type test never reaches this or any later branch.
                    Dim ctlAdditional As AdditionalInformation.AdditionalInformation

                    ctlAdditional = ctl

                    Try
                        If Not ctlAdditional.AlreadyLoaded Then
                            ' The AlreadyLoaded flag is read from the control itself, so this
                            ' procedure keeps no record of which sections it filled; only pages
                            ' and containers are tracked in colLoadedPages.
                            ctlAdditional.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Address.Address Then

                    Dim ctlAddress As Address.Address

                    ctlAddress = ctl

                    Try
                        If Not ctlAddress.AlreadyLoaded Then
                            ' An address control whose name contains Spouse is loaded with index
                            ' 1, so the lookup can return the spouse's address under the same Tag
                            ' a primary-holder address would use with index 0.
                            ctlAddress.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Associates.Associate Then
                    Dim ctlAssoc As Associates.Associate

                    ctlAssoc = ctl

                    Try
                        If Not ctlAssoc.AlreadyLoaded Then
                            ' If RetrieveArrayList throws partway through filling the control, the
                            ' exception is logged by the Catch below and nothing here resets the
                            ' control.
                            ctlAssoc.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Attorney.Attorney Then

                    Dim ctlAttorney As Attorney.Attorney

                    ctlAttorney = ctl

                    Try
                        If Not ctlAttorney.AlreadyLoaded Then
                            ctlAttorney.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Bank.Bank Then

                    Dim ctlBank As Bank.Bank

                    ctlBank = ctl

                    Try
                        If Not ctlBank.AlreadyLoaded Then
                            ' Each section type gets one GetCtrlInfo call per walk at most, and
                            ' only while it reports not loaded; a page full of loaded sections
                            ' makes no lookups at all.
                            ctlBank.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Beneficiary.Beneficiary Then
                    Dim ctlBene As Beneficiary.Beneficiary

                    ctlBene = ctl

                    Try
                        If Not ctlBene.AlreadyLoaded Then
                            ' With several beneficiary controls on one page, each makes its own
                            ' call, keyed by its own Tag and the holder index from its own name.
                            ctlBene.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is BrokerDiscretion.BrokerDiscretion Then
                    Dim ctlBroker As BrokerDiscretion.BrokerDiscretion

                    ctlBroker = ctl

                    Try
                        If Not ctlBroker.AlreadyLoaded Then
                            ctlBroker.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Business.Business Then
                    Dim ctlBusiness As Business.Business

                    ctlBusiness = ctl

                    Try
                        If Not ctlBusiness.AlreadyLoaded Then
                            ctlBusiness.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Checking.Checking Then
                    Dim ctlChecking As Checking.Checking

                    ctlChecking = ctl

                    Try
                        If Not ctlChecking.AlreadyLoaded Then
                            ' The Tag and name belong to the checking control, not to the page or
                            ' group that holds it, so moving the control into another group box
                            ' does not change what it asks for.
                            ctlChecking.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is ContactMethod.ContactMethod Then
                    Dim ctlContract As ContactMethod.ContactMethod

                    ctlContract = ctl

                    Try
                        If Not ctlContract.AlreadyLoaded Then
                            ' The holder index comes only from this control's name, so renaming it
                            ' to include Holder2 makes it load the second holder's entry under the
                            ' same Tag.
                            ctlContract.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Dependents.Dependents Then
                    Dim ctlDeps As Dependents.Dependents

                    ctlDeps = ctl

                    Try
                        If Not ctlDeps.AlreadyLoaded Then
                            ctlDeps.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is DuplicateCopy.DuplicateCopy Then
                    Dim ctlDupCopy As DuplicateCopy.DuplicateCopy

                    ctlDupCopy = ctl

                    Try
                        If Not ctlDupCopy.AlreadyLoaded Then
                            ' Logging here, as in every Catch, uses ErrorLog, which must be usable
                            ' whenever this runs; an exception thrown by WriteEntry itself is not
                            ' caught.
                            ctlDupCopy.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Email.Email Then
                    Dim ctlEmail As Email.Email

                    ctlEmail = ctl

                    Try
                        If Not ctlEmail.AlreadyLoaded Then
                            ctlEmail.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Employer.Employer Then
                    Dim ctlEmployer As Employer.Employer

                    ctlEmployer = ctl

                    Try
                        If Not ctlEmployer.AlreadyLoaded Then
                            ' Employer and Employment are separate types with separate branches,
                            ' so each makes its own lookup even when both sit in the same group.
                            ctlEmployer.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Employment.Employment Then
                    Dim ctlEmploy As Employment.Employment

                    ctlEmploy = ctl

                    Try
                        If Not ctlEmploy.AlreadyLoaded Then
                            ' Control names with Holder2, Holder3 or Holder4 give indexes 2, 3 and
                            ' 4. For example, an employment control named with Holder3 passes 3
                            ' together with its Tag.
                            ctlEmploy.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is FinancialPlans.FinancialPlans Then
                    Dim ctlFinPlan As FinancialPlans.FinancialPlans

                    ctlFinPlan = ctl

                    Try
                        If Not ctlFinPlan.AlreadyLoaded Then
                            ctlFinPlan.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is FutureIncome.FutureIncome Then
                    Dim ctlFutIncome As FutureIncome.FutureIncome

                    ctlFutIncome = ctl

                    Try
                        If Not ctlFutIncome.AlreadyLoaded Then
                            ctlFutIncome.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Income.Income Then
                    Dim ctlIncome As Income.Income

                    ctlIncome = ctl

                    Try
                        If Not ctlIncome.AlreadyLoaded Then
                            ' The branch order does not affect which data is fetched, since each
                            ' control is matched by its exact type test; it only decides which
                            ' branch runs if a control satisfies more than one of them.
                            ctlIncome.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Instructions.Instructions Then
                    Dim ctlInstruction As Instructions.Instructions

                    ctlInstruction = ctl

                    Try
                        If Not ctlInstruction.AlreadyLoaded Then
                            ctlInstruction.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Insurance.Insurance Then
                    Dim ctlInsurance As Insurance.Insurance

                    ctlInsurance = ctl

                    Try
                        If Not ctlInsurance.AlreadyLoaded Then
                            ctlInsurance.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Margin.Margin Then
                    Dim ctlMargin As Margin.Margin

                    ctlMargin = ctl

                    Try
                        If Not ctlMargin.AlreadyLoaded Then
                            ' A margin control that already reports AlreadyLoaded makes no lookup,
                            ' so after a page has been walked once, later walks do not reload it.
                            ctlMargin.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Marital.Marital Then
                    Dim ctlMarital As Marital.Marital

                    ctlMarital = ctl

                    Try
                        If Not ctlMarital.AlreadyLoaded Then
                            ctlMarital.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is MMKT.MoneyMarket Then
                    Dim ctlMoneyMarket As MMKT.MoneyMarket

                    ctlMoneyMarket = ctl

                    Try
                        If Not ctlMoneyMarket.AlreadyLoaded Then
                            ' The holder index applies to this money market control in the same
                            ' way as to any other section.
                            ctlMoneyMarket.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Name.Name Then
                    Dim ctlName As Name.Name

                    ctlName = ctl

                    Try
                        If Not ctlName.AlreadyLoaded Then
                            ' A name control on a spouse page gets index 1 only through its own
                            ' name; the name of the page it sits on plays no part.
                            ctlName.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Officer.Officer Then
                    Dim ctlOfficer As Officer.Officer

                    ctlOfficer = ctl

                    Try
                        If Not ctlOfficer.AlreadyLoaded Then
                            ctlOfficer.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Options.Options Then
                    Dim ctlOptions As Options.Options

                    ctlOptions = ctl

                    Try
                        If Not ctlOptions.AlreadyLoaded Then
                            ctlOptions.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is OtherBrokerage.OtherBrokerage Then
                    Dim ctlOther As OtherBrokerage.OtherBrokerage

                    ctlOther = ctl

                    Try
                        If Not ctlOther.AlreadyLoaded Then
                            ' As in all branches, the value GetCtrlInfo returns is passed straight
                            ' to RetrieveArrayList without being checked here, so an empty or
                            ' missing result is left to the control to handle.
                            ctlOther.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Phone.Phone Then
                    Dim ctlPhone As Phone.Phone

                    ctlPhone = ctl

                    Try
                        If Not ctlPhone.AlreadyLoaded Then
                            ctlPhone.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is PhysicalAddress.PhysicalAddress Then
                    Dim ctlPhysical As PhysicalAddress.PhysicalAddress

                    ctlPhysical = ctl

                    Try
                        If Not ctlPhysical.AlreadyLoaded Then
                            ' The physical address section is loaded independently of the Address
                            ' and TempAddress branches, with its own Tag and its own AlreadyLoaded
                            ' flag.
                            ctlPhysical.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is PrimaryAdditional.PrimaryAdditional Then
                    Dim ctlPrimaryAdditional As PrimaryAdditional.PrimaryAdditional

                    ctlPrimaryAdditional = ctl

                    Try
                        If Not ctlPrimaryAdditional.AlreadyLoaded Then
                            ctlPrimaryAdditional.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is PublicSecurities.PublicSecurities Then
                    Dim ctlPublicSec As PublicSecurities.PublicSecurities

                    ctlPublicSec = ctl

                    Try
                        If Not ctlPublicSec.AlreadyLoaded Then
                            ' Any exception from the lookup or the fill, including a missing Tag,
                            ' ends at the Catch below, so only this section is left unfilled.
                            ctlPublicSec.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Related.Related Then
                    Dim ctlRelated As Related.Related

                    ctlRelated = ctl

                    Try
                        If Not ctlRelated.AlreadyLoaded Then
                            ctlRelated.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Registration.Registration Then
                    Dim ctlRegistration As Registration.Registration

                    ctlRegistration = ctl

                    Try
                        If Not ctlRegistration.AlreadyLoaded Then
                            ' The registration section follows the same once-only pattern, so a
                            ' later walk of its page leaves it as first loaded.
                            ctlRegistration.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try


                ElseIf TypeOf (ctl) Is TempAddress.TemporaryAddress Then
                    Dim ctlTempAddress As TempAddress.TemporaryAddress

                    ctlTempAddress = ctl

                    Try
                        If Not ctlTempAddress.AlreadyLoaded Then
                            ctlTempAddress.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is ThirdParty.ThirdParty Then
                    Dim ctlThird As ThirdParty.ThirdParty

                    ctlThird = ctl

                    Try
                        If Not ctlThird.AlreadyLoaded Then
                            ' A third-party control named with Holder4 asks for index 4; a name
                            ' with no holder word asks for 0.
                            ctlThird.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is TrustTransactions.TrustTransactions Then
                    Dim ctlTrust As TrustTransactions.TrustTransactions

                    ctlTrust = ctl

                    Try
                        If Not ctlTrust.AlreadyLoaded Then
                            ' Trust transaction data, like every section here, enters the form
                            ' only through this call; LoadTabData itself never writes field
                            ' values.
                            ctlTrust.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Will.Will Then
                    Dim ctlWill As Will.Will

                    ctlWill = ctl

                    Try
                        If Not ctlWill.AlreadyLoaded Then
                            ctlWill.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If

                    Catch ex As Exception
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                ElseIf TypeOf (ctl) Is Withholdings.Withholdings Then
                    Dim ctlWithHold As Withholdings.Withholdings

                    ctlWithHold = ctl

                    Try
                        If Not ctlWithHold.AlreadyLoaded Then
                            ' This is the last recognised type. Any other control that is not a
                            ' container falls through the End If below with no lookup, and
                            ' containers are the only controls ever recorded in colLoadedPages.
                            ctlWithHold.RetrieveArrayList(.GetCtrlInfo(ctl.Tag.ToString, ndxHolder))
                        End If
                    Catch ex As Exception
                        ' Like every Catch in this procedure, this logs and discards the error, so
                        ' a failed section lookup or fill never reaches the caller of LoadTabData,
                        ' including the outer call when this runs inside a recursive one.
                        ErrorLog.WriteEntry(ex.ToString(), EventLogEntryType.Error)
                    End Try

                End If

            Next ctl

        End With

    End Sub

End Class
