Option Strict Off
Imports Bridelio.Controls.AuditLog
Imports Bridelio.Controls

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Stays Nothing until a component is placed in it, so code that disposes it has to allow for
    ''' Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These control fields are declared without New, so each one is Nothing until it is assigned.
    ''' Reading one before the form's initialization has run throws NullReferenceException.
    ''' </summary>
    Friend WithEvents Holder4FinancialPlans As ContractTracker.FinancialPlans.FinancialPlans
    Friend WithEvents Holder4Income As ContractTracker.Income.Income
    Friend WithEvents Holder3Income As ContractTracker.Income.Income
    Friend WithEvents Holder2Income As ContractTracker.Income.Income
    ''' <summary>
    ''' Most sections come as a set of four fields (Primary, Holder2, Holder3, Holder4), each on its
    ''' own tab page. A new per-holder section needs all four fields and pages, or one holder
    ''' silently lacks it.
    ''' </summary>
    Friend WithEvents PrimaryIncome As ContractTracker.Income.Income
    Friend WithEvents tbpFinancial As System.Windows.Forms.TabPage
    ''' <summary>
    ''' There is a single PhysicalAddress field, with no holder or spouse counterparts, unlike
    ''' Address and TemporaryAddress.
    ''' </summary>
    Friend WithEvents PhysicalAddress As ContractTracker.PhysicalAddress.PhysicalAddress
    Friend WithEvents Holder4ContactMethod As ContractTracker.ContactMethod.ContactMethod
    Friend WithEvents Holder3ContactMethod As ContractTracker.ContactMethod.ContactMethod
    Friend WithEvents Holder2ContactMethod As ContractTracker.ContactMethod.ContactMethod
    Friend WithEvents PrimaryContactMethod As ContractTracker.ContactMethod.ContactMethod
    Friend WithEvents Holder4Email As ContractTracker.Email.Email
    Friend WithEvents Holder3Email As ContractTracker.Email.Email
    Friend WithEvents Holder2Email As ContractTracker.Email.Email
    Friend WithEvents PrimaryEmail As ContractTracker.Email.Email
    Friend WithEvents tbcContactInfo As System.Windows.Forms.TabControl
    Friend WithEvents Holder2FinancialPlans As ContractTracker.FinancialPlans.FinancialPlans
    Friend WithEvents tbpContactInfo As System.Windows.Forms.TabPage
    Friend WithEvents PrimaryFinancialPlans As ContractTracker.FinancialPlans.FinancialPlans
    Friend WithEvents PrimaryOtherBrokerage As ContractTracker.OtherBrokerage.OtherBrokerage
    Friend WithEvents Holder4Name As ContractTracker.Name.Name
    Friend WithEvents Holder2OtherBrokerage As ContractTracker.OtherBrokerage.OtherBrokerage
    Friend WithEvents Holder3OtherBrokerage As ContractTracker.OtherBrokerage.OtherBrokerage
    Friend WithEvents Holder3Name As ContractTracker.Name.Name
    Friend WithEvents Holder2Name As ContractTracker.Name.Name
    ''' <summary>
    ''' The spouse has only Name, Address and AdditionalInformation fields. For every other section
    ''' the spouse is not a fifth holder.
    ''' </summary>
    Friend WithEvents SpouseName As ContractTracker.Name.Name
    Friend WithEvents PrimaryName As ContractTracker.Name.Name
    Friend WithEvents Holder4OtherBrokerage As ContractTracker.OtherBrokerage.OtherBrokerage
    Friend WithEvents tbpAssociates As System.Windows.Forms.TabPage
    Friend WithEvents tbpAccountDetail As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Registration, Instructions and AccountInfo are single fields that belong to the account, not
    ''' to any one holder.
    ''' </summary>
    Friend WithEvents Registration As ContractTracker.Registration.Registration
    Friend WithEvents Instructions As ContractTracker.Instructions.Instructions
    Friend WithEvents tbpBeneficiary As System.Windows.Forms.TabPage
    Friend WithEvents AccountInfo As ContractTracker.AccountInfo.AccountInfo
    Friend WithEvents PrimaryEmployment As ContractTracker.Employment.Employment
    Friend WithEvents Holder2Employment As ContractTracker.Employment.Employment
    Friend WithEvents tbpHolder4 As System.Windows.Forms.TabPage
    Friend WithEvents Holder3Employment As ContractTracker.Employment.Employment
    Friend WithEvents Holder4Employment As ContractTracker.Employment.Employment
    Friend WithEvents PrimaryBusiness As ContractTracker.Business.Business
    Friend WithEvents tbpHolder3 As System.Windows.Forms.TabPage
    Friend WithEvents Holder2Business As ContractTracker.Business.Business
    Friend WithEvents Holder3Business As ContractTracker.Business.Business
    Friend WithEvents Holder4Business As ContractTracker.Business.Business
    Friend WithEvents tbpHolder2 As System.Windows.Forms.TabPage
    Friend WithEvents tbpEmployment As System.Windows.Forms.TabPage
    Friend WithEvents tbpLegal As System.Windows.Forms.TabPage
    Friend WithEvents tbpRetirement As System.Windows.Forms.TabPage
    Friend WithEvents tbpSpouse As System.Windows.Forms.TabPage
    Friend WithEvents grbRetirement As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each holder has nine Retirement controls with the same suffixes: IRA, 401k, 403b,
    ''' ProfitSharing, SEP, Keogh, Qualified, Money and Other. Keep the suffixes identical across
    ''' holders when adding or renaming one.
    ''' </summary>
    Friend WithEvents PrimaryIRA As ContractTracker.Retirement.Retirement
    Friend WithEvents Primary401k As ContractTracker.Retirement.Retirement
    Friend WithEvents tbpPrimary As System.Windows.Forms.TabPage
    Friend WithEvents tbcAccountName As System.Windows.Forms.TabControl
    Friend WithEvents tbpAccountNames As System.Windows.Forms.TabPage
    Friend WithEvents btnContactMovenext As System.Windows.Forms.Button
    Friend WithEvents btnContactMovePrevious As System.Windows.Forms.Button

    ''' <summary>
    ''' MainMenu is attached through the form's Menu property rather than placed in Controls, and it
    ''' is not the MenuStrip class.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents tbcContacts As System.Windows.Forms.TabControl
    Friend WithEvents Primary403b As ContractTracker.Retirement.Retirement
    Friend WithEvents PrimaryProfitSharing As ContractTracker.Retirement.Retirement
    Friend WithEvents PrimarySEP As ContractTracker.Retirement.Retirement
    Friend WithEvents PrimaryKeogh As ContractTracker.Retirement.Retirement
    Friend WithEvents PrimaryQualified As ContractTracker.Retirement.Retirement
    Friend WithEvents PrimaryMoney As ContractTracker.Retirement.Retirement
    Friend WithEvents PrimaryOther As ContractTracker.Retirement.Retirement
    Friend WithEvents tbcRetirementUsers As System.Windows.Forms.TabControl
    Friend WithEvents grbHolder2Retirement As System.Windows.Forms.GroupBox
    Friend WithEvents grbHolder3Retirement As System.Windows.Forms.GroupBox
    Friend WithEvents grbHolder4Retirement As System.Windows.Forms.GroupBox
    Friend WithEvents Holder2IRA As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder2401k As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder2403b As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder2ProfitSharing As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder2SEP As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder2Keogh As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder2Qualified As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder2Money As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder2Other As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder3IRA As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder3401k As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder3403b As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder3ProfitSharing As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder3SEP As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder3Keogh As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder3Qualified As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder3Money As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder3Other As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder4IRA As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder4401k As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder4403b As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder4ProfitSharing As ContractTracker.Retirement.Retirement

    Friend WithEvents mnuMaintenance As System.Windows.Forms.MenuItem
    Friend WithEvents Holder4SEP As ContractTracker.Retirement.Retirement
    ''' <summary>
    ''' A second AccountInfo field alongside AccountInfo. The two are separate instances of the same
    ''' type.
    ''' </summary>
    Friend WithEvents AccountInfo1 As ContractTracker.AccountInfo.AccountInfo
    Friend WithEvents Holder4Keogh As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder4Qualified As ContractTracker.Retirement.Retirement
    Friend WithEvents Holder4Money As ContractTracker.Retirement.Retirement
    Friend WithEvents mnuOpenRecord As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents tbpHolder4Contact As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Contact As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Contact As System.Windows.Forms.TabPage
    Friend WithEvents tbpPrimaryContact As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Outside As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Outside As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Outside As System.Windows.Forms.TabPage
    Friend WithEvents tbpPrimaryOutside As System.Windows.Forms.TabPage
    Friend WithEvents tbpPrimaryRetirement As System.Windows.Forms.TabPage
    Friend WithEvents Holder4Other As ContractTracker.Retirement.Retirement
    Friend WithEvents tbpFamily As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Retirement As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Retirement As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Retirement As System.Windows.Forms.TabPage
    Friend WithEvents tbpSecurity As System.Windows.Forms.TabPage
    Friend WithEvents Holder4Marital As ContractTracker.Marital.Marital
    Friend WithEvents Holder3Marital As ContractTracker.Marital.Marital
    Friend WithEvents Holder2Marital As ContractTracker.Marital.Marital
    Friend WithEvents PrimaryMarital As ContractTracker.Marital.Marital
    ''' <summary>
    ''' The primary holder's additional-information control is its own PrimaryAdditional type.
    ''' Spouse and Holder2 to Holder4 all use AdditionalInformation, so the five cannot be handled
    ''' as one type.
    ''' </summary>
    Friend WithEvents PrimaryAdditional As ContractTracker.PrimaryAdditional.PrimaryAdditional
    Friend WithEvents PrimaryAddress As ContractTracker.Address.Address
    Friend WithEvents SpouseAddress As ContractTracker.Address.Address
    Friend WithEvents Holder3Address As ContractTracker.Address.Address
    Friend WithEvents Holder2Address As ContractTracker.Address.Address
    Friend WithEvents Holder4Address As ContractTracker.Address.Address
    Friend WithEvents Associate1 As ContractTracker.Associates.Associate
    Friend WithEvents Holder4CPA As ContractTracker.Attorney.Attorney
    Friend WithEvents Holder4Attorney As ContractTracker.Attorney.Attorney
    Friend WithEvents Holder3CPA As ContractTracker.Attorney.Attorney
    Friend WithEvents Will1 As ContractTracker.Will.Will
    Friend WithEvents Holder3Attorney As ContractTracker.Attorney.Attorney
    Friend WithEvents tbpChecking As System.Windows.Forms.TabPage
    Friend WithEvents MoneyMarket As ContractTracker.MMKT.MoneyMarket
    Friend WithEvents Withholdings1 As ContractTracker.Withholdings.Withholdings
    Friend WithEvents Holder2CPA As ContractTracker.Attorney.Attorney
    Friend WithEvents Holder2Attorney As ContractTracker.Attorney.Attorney
    Friend WithEvents PrimaryCPA As ContractTracker.Attorney.Attorney
    Friend WithEvents PrimaryAttorney As ContractTracker.Attorney.Attorney
    Friend WithEvents Holder4Will As ContractTracker.Will.Will
    Friend WithEvents Holder3Will As ContractTracker.Will.Will
    Friend WithEvents Holder2Will As ContractTracker.Will.Will
    Friend WithEvents PrimaryWill As ContractTracker.Will.Will
    Friend WithEvents Holder4AdditionalInformation As ContractTracker.AdditionalInformation.AdditionalInformation
    Friend WithEvents Holder3AdditionalInformation As ContractTracker.AdditionalInformation.AdditionalInformation
    Friend WithEvents Holder2AdditionalInformation As ContractTracker.AdditionalInformation.AdditionalInformation
    Friend WithEvents SpouseAdditionalInformation As ContractTracker.AdditionalInformation.AdditionalInformation
    Friend WithEvents Beneficiary As ContractTracker.Beneficiary.Beneficiary
    Friend WithEvents Holder4Phone As ContractTracker.Phone.Phone
    Friend WithEvents Holder3Phone As ContractTracker.Phone.Phone
    Friend WithEvents Holder2Phone As ContractTracker.Phone.Phone
    Friend WithEvents Holder4TemporaryAddress As ContractTracker.TempAddress.TemporaryAddress
    Friend WithEvents Holder3TemporaryAddress As ContractTracker.TempAddress.TemporaryAddress
    Friend WithEvents Holder2TemporaryAddress As ContractTracker.TempAddress.TemporaryAddress
    Friend WithEvents PrimaryTemporaryAddress As ContractTracker.TempAddress.TemporaryAddress
    Friend WithEvents Holder4Dependents As ContractTracker.Dependents.Dependents
    Friend WithEvents Holder3Dependents As ContractTracker.Dependents.Dependents
    Friend WithEvents Holder2Dependents As ContractTracker.Dependents.Dependents
    Friend WithEvents PrimaryDependents As ContractTracker.Dependents.Dependents
    Friend WithEvents Checking1 As ContractTracker.Checking.Checking
    Friend WithEvents Margin1 As ContractTracker.Margin.Margin
    Friend WithEvents grbExperience As System.Windows.Forms.GroupBox
    Friend WithEvents Options1 As ContractTracker.Options.Options
    Friend WithEvents tbpExperience As System.Windows.Forms.TabPage
    Friend WithEvents grbGoals As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Investment controls have no holder prefix. There is one set for the whole account rather
    ''' than one per holder.
    ''' </summary>
    Friend WithEvents RetirementInvestment As ContractTracker.Investment.Investment
    Friend WithEvents Holder4Employer As ContractTracker.Employer.Employer
    Friend WithEvents Holder4Related As ContractTracker.Related.Related
    Friend WithEvents Holder3Employer As ContractTracker.Employer.Employer
    Friend WithEvents Holder3Related As ContractTracker.Related.Related
    Friend WithEvents Holder2Related As ContractTracker.Related.Related
    Friend WithEvents Holder2Employer As ContractTracker.Employer.Employer
    Friend WithEvents Holder4Officer As ContractTracker.Officer.Officer
    Friend WithEvents Holder3Officer As ContractTracker.Officer.Officer
    Friend WithEvents Holder2Officer As ContractTracker.Officer.Officer
    Friend WithEvents Holder4PublicSecurities As ContractTracker.PublicSecurities.PublicSecurities
    Friend WithEvents Holder3PublicSecurities As ContractTracker.PublicSecurities.PublicSecurities
    Friend WithEvents Holder2PublicSecurities As ContractTracker.PublicSecurities.PublicSecurities
    Friend WithEvents PrimaryEmployer As ContractTracker.Employer.Employer
    Friend WithEvents PrimaryRelated As ContractTracker.Related.Related
    Friend WithEvents EducationInvestment As ContractTracker.Investment.Investment
    Friend WithEvents PrimaryPublicSecurities As ContractTracker.PublicSecurities.PublicSecurities
    Friend WithEvents PrimaryOfficer As ContractTracker.Officer.Officer
    Friend WithEvents WealthInvestment As ContractTracker.Investment.Investment
    Friend WithEvents VacationInvestment As ContractTracker.Investment.Investment
    Friend WithEvents tbpHolder4Security As System.Windows.Forms.TabPage
    Friend WithEvents LongTermInvestment As ContractTracker.Investment.Investment
    Friend WithEvents ProvideInvestment As ContractTracker.Investment.Investment
    Friend WithEvents OtherInvestment As ContractTracker.Investment.Investment
    Friend WithEvents StocksInvestment As ContractTracker.Investment.Investment
    Friend WithEvents MutualFundsInvestment As ContractTracker.Investment.Investment
    Friend WithEvents MarginInvestment As ContractTracker.Investment.Investment
    Friend WithEvents BondsInvestment As ContractTracker.Investment.Investment
    Friend WithEvents OptionsInvestment As ContractTracker.Investment.Investment
    Friend WithEvents CDsInvestment As ContractTracker.Investment.Investment
    Friend WithEvents tbpHolder3Security As System.Windows.Forms.TabPage
    Friend WithEvents ThirdParty As ContractTracker.ThirdParty.ThirdParty
    Friend WithEvents BrokerDiscretion As ContractTracker.BrokerDiscretion.BrokerDiscretion

    Friend WithEvents tbpTransactions As System.Windows.Forms.TabPage
    Friend WithEvents TrustTransactions1 As ContractTracker.TrustTransactions.TrustTransactions
    Friend WithEvents tbpMail As System.Windows.Forms.TabPage
    Friend WithEvents tbcFamily As System.Windows.Forms.TabControl
    Friend WithEvents tbpPrimaryFamily As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Family As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Family As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Family As System.Windows.Forms.TabPage
    Friend WithEvents tbpPrimaryMail As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Mail As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Security As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Mail As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Mail As System.Windows.Forms.TabPage
    Friend WithEvents tbcEmployment As System.Windows.Forms.TabControl
    Friend WithEvents tbpPrimaryEmployment As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Employment As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Employment As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Employment As System.Windows.Forms.TabPage
    Friend WithEvents tbcLegal As System.Windows.Forms.TabControl
    Friend WithEvents tbpPrimaryLegal As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Legal As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Legal As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Legal As System.Windows.Forms.TabPage
    Friend WithEvents tbpPrimarySecurity As System.Windows.Forms.TabPage
    Friend WithEvents tbcFinancial As System.Windows.Forms.TabControl
    Friend WithEvents tbpPrimaryFinancial As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Financial As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Financial As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Financial As System.Windows.Forms.TabPage
    Friend WithEvents tbcHolder4Mail As System.Windows.Forms.TabControl
    Friend WithEvents tbpHolder4Temporary As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Duplicate As System.Windows.Forms.TabPage
    Friend WithEvents tbcMail As System.Windows.Forms.TabControl
    Friend WithEvents tbcHolder2Mail As System.Windows.Forms.TabControl
    Friend WithEvents tbpHolder2Temporary As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Duplicate As System.Windows.Forms.TabPage
    Friend WithEvents tbcSecurity As System.Windows.Forms.TabControl
    Friend WithEvents tbcHolder3Mail As System.Windows.Forms.TabControl
    Friend WithEvents tbpHolder3Temporary As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Duplicate As System.Windows.Forms.TabPage
    Friend WithEvents tbcPrimaryMail As System.Windows.Forms.TabControl
    Friend WithEvents tbpPrimaryTemporary As System.Windows.Forms.TabPage
    Friend WithEvents tbpPrimaryDuplicate As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Every other per-holder set starts with a Primary-prefixed field, but this one has no prefix.
    ''' Code that picks out the primary holder's controls by the Primary prefix will miss it.
    ''' </summary>
    Friend WithEvents DuplicateCopy As ContractTracker.DuplicateCopy.DuplicateCopy
    Friend WithEvents Holder2DuplicateCopy As ContractTracker.DuplicateCopy.DuplicateCopy
    Friend WithEvents Holder3DuplicateCopy As ContractTracker.DuplicateCopy.DuplicateCopy
    Friend WithEvents Holder4DuplicateCopy As ContractTracker.DuplicateCopy.DuplicateCopy
    Friend WithEvents tbpOutsideAssets As System.Windows.Forms.TabPage
    Friend WithEvents tbcOutsideAssets As System.Windows.Forms.TabControl
    Friend WithEvents Holder4Insurance As ContractTracker.Insurance.Insurance
    Friend WithEvents tbcPrimaryAssets As System.Windows.Forms.TabControl
    Friend WithEvents tbcHolder2Assets As System.Windows.Forms.TabControl
    Friend WithEvents tbcHolder3Assets As System.Windows.Forms.TabControl
    Friend WithEvents tbcHolder4Assets As System.Windows.Forms.TabControl
    Friend WithEvents tbpHolder2Assets As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Assets As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Assets As System.Windows.Forms.TabPage
    Friend WithEvents grbPrimaryAssets As System.Windows.Forms.GroupBox
    Friend WithEvents grbHolder2Assets As System.Windows.Forms.GroupBox
    Friend WithEvents grbHolder3Assets As System.Windows.Forms.GroupBox
    Friend WithEvents grbHolder4Assets As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each holder has nine AssetControl fields of one shared type: MuniBond, GovtBond, MF, Stock,
    ''' CD, RealEstate, Annuity, StockOption and Other. Only the field name tells them apart, so the
    ''' type gives no check against wiring the wrong one.
    ''' </summary>
    Friend WithEvents PrimaryMuniBondAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder4Bank As ContractTracker.Bank.Bank
    Friend WithEvents PrimaryGovtBondAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents PrimaryMFAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents PrimaryStockAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents PrimaryCDAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents PrimaryRealEstateAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents PrimaryAnnuityAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder3FinancialPlans As ContractTracker.FinancialPlans.FinancialPlans
    Friend WithEvents PrimaryStockOptionAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents PrimaryOtherAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents tbpPrimaryAssets As System.Windows.Forms.TabPage
    Friend WithEvents PrimaryFutureIncome As ContractTracker.FutureIncome.FutureIncome
    Friend WithEvents Holder4FutureIncome As ContractTracker.FutureIncome.FutureIncome
    Friend WithEvents Holder3Insurance As ContractTracker.Insurance.Insurance
    Friend WithEvents Holder3FutureIncome As ContractTracker.FutureIncome.FutureIncome
    Friend WithEvents Holder2FutureIncome As ContractTracker.FutureIncome.FutureIncome
    Friend WithEvents Holder2MuniBondAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder2GovtBondAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder2MFAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder3MuniBondAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder3GovtBondAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder3MFAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder4MuniBondAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder4GovtBondAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder4MFAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder2StockAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder3Bank As ContractTracker.Bank.Bank
    Friend WithEvents Holder2CDAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder2RealEstateAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder3StockAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder3CDAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder3RealEstateAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder4StockAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder4CDAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder4RealEstateAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder2AnnuityAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder2StockOptionAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder2OtherAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder3AnnuityAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder2Insurance As ContractTracker.Insurance.Insurance
    Friend WithEvents Holder3StockOptionAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder3OtherAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder4AnnuityAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder4StockOptionAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents Holder4OtherAsset As ContractTracker.AssetControl.AssetControl
    Friend WithEvents tbpPrimaryBankInsurance As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2BankInsurance As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3BankInsurance As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4BankInsurance As System.Windows.Forms.TabPage
    Friend WithEvents PrimaryBank As ContractTracker.Bank.Bank
    Friend WithEvents PrimaryInsurance As ContractTracker.Insurance.Insurance
    Friend WithEvents Holder2Bank As ContractTracker.Bank.Bank
#End Region

End Class
