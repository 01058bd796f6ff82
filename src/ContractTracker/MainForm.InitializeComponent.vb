Partial Public Class MainForm

    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Me.tbcContacts = New System.Windows.Forms.TabControl
        Me.tbpAccountDetail = New System.Windows.Forms.TabPage
        Me.AccountInfo1 = New AccountInfo.AccountInfo
        Me.Options1 = New Options.Options
        Me.Margin1 = New Margin.Margin
        Me.Withholdings1 = New Withholdings.Withholdings
        Me.Instructions = New Instructions.Instructions
        Me.Registration = New Registration.Registration
        Me.tbpAccountNames = New System.Windows.Forms.TabPage
        Me.tbcAccountName = New System.Windows.Forms.TabControl
        Me.tbpPrimary = New System.Windows.Forms.TabPage
        Me.PrimaryAdditional = New PrimaryAdditional.PrimaryAdditional
        Me.PrimaryAddress = New Address.Address
        Me.PrimaryName = New Name.Name
        Me.tbpSpouse = New System.Windows.Forms.TabPage
        Me.SpouseAddress = New Address.Address
        Me.SpouseAdditionalInformation = New AdditionalInformation.AdditionalInformation
        Me.SpouseName = New Name.Name
        Me.tbpHolder2 = New System.Windows.Forms.TabPage
        Me.Holder2Address = New Address.Address
        Me.Holder2AdditionalInformation = New AdditionalInformation.AdditionalInformation
        Me.Holder2Name = New Name.Name
        Me.tbpHolder3 = New System.Windows.Forms.TabPage
        Me.Holder3Address = New Address.Address
        Me.Holder3AdditionalInformation = New AdditionalInformation.AdditionalInformation
        Me.Holder3Name = New Name.Name
        Me.tbpHolder4 = New System.Windows.Forms.TabPage
        Me.Holder4Address = New Address.Address
        Me.Holder4AdditionalInformation = New AdditionalInformation.AdditionalInformation
        Me.Holder4Name = New Name.Name
        Me.tbpBeneficiary = New System.Windows.Forms.TabPage
        Me.Beneficiary = New Beneficiary.Beneficiary
        Me.tbpAssociates = New System.Windows.Forms.TabPage
        Me.Associate1 = New Associates.Associate
        Me.tbpContactInfo = New System.Windows.Forms.TabPage
        Me.tbcContactInfo = New System.Windows.Forms.TabControl
        Me.tbpPrimaryContact = New System.Windows.Forms.TabPage
        Me.PrimaryPhone = New Phone.Phone
        Me.PhysicalAddress = New PhysicalAddress.PhysicalAddress
        Me.PrimaryContactMethod = New ContactMethod.ContactMethod
        Me.PrimaryEmail = New Email.Email
        Me.tbpHolder2Contact = New System.Windows.Forms.TabPage
        Me.Holder2Phone = New Phone.Phone
        Me.Holder2ContactMethod = New ContactMethod.ContactMethod
        Me.Holder2Email = New Email.Email
        Me.tbpHolder3Contact = New System.Windows.Forms.TabPage
        Me.Holder3Phone = New Phone.Phone
        Me.Holder3ContactMethod = New ContactMethod.ContactMethod
        Me.Holder3Email = New Email.Email
        Me.tbpHolder4Contact = New System.Windows.Forms.TabPage
        Me.Holder4Phone = New Phone.Phone
        Me.Holder4ContactMethod = New ContactMethod.ContactMethod
        Me.Holder4Email = New Email.Email
        Me.tbpSecurity = New System.Windows.Forms.TabPage
        Me.tbcSecurity = New System.Windows.Forms.TabControl
        Me.tbpPrimarySecurity = New System.Windows.Forms.TabPage
        Me.PrimaryEmployer = New Employer.Employer
        Me.PrimaryRelated = New Related.Related
        Me.PrimaryPublicSecurities = New PublicSecurities.PublicSecurities
        Me.PrimaryOfficer = New Officer.Officer
        Me.tbpHolder2Security = New System.Windows.Forms.TabPage
        Me.Holder2Related = New Related.Related
        Me.Holder2Employer = New Employer.Employer
        Me.Holder2Officer = New Officer.Officer
        Me.Holder2PublicSecurities = New PublicSecurities.PublicSecurities
        Me.tbpHolder3Security = New System.Windows.Forms.TabPage
        Me.Holder3Employer = New Employer.Employer
        Me.Holder3Related = New Related.Related
        Me.Holder3Officer = New Officer.Officer
        Me.Holder3PublicSecurities = New PublicSecurities.PublicSecurities
        Me.tbpHolder4Security = New System.Windows.Forms.TabPage
        Me.Holder4Employer = New Employer.Employer
        Me.Holder4Related = New Related.Related
        Me.Holder4Officer = New Officer.Officer
        Me.Holder4PublicSecurities = New PublicSecurities.PublicSecurities
        Me.tbpFinancial = New System.Windows.Forms.TabPage
        Me.tbcFinancial = New System.Windows.Forms.TabControl
        Me.tbpPrimaryFinancial = New System.Windows.Forms.TabPage
        Me.PrimaryOtherBrokerage = New OtherBrokerage.OtherBrokerage
        Me.PrimaryFinancialPlans = New FinancialPlans.FinancialPlans
        Me.PrimaryIncome = New Income.Income
        Me.tbpHolder2Financial = New System.Windows.Forms.TabPage
        Me.Holder2OtherBrokerage = New OtherBrokerage.OtherBrokerage
        Me.Holder2FinancialPlans = New FinancialPlans.FinancialPlans
        Me.Holder2Income = New Income.Income
        Me.tbpHolder3Financial = New System.Windows.Forms.TabPage
        Me.Holder3OtherBrokerage = New OtherBrokerage.OtherBrokerage
        Me.Holder3FinancialPlans = New FinancialPlans.FinancialPlans
        Me.Holder3Income = New Income.Income
        Me.tbpHolder4Financial = New System.Windows.Forms.TabPage
        Me.Holder4OtherBrokerage = New OtherBrokerage.OtherBrokerage
        Me.Holder4FinancialPlans = New FinancialPlans.FinancialPlans
        Me.Holder4Income = New Income.Income
        Me.tbpChecking = New System.Windows.Forms.TabPage
        Me.Checking1 = New Checking.Checking
        Me.MoneyMarket = New MMKT.MoneyMarket
        Me.tbpTransactions = New System.Windows.Forms.TabPage
        Me.TrustTransactions1 = New TrustTransactions.TrustTransactions
        Me.tbpLegal = New System.Windows.Forms.TabPage
        Me.tbcLegal = New System.Windows.Forms.TabControl
        Me.tbpPrimaryLegal = New System.Windows.Forms.TabPage
        Me.PrimaryCPA = New Attorney.Attorney
        Me.PrimaryAttorney = New Attorney.Attorney
        Me.tbpHolder2Legal = New System.Windows.Forms.TabPage
        Me.Holder2CPA = New Attorney.Attorney
        Me.Holder2Attorney = New Attorney.Attorney
        Me.tbpHolder3Legal = New System.Windows.Forms.TabPage
        Me.Holder3CPA = New Attorney.Attorney
        Me.Holder3Attorney = New Attorney.Attorney
        Me.tbpHolder4Legal = New System.Windows.Forms.TabPage
        Me.Holder4CPA = New Attorney.Attorney
        Me.Holder4Attorney = New Attorney.Attorney
        Me.tbpEmployment = New System.Windows.Forms.TabPage
        Me.tbcEmployment = New System.Windows.Forms.TabControl
        Me.tbpPrimaryEmployment = New System.Windows.Forms.TabPage
        Me.PrimaryBusiness = New Business.Business
        Me.PrimaryEmployment = New Employment.Employment
        Me.tbpHolder2Employment = New System.Windows.Forms.TabPage
        Me.Holder2Business = New Business.Business
        Me.Holder2Employment = New Employment.Employment
        Me.tbpHolder3Employment = New System.Windows.Forms.TabPage
        Me.Holder3Business = New Business.Business
        Me.Holder3Employment = New Employment.Employment
        Me.tbpHolder4Employment = New System.Windows.Forms.TabPage
        Me.Holder4Business = New Business.Business
        Me.Holder4Employment = New Employment.Employment
        Me.tbpFamily = New System.Windows.Forms.TabPage
        Me.tbcFamily = New System.Windows.Forms.TabControl
        Me.tbpPrimaryFamily = New System.Windows.Forms.TabPage
        Me.PrimaryMarital = New Marital.Marital
        Me.PrimaryDependents = New Dependents.Dependents
        Me.tbpHolder2Family = New System.Windows.Forms.TabPage
        Me.Holder2Marital = New Marital.Marital
        Me.Holder2Dependents = New Dependents.Dependents
        Me.tbpHolder3Family = New System.Windows.Forms.TabPage
        Me.Holder3Marital = New Marital.Marital
        Me.Holder3Dependents = New Dependents.Dependents
        Me.tbpHolder4Family = New System.Windows.Forms.TabPage
        Me.Holder4Marital = New Marital.Marital
        Me.Holder4Dependents = New Dependents.Dependents
        Me.tbpMail = New System.Windows.Forms.TabPage
        Me.tbcMail = New System.Windows.Forms.TabControl
        Me.tbpPrimaryMail = New System.Windows.Forms.TabPage
        Me.tbcPrimaryMail = New System.Windows.Forms.TabControl
        Me.tbpPrimaryTemporary = New System.Windows.Forms.TabPage
        Me.PrimaryTemporaryAddress = New TempAddress.TemporaryAddress
        Me.tbpPrimaryDuplicate = New System.Windows.Forms.TabPage
        Me.DuplicateCopy = New DuplicateCopy.DuplicateCopy
        Me.tbpHolder2Mail = New System.Windows.Forms.TabPage
        Me.tbcHolder2Mail = New System.Windows.Forms.TabControl
        Me.tbpHolder2Temporary = New System.Windows.Forms.TabPage
        Me.Holder2TemporaryAddress = New TempAddress.TemporaryAddress
        Me.tbpHolder2Duplicate = New System.Windows.Forms.TabPage
        Me.Holder2DuplicateCopy = New DuplicateCopy.DuplicateCopy
        Me.tbpHolder3Mail = New System.Windows.Forms.TabPage
        Me.tbcHolder3Mail = New System.Windows.Forms.TabControl
        Me.tbpHolder3Temporary = New System.Windows.Forms.TabPage
        Me.Holder3TemporaryAddress = New TempAddress.TemporaryAddress
        Me.tbpHolder3Duplicate = New System.Windows.Forms.TabPage
        Me.Holder3DuplicateCopy = New DuplicateCopy.DuplicateCopy
        Me.tbpHolder4Mail = New System.Windows.Forms.TabPage
        Me.tbcHolder4Mail = New System.Windows.Forms.TabControl
        Me.tbpHolder4Temporary = New System.Windows.Forms.TabPage
        Me.Holder4TemporaryAddress = New TempAddress.TemporaryAddress
        Me.tbpHolder4Duplicate = New System.Windows.Forms.TabPage
        Me.Holder4DuplicateCopy = New DuplicateCopy.DuplicateCopy
        Me.tbpExperience = New System.Windows.Forms.TabPage
        Me.BrokerDiscretion = New BrokerDiscretion.BrokerDiscretion
        Me.ThirdParty = New ThirdParty.ThirdParty
        Me.grbExperience = New System.Windows.Forms.GroupBox
        Me.CDsInvestment = New Investment.Investment
        Me.OptionsInvestment = New Investment.Investment
        Me.BondsInvestment = New Investment.Investment
        Me.MarginInvestment = New Investment.Investment
        Me.MutualFundsInvestment = New Investment.Investment
        Me.StocksInvestment = New Investment.Investment
        Me.grbGoals = New System.Windows.Forms.GroupBox
        Me.OtherInvestment = New Investment.Investment
        Me.ProvideInvestment = New Investment.Investment
        Me.LongTermInvestment = New Investment.Investment
        Me.VacationInvestment = New Investment.Investment
        Me.WealthInvestment = New Investment.Investment
        Me.EducationInvestment = New Investment.Investment
        Me.RetirementInvestment = New Investment.Investment
        Me.tbpRetirement = New System.Windows.Forms.TabPage
        Me.tbcRetirementUsers = New System.Windows.Forms.TabControl
        Me.tbpPrimaryRetirement = New System.Windows.Forms.TabPage
        Me.PrimaryWill = New Will.Will
        Me.grbRetirement = New System.Windows.Forms.GroupBox
        Me.PrimaryOther = New Retirement.Retirement
        Me.PrimaryMoney = New Retirement.Retirement
        Me.PrimaryQualified = New Retirement.Retirement
        Me.PrimaryKeogh = New Retirement.Retirement
        Me.PrimarySEP = New Retirement.Retirement
        Me.PrimaryProfitSharing = New Retirement.Retirement
        Me.Primary403b = New Retirement.Retirement
        Me.Primary401k = New Retirement.Retirement
        Me.PrimaryIRA = New Retirement.Retirement
        Me.tbpHolder2Retirement = New System.Windows.Forms.TabPage
        Me.Holder2Will = New Will.Will
        Me.grbHolder2Retirement = New System.Windows.Forms.GroupBox
        Me.Holder2Other = New Retirement.Retirement
        Me.Holder2Money = New Retirement.Retirement
        Me.Holder2Qualified = New Retirement.Retirement
        Me.Holder2Keogh = New Retirement.Retirement
        Me.Holder2SEP = New Retirement.Retirement
        Me.Holder2ProfitSharing = New Retirement.Retirement
        Me.Holder2403b = New Retirement.Retirement
        Me.Holder2401k = New Retirement.Retirement
        Me.Holder2IRA = New Retirement.Retirement
        Me.tbpHolder3Retirement = New System.Windows.Forms.TabPage
        Me.Holder3Will = New Will.Will
        Me.grbHolder3Retirement = New System.Windows.Forms.GroupBox
        Me.Holder3Other = New Retirement.Retirement
        Me.Holder3Money = New Retirement.Retirement
        Me.Holder3Qualified = New Retirement.Retirement
        Me.Holder3Keogh = New Retirement.Retirement
        Me.Holder3SEP = New Retirement.Retirement
        Me.Holder3ProfitSharing = New Retirement.Retirement
        Me.Holder3403b = New Retirement.Retirement
        Me.Holder3401k = New Retirement.Retirement
        Me.Holder3IRA = New Retirement.Retirement
        Me.tbpHolder4Retirement = New System.Windows.Forms.TabPage
        Me.Holder4Will = New Will.Will
        Me.grbHolder4Retirement = New System.Windows.Forms.GroupBox
        Me.Holder4Other = New Retirement.Retirement
        Me.Holder4Money = New Retirement.Retirement
        Me.Holder4Qualified = New Retirement.Retirement
        Me.Holder4Keogh = New Retirement.Retirement
        Me.Holder4SEP = New Retirement.Retirement
        Me.Holder4ProfitSharing = New Retirement.Retirement
        Me.Holder4403b = New Retirement.Retirement
        Me.Holder4401k = New Retirement.Retirement
        Me.Holder4IRA = New Retirement.Retirement
        Me.tbpOutsideAssets = New System.Windows.Forms.TabPage
        Me.tbcOutsideAssets = New System.Windows.Forms.TabControl
        Me.tbpPrimaryOutside = New System.Windows.Forms.TabPage
        Me.tbcPrimaryAssets = New System.Windows.Forms.TabControl
        Me.tbpPrimaryAssets = New System.Windows.Forms.TabPage
        Me.PrimaryFutureIncome = New FutureIncome.FutureIncome
        Me.grbPrimaryAssets = New System.Windows.Forms.GroupBox
        Me.PrimaryOtherAsset = New AssetControl.AssetControl
        Me.PrimaryStockOptionAsset = New AssetControl.AssetControl
        Me.PrimaryAnnuityAsset = New AssetControl.AssetControl
        Me.PrimaryRealEstateAsset = New AssetControl.AssetControl
        Me.PrimaryCDAsset = New AssetControl.AssetControl
        Me.PrimaryStockAsset = New AssetControl.AssetControl
        Me.PrimaryMFAsset = New AssetControl.AssetControl
        Me.PrimaryGovtBondAsset = New AssetControl.AssetControl
        Me.PrimaryMuniBondAsset = New AssetControl.AssetControl
        Me.tbpPrimaryBankInsurance = New System.Windows.Forms.TabPage
        Me.PrimaryInsurance = New Insurance.Insurance
        Me.PrimaryBank = New Bank.Bank
        Me.tbpHolder2Outside = New System.Windows.Forms.TabPage
        Me.tbcHolder2Assets = New System.Windows.Forms.TabControl
        Me.tbpHolder2Assets = New System.Windows.Forms.TabPage
        Me.Holder2FutureIncome = New FutureIncome.FutureIncome
        Me.grbHolder2Assets = New System.Windows.Forms.GroupBox
        Me.Holder2OtherAsset = New AssetControl.AssetControl
        Me.Holder2StockOptionAsset = New AssetControl.AssetControl
        Me.Holder2AnnuityAsset = New AssetControl.AssetControl
        Me.Holder2RealEstateAsset = New AssetControl.AssetControl
        Me.Holder2CDAsset = New AssetControl.AssetControl
        Me.Holder2StockAsset = New AssetControl.AssetControl
        Me.Holder2MFAsset = New AssetControl.AssetControl
        Me.Holder2GovtBondAsset = New AssetControl.AssetControl
        Me.Holder2MuniBondAsset = New AssetControl.AssetControl
        Me.tbpHolder2BankInsurance = New System.Windows.Forms.TabPage
        Me.Holder2Insurance = New Insurance.Insurance
        Me.Holder2Bank = New Bank.Bank
        Me.tbpHolder3Outside = New System.Windows.Forms.TabPage
        Me.tbcHolder3Assets = New System.Windows.Forms.TabControl
        Me.tbpHolder3Assets = New System.Windows.Forms.TabPage
        Me.Holder3FutureIncome = New FutureIncome.FutureIncome
        Me.grbHolder3Assets = New System.Windows.Forms.GroupBox
        Me.Holder3MFAsset = New AssetControl.AssetControl
        Me.Holder3GovtBondAsset = New AssetControl.AssetControl
        Me.Holder3MuniBondAsset = New AssetControl.AssetControl
        Me.Holder3RealEstateAsset = New AssetControl.AssetControl
        Me.Holder3CDAsset = New AssetControl.AssetControl
        Me.Holder3StockAsset = New AssetControl.AssetControl
        Me.Holder3OtherAsset = New AssetControl.AssetControl
        Me.Holder3StockOptionAsset = New AssetControl.AssetControl
        Me.Holder3AnnuityAsset = New AssetControl.AssetControl
        Me.tbpHolder3BankInsurance = New System.Windows.Forms.TabPage
        Me.Holder3Insurance = New Insurance.Insurance
        Me.Holder3Bank = New Bank.Bank
        Me.tbpHolder4Outside = New System.Windows.Forms.TabPage
        Me.tbcHolder4Assets = New System.Windows.Forms.TabControl
        Me.tbpHolder4Assets = New System.Windows.Forms.TabPage
        Me.Holder4FutureIncome = New FutureIncome.FutureIncome
        Me.grbHolder4Assets = New System.Windows.Forms.GroupBox
        Me.Holder4OtherAsset = New AssetControl.AssetControl
        Me.Holder4StockOptionAsset = New AssetControl.AssetControl
        Me.Holder4AnnuityAsset = New AssetControl.AssetControl
        Me.Holder4RealEstateAsset = New AssetControl.AssetControl
        Me.Holder4CDAsset = New AssetControl.AssetControl
        Me.Holder4StockAsset = New AssetControl.AssetControl
        Me.Holder4MFAsset = New AssetControl.AssetControl
        Me.Holder4GovtBondAsset = New AssetControl.AssetControl
        Me.Holder4MuniBondAsset = New AssetControl.AssetControl
        Me.tbpHolder4BankInsurance = New System.Windows.Forms.TabPage
        Me.Holder4Insurance = New Insurance.Insurance
        Me.Holder4Bank = New Bank.Bank
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuSaveNew = New System.Windows.Forms.MenuItem
        Me.mnuOpenRecord = New System.Windows.Forms.MenuItem
        Me.mnuMaintenance = New System.Windows.Forms.MenuItem
        Me.btnContactMovePrevious = New System.Windows.Forms.Button
        Me.btnContactMovenext = New System.Windows.Forms.Button
        Me.tbcContacts.SuspendLayout()
        Me.tbpAccountDetail.SuspendLayout()
        Me.tbpAccountNames.SuspendLayout()
        Me.tbcAccountName.SuspendLayout()
        Me.tbpPrimary.SuspendLayout()
        Me.tbpSpouse.SuspendLayout()
        Me.tbpHolder2.SuspendLayout()
        Me.tbpHolder3.SuspendLayout()
        Me.tbpHolder4.SuspendLayout()
        Me.tbpBeneficiary.SuspendLayout()
        Me.tbpAssociates.SuspendLayout()
        Me.tbpContactInfo.SuspendLayout()
        Me.tbcContactInfo.SuspendLayout()
        Me.tbpPrimaryContact.SuspendLayout()
        Me.tbpHolder2Contact.SuspendLayout()
        Me.tbpHolder3Contact.SuspendLayout()
        Me.tbpHolder4Contact.SuspendLayout()
        Me.tbpSecurity.SuspendLayout()
        Me.tbcSecurity.SuspendLayout()
        Me.tbpPrimarySecurity.SuspendLayout()
        Me.tbpHolder2Security.SuspendLayout()
        Me.tbpHolder3Security.SuspendLayout()
        Me.tbpHolder4Security.SuspendLayout()
        Me.tbpFinancial.SuspendLayout()
        Me.tbcFinancial.SuspendLayout()
        Me.tbpPrimaryFinancial.SuspendLayout()
        Me.tbpHolder2Financial.SuspendLayout()
        Me.tbpHolder3Financial.SuspendLayout()
        Me.tbpHolder4Financial.SuspendLayout()
        Me.tbpChecking.SuspendLayout()
        Me.tbpTransactions.SuspendLayout()
        Me.tbpLegal.SuspendLayout()
        Me.tbcLegal.SuspendLayout()
        Me.tbpPrimaryLegal.SuspendLayout()
        Me.tbpHolder2Legal.SuspendLayout()
        Me.tbpHolder3Legal.SuspendLayout()
        Me.tbpHolder4Legal.SuspendLayout()
        Me.tbpEmployment.SuspendLayout()
        Me.tbcEmployment.SuspendLayout()
        Me.tbpPrimaryEmployment.SuspendLayout()
        Me.tbpHolder2Employment.SuspendLayout()
        Me.tbpHolder3Employment.SuspendLayout()
        Me.tbpHolder4Employment.SuspendLayout()
        Me.tbpFamily.SuspendLayout()
        Me.tbcFamily.SuspendLayout()
        Me.tbpPrimaryFamily.SuspendLayout()
        Me.tbpHolder2Family.SuspendLayout()
        Me.tbpHolder3Family.SuspendLayout()
        Me.tbpHolder4Family.SuspendLayout()
        Me.tbpMail.SuspendLayout()
        Me.tbcMail.SuspendLayout()
        Me.tbpPrimaryMail.SuspendLayout()
        Me.tbcPrimaryMail.SuspendLayout()
        Me.tbpPrimaryTemporary.SuspendLayout()
        Me.tbpPrimaryDuplicate.SuspendLayout()
        Me.tbpHolder2Mail.SuspendLayout()
        Me.tbcHolder2Mail.SuspendLayout()
        Me.tbpHolder2Temporary.SuspendLayout()
        Me.tbpHolder2Duplicate.SuspendLayout()
        Me.tbpHolder3Mail.SuspendLayout()
        Me.tbcHolder3Mail.SuspendLayout()
        Me.tbpHolder3Temporary.SuspendLayout()
        Me.tbpHolder3Duplicate.SuspendLayout()
        Me.tbpHolder4Mail.SuspendLayout()
        Me.tbcHolder4Mail.SuspendLayout()
        Me.tbpHolder4Temporary.SuspendLayout()
        Me.tbpHolder4Duplicate.SuspendLayout()
        Me.tbpExperience.SuspendLayout()
        Me.grbExperience.SuspendLayout()
        Me.grbGoals.SuspendLayout()
        Me.tbpRetirement.SuspendLayout()
        Me.tbcRetirementUsers.SuspendLayout()
        Me.tbpPrimaryRetirement.SuspendLayout()
        Me.grbRetirement.SuspendLayout()
        Me.tbpHolder2Retirement.SuspendLayout()
        Me.grbHolder2Retirement.SuspendLayout()
        Me.tbpHolder3Retirement.SuspendLayout()
        Me.grbHolder3Retirement.SuspendLayout()
        Me.tbpHolder4Retirement.SuspendLayout()
        Me.grbHolder4Retirement.SuspendLayout()
        Me.tbpOutsideAssets.SuspendLayout()
        Me.tbcOutsideAssets.SuspendLayout()
        Me.tbpPrimaryOutside.SuspendLayout()
        Me.tbcPrimaryAssets.SuspendLayout()
        Me.tbpPrimaryAssets.SuspendLayout()
        Me.grbPrimaryAssets.SuspendLayout()
        Me.tbpPrimaryBankInsurance.SuspendLayout()
        Me.tbpHolder2Outside.SuspendLayout()
        Me.tbcHolder2Assets.SuspendLayout()
        Me.tbpHolder2Assets.SuspendLayout()
        Me.grbHolder2Assets.SuspendLayout()
        Me.tbpHolder2BankInsurance.SuspendLayout()
        Me.tbpHolder3Outside.SuspendLayout()
        Me.tbcHolder3Assets.SuspendLayout()
        Me.tbpHolder3Assets.SuspendLayout()
        Me.grbHolder3Assets.SuspendLayout()
        Me.tbpHolder3BankInsurance.SuspendLayout()
        Me.tbpHolder4Outside.SuspendLayout()
        Me.tbcHolder4Assets.SuspendLayout()
        Me.tbpHolder4Assets.SuspendLayout()
        Me.grbHolder4Assets.SuspendLayout()
        Me.tbpHolder4BankInsurance.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcContacts
        '
        Me.tbcContacts.Controls.Add(Me.tbpAccountDetail)
        Me.tbcContacts.Controls.Add(Me.tbpAccountNames)
        Me.tbcContacts.Controls.Add(Me.tbpContactInfo)
        Me.tbcContacts.Controls.Add(Me.tbpSecurity)
        Me.tbcContacts.Controls.Add(Me.tbpFinancial)
        Me.tbcContacts.Controls.Add(Me.tbpChecking)
        Me.tbcContacts.Controls.Add(Me.tbpTransactions)
        Me.tbcContacts.Controls.Add(Me.tbpLegal)
        Me.tbcContacts.Controls.Add(Me.tbpEmployment)
        Me.tbcContacts.Controls.Add(Me.tbpFamily)
        Me.tbcContacts.Controls.Add(Me.tbpMail)
        Me.tbcContacts.Controls.Add(Me.tbpExperience)
        Me.tbcContacts.Controls.Add(Me.tbpRetirement)
        Me.tbcContacts.Controls.Add(Me.tbpOutsideAssets)
        Me.tbcContacts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcContacts.HotTrack = True
        Me.tbcContacts.Location = New System.Drawing.Point(8, 8)
        Me.tbcContacts.Name = "tbcContacts"
        Me.tbcContacts.SelectedIndex = 0
        Me.tbcContacts.Size = New System.Drawing.Size(776, 488)
        Me.tbcContacts.TabIndex = 0
        '
        'tbpAccountDetail
        '
        Me.tbpAccountDetail.Controls.Add(Me.AccountInfo1)
        Me.tbpAccountDetail.Controls.Add(Me.Options1)
        Me.tbpAccountDetail.Controls.Add(Me.Margin1)
        Me.tbpAccountDetail.Controls.Add(Me.Withholdings1)
        Me.tbpAccountDetail.Controls.Add(Me.Instructions)
        Me.tbpAccountDetail.Controls.Add(Me.Registration)
        Me.tbpAccountDetail.Location = New System.Drawing.Point(4, 22)
        Me.tbpAccountDetail.Name = "tbpAccountDetail"
        Me.tbpAccountDetail.Size = New System.Drawing.Size(768, 462)
        Me.tbpAccountDetail.TabIndex = 12
        Me.tbpAccountDetail.Text = "Account Detail"
        '
        'AccountInfo1
        '
        Me.AccountInfo1.Account = ""
        Me.AccountInfo1.AccountType = ""
        Me.AccountInfo1.Acquired = ""
        Me.AccountInfo1.AcquiredName = ""
        Me.AccountInfo1.AlreadyLoaded = False
        Me.AccountInfo1.BusinessType = ""
        Me.AccountInfo1.InitTrans = ""
        Me.AccountInfo1.Location = New System.Drawing.Point(8, 8)
        Me.AccountInfo1.Managed = ""
        Me.AccountInfo1.Name = "AccountInfo1"
        Me.AccountInfo1.Plan = ""
        Me.AccountInfo1.RepNumber = ""
        Me.AccountInfo1.Residency = ""
        Me.AccountInfo1.Size = New System.Drawing.Size(752, 184)
        Me.AccountInfo1.SSNTaxIDType = Nothing
        Me.AccountInfo1.SSNValue = ""
        Me.AccountInfo1.TabIndex = 0
        Me.AccountInfo1.Tag = "AccountInformation"
        Me.AccountInfo1.W8BEN = ""
        Me.AccountInfo1.W8ECI = ""
        Me.AccountInfo1.W8EXP = ""
        Me.AccountInfo1.W8IMY = ""
        '
        'Options1
        '
        Me.Options1.AlreadyLoaded = False
        Me.Options1.Level = ""
        Me.Options1.Location = New System.Drawing.Point(512, 408)
        Me.Options1.Name = "Options1"
        Me.Options1.Options = ""
        Me.Options1.Size = New System.Drawing.Size(248, 48)
        Me.Options1.TabIndex = 5
        Me.Options1.Tag = "AccountDetailOptions"
        '
        'Margin1
        '
        Me.Margin1.AlreadyLoaded = False
        Me.Margin1.Location = New System.Drawing.Point(288, 408)
        Me.Margin1.MarginConst = ""
        Me.Margin1.Name = "Margin1"
        Me.Margin1.Size = New System.Drawing.Size(216, 48)
        Me.Margin1.TabIndex = 4
        Me.Margin1.Tag = "EstablishMargin"
        '
        'Withholdings1
        '
        Me.Withholdings1.AlreadyLoaded = False
        Me.Withholdings1.Location = New System.Drawing.Point(8, 408)
        Me.Withholdings1.Name = "Withholdings1"
        Me.Withholdings1.Size = New System.Drawing.Size(272, 48)
        Me.Withholdings1.TabIndex = 3
        Me.Withholdings1.Tag = "TaxWithholdingsW9Backup"
        Me.Withholdings1.Withholdings = ""
        '
        'Instructions
        '
        Me.Instructions.AlreadyLoaded = False
        Me.Instructions.Cash = ""
        Me.Instructions.Dividend = ""
        Me.Instructions.Location = New System.Drawing.Point(8, 200)
        Me.Instructions.Name = "Instructions"
        Me.Instructions.Principal = ""
        Me.Instructions.Reinvest = ""
        Me.Instructions.Size = New System.Drawing.Size(384, 200)
        Me.Instructions.Stock = ""
        Me.Instructions.Style = ""
        Me.Instructions.TabIndex = 1
        Me.Instructions.Tag = "AccountInstructions"
        Me.Instructions.Ten99 = ""
        '
        'Registration
        '
        Me.Registration.AlreadyLoaded = False
        Me.Registration.Line1 = ""
        Me.Registration.Line2 = ""
        Me.Registration.Line3 = ""
        Me.Registration.Line4 = ""
        Me.Registration.Line5 = ""
        Me.Registration.Line6 = ""
        Me.Registration.Location = New System.Drawing.Point(408, 200)
        Me.Registration.Name = "Registration"
        Me.Registration.Size = New System.Drawing.Size(360, 200)
        Me.Registration.TabIndex = 2
        Me.Registration.Tag = "NYSERegistration"
        Me.Registration.TitleLines = ""
        '
        'tbpAccountNames
        '
        Me.tbpAccountNames.Controls.Add(Me.tbcAccountName)
        Me.tbpAccountNames.Location = New System.Drawing.Point(4, 22)
        Me.tbpAccountNames.Name = "tbpAccountNames"
        Me.tbpAccountNames.Size = New System.Drawing.Size(768, 462)
        Me.tbpAccountNames.TabIndex = 8
        Me.tbpAccountNames.Text = "Names"
        '
        'tbcAccountName
        '
        Me.tbcAccountName.Controls.Add(Me.tbpPrimary)
        Me.tbcAccountName.Controls.Add(Me.tbpSpouse)
        Me.tbcAccountName.Controls.Add(Me.tbpHolder2)
        Me.tbcAccountName.Controls.Add(Me.tbpHolder3)
        Me.tbcAccountName.Controls.Add(Me.tbpHolder4)
        Me.tbcAccountName.Controls.Add(Me.tbpBeneficiary)
        Me.tbcAccountName.Controls.Add(Me.tbpAssociates)
        Me.tbcAccountName.Location = New System.Drawing.Point(8, 8)
        Me.tbcAccountName.Name = "tbcAccountName"
        Me.tbcAccountName.SelectedIndex = 0
        Me.tbcAccountName.Size = New System.Drawing.Size(752, 440)
        Me.tbcAccountName.TabIndex = 0
        Me.tbcAccountName.Tag = "SpouseHolderName"
        '
        'tbpPrimary
        '
        Me.tbpPrimary.Controls.Add(Me.PrimaryAdditional)
        Me.tbpPrimary.Controls.Add(Me.PrimaryAddress)
        Me.tbpPrimary.Controls.Add(Me.PrimaryName)
        Me.tbpPrimary.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimary.Name = "tbpPrimary"
        Me.tbpPrimary.Size = New System.Drawing.Size(744, 414)
        Me.tbpPrimary.TabIndex = 0
        Me.tbpPrimary.Text = "Primary"
        '
        'PrimaryAdditional
        '
        Me.PrimaryAdditional.AlreadyLoaded = False
        Me.PrimaryAdditional.Citizenship = ""
        Me.PrimaryAdditional.CostBasis = ""
        Me.PrimaryAdditional.DateofBirth = ""
        Me.PrimaryAdditional.FirstShortName = ""
        Me.PrimaryAdditional.Location = New System.Drawing.Point(8, 280)
        Me.PrimaryAdditional.Name = "PrimaryAdditional"
        Me.PrimaryAdditional.SecondShortName = ""
        Me.PrimaryAdditional.Size = New System.Drawing.Size(592, 104)
        Me.PrimaryAdditional.TabIndex = 2
        Me.PrimaryAdditional.Tag = "AdditionalInformation"
        '
        'PrimaryAddress
        '
        Me.PrimaryAddress.AddressLine1 = ""
        Me.PrimaryAddress.AddressLine2 = ""
        Me.PrimaryAddress.AlreadyLoaded = False
        Me.PrimaryAddress.Apt = ""
        Me.PrimaryAddress.City = ""
        Me.PrimaryAddress.Location = New System.Drawing.Point(8, 96)
        Me.PrimaryAddress.Name = "PrimaryAddress"
        Me.PrimaryAddress.Residence = ""
        Me.PrimaryAddress.Size = New System.Drawing.Size(592, 176)
        Me.PrimaryAddress.StateCountry = ""
        Me.PrimaryAddress.TabIndex = 1
        Me.PrimaryAddress.Tag = "AddressInformation"
        Me.PrimaryAddress.Zip = ""
        '
        'PrimaryName
        '
        Me.PrimaryName.AlreadyLoaded = False
        Me.PrimaryName.FirstName = ""
        Me.PrimaryName.LastName = ""
        Me.PrimaryName.Location = New System.Drawing.Point(8, 8)
        Me.PrimaryName.MiddleName = ""
        Me.PrimaryName.Name = "PrimaryName"
        Me.PrimaryName.Size = New System.Drawing.Size(728, 80)
        Me.PrimaryName.Suffix = ""
        Me.PrimaryName.TabIndex = 0
        Me.PrimaryName.Tag = "Name"
        '
        'tbpSpouse
        '
        Me.tbpSpouse.Controls.Add(Me.SpouseAddress)
        Me.tbpSpouse.Controls.Add(Me.SpouseAdditionalInformation)
        Me.tbpSpouse.Controls.Add(Me.SpouseName)
        Me.tbpSpouse.Location = New System.Drawing.Point(4, 22)
        Me.tbpSpouse.Name = "tbpSpouse"
        Me.tbpSpouse.Size = New System.Drawing.Size(744, 414)
        Me.tbpSpouse.TabIndex = 1
        Me.tbpSpouse.Text = "Spouse"
        '
        'SpouseAddress
        '
        Me.SpouseAddress.AddressLine1 = ""
        Me.SpouseAddress.AddressLine2 = ""
        Me.SpouseAddress.AlreadyLoaded = False
        Me.SpouseAddress.Apt = ""
        Me.SpouseAddress.City = ""
        Me.SpouseAddress.Location = New System.Drawing.Point(8, 96)
        Me.SpouseAddress.Name = "SpouseAddress"
        Me.SpouseAddress.Residence = ""
        Me.SpouseAddress.Size = New System.Drawing.Size(592, 176)
        Me.SpouseAddress.StateCountry = ""
        Me.SpouseAddress.TabIndex = 1
        Me.SpouseAddress.Tag = "AddressInformation"
        Me.SpouseAddress.Zip = ""
        '
        'SpouseAdditionalInformation
        '
        Me.SpouseAdditionalInformation.AlreadyLoaded = False
        Me.SpouseAdditionalInformation.Citizenship = ""
        Me.SpouseAdditionalInformation.DateofBirth = ""
        Me.SpouseAdditionalInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpouseAdditionalInformation.Location = New System.Drawing.Point(8, 280)
        Me.SpouseAdditionalInformation.Name = "SpouseAdditionalInformation"
        Me.SpouseAdditionalInformation.Size = New System.Drawing.Size(560, 80)
        Me.SpouseAdditionalInformation.SSNTaxIDType = Nothing
        Me.SpouseAdditionalInformation.SSNValue = ""
        Me.SpouseAdditionalInformation.TabIndex = 2
        Me.SpouseAdditionalInformation.Tag = "AdditionalInformation"
        '
        'SpouseName
        '
        Me.SpouseName.AlreadyLoaded = False
        Me.SpouseName.FirstName = ""
        Me.SpouseName.LastName = ""
        Me.SpouseName.Location = New System.Drawing.Point(8, 8)
        Me.SpouseName.MiddleName = ""
        Me.SpouseName.Name = "SpouseName"
        Me.SpouseName.Size = New System.Drawing.Size(728, 80)
        Me.SpouseName.Suffix = ""
        Me.SpouseName.TabIndex = 0
        Me.SpouseName.Tag = "SpouseHolderName"
        '
        'tbpHolder2
        '
        Me.tbpHolder2.Controls.Add(Me.Holder2Address)
        Me.tbpHolder2.Controls.Add(Me.Holder2AdditionalInformation)
        Me.tbpHolder2.Controls.Add(Me.Holder2Name)
        Me.tbpHolder2.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2.Name = "tbpHolder2"
        Me.tbpHolder2.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder2.TabIndex = 2
        Me.tbpHolder2.Text = "Holder #2"
        '
        'Holder2Address
        '
        Me.Holder2Address.AddressLine1 = ""
        Me.Holder2Address.AddressLine2 = ""
        Me.Holder2Address.AlreadyLoaded = False
        Me.Holder2Address.Apt = ""
        Me.Holder2Address.City = ""
        Me.Holder2Address.Location = New System.Drawing.Point(8, 96)
        Me.Holder2Address.Name = "Holder2Address"
        Me.Holder2Address.Residence = ""
        Me.Holder2Address.Size = New System.Drawing.Size(592, 176)
        Me.Holder2Address.StateCountry = ""
        Me.Holder2Address.TabIndex = 1
        Me.Holder2Address.Tag = "AddressInformation"
        Me.Holder2Address.Zip = ""
        '
        'Holder2AdditionalInformation
        '
        Me.Holder2AdditionalInformation.AlreadyLoaded = False
        Me.Holder2AdditionalInformation.Citizenship = ""
        Me.Holder2AdditionalInformation.DateofBirth = ""
        Me.Holder2AdditionalInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Holder2AdditionalInformation.Location = New System.Drawing.Point(8, 280)
        Me.Holder2AdditionalInformation.Name = "Holder2AdditionalInformation"
        Me.Holder2AdditionalInformation.Size = New System.Drawing.Size(560, 80)
        Me.Holder2AdditionalInformation.SSNTaxIDType = Nothing
        Me.Holder2AdditionalInformation.SSNValue = ""
        Me.Holder2AdditionalInformation.TabIndex = 2
        Me.Holder2AdditionalInformation.Tag = "AdditionalInformation"
        '
        'Holder2Name
        '
        Me.Holder2Name.AlreadyLoaded = False
        Me.Holder2Name.FirstName = ""
        Me.Holder2Name.LastName = ""
        Me.Holder2Name.Location = New System.Drawing.Point(8, 8)
        Me.Holder2Name.MiddleName = ""
        Me.Holder2Name.Name = "Holder2Name"
        Me.Holder2Name.Size = New System.Drawing.Size(728, 80)
        Me.Holder2Name.Suffix = ""
        Me.Holder2Name.TabIndex = 0
        Me.Holder2Name.Tag = "Name"
        '
        'tbpHolder3
        '
        Me.tbpHolder3.Controls.Add(Me.Holder3Address)
        Me.tbpHolder3.Controls.Add(Me.Holder3AdditionalInformation)
        Me.tbpHolder3.Controls.Add(Me.Holder3Name)
        Me.tbpHolder3.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3.Name = "tbpHolder3"
        Me.tbpHolder3.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder3.TabIndex = 3
        Me.tbpHolder3.Text = "Holder #3"
        '
        'Holder3Address
        '
        Me.Holder3Address.AddressLine1 = ""
        Me.Holder3Address.AddressLine2 = ""
        Me.Holder3Address.AlreadyLoaded = False
        Me.Holder3Address.Apt = ""
        Me.Holder3Address.City = ""
        Me.Holder3Address.Location = New System.Drawing.Point(8, 96)
        Me.Holder3Address.Name = "Holder3Address"
        Me.Holder3Address.Residence = ""
        Me.Holder3Address.Size = New System.Drawing.Size(592, 176)
        Me.Holder3Address.StateCountry = ""
        Me.Holder3Address.TabIndex = 1
        Me.Holder3Address.Tag = "AddressInformation"
        Me.Holder3Address.Zip = ""
        '
        'Holder3AdditionalInformation
        '
        Me.Holder3AdditionalInformation.AlreadyLoaded = False
        Me.Holder3AdditionalInformation.Citizenship = ""
        Me.Holder3AdditionalInformation.DateofBirth = ""
        Me.Holder3AdditionalInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Holder3AdditionalInformation.Location = New System.Drawing.Point(8, 280)
        Me.Holder3AdditionalInformation.Name = "Holder3AdditionalInformation"
        Me.Holder3AdditionalInformation.Size = New System.Drawing.Size(560, 80)
        Me.Holder3AdditionalInformation.SSNTaxIDType = Nothing
        Me.Holder3AdditionalInformation.SSNValue = ""
        Me.Holder3AdditionalInformation.TabIndex = 2
        Me.Holder3AdditionalInformation.Tag = "AdditionalInformation"
        '
        'Holder3Name
        '
        Me.Holder3Name.AlreadyLoaded = False
        Me.Holder3Name.FirstName = ""
        Me.Holder3Name.LastName = ""
        Me.Holder3Name.Location = New System.Drawing.Point(8, 8)
        Me.Holder3Name.MiddleName = ""
        Me.Holder3Name.Name = "Holder3Name"
        Me.Holder3Name.Size = New System.Drawing.Size(728, 80)
        Me.Holder3Name.Suffix = ""
        Me.Holder3Name.TabIndex = 0
        Me.Holder3Name.Tag = "SpouseHolderName"
        '
        'tbpHolder4
        '
        Me.tbpHolder4.Controls.Add(Me.Holder4Address)
        Me.tbpHolder4.Controls.Add(Me.Holder4AdditionalInformation)
        Me.tbpHolder4.Controls.Add(Me.Holder4Name)
        Me.tbpHolder4.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4.Name = "tbpHolder4"
        Me.tbpHolder4.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder4.TabIndex = 4
        Me.tbpHolder4.Text = "Holder #4"
        '
        'Holder4Address
        '
        Me.Holder4Address.AddressLine1 = ""
        Me.Holder4Address.AddressLine2 = ""
        Me.Holder4Address.AlreadyLoaded = False
        Me.Holder4Address.Apt = ""
        Me.Holder4Address.City = ""
        Me.Holder4Address.Location = New System.Drawing.Point(8, 96)
        Me.Holder4Address.Name = "Holder4Address"
        Me.Holder4Address.Residence = ""
        Me.Holder4Address.Size = New System.Drawing.Size(592, 176)
        Me.Holder4Address.StateCountry = ""
        Me.Holder4Address.TabIndex = 1
        Me.Holder4Address.Tag = "AddressInformation"
        Me.Holder4Address.Zip = ""
        '
        'Holder4AdditionalInformation
        '
        Me.Holder4AdditionalInformation.AlreadyLoaded = False
        Me.Holder4AdditionalInformation.Citizenship = ""
        Me.Holder4AdditionalInformation.DateofBirth = ""
        Me.Holder4AdditionalInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Holder4AdditionalInformation.Location = New System.Drawing.Point(8, 280)
        Me.Holder4AdditionalInformation.Name = "Holder4AdditionalInformation"
        Me.Holder4AdditionalInformation.Size = New System.Drawing.Size(560, 80)
        Me.Holder4AdditionalInformation.SSNTaxIDType = Nothing
        Me.Holder4AdditionalInformation.SSNValue = ""
        Me.Holder4AdditionalInformation.TabIndex = 2
        Me.Holder4AdditionalInformation.Tag = "AdditionalInformation"
        '
        'Holder4Name
        '
        Me.Holder4Name.AlreadyLoaded = False
        Me.Holder4Name.FirstName = ""
        Me.Holder4Name.LastName = ""
        Me.Holder4Name.Location = New System.Drawing.Point(8, 8)
        Me.Holder4Name.MiddleName = ""
        Me.Holder4Name.Name = "Holder4Name"
        Me.Holder4Name.Size = New System.Drawing.Size(728, 80)
        Me.Holder4Name.Suffix = ""
        Me.Holder4Name.TabIndex = 0
        Me.Holder4Name.Tag = "SpouseHolderName"
        '
        'tbpBeneficiary
        '
        Me.tbpBeneficiary.Controls.Add(Me.Beneficiary)
        Me.tbpBeneficiary.Location = New System.Drawing.Point(4, 22)
        Me.tbpBeneficiary.Name = "tbpBeneficiary"
        Me.tbpBeneficiary.Size = New System.Drawing.Size(744, 414)
        Me.tbpBeneficiary.TabIndex = 5
        Me.tbpBeneficiary.Text = "Beneficiaries"
        '
        'Beneficiary
        '
        Me.Beneficiary.AlreadyLoaded = False
        Me.Beneficiary.Location = New System.Drawing.Point(8, 8)
        Me.Beneficiary.Name = "Beneficiary"
        Me.Beneficiary.Size = New System.Drawing.Size(728, 400)
        Me.Beneficiary.TabIndex = 0
        Me.Beneficiary.Tag = "BeneficiaryName"
        '
        'tbpAssociates
        '
        Me.tbpAssociates.Controls.Add(Me.Associate1)
        Me.tbpAssociates.Location = New System.Drawing.Point(4, 22)
        Me.tbpAssociates.Name = "tbpAssociates"
        Me.tbpAssociates.Size = New System.Drawing.Size(744, 414)
        Me.tbpAssociates.TabIndex = 6
        Me.tbpAssociates.Text = "Associates"
        '
        'Associate1
        '
        Me.Associate1.AlreadyLoaded = False
        Me.Associate1.Location = New System.Drawing.Point(8, 8)
        Me.Associate1.Name = "Associate1"
        Me.Associate1.Size = New System.Drawing.Size(728, 400)
        Me.Associate1.TabIndex = 0
        Me.Associate1.Tag = "AssociatesName"
        '
        'tbpContactInfo
        '
        Me.tbpContactInfo.Controls.Add(Me.tbcContactInfo)
        Me.tbpContactInfo.Location = New System.Drawing.Point(4, 22)
        Me.tbpContactInfo.Name = "tbpContactInfo"
        Me.tbpContactInfo.Size = New System.Drawing.Size(768, 462)
        Me.tbpContactInfo.TabIndex = 10
        Me.tbpContactInfo.Text = "Contact Info"
        '
        'tbcContactInfo
        '
        Me.tbcContactInfo.Controls.Add(Me.tbpPrimaryContact)
        Me.tbcContactInfo.Controls.Add(Me.tbpHolder2Contact)
        Me.tbcContactInfo.Controls.Add(Me.tbpHolder3Contact)
        Me.tbcContactInfo.Controls.Add(Me.tbpHolder4Contact)
        Me.tbcContactInfo.Location = New System.Drawing.Point(8, 11)
        Me.tbcContactInfo.Name = "tbcContactInfo"
        Me.tbcContactInfo.SelectedIndex = 0
        Me.tbcContactInfo.Size = New System.Drawing.Size(752, 440)
        Me.tbcContactInfo.TabIndex = 1
        '
        'tbpPrimaryContact
        '
        Me.tbpPrimaryContact.Controls.Add(Me.PrimaryPhone)
        Me.tbpPrimaryContact.Controls.Add(Me.PhysicalAddress)
        Me.tbpPrimaryContact.Controls.Add(Me.PrimaryContactMethod)
        Me.tbpPrimaryContact.Controls.Add(Me.PrimaryEmail)
        Me.tbpPrimaryContact.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimaryContact.Name = "tbpPrimaryContact"
        Me.tbpPrimaryContact.Size = New System.Drawing.Size(744, 414)
        Me.tbpPrimaryContact.TabIndex = 0
        Me.tbpPrimaryContact.Text = "Primary"
        '
        'PrimaryPhone
        '
        Me.PrimaryPhone.AlreadyLoaded = False
        Me.PrimaryPhone.Extension = ""
        Me.PrimaryPhone.FaxNumber = ""
        Me.PrimaryPhone.HomePhone = ""
        Me.PrimaryPhone.Location = New System.Drawing.Point(8, 8)
        Me.PrimaryPhone.MobilePhone = ""
        Me.PrimaryPhone.Name = "PrimaryPhone"
        Me.PrimaryPhone.Size = New System.Drawing.Size(584, 80)
        Me.PrimaryPhone.TabIndex = 0
        Me.PrimaryPhone.Tag = "PhoneNumber"
        Me.PrimaryPhone.WorkPhone = ""
        '
        'PhysicalAddress
        '
        Me.PhysicalAddress.AlreadyLoaded = False
        Me.PhysicalAddress.City = ""
        Me.PhysicalAddress.FirstStreet = ""
        Me.PhysicalAddress.Location = New System.Drawing.Point(8, 296)
        Me.PhysicalAddress.Name = "PhysicalAddress"
        Me.PhysicalAddress.SecondStreet = ""
        Me.PhysicalAddress.Size = New System.Drawing.Size(720, 104)
        Me.PhysicalAddress.State = ""
        Me.PhysicalAddress.TabIndex = 3
        Me.PhysicalAddress.Tag = "PhysicalAddress"
        Me.PhysicalAddress.Zip = ""
        '
        'PrimaryContactMethod
        '
        Me.PrimaryContactMethod.Address = ""
        Me.PrimaryContactMethod.AlreadyLoaded = False
        Me.PrimaryContactMethod.Contact = ""
        Me.PrimaryContactMethod.EmailInfo = False
        Me.PrimaryContactMethod.Location = New System.Drawing.Point(8, 160)
        Me.PrimaryContactMethod.Method = ""
        Me.PrimaryContactMethod.Name = "PrimaryContactMethod"

        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub

End Class
