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
    Friend WithEvents Holder4FinancialPlans As FinancialPlans.FinancialPlans
    ''' <summary>
    ''' The position of a field among these declarations has no effect on layout or tab order. Only
    ''' the code that creates the controls and adds them to a container decides that, so these lines
    ''' can be reordered without changing what the form shows.
    ''' </summary>
    Friend WithEvents Holder4Income As Income.Income
    Friend WithEvents Holder3Income As Income.Income
    Friend WithEvents Holder2Income As Income.Income
    ''' <summary>
    ''' Most sections come as a set of four fields (Primary, Holder2, Holder3, Holder4), each on its
    ''' own tab page. A new per-holder section needs all four fields and pages, or one holder
    ''' silently lacks it.
    ''' </summary>
    Friend WithEvents PrimaryIncome As Income.Income
    ''' <summary>
    ''' tbpFinancial, tbcFinancial and the four pages tbpPrimaryFinancial through
    ''' tbpHolder4Financial differ only by prefix and suffix. Use the full name when searching or
    ''' renaming, because a partial match picks up all six.
    ''' </summary>
    Friend WithEvents tbpFinancial As System.Windows.Forms.TabPage
    ''' <summary>
    ''' There is a single PhysicalAddress field, with no holder or spouse counterparts, unlike
    ''' Address and TemporaryAddress.
    ''' </summary>
    Friend WithEvents PhysicalAddress As PhysicalAddress.PhysicalAddress
    ''' <summary>
    ''' Each field is WithEvents, so a method in this class can take a control's events through a
    ''' Handles clause that names the field. Removing WithEvents from a field turns every Handles
    ''' clause naming it into a compile error.
    ''' </summary>
    Friend WithEvents Holder4ContactMethod As ContactMethod.ContactMethod
    Friend WithEvents Holder3ContactMethod As ContactMethod.ContactMethod
    Friend WithEvents Holder2ContactMethod As ContactMethod.ContactMethod
    Friend WithEvents PrimaryContactMethod As ContactMethod.ContactMethod
    Friend WithEvents Holder4Email As Email.Email
    Friend WithEvents Holder3Email As Email.Email
    Friend WithEvents Holder2Email As Email.Email
    Friend WithEvents PrimaryEmail As Email.Email
    ''' <summary>
    ''' tbcContactInfo and tbcContacts are two separate TabControl fields. The field names do not
    ''' show which one holds tbpPrimaryContact through tbpHolder4Contact; that is set where pages
    ''' are added to a TabControl's TabPages collection.
    ''' </summary>
    Friend WithEvents tbcContactInfo As System.Windows.Forms.TabControl
    Friend WithEvents Holder2FinancialPlans As FinancialPlans.FinancialPlans
    Friend WithEvents tbpContactInfo As System.Windows.Forms.TabPage
    Friend WithEvents PrimaryFinancialPlans As FinancialPlans.FinancialPlans
    ''' <summary>
    ''' OtherBrokerage is its own type. Do not confuse it with the Retirement fields ending in Other
    ''' or the AssetControl fields ending in OtherAsset: three different types share that stem.
    ''' </summary>
    Friend WithEvents PrimaryOtherBrokerage As OtherBrokerage.OtherBrokerage
    ''' <summary>
    ''' In this class, which inherits Form, a bare Name in an expression means the inherited
    ''' Form.Name string property. The control type is reached only through the qualified form
    ''' Name.Name in an As clause.
    ''' </summary>
    Friend WithEvents Holder4Name As Name.Name
    Friend WithEvents Holder2OtherBrokerage As OtherBrokerage.OtherBrokerage
    Friend WithEvents Holder3OtherBrokerage As OtherBrokerage.OtherBrokerage
    Friend WithEvents Holder3Name As Name.Name
    Friend WithEvents Holder2Name As Name.Name
    ''' <summary>
    ''' The spouse has only Name, Address and AdditionalInformation fields. For every other section
    ''' the spouse is not a fifth holder.
    ''' </summary>
    Friend WithEvents SpouseName As Name.Name
    Friend WithEvents PrimaryName As Name.Name
    Friend WithEvents Holder4OtherBrokerage As OtherBrokerage.OtherBrokerage
    ''' <summary>
    ''' Only one associate control, Associate1, is declared in this block, and it has no holder
    ''' prefix. An associate is therefore not kept per holder here.
    ''' </summary>
    Friend WithEvents tbpAssociates As System.Windows.Forms.TabPage
    ''' <summary>
    ''' tbpAccountDetail is a top-level page name that carries no holder prefix, like tbpAssociates
    ''' and tbpBeneficiary.
    ''' </summary>
    Friend WithEvents tbpAccountDetail As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Registration, Instructions and AccountInfo are single fields that belong to the account, not
    ''' to any one holder.
    ''' </summary>
    Friend WithEvents Registration As Registration.Registration
    Friend WithEvents Instructions As Instructions.Instructions
    Friend WithEvents tbpBeneficiary As System.Windows.Forms.TabPage
    Friend WithEvents AccountInfo As AccountInfo.AccountInfo
    ''' <summary>
    ''' Employment.Employment and Employer.Employer are distinct types with similar names. Each
    ''' holder has one of each, and the Employer set is declared further down next to Related and
    ''' Officer.
    ''' </summary>
    Friend WithEvents PrimaryEmployment As Employment.Employment
    Friend WithEvents Holder2Employment As Employment.Employment
    Friend WithEvents tbpHolder4 As System.Windows.Forms.TabPage
    Friend WithEvents Holder3Employment As Employment.Employment
    Friend WithEvents Holder4Employment As Employment.Employment
    Friend WithEvents PrimaryBusiness As Business.Business
    Friend WithEvents tbpHolder3 As System.Windows.Forms.TabPage
    Friend WithEvents Holder2Business As Business.Business
    Friend WithEvents Holder3Business As Business.Business
    Friend WithEvents Holder4Business As Business.Business
    ''' <summary>
    ''' tbpPrimary and tbpHolder2 through tbpHolder4 are named only by holder. Per-section pages
    ''' such as tbpHolder2Contact add a section name, so a search for tbpHolder2 also matches every
    ''' Holder2 section page.
    ''' </summary>
    Friend WithEvents tbpHolder2 As System.Windows.Forms.TabPage
    Friend WithEvents tbpEmployment As System.Windows.Forms.TabPage
    Friend WithEvents tbpLegal As System.Windows.Forms.TabPage
    Friend WithEvents tbpRetirement As System.Windows.Forms.TabPage
    Friend WithEvents tbpSpouse As System.Windows.Forms.TabPage
    ''' <summary>
    ''' grbRetirement has no holder in its name, while grbHolder2Retirement through
    ''' grbHolder4Retirement do. Code that picks a retirement group box by holder prefix has to
    ''' special-case the unprefixed one.
    ''' </summary>
    Friend WithEvents grbRetirement As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each holder has nine Retirement controls with the same suffixes: IRA, 401k, 403b,
    ''' ProfitSharing, SEP, Keogh, Qualified, Money and Other. Keep the suffixes identical across
    ''' holders when adding or renaming one.
    ''' </summary>
    Friend WithEvents PrimaryIRA As Retirement.Retirement
    ''' <summary>
    ''' A Visual Basic identifier cannot begin with a digit, so suffixes like 401k and 403b always
    ''' follow a prefix. In names such as Holder2401k the holder number runs straight into the plan
    ''' number: holder 2, plan 401k.
    ''' </summary>
    Friend WithEvents Primary401k As Retirement.Retirement
    Friend WithEvents tbpPrimary As System.Windows.Forms.TabPage
    Friend WithEvents tbcAccountName As System.Windows.Forms.TabControl
    Friend WithEvents tbpAccountNames As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so btnContactMoveNext in a Handles clause or
    ''' expression refers to this same field despite the lowercase n. These two are the only Button
    ''' fields declared in this block.
    ''' </summary>
    Friend WithEvents btnContactMovenext As System.Windows.Forms.Button
    Friend WithEvents btnContactMovePrevious As System.Windows.Forms.Button

    ''' <summary>
    ''' MainMenu is attached through the form's Menu property rather than placed in Controls, and it
    ''' is not the MenuStrip class.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    ''' <summary>
    ''' tbcContacts sits apart from tbcContactInfo and the other tab controls in this block. Check
    ''' which pages it owns before moving contact pages between the two.
    ''' </summary>
    Friend WithEvents tbcContacts As System.Windows.Forms.TabControl
    Friend WithEvents Primary403b As Retirement.Retirement
    Friend WithEvents PrimaryProfitSharing As Retirement.Retirement
    Friend WithEvents PrimarySEP As Retirement.Retirement
    Friend WithEvents PrimaryKeogh As Retirement.Retirement
    Friend WithEvents PrimaryQualified As Retirement.Retirement
    Friend WithEvents PrimaryMoney As Retirement.Retirement
    Friend WithEvents PrimaryOther As Retirement.Retirement
    ''' <summary>
    ''' tbcRetirementUsers, the four tbp...Retirement pages and the four retirement group boxes form
    ''' the retirement layout. Only the group boxes have a field for Holder2 to Holder4 without a
    ''' matching Primary-prefixed group box.
    ''' </summary>
    Friend WithEvents tbcRetirementUsers As System.Windows.Forms.TabControl
    Friend WithEvents grbHolder2Retirement As System.Windows.Forms.GroupBox
    Friend WithEvents grbHolder3Retirement As System.Windows.Forms.GroupBox
    Friend WithEvents grbHolder4Retirement As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Holder2 retirement controls are declared in the same suffix order as the Primary ones:
    ''' IRA, 401k, 403b, ProfitSharing, SEP, Keogh, Qualified, Money, Other.
    ''' </summary>
    Friend WithEvents Holder2IRA As Retirement.Retirement
    Friend WithEvents Holder2401k As Retirement.Retirement
    Friend WithEvents Holder2403b As Retirement.Retirement
    Friend WithEvents Holder2ProfitSharing As Retirement.Retirement
    Friend WithEvents Holder2SEP As Retirement.Retirement
    Friend WithEvents Holder2Keogh As Retirement.Retirement
    Friend WithEvents Holder2Qualified As Retirement.Retirement
    Friend WithEvents Holder2Money As Retirement.Retirement
    Friend WithEvents Holder2Other As Retirement.Retirement
    Friend WithEvents Holder3IRA As Retirement.Retirement
    Friend WithEvents Holder3401k As Retirement.Retirement
    Friend WithEvents Holder3403b As Retirement.Retirement
    Friend WithEvents Holder3ProfitSharing As Retirement.Retirement
    Friend WithEvents Holder3SEP As Retirement.Retirement
    Friend WithEvents Holder3Keogh As Retirement.Retirement
    Friend WithEvents Holder3Qualified As Retirement.Retirement
    Friend WithEvents Holder3Money As Retirement.Retirement
    Friend WithEvents Holder3Other As Retirement.Retirement
    ''' <summary>
    ''' The Holder4 retirement fields do not sit together. Holder4SEP, Holder4Keogh,
    ''' Holder4Qualified, Holder4Money and Holder4Other appear further down among menu and tab
    ''' fields, so search by the Retirement type to find all nine.
    ''' </summary>
    Friend WithEvents Holder4IRA As Retirement.Retirement
    Friend WithEvents Holder4401k As Retirement.Retirement
    Friend WithEvents Holder4403b As Retirement.Retirement
    Friend WithEvents Holder4ProfitSharing As Retirement.Retirement

    ''' <summary>
    ''' The nesting of MenuItem fields, such as which items sit under mnuFile or mnuMaintenance, is
    ''' set by adding items to a parent's MenuItems collection, not by these declarations. Each
    ''' field's Click event can be handled through WithEvents.
    ''' </summary>
    Friend WithEvents mnuMaintenance As System.Windows.Forms.MenuItem
    Friend WithEvents Holder4SEP As Retirement.Retirement
    ''' <summary>
    ''' A second AccountInfo field alongside AccountInfo. The two are separate instances of the same
    ''' type.
    ''' </summary>
    Friend WithEvents AccountInfo1 As AccountInfo.AccountInfo
    Friend WithEvents Holder4Keogh As Retirement.Retirement
    Friend WithEvents Holder4Qualified As Retirement.Retirement
    Friend WithEvents Holder4Money As Retirement.Retirement
    ''' <summary>
    ''' mnuOpenRecord, mnuSave and mnuSaveNew are separate MenuItem fields, each with its own Click
    ''' event. A handler written for one does not run for the others unless its Handles clause lists
    ''' them.
    ''' </summary>
    Friend WithEvents mnuOpenRecord As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The four contact pages follow the holder naming used for every per-holder section. A page
    ''' only appears once it has been added to a TabControl.
    ''' </summary>
    Friend WithEvents tbpHolder4Contact As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Contact As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Contact As System.Windows.Forms.TabPage
    Friend WithEvents tbpPrimaryContact As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The tbp...Outside pages are distinct from tbpOutsideAssets and the tbp...Assets pages. Names
    ''' with Outside and Assets both occur, so match whole names when wiring pages.
    ''' </summary>
    Friend WithEvents tbpHolder4Outside As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Outside As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Outside As System.Windows.Forms.TabPage
    Friend WithEvents tbpPrimaryOutside As System.Windows.Forms.TabPage
    Friend WithEvents tbpPrimaryRetirement As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Holder4Other is a Retirement control. Holder4OtherAsset is an AssetControl and
    ''' Holder4OtherBrokerage an OtherBrokerage, so the Other stem alone does not identify the type.
    ''' </summary>
    Friend WithEvents Holder4Other As Retirement.Retirement
    ''' <summary>
    ''' tbpFamily pairs by name with tbcFamily, which has the four holder family pages
    ''' tbpPrimaryFamily to tbpHolder4Family declared further down.
    ''' </summary>
    Friend WithEvents tbpFamily As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Retirement As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Retirement As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Retirement As System.Windows.Forms.TabPage
    ''' <summary>
    ''' tbpSecurity pairs by name with tbcSecurity and the four tbp...Security pages. Those pages
    ''' are scattered through the block rather than declared together.
    ''' </summary>
    Friend WithEvents tbpSecurity As System.Windows.Forms.TabPage
    Friend WithEvents Holder4Marital As Marital.Marital
    Friend WithEvents Holder3Marital As Marital.Marital
    Friend WithEvents Holder2Marital As Marital.Marital
    Friend WithEvents PrimaryMarital As Marital.Marital
    ''' <summary>
    ''' The primary holder's additional-information control is its own PrimaryAdditional type.
    ''' Spouse and Holder2 to Holder4 all use AdditionalInformation, so the five cannot be handled
    ''' as one type.
    ''' </summary>
    Friend WithEvents PrimaryAdditional As PrimaryAdditional.PrimaryAdditional
    Friend WithEvents PrimaryAddress As Address.Address
    Friend WithEvents SpouseAddress As Address.Address
    Friend WithEvents Holder3Address As Address.Address
    Friend WithEvents Holder2Address As Address.Address
    Friend WithEvents Holder4Address As Address.Address
    ''' <summary>
    ''' The namespace is plural, Associates, while the class is singular, Associate.
    ''' Associates.Associates would not name this type.
    ''' </summary>
    Friend WithEvents Associate1 As Associates.Associate
    ''' <summary>
    ''' Both the CPA and the Attorney fields of each holder use the Attorney type. Only the field
    ''' name distinguishes a holder's CPA control from their attorney control, and the compiler
    ''' cannot catch a swap.
    ''' </summary>
    Friend WithEvents Holder4CPA As Attorney.Attorney
    Friend WithEvents Holder4Attorney As Attorney.Attorney
    Friend WithEvents Holder3CPA As Attorney.Attorney
    ''' <summary>
    ''' Will1 is a fifth Will instance with no holder prefix, alongside PrimaryWill through
    ''' Holder4Will.
    ''' </summary>
    Friend WithEvents Will1 As Will.Will
    Friend WithEvents Holder3Attorney As Attorney.Attorney
    Friend WithEvents tbpChecking As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The namespace MMKT and the class MoneyMarket have different names, so the field, the class
    ''' and the namespace are three different identifiers. A search for MoneyMarket alone misses the
    ''' namespace.
    ''' </summary>
    Friend WithEvents MoneyMarket As MMKT.MoneyMarket
    ''' <summary>
    ''' Withholdings1, Checking1, Margin1, Options1 and TrustTransactions1 carry a 1 suffix and no
    ''' holder prefix. Each is a single account-level instance, not part of a per-holder set.
    ''' </summary>
    Friend WithEvents Withholdings1 As Withholdings.Withholdings
    Friend WithEvents Holder2CPA As Attorney.Attorney
    Friend WithEvents Holder2Attorney As Attorney.Attorney
    Friend WithEvents PrimaryCPA As Attorney.Attorney
    Friend WithEvents PrimaryAttorney As Attorney.Attorney
    Friend WithEvents Holder4Will As Will.Will
    Friend WithEvents Holder3Will As Will.Will
    Friend WithEvents Holder2Will As Will.Will
    Friend WithEvents PrimaryWill As Will.Will
    Friend WithEvents Holder4AdditionalInformation As AdditionalInformation.AdditionalInformation
    Friend WithEvents Holder3AdditionalInformation As AdditionalInformation.AdditionalInformation
    Friend WithEvents Holder2AdditionalInformation As AdditionalInformation.AdditionalInformation
    Friend WithEvents SpouseAdditionalInformation As AdditionalInformation.AdditionalInformation
    ''' <summary>
    ''' The field shares its name with its namespace and class. Inside this class, a bare
    ''' Beneficiary in an expression therefore means this control instance; Registration,
    ''' Instructions, ThirdParty and BrokerDiscretion work the same way.
    ''' </summary>
    Friend WithEvents Beneficiary As Beneficiary.Beneficiary
    ''' <summary>
    ''' Phone has only three fields here, Holder2 to Holder4. No Primary-prefixed Phone is declared
    ''' in this block, so loops over four holders must not assume a PrimaryPhone field.
    ''' </summary>
    Friend WithEvents Holder4Phone As Phone.Phone
    Friend WithEvents Holder3Phone As Phone.Phone
    Friend WithEvents Holder2Phone As Phone.Phone
    ''' <summary>
    ''' The namespace is TempAddress while the class is TemporaryAddress, so the qualified type name
    ''' repeats neither half exactly.
    ''' </summary>
    Friend WithEvents Holder4TemporaryAddress As TempAddress.TemporaryAddress
    Friend WithEvents Holder3TemporaryAddress As TempAddress.TemporaryAddress
    Friend WithEvents Holder2TemporaryAddress As TempAddress.TemporaryAddress
    Friend WithEvents PrimaryTemporaryAddress As TempAddress.TemporaryAddress
    ''' <summary>
    ''' Dependents follows the four-holder set, one per holder, with no spouse instance.
    ''' </summary>
    Friend WithEvents Holder4Dependents As Dependents.Dependents
    Friend WithEvents Holder3Dependents As Dependents.Dependents
    Friend WithEvents Holder2Dependents As Dependents.Dependents
    Friend WithEvents PrimaryDependents As Dependents.Dependents
    Friend WithEvents Checking1 As Checking.Checking
    ''' <summary>
    ''' Margin1 is a Margin control, while MarginInvestment further down is an Investment control.
    ''' They are different types despite sharing the Margin stem.
    ''' </summary>
    Friend WithEvents Margin1 As Margin.Margin
    ''' <summary>
    ''' grbExperience, grbGoals and tbpExperience carry no holder prefix. They belong to the
    ''' account-level set with the unprefixed Investment controls.
    ''' </summary>
    Friend WithEvents grbExperience As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Options1 is an Options control, while OptionsInvestment is an Investment. As with Margin1,
    ''' the shared stem does not mean a shared type.
    ''' </summary>
    Friend WithEvents Options1 As Options.Options
    Friend WithEvents tbpExperience As System.Windows.Forms.TabPage
    Friend WithEvents grbGoals As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Investment controls have no holder prefix. There is one set for the whole account rather
    ''' than one per holder.
    ''' </summary>
    Friend WithEvents RetirementInvestment As Investment.Investment
    ''' <summary>
    ''' Employer, Related, Officer and PublicSecurities each come as four fields. The Primary ones
    ''' are declared after the Holder ones, so their order here does not follow holder order.
    ''' </summary>
    Friend WithEvents Holder4Employer As Employer.Employer
    Friend WithEvents Holder4Related As Related.Related
    Friend WithEvents Holder3Employer As Employer.Employer
    Friend WithEvents Holder3Related As Related.Related
    Friend WithEvents Holder2Related As Related.Related
    Friend WithEvents Holder2Employer As Employer.Employer
    Friend WithEvents Holder4Officer As Officer.Officer
    Friend WithEvents Holder3Officer As Officer.Officer
    Friend WithEvents Holder2Officer As Officer.Officer
    Friend WithEvents Holder4PublicSecurities As PublicSecurities.PublicSecurities
    Friend WithEvents Holder3PublicSecurities As PublicSecurities.PublicSecurities
    Friend WithEvents Holder2PublicSecurities As PublicSecurities.PublicSecurities
    Friend WithEvents PrimaryEmployer As Employer.Employer
    Friend WithEvents PrimaryRelated As Related.Related
    ''' <summary>
    ''' Each Investment field is a separate instance of one type. Only the field name, such as
    ''' Education or Wealth, tells them apart, and nothing in the type stops two names from being
    ''' wired to the same purpose.
    ''' </summary>
    Friend WithEvents EducationInvestment As Investment.Investment
    Friend WithEvents PrimaryPublicSecurities As PublicSecurities.PublicSecurities
    Friend WithEvents PrimaryOfficer As Officer.Officer
    Friend WithEvents WealthInvestment As Investment.Investment
    Friend WithEvents VacationInvestment As Investment.Investment
    Friend WithEvents tbpHolder4Security As System.Windows.Forms.TabPage
    Friend WithEvents LongTermInvestment As Investment.Investment
    Friend WithEvents ProvideInvestment As Investment.Investment
    ''' <summary>
    ''' OtherInvestment is an Investment control. It is unrelated to the Retirement fields ending in
    ''' Other or the AssetControl fields ending in OtherAsset.
    ''' </summary>
    Friend WithEvents OtherInvestment As Investment.Investment
    Friend WithEvents StocksInvestment As Investment.Investment
    Friend WithEvents MutualFundsInvestment As Investment.Investment
    Friend WithEvents MarginInvestment As Investment.Investment
    Friend WithEvents BondsInvestment As Investment.Investment
    Friend WithEvents OptionsInvestment As Investment.Investment
    Friend WithEvents CDsInvestment As Investment.Investment
    Friend WithEvents tbpHolder3Security As System.Windows.Forms.TabPage
    ''' <summary>
    ''' ThirdParty and BrokerDiscretion are single account-level controls, each named the same as
    ''' its namespace and class.
    ''' </summary>
    Friend WithEvents ThirdParty As ThirdParty.ThirdParty
    Friend WithEvents BrokerDiscretion As BrokerDiscretion.BrokerDiscretion

    ''' <summary>
    ''' tbpTransactions is the page-level field named alongside TrustTransactions1, the only
    ''' TrustTransactions instance declared here.
    ''' </summary>
    Friend WithEvents tbpTransactions As System.Windows.Forms.TabPage
    Friend WithEvents TrustTransactions1 As TrustTransactions.TrustTransactions
    ''' <summary>
    ''' tbpMail pairs by name with tbcMail. Each holder then has its own mail page and its own mail
    ''' TabControl, such as tbpPrimaryMail and tbcPrimaryMail.
    ''' </summary>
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
    ''' <summary>
    ''' tbcEmployment and its four holder pages are separate from tbpEmployment. Each holder's
    ''' Employment, Employer, Business and related controls are placed on one of these pages.
    ''' </summary>
    Friend WithEvents tbcEmployment As System.Windows.Forms.TabControl
    Friend WithEvents tbpPrimaryEmployment As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Employment As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Employment As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Employment As System.Windows.Forms.TabPage
    ''' <summary>
    ''' tbcLegal follows the same four-page holder pattern as tbcEmployment and tbcFinancial.
    ''' </summary>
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
    ''' <summary>
    ''' Each holder's mail TabControl has two pages, Temporary and Duplicate. These line up by name
    ''' with the TemporaryAddress and DuplicateCopy controls.
    ''' </summary>
    Friend WithEvents tbcHolder4Mail As System.Windows.Forms.TabControl
    Friend WithEvents tbpHolder4Temporary As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Duplicate As System.Windows.Forms.TabPage
    Friend WithEvents tbcMail As System.Windows.Forms.TabControl
    Friend WithEvents tbcHolder2Mail As System.Windows.Forms.TabControl
    Friend WithEvents tbpHolder2Temporary As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2Duplicate As System.Windows.Forms.TabPage
    ''' <summary>
    ''' tbcSecurity is declared here, but its pages tbpPrimarySecurity through tbpHolder4Security
    ''' are spread through the block.
    ''' </summary>
    Friend WithEvents tbcSecurity As System.Windows.Forms.TabControl
    Friend WithEvents tbcHolder3Mail As System.Windows.Forms.TabControl
    Friend WithEvents tbpHolder3Temporary As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Duplicate As System.Windows.Forms.TabPage
    ''' <summary>
    ''' tbcPrimaryMail uses the Primary prefix even though the DuplicateCopy control placed under it
    ''' by name does not.
    ''' </summary>
    Friend WithEvents tbcPrimaryMail As System.Windows.Forms.TabControl
    Friend WithEvents tbpPrimaryTemporary As System.Windows.Forms.TabPage
    Friend WithEvents tbpPrimaryDuplicate As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Every other per-holder set starts with a Primary-prefixed field, but this one has no prefix.
    ''' Code that picks out the primary holder's controls by the Primary prefix will miss it.
    ''' </summary>
    Friend WithEvents DuplicateCopy As DuplicateCopy.DuplicateCopy
    ''' <summary>
    ''' Holder2DuplicateCopy through Holder4DuplicateCopy do carry holder prefixes, so a holder
    ''' index maps to a prefix for every holder but the first.
    ''' </summary>
    Friend WithEvents Holder2DuplicateCopy As DuplicateCopy.DuplicateCopy
    Friend WithEvents Holder3DuplicateCopy As DuplicateCopy.DuplicateCopy
    Friend WithEvents Holder4DuplicateCopy As DuplicateCopy.DuplicateCopy
    ''' <summary>
    ''' tbpOutsideAssets pairs by name with tbcOutsideAssets. Each holder then has a nested assets
    ''' TabControl, tbcPrimaryAssets through tbcHolder4Assets.
    ''' </summary>
    Friend WithEvents tbpOutsideAssets As System.Windows.Forms.TabPage
    Friend WithEvents tbcOutsideAssets As System.Windows.Forms.TabControl
    Friend WithEvents Holder4Insurance As Insurance.Insurance
    Friend WithEvents tbcPrimaryAssets As System.Windows.Forms.TabControl
    Friend WithEvents tbcHolder2Assets As System.Windows.Forms.TabControl
    Friend WithEvents tbcHolder3Assets As System.Windows.Forms.TabControl
    Friend WithEvents tbcHolder4Assets As System.Windows.Forms.TabControl
    Friend WithEvents tbpHolder2Assets As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3Assets As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4Assets As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Unlike the retirement group boxes, the asset group boxes include a Primary-prefixed one,
    ''' grbPrimaryAssets, so all four holders follow the same naming here.
    ''' </summary>
    Friend WithEvents grbPrimaryAssets As System.Windows.Forms.GroupBox
    Friend WithEvents grbHolder2Assets As System.Windows.Forms.GroupBox
    Friend WithEvents grbHolder3Assets As System.Windows.Forms.GroupBox
    Friend WithEvents grbHolder4Assets As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each holder has nine AssetControl fields of one shared type: MuniBond, GovtBond, MF, Stock,
    ''' CD, RealEstate, Annuity, StockOption and Other. Only the field name tells them apart, so the
    ''' type gives no check against wiring the wrong one.
    ''' </summary>
    Friend WithEvents PrimaryMuniBondAsset As AssetControl.AssetControl
    ''' <summary>
    ''' Bank is a per-holder set with four fields: PrimaryBank, Holder2Bank, Holder3Bank and
    ''' Holder4Bank.
    ''' </summary>
    Friend WithEvents Holder4Bank As Bank.Bank
    Friend WithEvents PrimaryGovtBondAsset As AssetControl.AssetControl
    Friend WithEvents PrimaryMFAsset As AssetControl.AssetControl
    Friend WithEvents PrimaryStockAsset As AssetControl.AssetControl
    Friend WithEvents PrimaryCDAsset As AssetControl.AssetControl
    Friend WithEvents PrimaryRealEstateAsset As AssetControl.AssetControl
    Friend WithEvents PrimaryAnnuityAsset As AssetControl.AssetControl
    Friend WithEvents Holder3FinancialPlans As FinancialPlans.FinancialPlans
    Friend WithEvents PrimaryStockOptionAsset As AssetControl.AssetControl
    Friend WithEvents PrimaryOtherAsset As AssetControl.AssetControl
    Friend WithEvents tbpPrimaryAssets As System.Windows.Forms.TabPage
    ''' <summary>
    ''' FutureIncome.FutureIncome is a separate type from Income.Income. Each holder has one of
    ''' each, so a change to one type does not reach the other.
    ''' </summary>
    Friend WithEvents PrimaryFutureIncome As FutureIncome.FutureIncome
    Friend WithEvents Holder4FutureIncome As FutureIncome.FutureIncome
    Friend WithEvents Holder3Insurance As Insurance.Insurance
    Friend WithEvents Holder3FutureIncome As FutureIncome.FutureIncome
    Friend WithEvents Holder2FutureIncome As FutureIncome.FutureIncome
    ''' <summary>
    ''' The Holder2 to Holder4 asset fields are interleaved by holder and by asset kind rather than
    ''' grouped per holder. Match them by full name when wiring.
    ''' </summary>
    Friend WithEvents Holder2MuniBondAsset As AssetControl.AssetControl
    Friend WithEvents Holder2GovtBondAsset As AssetControl.AssetControl
    Friend WithEvents Holder2MFAsset As AssetControl.AssetControl
    Friend WithEvents Holder3MuniBondAsset As AssetControl.AssetControl
    Friend WithEvents Holder3GovtBondAsset As AssetControl.AssetControl
    Friend WithEvents Holder3MFAsset As AssetControl.AssetControl
    Friend WithEvents Holder4MuniBondAsset As AssetControl.AssetControl
    Friend WithEvents Holder4GovtBondAsset As AssetControl.AssetControl
    Friend WithEvents Holder4MFAsset As AssetControl.AssetControl
    Friend WithEvents Holder2StockAsset As AssetControl.AssetControl
    Friend WithEvents Holder3Bank As Bank.Bank
    Friend WithEvents Holder2CDAsset As AssetControl.AssetControl
    Friend WithEvents Holder2RealEstateAsset As AssetControl.AssetControl
    Friend WithEvents Holder3StockAsset As AssetControl.AssetControl
    Friend WithEvents Holder3CDAsset As AssetControl.AssetControl
    Friend WithEvents Holder3RealEstateAsset As AssetControl.AssetControl
    Friend WithEvents Holder4StockAsset As AssetControl.AssetControl
    Friend WithEvents Holder4CDAsset As AssetControl.AssetControl
    Friend WithEvents Holder4RealEstateAsset As AssetControl.AssetControl
    Friend WithEvents Holder2AnnuityAsset As AssetControl.AssetControl
    Friend WithEvents Holder2StockOptionAsset As AssetControl.AssetControl
    Friend WithEvents Holder2OtherAsset As AssetControl.AssetControl
    Friend WithEvents Holder3AnnuityAsset As AssetControl.AssetControl
    Friend WithEvents Holder2Insurance As Insurance.Insurance
    Friend WithEvents Holder3StockOptionAsset As AssetControl.AssetControl
    Friend WithEvents Holder3OtherAsset As AssetControl.AssetControl
    Friend WithEvents Holder4AnnuityAsset As AssetControl.AssetControl
    Friend WithEvents Holder4StockOptionAsset As AssetControl.AssetControl
    Friend WithEvents Holder4OtherAsset As AssetControl.AssetControl
    ''' <summary>
    ''' Each holder has one BankInsurance page, named to pair the Bank and Insurance controls. Both
    ''' types come as four-field sets.
    ''' </summary>
    Friend WithEvents tbpPrimaryBankInsurance As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder2BankInsurance As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder3BankInsurance As System.Windows.Forms.TabPage
    Friend WithEvents tbpHolder4BankInsurance As System.Windows.Forms.TabPage
    Friend WithEvents PrimaryBank As Bank.Bank
    Friend WithEvents PrimaryInsurance As Insurance.Insurance
    ''' <summary>
    ''' Holder2Bank completes the Bank set. Adding a section here means declaring the field and also
    ''' creating, placing and disposing the control wherever the others are handled.
    ''' </summary>
    Friend WithEvents Holder2Bank As Bank.Bank
#End Region

End Class
