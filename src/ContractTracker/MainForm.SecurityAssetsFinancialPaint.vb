' Prepares each tab page of the contract form when it paints. It sets captions and plan names on
' the repeated asset, retirement and investment child controls, asks list-backed controls to fill
' their choices, and then hands the tab to LoadTabData when a record is being modified and the tab
' is enabled. Every handler keeps the same order, with setup first and LoadTabData last, and all
' of them share blnModifyRecord as the gate for loading. Paint fires on each repaint, so this work
' repeats whenever a tab is redrawn, not only the first time it is shown. Option Strict Off is
' what lets the handlers read sender.enabled on a plain Object through late binding.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The security page needs no caption or list setup in this handler, so its only work is the
    ''' guarded load. The holder security tabs and the transactions tab repeat this one-line
    ''' pattern.
    ''' </summary>
    Private Sub tbpPrimarySecurity_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpPrimarySecurity.Paint
        ' sender is declared as Object, so .enabled is resolved by late binding at run time. And,
        ' unlike AndAlso, evaluates both operands, so the property is read even when
        ' blnModifyRecord is False. For example, blnModifyRecord True with the tab disabled gives
        ' False, and nothing is loaded.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder2Security.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder2Security_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder2Security.Paint
        ' Holder 2's security page uses the identical guard. The tab passed to LoadTabData is the
        ' sender itself, so each handler loads only its own page.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder3Security.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder3Security_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder3Security.Paint
        ' Same guard for holder 3. The tab is handed over only while blnModifyRecord is True and
        ' the page is enabled.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder4Security.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder4Security_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder4Security.Paint
        ' Same guard for holder 4. Like the others, it reruns on every repaint of the page.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    ''' <summary>
    ''' The transactions page follows the same pattern: no list setup, only the guarded load.
    ''' </summary>
    Private Sub tbpTransactions_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpTransactions.Paint
        ' Because the handler repaints often, LoadTabData may be called many times for the same
        ' tab while a record is open.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpAccountDetail.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpAccountDetail_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpAccountDetail.Paint
        ' Work is delegated to PaintAccountDetail, which takes no sender, so the enabled check
        ' inside it names tbpAccountDetail directly.
        PaintAccountDetail()
    End Sub
    ''' <summary>
    ''' Takes no parameters and reads tbpAccountDetail itself, so its result does not depend on the
    ''' paint event's arguments. It fills ten drop-down lists across two child controls, then loads
    ''' the record.
    ''' </summary>
    Private Sub PaintAccountDetail()
        ' All five AccountInfo1 lists and all five Instructions lists are requested before
        ' LoadTabData runs, so the load works against controls whose lists have already been
        ' requested.
        With AccountInfo1
            .GetAccountTypeList("")
            .GetAcquiredList("")
            .GetBusinessCodeList("")
            .GetResidencyList("")
            .GetSSNTypeList("")
        End With
        ' Instructions is reached through Me while AccountInfo1 is not; both refer to members of
        ' this form.
        With Me.Instructions
            .GetCashInstructionsList("")
            .GetDividendInstructionsList("")
            .GetInvestmentStyleList("")
            .GetReinvestmentInstructionsList("")
            .GetStockInstructionList("")
        End With
        ' Equivalent to the sender-based guard used elsewhere. When the tab is disabled or no
        ' record is being modified, the ten lists are still filled but no data is loaded.
        If blnModifyRecord And tbpAccountDetail.Enabled Then LoadTabData(tbpAccountDetail)
    End Sub
    'UPGRADE_WARNING: Event tbpPrimaryAssets.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpPrimaryAssets_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpPrimaryAssets.Paint
        ' Captions for the primary holder's nine asset rows are reassigned on every paint.
        ' FontBold is set to False on each row before its LabelName is set.
        With PrimaryMuniBondAsset
            ' The same FontBold-then-caption pair repeats for each asset row, so a new row added
            ' here should follow the pattern.
            .FontBold = False
            .LabelName = "Municipal Bonds"
        End With
        With PrimaryGovtBondAsset
            .FontBold = False
            .LabelName = "Government Bonds"
        End With
        With PrimaryMFAsset
            .FontBold = False
            .LabelName = "Mutual Funds"
        End With
        With PrimaryStockAsset
            .FontBold = False
            .LabelName = "Stocks"
        End With
        With PrimaryCDAsset
            .FontBold = False
            .LabelName = "CDs"
        End With
        With PrimaryRealEstateAsset
            .FontBold = False
            .LabelName = "Real Estate"
        End With
        With PrimaryAnnuityAsset
            .FontBold = False
            .LabelName = "Annuities"
        End With
        With PrimaryStockOptionAsset
            .FontBold = False
            .LabelName = "Stock Options"
        End With
        With PrimaryOtherAsset
            .FontBold = False
            .LabelName = "Other"
            ' Only the Other row sets OtherVisible, and this holds in all four asset handlers. The
            ' eight named categories leave the property untouched.
            .OtherVisible = True
        End With
        Dim i As New AssetControl.AssetControl

        ' i is typed as AssetControl, so each child of grbPrimaryAssets is converted as it is
        ' assigned. A child of any other type raises InvalidCastException, which means the group
        ' box must hold only asset rows.
        For Each i In Me.grbPrimaryAssets.Controls
            ' Runs after the captions are set, so each row fills its amount list once it is
            ' already labelled. Rows are reached through the group box, so a row placed in it gets
            ' its list filled without any change to this loop.
            i.GetAmountList("")
        Next i
        ' The load comes last, after every amount list in the group has been requested.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder2Assets.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder2Assets_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder2Assets.Paint
        ' Holder 2 repeats the primary asset setup on its own controls. A caption change has to be
        ' made in all four asset handlers to keep the holders' pages matching.
        With Holder2MuniBondAsset
            .FontBold = False
            .LabelName = "Municipal Bonds"
        End With
        With Holder2GovtBondAsset
            .FontBold = False
            .LabelName = "Government Bonds"
        End With
        With Holder2MFAsset
            .FontBold = False
            .LabelName = "Mutual Funds"
        End With
        With Holder2StockAsset
            .FontBold = False
            .LabelName = "Stocks"
        End With
        With Holder2CDAsset
            .FontBold = False
            .LabelName = "CDs"
        End With
        With Holder2RealEstateAsset
            .FontBold = False
            .LabelName = "Real Estate"
        End With
        With Holder2AnnuityAsset
            .FontBold = False
            .LabelName = "Annuities"
        End With
        With Holder2StockOptionAsset
            .FontBold = False
            .LabelName = "Stock Options"
        End With
        With Holder2OtherAsset
            .FontBold = False
            .LabelName = "Other"
            .OtherVisible = True
        End With
        Dim i As New AssetControl.AssetControl

        ' The same conversion rule applies here: every control inside grbHolder2Assets must be an
        ' AssetControl.
        For Each i In Me.grbHolder2Assets.Controls
            i.GetAmountList("")
        Next i
        ' Loads holder 2's asset data only after its amount lists are filled.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder3Assets.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder3Assets_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder3Assets.Paint
        ' Holder 3's copy of the asset setup, with the same nine captions in the same order.
        With Holder3MuniBondAsset
            .FontBold = False
            .LabelName = "Municipal Bonds"
        End With
        With Holder3GovtBondAsset
            .FontBold = False
            .LabelName = "Government Bonds"
        End With
        With Holder3MFAsset
            .FontBold = False
            .LabelName = "Mutual Funds"
        End With
        With Holder3StockAsset
            .FontBold = False
            .LabelName = "Stocks"
        End With
        With Holder3CDAsset
            .FontBold = False
            .LabelName = "CDs"
        End With
        With Holder3RealEstateAsset
            .FontBold = False
            .LabelName = "Real Estate"
        End With
        With Holder3AnnuityAsset
            .FontBold = False
            .LabelName = "Annuities"
        End With
        With Holder3StockOptionAsset
            .FontBold = False
            .LabelName = "Stock Options"
        End With
        With Holder3OtherAsset
            .FontBold = False
            .LabelName = "Other"
            .OtherVisible = True
        End With
        Dim i As New AssetControl.AssetControl

        ' Each child of grbHolder3Assets must be an AssetControl, or the assignment to i fails.
        For Each i In Me.grbHolder3Assets.Controls
            i.GetAmountList("")
        Next i
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder4Assets.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder4Assets_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder4Assets.Paint
        ' Holder 4's copy of the asset setup, which must stay in step with the other three.
        With Holder4MuniBondAsset
            .FontBold = False
            .LabelName = "Municipal Bonds"
        End With
        With Holder4GovtBondAsset
            .FontBold = False
            .LabelName = "Government Bonds"
        End With
        With Holder4MFAsset
            .FontBold = False
            .LabelName = "Mutual Funds"
        End With
        With Holder4StockAsset
            .FontBold = False
            .LabelName = "Stocks"
        End With
        With Holder4CDAsset
            .FontBold = False
            .LabelName = "CDs"
        End With
        With Holder4RealEstateAsset
            .FontBold = False
            .LabelName = "Real Estate"
        End With
        With Holder4AnnuityAsset
            .FontBold = False
            .LabelName = "Annuities"
        End With
        With Holder4StockOptionAsset
            .FontBold = False
            .LabelName = "Stock Options"
        End With
        With Holder4OtherAsset
            .FontBold = False
            .LabelName = "Other"
            .OtherVisible = True
        End With
        Dim i As New AssetControl.AssetControl

        ' Same loop over grbHolder4Assets, with the same type requirement on every child control.
        For Each i In Me.grbHolder4Assets.Controls
            i.GetAmountList("")
        Next i
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpPrimaryRetirement.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpRetirementPrimary_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpPrimaryRetirement.Paint
        ' Retirement rows take their caption through PlanName rather than LabelName. The nine plan
        ' names and their order are identical across all four retirement handlers.
        With PrimaryIRA
            .FontBold = False
            .PlanName = "IRA"
        End With
        With Primary401k
            .FontBold = False
            .PlanName = "401(k)"
        End With
        With Primary403b
            .FontBold = False
            .PlanName = "403(b)"
        End With
        With PrimaryProfitSharing
            .FontBold = False
            .PlanName = "Profit Sharing"
        End With
        With PrimarySEP
            .FontBold = False
            .PlanName = "SEP/SARSEP"
        End With
        With PrimaryKeogh
            .FontBold = False
            .PlanName = "Keogh"
        End With
        With PrimaryQualified
            .FontBold = False
            .PlanName = "Qualified Pension Plan"
        End With
        With PrimaryMoney
            .FontBold = False
            .PlanName = "Money Purchase Plan"
        End With
        With PrimaryOther
            .FontBold = False
            .PlanName = "Other"
        End With
        ' The will control gets its state/country selector first and SetLabel second. Every
        ' retirement handler keeps this order.
        With PrimaryWill
            .GetStateCountryControl("", True)
            .SetLabel()
        End With
        ' Retirement data is loaded only after the nine plan rows are named and the will control
        ' is prepared.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder2Retirement.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder2Retirement_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder2Retirement.Paint
        ' Holder 2's retirement rows reuse the primary plan names on their own controls.
        With Holder2IRA
            .FontBold = False
            .PlanName = "IRA"
        End With
        With Holder2401k
            .FontBold = False
            .PlanName = "401(k)"
        End With
        With Holder2403b
            .FontBold = False
            .PlanName = "403(b)"
        End With
        With Holder2ProfitSharing
            .FontBold = False
            .PlanName = "Profit Sharing"
        End With
        With Holder2SEP
            .FontBold = False
            .PlanName = "SEP/SARSEP"
        End With
        With Holder2Keogh
            .FontBold = False
            .PlanName = "Keogh"
        End With
        With Holder2Qualified
            .FontBold = False
            .PlanName = "Qualified Pension Plan"
        End With
        With Holder2Money
            .FontBold = False
            .PlanName = "Money Purchase Plan"
        End With
        With Holder2Other
            .FontBold = False
            .PlanName = "Other"
        End With
        ' Holder 2's will control is prepared the same way as the primary one, selector before
        ' label.
        With Holder2Will
            .GetStateCountryControl("", True)
            .SetLabel()
        End With
        ' Guarded load for holder 2's retirement page.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder3Retirement.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder3Retirement_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder3Retirement.Paint
        ' Holder 3's retirement setup, kept identical to the primary handler.
        With Holder3IRA
            .FontBold = False
            .PlanName = "IRA"
        End With
        With Holder3401k
            .FontBold = False
            .PlanName = "401(k)"
        End With
        With Holder3403b
            .FontBold = False
            .PlanName = "403(b)"
        End With
        With Holder3ProfitSharing
            .FontBold = False
            .PlanName = "Profit Sharing"
        End With
        With Holder3SEP
            .FontBold = False
            .PlanName = "SEP/SARSEP"
        End With
        With Holder3Keogh
            .FontBold = False
            .PlanName = "Keogh"
        End With
        With Holder3Qualified
            .FontBold = False
            .PlanName = "Qualified Pension Plan"
        End With
        With Holder3Money
            .FontBold = False
            .PlanName = "Money Purchase Plan"
        End With
        With Holder3Other
            .FontBold = False
            .PlanName = "Other"
        End With
        ' Holder 3's will control, with the selector set up before SetLabel.
        With Holder3Will
            .GetStateCountryControl("", True)
            .SetLabel()
        End With
        ' Guarded load for holder 3's retirement page.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder4Retirement.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder4Retirement_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder4Retirement.Paint
        ' Holder 4's retirement setup, the last of the four parallel handlers.
        With Holder4IRA
            .FontBold = False
            .PlanName = "IRA"
        End With
        With Holder4401k
            .FontBold = False
            .PlanName = "401(k)"
        End With
        With Holder4403b
            .FontBold = False
            .PlanName = "403(b)"
        End With
        With Holder4ProfitSharing
            .FontBold = False
            .PlanName = "Profit Sharing"
        End With
        With Holder4SEP
            .FontBold = False
            .PlanName = "SEP/SARSEP"
        End With
        With Holder4Keogh
            .FontBold = False
            .PlanName = "Keogh"
        End With
        With Holder4Qualified
            .FontBold = False
            .PlanName = "Qualified Pension Plan"
        End With
        With Holder4Money
            .FontBold = False
            .PlanName = "Money Purchase Plan"
        End With
        With Holder4Other
            .FontBold = False
            .PlanName = "Other"
        End With
        ' Holder 4's will control, prepared selector first, as in the others.
        With Holder4Will
            .GetStateCountryControl("", True)
            .SetLabel()
        End With
        ' Guarded load for holder 4's retirement page.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpExperience.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpExperience_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpExperience.Paint
        ' Thirteen investment rows are captioned here before any time-frame list is filled. Among
        ' them, only Other gets OtherVisible.
        With RetirementInvestment
            .FontBold = False
            .LabelName = "Retirement"
        End With
        With EducationInvestment
            .FontBold = False
            .LabelName = "Education"
        End With
        With WealthInvestment
            .FontBold = False
            .LabelName = "Wealth Preservation"
        End With
        With VacationInvestment
            .FontBold = False
            .LabelName = "Vacation Home"
        End With
        With LongTermInvestment
            .FontBold = False
            .LabelName = "Long-Term Care"
        End With
        With ProvideInvestment
            .FontBold = False
            .LabelName = "Provide for Dependent"
        End With
        With OtherInvestment
            .FontBold = False
            .LabelName = "Other"
            .OtherVisible = True
        End With
        With StocksInvestment
            .FontBold = False
            .LabelName = "Stocks"
        End With
        With MutualFundsInvestment
            .FontBold = False
            .LabelName = "Mutual Funds"
        End With
        With MarginInvestment
            .FontBold = False
            .LabelName = "Margin"
        End With
        With BondsInvestment
            .FontBold = False
            .LabelName = "Bonds"
        End With
        With OptionsInvestment
            .FontBold = False
            .LabelName = "Options"
        End With
        With CDsInvestment
            .FontBold = False
            .LabelName = "CDs"
        End With
        ' i is typed as Investment, so each child of grbGoals and grbExperience is converted on
        ' assignment. Both group boxes must therefore contain only Investment controls. The single
        ' variable is reused for both loops.
        Dim i As New Investment.Investment
        For Each i In Me.grbGoals.Controls
            ' Children of grbGoals take their time-frame choices from TimeFrame.xml.
            i.GetTimeFrameList("", "TimeFrame.xml")
        Next
        For Each i In Me.grbExperience.Controls
            ' Children of grbExperience call the same method but pass Experience.xml, so the same
            ' control type offers a different list depending on which group box holds it. Moving a
            ' row between the boxes changes its list.
            i.GetTimeFrameList("", "Experience.xml")
        Next
        ' Loads the experience page once captions are set and both sets of lists have been
        ' requested.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpPrimaryEmployment.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpPrimaryEmployment_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpPrimaryEmployment.Paint
        ' Employment setup runs in a fixed order for each of the four holders: state/country
        ' selector, then occupation list, then SetPhone.
        With PrimaryEmployment
            .GetStateCountryControl("", True)
            .GetOccupationList("")
            .SetPhone()
        End With
        ' Guarded load for the primary employment page.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder2Employment.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder2Employment_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder2Employment.Paint
        ' Holder 2 employment, with the same three steps in the same order.
        With Holder2Employment
            .GetStateCountryControl("", True)
            .GetOccupationList("")
            .SetPhone()
        End With
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder3Employment.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder3Employment_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder3Employment.Paint
        ' Holder 3 employment, identical to the others.
        With Holder3Employment
            .GetStateCountryControl("", True)
            .GetOccupationList("")
            .SetPhone()
        End With
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder4Employment.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder4Employment_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder4Employment.Paint
        ' Holder 4 employment, identical to the others.
        With Holder4Employment
            .GetStateCountryControl("", True)
            .GetOccupationList("")
            .SetPhone()
        End With
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpPrimaryFinancial.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpPrimaryFinancial_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpPrimaryFinancial.Paint
        ' The income, liquid-asset and net-worth lists are requested on the income control first.
        ' The approximate-value list on the other-brokerage control follows, and both come before
        ' the load.
        With PrimaryIncome
            .GetIncomeList("")
            .GetLiquidAssetsList("")
            .GetNetWorthList("")
        End With
        ' The brokerage control is outside the With block, so it is named in full.
        PrimaryOtherBrokerage.GetApproximateList("")
        ' Guarded load for the primary financial page.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder2Financial.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder2Financial_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder2Financial.Paint
        ' Holder 2's financial page repeats the primary setup on its own income and brokerage
        ' controls.
        With Holder2Income
            .GetIncomeList("")
            .GetLiquidAssetsList("")
            .GetNetWorthList("")
        End With
        Holder2OtherBrokerage.GetApproximateList("")
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder3Financial.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder3Financial_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder3Financial.Paint
        ' Holder 3's financial setup, in the same order as the primary.
        With Holder3Income
            .GetIncomeList("")
            .GetLiquidAssetsList("")
            .GetNetWorthList("")
        End With
        Holder3OtherBrokerage.GetApproximateList("")
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder4Financial.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder4Financial_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder4Financial.Paint
        ' Holder 4's financial setup, in the same order as the primary.
        With Holder4Income
            .GetIncomeList("")
            .GetLiquidAssetsList("")
            .GetNetWorthList("")
        End With
        Holder4OtherBrokerage.GetApproximateList("")
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpPrimaryBankInsurance.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpPrimaryBankInsurance_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpPrimaryBankInsurance.Paint
        ' The insurance page fills its discount and other-amount lists and needs no caption setup.
        ' The four holder versions differ only in which insurance control they use.
        With PrimaryInsurance
            .GetDiscountList("")
            .GetOtherAmountList("")
        End With
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder2BankInsurance.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder2BankInsurance_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder2BankInsurance.Paint
        ' Holder 2's insurance lists, filled before its guarded load.
        With Holder2Insurance
            .GetDiscountList("")
            .GetOtherAmountList("")
        End With
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder3BankInsurance.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder3BankInsurance_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder3BankInsurance.Paint
        ' Holder 3's insurance lists, filled before its guarded load.
        With Holder3Insurance
            .GetDiscountList("")
            .GetOtherAmountList("")
        End With
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder4BankInsurance.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpHolder4BankInsurance_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder4BankInsurance.Paint
        ' Holder 4's insurance lists, filled before its guarded load.
        With Holder4Insurance
            .GetDiscountList("")
            .GetOtherAmountList("")
        End With
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpPrimaryContact.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpContactPrimary_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpPrimaryContact.Paint
        ' SetLabelText runs on the phone control before the contact-method lists are filled.
        PrimaryPhone.SetLabelText()
        With PrimaryContactMethod
            .GetAddressList("")
            .GetLocationList("")
            .GetBestContactList("")
        End With
        ' Only the primary contact handler prepares PhysicalAddress. The holder contact handlers
        ' set up just the phone and contact-method controls.
        Me.PhysicalAddress.GetStateCountryControl("", True)
        ' Guarded load for the primary contact page, run after the address selector is ready.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder2Contact.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpContactHolder2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder2Contact.Paint
        ' Holder 2 contact: phone label first, then the address, location and best-contact lists.
        Holder2Phone.SetLabelText()
        With Holder2ContactMethod
            .GetAddressList("")
            .GetLocationList("")
            .GetBestContactList("")
        End With
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    'UPGRADE_WARNING: Event tbpHolder3Contact.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub tbpContactHolder3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder3Contact.Paint
        ' Holder 3 contact follows the same order as holder 2.
        Holder3Phone.SetLabelText()
        With Holder3ContactMethod
            .GetAddressList("")
            .GetLocationList("")
            .GetBestContactList("")
        End With
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
End Class
