Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'PrimaryContactMethod
        '
        Me.PrimaryContactMethod.PreferredLocation = ""
        Me.PrimaryContactMethod.Size = New System.Drawing.Size(720, 128)
        Me.PrimaryContactMethod.TabIndex = 2
        Me.PrimaryContactMethod.Tag = "PreferredContactMethod"
        '
        'PrimaryEmail
        '
        Me.PrimaryEmail.AlreadyLoaded = False
        Me.PrimaryEmail.Location = New System.Drawing.Point(8, 96)
        Me.PrimaryEmail.Name = "PrimaryEmail"
        Me.PrimaryEmail.PrimaryEmail = ""
        Me.PrimaryEmail.SecondaryEmail = ""
        Me.PrimaryEmail.Size = New System.Drawing.Size(672, 56)
        Me.PrimaryEmail.TabIndex = 1
        Me.PrimaryEmail.Tag = "EmailAddresses"
        '
        'tbpHolder2Contact
        '
        Me.tbpHolder2Contact.Controls.Add(Me.Holder2Phone)
        Me.tbpHolder2Contact.Controls.Add(Me.Holder2ContactMethod)
        Me.tbpHolder2Contact.Controls.Add(Me.Holder2Email)
        Me.tbpHolder2Contact.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2Contact.Name = "tbpHolder2Contact"
        Me.tbpHolder2Contact.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder2Contact.TabIndex = 2
        Me.tbpHolder2Contact.Text = "Holder #2"
        Me.tbpHolder2Contact.Visible = False
        '
        'Holder2Phone
        '
        Me.Holder2Phone.AlreadyLoaded = False
        Me.Holder2Phone.Extension = ""
        Me.Holder2Phone.FaxNumber = ""
        Me.Holder2Phone.HomePhone = ""
        Me.Holder2Phone.Location = New System.Drawing.Point(8, 8)
        Me.Holder2Phone.MobilePhone = ""
        Me.Holder2Phone.Name = "Holder2Phone"
        Me.Holder2Phone.Size = New System.Drawing.Size(584, 80)
        Me.Holder2Phone.TabIndex = 0
        Me.Holder2Phone.Tag = "PhoneNumber"
        Me.Holder2Phone.WorkPhone = ""
        '
        'Holder2ContactMethod
        '
        Me.Holder2ContactMethod.Address = ""
        Me.Holder2ContactMethod.AlreadyLoaded = False
        Me.Holder2ContactMethod.Contact = ""
        Me.Holder2ContactMethod.EmailInfo = False
        Me.Holder2ContactMethod.Location = New System.Drawing.Point(8, 160)
        Me.Holder2ContactMethod.Method = ""
        Me.Holder2ContactMethod.Name = "Holder2ContactMethod"
        Me.Holder2ContactMethod.PreferredLocation = ""
        Me.Holder2ContactMethod.Size = New System.Drawing.Size(720, 128)
        Me.Holder2ContactMethod.TabIndex = 2
        Me.Holder2ContactMethod.Tag = "PreferredContactMethod"
        '
        'Holder2Email
        '
        Me.Holder2Email.AlreadyLoaded = False
        Me.Holder2Email.Location = New System.Drawing.Point(8, 96)
        Me.Holder2Email.Name = "Holder2Email"
        Me.Holder2Email.PrimaryEmail = ""
        Me.Holder2Email.SecondaryEmail = ""
        Me.Holder2Email.Size = New System.Drawing.Size(672, 56)
        Me.Holder2Email.TabIndex = 1
        Me.Holder2Email.Tag = "EmailAddresses"
        '
        'tbpHolder3Contact
        '
        Me.tbpHolder3Contact.Controls.Add(Me.Holder3Phone)
        Me.tbpHolder3Contact.Controls.Add(Me.Holder3ContactMethod)
        Me.tbpHolder3Contact.Controls.Add(Me.Holder3Email)
        Me.tbpHolder3Contact.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3Contact.Name = "tbpHolder3Contact"
        Me.tbpHolder3Contact.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder3Contact.TabIndex = 3
        Me.tbpHolder3Contact.Text = "Holder #3"
        Me.tbpHolder3Contact.Visible = False
        '
        'Holder3Phone
        '
        Me.Holder3Phone.AlreadyLoaded = False
        Me.Holder3Phone.Extension = ""
        Me.Holder3Phone.FaxNumber = ""
        Me.Holder3Phone.HomePhone = ""
        Me.Holder3Phone.Location = New System.Drawing.Point(8, 8)
        Me.Holder3Phone.MobilePhone = ""
        Me.Holder3Phone.Name = "Holder3Phone"
        Me.Holder3Phone.Size = New System.Drawing.Size(584, 80)
        Me.Holder3Phone.TabIndex = 0
        Me.Holder3Phone.Tag = "PhoneNumber"
        Me.Holder3Phone.WorkPhone = ""
        '
        'Holder3ContactMethod
        '
        Me.Holder3ContactMethod.Address = ""
        Me.Holder3ContactMethod.AlreadyLoaded = False
        Me.Holder3ContactMethod.Contact = ""
        Me.Holder3ContactMethod.EmailInfo = False
        Me.Holder3ContactMethod.Location = New System.Drawing.Point(8, 160)
        Me.Holder3ContactMethod.Method = ""
        Me.Holder3ContactMethod.Name = "Holder3ContactMethod"
        Me.Holder3ContactMethod.PreferredLocation = ""
        Me.Holder3ContactMethod.Size = New System.Drawing.Size(720, 128)
        Me.Holder3ContactMethod.TabIndex = 2
        Me.Holder3ContactMethod.Tag = "PreferredContactMethod"
        '
        'Holder3Email
        '
        Me.Holder3Email.AlreadyLoaded = False
        Me.Holder3Email.Location = New System.Drawing.Point(8, 96)
        Me.Holder3Email.Name = "Holder3Email"
        Me.Holder3Email.PrimaryEmail = ""
        Me.Holder3Email.SecondaryEmail = ""
        Me.Holder3Email.Size = New System.Drawing.Size(672, 56)
        Me.Holder3Email.TabIndex = 1
        Me.Holder3Email.Tag = "EmailAddresses"
        '
        'tbpHolder4Contact
        '
        Me.tbpHolder4Contact.Controls.Add(Me.Holder4Phone)
        Me.tbpHolder4Contact.Controls.Add(Me.Holder4ContactMethod)
        Me.tbpHolder4Contact.Controls.Add(Me.Holder4Email)
        Me.tbpHolder4Contact.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4Contact.Name = "tbpHolder4Contact"
        Me.tbpHolder4Contact.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder4Contact.TabIndex = 4
        Me.tbpHolder4Contact.Text = "Holder #4"
        Me.tbpHolder4Contact.Visible = False
        '
        'Holder4Phone
        '
        Me.Holder4Phone.AlreadyLoaded = False
        Me.Holder4Phone.Extension = ""
        Me.Holder4Phone.FaxNumber = ""
        Me.Holder4Phone.HomePhone = ""
        Me.Holder4Phone.Location = New System.Drawing.Point(8, 8)
        Me.Holder4Phone.MobilePhone = ""
        Me.Holder4Phone.Name = "Holder4Phone"
        Me.Holder4Phone.Size = New System.Drawing.Size(584, 80)
        Me.Holder4Phone.TabIndex = 0
        Me.Holder4Phone.Tag = "PhoneNumber"
        Me.Holder4Phone.WorkPhone = ""
        '
        'Holder4ContactMethod
        '
        Me.Holder4ContactMethod.Address = ""
        Me.Holder4ContactMethod.AlreadyLoaded = False
        Me.Holder4ContactMethod.Contact = ""
        Me.Holder4ContactMethod.EmailInfo = False
        Me.Holder4ContactMethod.Location = New System.Drawing.Point(8, 160)
        Me.Holder4ContactMethod.Method = ""
        Me.Holder4ContactMethod.Name = "Holder4ContactMethod"
        Me.Holder4ContactMethod.PreferredLocation = ""
        Me.Holder4ContactMethod.Size = New System.Drawing.Size(720, 128)
        Me.Holder4ContactMethod.TabIndex = 2
        Me.Holder4ContactMethod.Tag = "PreferredContactMethod"
        '
        'Holder4Email
        '
        Me.Holder4Email.AlreadyLoaded = False
        Me.Holder4Email.Location = New System.Drawing.Point(8, 96)
        Me.Holder4Email.Name = "Holder4Email"
        Me.Holder4Email.PrimaryEmail = ""
        Me.Holder4Email.SecondaryEmail = ""
        Me.Holder4Email.Size = New System.Drawing.Size(672, 56)
        Me.Holder4Email.TabIndex = 1
        Me.Holder4Email.Tag = "EmailAddresses"
        '
        'tbpSecurity
        '
        Me.tbpSecurity.Controls.Add(Me.tbcSecurity)
        Me.tbpSecurity.Location = New System.Drawing.Point(4, 22)
        Me.tbpSecurity.Name = "tbpSecurity"
        Me.tbpSecurity.Size = New System.Drawing.Size(768, 462)
        Me.tbpSecurity.TabIndex = 22
        Me.tbpSecurity.Text = "Security Info"
        '
        'tbcSecurity
        '
        Me.tbcSecurity.Controls.Add(Me.tbpPrimarySecurity)
        Me.tbcSecurity.Controls.Add(Me.tbpHolder2Security)
        Me.tbcSecurity.Controls.Add(Me.tbpHolder3Security)
        Me.tbcSecurity.Controls.Add(Me.tbpHolder4Security)
        Me.tbcSecurity.Location = New System.Drawing.Point(8, 11)
        Me.tbcSecurity.Name = "tbcSecurity"
        Me.tbcSecurity.SelectedIndex = 0
        Me.tbcSecurity.Size = New System.Drawing.Size(752, 440)
        Me.tbcSecurity.TabIndex = 2
        '
        'tbpPrimarySecurity
        '
        Me.tbpPrimarySecurity.Controls.Add(Me.PrimaryEmployer)
        Me.tbpPrimarySecurity.Controls.Add(Me.PrimaryRelated)
        Me.tbpPrimarySecurity.Controls.Add(Me.PrimaryPublicSecurities)
        Me.tbpPrimarySecurity.Controls.Add(Me.PrimaryOfficer)
        Me.tbpPrimarySecurity.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimarySecurity.Name = "tbpPrimarySecurity"
        Me.tbpPrimarySecurity.Size = New System.Drawing.Size(744, 414)
        Me.tbpPrimarySecurity.TabIndex = 0
        Me.tbpPrimarySecurity.Text = "Primary"
        '
        'PrimaryEmployer
        '
        Me.PrimaryEmployer.AlreadyLoaded = False
        Me.PrimaryEmployer.Bank = ""
        Me.PrimaryEmployer.BankCompany = ""
        Me.PrimaryEmployer.BankPosition = ""
        Me.PrimaryEmployer.Exchange = ""
        Me.PrimaryEmployer.ExchangeName = ""
        Me.PrimaryEmployer.Insurance = ""
        Me.PrimaryEmployer.InsuranceCompany = ""
        Me.PrimaryEmployer.InsurancePosition = ""
        Me.PrimaryEmployer.Location = New System.Drawing.Point(432, 144)
        Me.PrimaryEmployer.Member = ""
        Me.PrimaryEmployer.MemberName = ""
        Me.PrimaryEmployer.Name = "PrimaryEmployer"
        Me.PrimaryEmployer.NASD = ""
        Me.PrimaryEmployer.Size = New System.Drawing.Size(296, 240)
        Me.PrimaryEmployer.TabIndex = 3
        Me.PrimaryEmployer.Tag = "EmployerOfClient"
        '
        'PrimaryRelated
        '
        Me.PrimaryRelated.AlreadyLoaded = False
        Me.PrimaryRelated.Employee = ""
        Me.PrimaryRelated.Location = New System.Drawing.Point(8, 272)
        Me.PrimaryRelated.Name = "PrimaryRelated"
        Me.PrimaryRelated.Officer = ""
        Me.PrimaryRelated.Related = ""
        Me.PrimaryRelated.RelativeName = ""
        Me.PrimaryRelated.Size = New System.Drawing.Size(216, 120)
        Me.PrimaryRelated.TabIndex = 2
        Me.PrimaryRelated.Tag = "ClientCompanyRelationship"
        '
        'PrimaryPublicSecurities
        '
        Me.PrimaryPublicSecurities.AlreadyLoaded = False
        Me.PrimaryPublicSecurities.Location = New System.Drawing.Point(8, 24)
        Me.PrimaryPublicSecurities.Name = "PrimaryPublicSecurities"
        Me.PrimaryPublicSecurities.Names = ""
        Me.PrimaryPublicSecurities.Security = ""
        Me.PrimaryPublicSecurities.Size = New System.Drawing.Size(432, 104)
        Me.PrimaryPublicSecurities.TabIndex = 0
        Me.PrimaryPublicSecurities.Tag = "PublicSecurities"
        '
        'PrimaryOfficer
        '
        Me.PrimaryOfficer.AlreadyLoaded = False
        Me.PrimaryOfficer.Location = New System.Drawing.Point(8, 144)
        Me.PrimaryOfficer.Name = "PrimaryOfficer"
        Me.PrimaryOfficer.Names = ""
        Me.PrimaryOfficer.OfficerStatus = ""
        Me.PrimaryOfficer.Size = New System.Drawing.Size(384, 104)
        Me.PrimaryOfficer.TabIndex = 1
        Me.PrimaryOfficer.Tag = "OfficerStatus"
        '
        'tbpHolder2Security
        '
        Me.tbpHolder2Security.Controls.Add(Me.Holder2Related)
        Me.tbpHolder2Security.Controls.Add(Me.Holder2Employer)
        Me.tbpHolder2Security.Controls.Add(Me.Holder2Officer)
        Me.tbpHolder2Security.Controls.Add(Me.Holder2PublicSecurities)
        Me.tbpHolder2Security.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2Security.Name = "tbpHolder2Security"
        Me.tbpHolder2Security.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder2Security.TabIndex = 2
        Me.tbpHolder2Security.Text = "Holder #2"
        Me.tbpHolder2Security.Visible = False
        '
        'Holder2Related
        '
        Me.Holder2Related.AlreadyLoaded = False
        Me.Holder2Related.Employee = ""
        Me.Holder2Related.Location = New System.Drawing.Point(8, 272)
        Me.Holder2Related.Name = "Holder2Related"
        Me.Holder2Related.Officer = ""
        Me.Holder2Related.Related = ""
        Me.Holder2Related.RelativeName = ""
        Me.Holder2Related.Size = New System.Drawing.Size(216, 120)
        Me.Holder2Related.TabIndex = 2
        Me.Holder2Related.Tag = "ClientCompanyRelationship"
        '
        'Holder2Employer
        '
        Me.Holder2Employer.AlreadyLoaded = False
        Me.Holder2Employer.Bank = ""
        Me.Holder2Employer.BankCompany = ""
        Me.Holder2Employer.BankPosition = ""
        Me.Holder2Employer.Exchange = ""
        Me.Holder2Employer.ExchangeName = ""
        Me.Holder2Employer.Insurance = ""
        Me.Holder2Employer.InsuranceCompany = ""
        Me.Holder2Employer.InsurancePosition = ""
        Me.Holder2Employer.Location = New System.Drawing.Point(432, 144)
        Me.Holder2Employer.Member = ""
        Me.Holder2Employer.MemberName = ""
        Me.Holder2Employer.Name = "Holder2Employer"
        Me.Holder2Employer.NASD = ""
        Me.Holder2Employer.Size = New System.Drawing.Size(296, 240)
        Me.Holder2Employer.TabIndex = 3
        Me.Holder2Employer.Tag = "EmployerOfClient"
        '
        'Holder2Officer
        '
        Me.Holder2Officer.AlreadyLoaded = False
        Me.Holder2Officer.Location = New System.Drawing.Point(8, 144)
        Me.Holder2Officer.Name = "Holder2Officer"
        Me.Holder2Officer.Names = ""
        Me.Holder2Officer.OfficerStatus = ""
        Me.Holder2Officer.Size = New System.Drawing.Size(384, 104)
        Me.Holder2Officer.TabIndex = 1
        Me.Holder2Officer.Tag = "OfficerStatus"
        '
        'Holder2PublicSecurities
        '
        Me.Holder2PublicSecurities.AlreadyLoaded = False
        Me.Holder2PublicSecurities.Location = New System.Drawing.Point(8, 24)
        Me.Holder2PublicSecurities.Name = "Holder2PublicSecurities"
        Me.Holder2PublicSecurities.Names = ""
        Me.Holder2PublicSecurities.Security = ""
        Me.Holder2PublicSecurities.Size = New System.Drawing.Size(432, 104)
        Me.Holder2PublicSecurities.TabIndex = 0
        Me.Holder2PublicSecurities.Tag = "PublicSecurities"
        '
        'tbpHolder3Security
        '
        Me.tbpHolder3Security.Controls.Add(Me.Holder3Employer)
        Me.tbpHolder3Security.Controls.Add(Me.Holder3Related)
        Me.tbpHolder3Security.Controls.Add(Me.Holder3Officer)
        Me.tbpHolder3Security.Controls.Add(Me.Holder3PublicSecurities)
        Me.tbpHolder3Security.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3Security.Name = "tbpHolder3Security"
        Me.tbpHolder3Security.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder3Security.TabIndex = 3
        Me.tbpHolder3Security.Text = "Holder #3"
        Me.tbpHolder3Security.Visible = False
        '
        'Holder3Employer
        '
        Me.Holder3Employer.AlreadyLoaded = False
        Me.Holder3Employer.Bank = ""
        Me.Holder3Employer.BankCompany = ""
        Me.Holder3Employer.BankPosition = ""
        Me.Holder3Employer.Exchange = ""
        Me.Holder3Employer.ExchangeName = ""
        Me.Holder3Employer.Insurance = ""
        Me.Holder3Employer.InsuranceCompany = ""
        Me.Holder3Employer.InsurancePosition = ""
        Me.Holder3Employer.Location = New System.Drawing.Point(432, 144)
        Me.Holder3Employer.Member = ""
        Me.Holder3Employer.MemberName = ""
        Me.Holder3Employer.Name = "Holder3Employer"
        Me.Holder3Employer.NASD = ""
        Me.Holder3Employer.Size = New System.Drawing.Size(296, 240)
        Me.Holder3Employer.TabIndex = 3
        Me.Holder3Employer.Tag = "EmployerOfClient"
        '
        'Holder3Related
        '
        Me.Holder3Related.AlreadyLoaded = False
        Me.Holder3Related.Employee = ""
        Me.Holder3Related.Location = New System.Drawing.Point(8, 272)
        Me.Holder3Related.Name = "Holder3Related"
        Me.Holder3Related.Officer = ""
        Me.Holder3Related.Related = ""
        Me.Holder3Related.RelativeName = ""
        Me.Holder3Related.Size = New System.Drawing.Size(216, 120)
        Me.Holder3Related.TabIndex = 2
        Me.Holder3Related.Tag = "ClientCompanyRelationship"
        '
        'Holder3Officer
        '
        Me.Holder3Officer.AlreadyLoaded = False
        Me.Holder3Officer.Location = New System.Drawing.Point(8, 144)
        Me.Holder3Officer.Name = "Holder3Officer"
        Me.Holder3Officer.Names = ""
        Me.Holder3Officer.OfficerStatus = ""
        Me.Holder3Officer.Size = New System.Drawing.Size(384, 104)
        Me.Holder3Officer.TabIndex = 1
        Me.Holder3Officer.Tag = "OfficerStatus"
        '
        'Holder3PublicSecurities
        '
        Me.Holder3PublicSecurities.AlreadyLoaded = False
        Me.Holder3PublicSecurities.Location = New System.Drawing.Point(8, 24)
        Me.Holder3PublicSecurities.Name = "Holder3PublicSecurities"
        Me.Holder3PublicSecurities.Names = ""
        Me.Holder3PublicSecurities.Security = ""
        Me.Holder3PublicSecurities.Size = New System.Drawing.Size(432, 104)
        Me.Holder3PublicSecurities.TabIndex = 0
        Me.Holder3PublicSecurities.Tag = "PublicSecurities"
        '
        'tbpHolder4Security
        '
        Me.tbpHolder4Security.Controls.Add(Me.Holder4Employer)
        Me.tbpHolder4Security.Controls.Add(Me.Holder4Related)
        Me.tbpHolder4Security.Controls.Add(Me.Holder4Officer)
        Me.tbpHolder4Security.Controls.Add(Me.Holder4PublicSecurities)
        Me.tbpHolder4Security.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4Security.Name = "tbpHolder4Security"
        Me.tbpHolder4Security.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder4Security.TabIndex = 4
        Me.tbpHolder4Security.Text = "Holder #4"
        Me.tbpHolder4Security.Visible = False
        '
        'Holder4Employer
        '
        Me.Holder4Employer.AlreadyLoaded = False
        Me.Holder4Employer.Bank = ""
        Me.Holder4Employer.BankCompany = ""
        Me.Holder4Employer.BankPosition = ""
        Me.Holder4Employer.Exchange = ""
        Me.Holder4Employer.ExchangeName = ""
        Me.Holder4Employer.Insurance = ""
        Me.Holder4Employer.InsuranceCompany = ""
        Me.Holder4Employer.InsurancePosition = ""
        Me.Holder4Employer.Location = New System.Drawing.Point(432, 144)
        Me.Holder4Employer.Member = ""
        Me.Holder4Employer.MemberName = ""
        Me.Holder4Employer.Name = "Holder4Employer"
        Me.Holder4Employer.NASD = ""
        Me.Holder4Employer.Size = New System.Drawing.Size(296, 240)
        Me.Holder4Employer.TabIndex = 3
        Me.Holder4Employer.Tag = "EmployerOfClient"
        '
        'Holder4Related
        '
        Me.Holder4Related.AlreadyLoaded = False
        Me.Holder4Related.Employee = ""
        Me.Holder4Related.Location = New System.Drawing.Point(8, 272)
        Me.Holder4Related.Name = "Holder4Related"
        Me.Holder4Related.Officer = ""
        Me.Holder4Related.Related = ""
        Me.Holder4Related.RelativeName = ""
        Me.Holder4Related.Size = New System.Drawing.Size(216, 120)
        Me.Holder4Related.TabIndex = 2
        Me.Holder4Related.Tag = "ClientCompanyRelationship"
        '
        'Holder4Officer
        '
        Me.Holder4Officer.AlreadyLoaded = False
        Me.Holder4Officer.Location = New System.Drawing.Point(8, 144)
        Me.Holder4Officer.Name = "Holder4Officer"
        Me.Holder4Officer.Names = ""
        Me.Holder4Officer.OfficerStatus = ""
        Me.Holder4Officer.Size = New System.Drawing.Size(384, 104)
        Me.Holder4Officer.TabIndex = 1
        Me.Holder4Officer.Tag = "OfficerStatus"
        '
        'Holder4PublicSecurities
        '
        Me.Holder4PublicSecurities.AlreadyLoaded = False
        Me.Holder4PublicSecurities.Location = New System.Drawing.Point(8, 24)
        Me.Holder4PublicSecurities.Name = "Holder4PublicSecurities"
        Me.Holder4PublicSecurities.Names = ""
        Me.Holder4PublicSecurities.Security = ""
        Me.Holder4PublicSecurities.Size = New System.Drawing.Size(432, 104)
        Me.Holder4PublicSecurities.TabIndex = 0
        Me.Holder4PublicSecurities.Tag = "PublicSecurities"
        '
        'tbpFinancial
        '
        Me.tbpFinancial.Controls.Add(Me.tbcFinancial)
        Me.tbpFinancial.Location = New System.Drawing.Point(4, 22)
        Me.tbpFinancial.Name = "tbpFinancial"
        Me.tbpFinancial.Size = New System.Drawing.Size(768, 462)
        Me.tbpFinancial.TabIndex = 11
        Me.tbpFinancial.Text = "Financial"
        '
        'tbcFinancial
        '
        Me.tbcFinancial.Controls.Add(Me.tbpPrimaryFinancial)
        Me.tbcFinancial.Controls.Add(Me.tbpHolder2Financial)
        Me.tbcFinancial.Controls.Add(Me.tbpHolder3Financial)
        Me.tbcFinancial.Controls.Add(Me.tbpHolder4Financial)
        Me.tbcFinancial.Location = New System.Drawing.Point(8, 11)
        Me.tbcFinancial.Name = "tbcFinancial"
        Me.tbcFinancial.SelectedIndex = 0
        Me.tbcFinancial.Size = New System.Drawing.Size(752, 440)
        Me.tbcFinancial.TabIndex = 2
        Me.tbcFinancial.Tag = ""
        '
        'tbpPrimaryFinancial
        '
        Me.tbpPrimaryFinancial.Controls.Add(Me.PrimaryOtherBrokerage)
        Me.tbpPrimaryFinancial.Controls.Add(Me.PrimaryFinancialPlans)
        Me.tbpPrimaryFinancial.Controls.Add(Me.PrimaryIncome)
        Me.tbpPrimaryFinancial.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimaryFinancial.Name = "tbpPrimaryFinancial"
        Me.tbpPrimaryFinancial.Size = New System.Drawing.Size(744, 414)
        Me.tbpPrimaryFinancial.TabIndex = 0
        Me.tbpPrimaryFinancial.Text = "Primary"
        '
        'PrimaryOtherBrokerage
        '
        Me.PrimaryOtherBrokerage.AlreadyLoaded = False
        Me.PrimaryOtherBrokerage.Location = New System.Drawing.Point(8, 96)
        Me.PrimaryOtherBrokerage.Name = "PrimaryOtherBrokerage"
        Me.PrimaryOtherBrokerage.Size = New System.Drawing.Size(728, 224)
        Me.PrimaryOtherBrokerage.TabIndex = 1
        Me.PrimaryOtherBrokerage.Tag = "OtherBrokerage"
        '
        'PrimaryFinancialPlans
        '
        Me.PrimaryFinancialPlans.AlreadyLoaded = False
        Me.PrimaryFinancialPlans.Copy = ""
        Me.PrimaryFinancialPlans.Location = New System.Drawing.Point(8, 328)
        Me.PrimaryFinancialPlans.Name = "PrimaryFinancialPlans"
        Me.PrimaryFinancialPlans.Plan = ""
        Me.PrimaryFinancialPlans.Size = New System.Drawing.Size(392, 72)
        Me.PrimaryFinancialPlans.TabIndex = 2
        Me.PrimaryFinancialPlans.Tag = "FinancialPlans"
        '
        'PrimaryIncome
        '
        Me.PrimaryIncome.AlreadyLoaded = False
        Me.PrimaryIncome.Income = ""
        Me.PrimaryIncome.LiquidAsset = ""
        Me.PrimaryIncome.Location = New System.Drawing.Point(8, 16)
        Me.PrimaryIncome.Name = "PrimaryIncome"
        Me.PrimaryIncome.NetWorth = ""
        Me.PrimaryIncome.Size = New System.Drawing.Size(576, 72)
        Me.PrimaryIncome.TabIndex = 0
        Me.PrimaryIncome.Tag = "Income"
        '
        'tbpHolder2Financial
        '
        Me.tbpHolder2Financial.Controls.Add(Me.Holder2OtherBrokerage)
        Me.tbpHolder2Financial.Controls.Add(Me.Holder2FinancialPlans)
        Me.tbpHolder2Financial.Controls.Add(Me.Holder2Income)
        Me.tbpHolder2Financial.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2Financial.Name = "tbpHolder2Financial"
        Me.tbpHolder2Financial.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder2Financial.TabIndex = 2
        Me.tbpHolder2Financial.Text = "Holder #2"
        Me.tbpHolder2Financial.Visible = False
        '
        'Holder2OtherBrokerage
        '
        Me.Holder2OtherBrokerage.AlreadyLoaded = False
        Me.Holder2OtherBrokerage.Location = New System.Drawing.Point(8, 96)
        Me.Holder2OtherBrokerage.Name = "Holder2OtherBrokerage"
        Me.Holder2OtherBrokerage.Size = New System.Drawing.Size(728, 224)
        Me.Holder2OtherBrokerage.TabIndex = 1
        Me.Holder2OtherBrokerage.Tag = "OtherBrokerage"
        '
        'Holder2FinancialPlans
        '
        Me.Holder2FinancialPlans.AlreadyLoaded = False
        Me.Holder2FinancialPlans.Copy = ""
        Me.Holder2FinancialPlans.Location = New System.Drawing.Point(8, 328)
        Me.Holder2FinancialPlans.Name = "Holder2FinancialPlans"
        Me.Holder2FinancialPlans.Plan = ""
        Me.Holder2FinancialPlans.Size = New System.Drawing.Size(392, 72)
        Me.Holder2FinancialPlans.TabIndex = 2
        Me.Holder2FinancialPlans.Tag = "FinancialPlans"
        '
        'Holder2Income
        '
        Me.Holder2Income.AlreadyLoaded = False
        Me.Holder2Income.Income = ""
        Me.Holder2Income.LiquidAsset = ""
        Me.Holder2Income.Location = New System.Drawing.Point(8, 16)
        Me.Holder2Income.Name = "Holder2Income"
        Me.Holder2Income.NetWorth = ""
        Me.Holder2Income.Size = New System.Drawing.Size(576, 72)
        Me.Holder2Income.TabIndex = 0
        Me.Holder2Income.Tag = "Income"
        '
        'tbpHolder3Financial
        '
        Me.tbpHolder3Financial.Controls.Add(Me.Holder3OtherBrokerage)
        Me.tbpHolder3Financial.Controls.Add(Me.Holder3FinancialPlans)
        Me.tbpHolder3Financial.Controls.Add(Me.Holder3Income)
        Me.tbpHolder3Financial.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3Financial.Name = "tbpHolder3Financial"
        Me.tbpHolder3Financial.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder3Financial.TabIndex = 3
        Me.tbpHolder3Financial.Text = "Holder #3"
        Me.tbpHolder3Financial.Visible = False
        '
        'Holder3OtherBrokerage
        '
        Me.Holder3OtherBrokerage.AlreadyLoaded = False
        Me.Holder3OtherBrokerage.Location = New System.Drawing.Point(8, 96)
        Me.Holder3OtherBrokerage.Name = "Holder3OtherBrokerage"
        Me.Holder3OtherBrokerage.Size = New System.Drawing.Size(728, 224)
        Me.Holder3OtherBrokerage.TabIndex = 1
        Me.Holder3OtherBrokerage.Tag = "OtherBrokerage"
        '
        'Holder3FinancialPlans
        '
        Me.Holder3FinancialPlans.AlreadyLoaded = False
        Me.Holder3FinancialPlans.Copy = ""
        Me.Holder3FinancialPlans.Location = New System.Drawing.Point(8, 328)
        Me.Holder3FinancialPlans.Name = "Holder3FinancialPlans"
        Me.Holder3FinancialPlans.Plan = ""
        Me.Holder3FinancialPlans.Size = New System.Drawing.Size(392, 72)
        Me.Holder3FinancialPlans.TabIndex = 2
        Me.Holder3FinancialPlans.Tag = "FinancialPlans"
        '
        'Holder3Income
        '
        Me.Holder3Income.AlreadyLoaded = False
        Me.Holder3Income.Income = ""
        Me.Holder3Income.LiquidAsset = ""
        Me.Holder3Income.Location = New System.Drawing.Point(8, 16)
        Me.Holder3Income.Name = "Holder3Income"
        Me.Holder3Income.NetWorth = ""
        Me.Holder3Income.Size = New System.Drawing.Size(576, 72)
        Me.Holder3Income.TabIndex = 0
        Me.Holder3Income.Tag = "Income"
        '
        'tbpHolder4Financial
        '
        Me.tbpHolder4Financial.Controls.Add(Me.Holder4OtherBrokerage)
        Me.tbpHolder4Financial.Controls.Add(Me.Holder4FinancialPlans)
        Me.tbpHolder4Financial.Controls.Add(Me.Holder4Income)
        Me.tbpHolder4Financial.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4Financial.Name = "tbpHolder4Financial"
        Me.tbpHolder4Financial.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder4Financial.TabIndex = 4
        Me.tbpHolder4Financial.Text = "Holder #4"
        Me.tbpHolder4Financial.Visible = False
        '
        'Holder4OtherBrokerage
        '
        Me.Holder4OtherBrokerage.AlreadyLoaded = False
        Me.Holder4OtherBrokerage.Location = New System.Drawing.Point(8, 96)
        Me.Holder4OtherBrokerage.Name = "Holder4OtherBrokerage"
        Me.Holder4OtherBrokerage.Size = New System.Drawing.Size(728, 224)
        Me.Holder4OtherBrokerage.TabIndex = 1
        Me.Holder4OtherBrokerage.Tag = "OtherBrokerage"
        '
        'Holder4FinancialPlans
        '
        Me.Holder4FinancialPlans.AlreadyLoaded = False
        Me.Holder4FinancialPlans.Copy = ""
        Me.Holder4FinancialPlans.Location = New System.Drawing.Point(8, 328)
        Me.Holder4FinancialPlans.Name = "Holder4FinancialPlans"
        Me.Holder4FinancialPlans.Plan = ""
        Me.Holder4FinancialPlans.Size = New System.Drawing.Size(392, 72)
        Me.Holder4FinancialPlans.TabIndex = 2
        Me.Holder4FinancialPlans.Tag = "FinancialPlans"
        '
        'Holder4Income
        '
        Me.Holder4Income.AlreadyLoaded = False
        Me.Holder4Income.Income = ""
        Me.Holder4Income.LiquidAsset = ""
        Me.Holder4Income.Location = New System.Drawing.Point(8, 16)
        Me.Holder4Income.Name = "Holder4Income"
        Me.Holder4Income.NetWorth = ""
        Me.Holder4Income.Size = New System.Drawing.Size(576, 72)
        Me.Holder4Income.TabIndex = 0
        Me.Holder4Income.Tag = "Income"
        '
        'tbpChecking
        '
        Me.tbpChecking.Controls.Add(Me.Checking1)
        Me.tbpChecking.Controls.Add(Me.MoneyMarket)
        Me.tbpChecking.Location = New System.Drawing.Point(4, 22)
        Me.tbpChecking.Name = "tbpChecking"
        Me.tbpChecking.Size = New System.Drawing.Size(768, 462)
        Me.tbpChecking.TabIndex = 17
        Me.tbpChecking.Text = "Checking"
        '
        'Checking1
        '
        Me.Checking1.AccountState = ""
        Me.Checking1.AcctAddress = ""
        Me.Checking1.AcctCity = ""
        Me.Checking1.AcctPrimary = ""
        Me.Checking1.AcctSecondary = ""
        Me.Checking1.AcctZip = ""
        Me.Checking1.AlreadyLoaded = False
        Me.Checking1.Location = New System.Drawing.Point(8, 120)
        Me.Checking1.Margin = ""
        Me.Checking1.Name = "Checking1"
        Me.Checking1.PrimaryMaiden = ""
        Me.Checking1.Redemption = ""
        Me.Checking1.SecondaryMaiden = ""
        Me.Checking1.SHIPAddress = ""
        Me.Checking1.SHIPCity = ""
        Me.Checking1.SHIPPrimary = ""
        Me.Checking1.SHIPSecondary = ""
        Me.Checking1.ShipState = ""
        Me.Checking1.SHIPZip = ""
        Me.Checking1.Size = New System.Drawing.Size(600, 264)
        Me.Checking1.TabIndex = 1
        Me.Checking1.Tag = "CheckWriting"
        Me.Checking1.YearsAddress = ""
        Me.Checking1.YearsEmployer = ""
        '
        'MoneyMarket
        '
        Me.MoneyMarket.AlreadyLoaded = False
        Me.MoneyMarket.FundName = ""
        Me.MoneyMarket.Location = New System.Drawing.Point(8, 8)
        Me.MoneyMarket.Name = "MoneyMarket"
        Me.MoneyMarket.Size = New System.Drawing.Size(232, 88)
        Me.MoneyMarket.Sweep = ""
        Me.MoneyMarket.Symbol = ""
        Me.MoneyMarket.TabIndex = 0
        Me.MoneyMarket.Tag = "MoneyMarketInformation"
        '
        'tbpTransactions
        '
        Me.tbpTransactions.Controls.Add(Me.TrustTransactions1)
        Me.tbpTransactions.Location = New System.Drawing.Point(4, 22)
        Me.tbpTransactions.Name = "tbpTransactions"
        Me.tbpTransactions.Size = New System.Drawing.Size(768, 462)
        Me.tbpTransactions.TabIndex = 19
        Me.tbpTransactions.Text = "Transactions"
        '
        'TrustTransactions1
        '
        Me.TrustTransactions1.AgencySecurities = ""
        Me.TrustTransactions1.AlreadyLoaded = False
        Me.TrustTransactions1.CommodityFutures = ""
        Me.TrustTransactions1.CommodityOptions = ""
        Me.TrustTransactions1.CorporateDebt = ""
        Me.TrustTransactions1.CorporateEquity = ""
        Me.TrustTransactions1.GovernmentSecurities = ""
        Me.TrustTransactions1.Location = New System.Drawing.Point(8, 8)
        Me.TrustTransactions1.MarginTransactions = ""
        Me.TrustTransactions1.MunicipalSecurities = ""
        Me.TrustTransactions1.Name = "TrustTransactions1"
        Me.TrustTransactions1.PhysicalCommodities = ""
        Me.TrustTransactions1.SecurityOptions = ""
        Me.TrustTransactions1.ShortSelling = ""
        Me.TrustTransactions1.Size = New System.Drawing.Size(528, 120)
        Me.TrustTransactions1.TabIndex = 0
        Me.TrustTransactions1.Tag = "Transactions"
        '
        'tbpLegal
        '
        Me.tbpLegal.Controls.Add(Me.tbcLegal)
        Me.tbpLegal.Location = New System.Drawing.Point(4, 22)
        Me.tbpLegal.Name = "tbpLegal"
        Me.tbpLegal.Size = New System.Drawing.Size(768, 462)
        Me.tbpLegal.TabIndex = 15
        Me.tbpLegal.Text = "Legal"
        '
        'tbcLegal
        '
        Me.tbcLegal.Controls.Add(Me.tbpPrimaryLegal)
        Me.tbcLegal.Controls.Add(Me.tbpHolder2Legal)
        Me.tbcLegal.Controls.Add(Me.tbpHolder3Legal)
        Me.tbcLegal.Controls.Add(Me.tbpHolder4Legal)
        Me.tbcLegal.Location = New System.Drawing.Point(8, 11)
        Me.tbcLegal.Name = "tbcLegal"
        Me.tbcLegal.SelectedIndex = 0
        Me.tbcLegal.Size = New System.Drawing.Size(752, 440)
        Me.tbcLegal.TabIndex = 4
        Me.tbcLegal.Tag = "AttorneyInformation"
        '
        'tbpPrimaryLegal
        '
        Me.tbpPrimaryLegal.Controls.Add(Me.PrimaryCPA)
        Me.tbpPrimaryLegal.Controls.Add(Me.PrimaryAttorney)
        Me.tbpPrimaryLegal.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimaryLegal.Name = "tbpPrimaryLegal"
        Me.tbpPrimaryLegal.Size = New System.Drawing.Size(744, 414)
        Me.tbpPrimaryLegal.TabIndex = 0
        Me.tbpPrimaryLegal.Text = "Primary"
        '
        'PrimaryCPA
        '
        Me.PrimaryCPA.Address1 = ""
        Me.PrimaryCPA.Address2 = ""
        Me.PrimaryCPA.AlreadyLoaded = False
        Me.PrimaryCPA.Attorney = ""
        Me.PrimaryCPA.AttorneyName = ""
        Me.PrimaryCPA.City = ""
        Me.PrimaryCPA.Company = ""
        Me.PrimaryCPA.Contact = ""
        Me.PrimaryCPA.Location = New System.Drawing.Point(8, 208)
        Me.PrimaryCPA.Name = "PrimaryCPA"
        Me.PrimaryCPA.Phone = ""
        Me.PrimaryCPA.Share = ""
        Me.PrimaryCPA.Size = New System.Drawing.Size(600, 192)
        Me.PrimaryCPA.State = ""
        Me.PrimaryCPA.TabIndex = 1
        Me.PrimaryCPA.Tag = "CPAInformation"
        Me.PrimaryCPA.Zip = ""
        '
        'PrimaryAttorney
        '
        Me.PrimaryAttorney.Address1 = ""
        Me.PrimaryAttorney.Address2 = ""
        Me.PrimaryAttorney.AlreadyLoaded = False
        Me.PrimaryAttorney.Attorney = ""
        Me.PrimaryAttorney.AttorneyName = ""
        Me.PrimaryAttorney.City = ""
        Me.PrimaryAttorney.Company = ""
        Me.PrimaryAttorney.Contact = ""
        Me.PrimaryAttorney.Location = New System.Drawing.Point(8, 8)
        Me.PrimaryAttorney.Name = "PrimaryAttorney"
        Me.PrimaryAttorney.Phone = ""
        Me.PrimaryAttorney.Share = ""
        Me.PrimaryAttorney.Size = New System.Drawing.Size(600, 192)
        Me.PrimaryAttorney.State = ""
        Me.PrimaryAttorney.TabIndex = 0
        Me.PrimaryAttorney.Tag = "AttorneyInformation"
        Me.PrimaryAttorney.Zip = ""
        '
        'tbpHolder2Legal
        '
        Me.tbpHolder2Legal.Controls.Add(Me.Holder2CPA)
        Me.tbpHolder2Legal.Controls.Add(Me.Holder2Attorney)
        Me.tbpHolder2Legal.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2Legal.Name = "tbpHolder2Legal"
        Me.tbpHolder2Legal.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder2Legal.TabIndex = 2
        Me.tbpHolder2Legal.Text = "Holder #2"
        Me.tbpHolder2Legal.Visible = False
        '
        'Holder2CPA
        '
        Me.Holder2CPA.Address1 = ""
        Me.Holder2CPA.Address2 = ""
        Me.Holder2CPA.AlreadyLoaded = False
        Me.Holder2CPA.Attorney = ""
        Me.Holder2CPA.AttorneyName = ""
        Me.Holder2CPA.City = ""
        Me.Holder2CPA.Company = ""
        Me.Holder2CPA.Contact = ""
        Me.Holder2CPA.Location = New System.Drawing.Point(8, 208)
        Me.Holder2CPA.Name = "Holder2CPA"
        Me.Holder2CPA.Phone = ""
        Me.Holder2CPA.Share = ""
        Me.Holder2CPA.Size = New System.Drawing.Size(600, 192)
        Me.Holder2CPA.State = ""
        Me.Holder2CPA.TabIndex = 1
        Me.Holder2CPA.Tag = "CPAInformation"
        Me.Holder2CPA.Zip = ""
        '
        'Holder2Attorney
        '
        Me.Holder2Attorney.Address1 = ""
        Me.Holder2Attorney.Address2 = ""
        Me.Holder2Attorney.AlreadyLoaded = False
        Me.Holder2Attorney.Attorney = ""
        Me.Holder2Attorney.AttorneyName = ""
        Me.Holder2Attorney.City = ""
        Me.Holder2Attorney.Company = ""
        Me.Holder2Attorney.Contact = ""
        Me.Holder2Attorney.Location = New System.Drawing.Point(8, 8)
        Me.Holder2Attorney.Name = "Holder2Attorney"
        Me.Holder2Attorney.Phone = ""
        Me.Holder2Attorney.Share = ""
        Me.Holder2Attorney.Size = New System.Drawing.Size(600, 192)
        Me.Holder2Attorney.State = ""
        Me.Holder2Attorney.TabIndex = 0
        Me.Holder2Attorney.Tag = "AttorneyInformation"
        Me.Holder2Attorney.Zip = ""
        '
        'tbpHolder3Legal
        '
        Me.tbpHolder3Legal.Controls.Add(Me.Holder3CPA)
        Me.tbpHolder3Legal.Controls.Add(Me.Holder3Attorney)
        Me.tbpHolder3Legal.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3Legal.Name = "tbpHolder3Legal"
        Me.tbpHolder3Legal.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder3Legal.TabIndex = 3
        Me.tbpHolder3Legal.Text = "Holder #3"
        Me.tbpHolder3Legal.Visible = False
        '
        'Holder3CPA
        '
        Me.Holder3CPA.Address1 = ""
        Me.Holder3CPA.Address2 = ""
        Me.Holder3CPA.AlreadyLoaded = False
        Me.Holder3CPA.Attorney = ""
        Me.Holder3CPA.AttorneyName = ""
        Me.Holder3CPA.City = ""
        Me.Holder3CPA.Company = ""
        Me.Holder3CPA.Contact = ""
        Me.Holder3CPA.Location = New System.Drawing.Point(8, 208)
        Me.Holder3CPA.Name = "Holder3CPA"
        Me.Holder3CPA.Phone = ""
        Me.Holder3CPA.Share = ""
        Me.Holder3CPA.Size = New System.Drawing.Size(600, 192)
        Me.Holder3CPA.State = ""
        Me.Holder3CPA.TabIndex = 1
        Me.Holder3CPA.Tag = "CPAInformation"
        Me.Holder3CPA.Zip = ""
        '
        'Holder3Attorney
        '
        Me.Holder3Attorney.Address1 = ""
        Me.Holder3Attorney.Address2 = ""
        Me.Holder3Attorney.AlreadyLoaded = False
        Me.Holder3Attorney.Attorney = ""
        Me.Holder3Attorney.AttorneyName = ""
        Me.Holder3Attorney.City = ""
        Me.Holder3Attorney.Company = ""
        Me.Holder3Attorney.Contact = ""
        Me.Holder3Attorney.Location = New System.Drawing.Point(8, 8)
        Me.Holder3Attorney.Name = "Holder3Attorney"
        Me.Holder3Attorney.Phone = ""
        Me.Holder3Attorney.Share = ""
        Me.Holder3Attorney.Size = New System.Drawing.Size(600, 192)
        Me.Holder3Attorney.State = ""
        Me.Holder3Attorney.TabIndex = 0
        Me.Holder3Attorney.Tag = "AttorneyInformation"
        Me.Holder3Attorney.Zip = ""
        '
        'tbpHolder4Legal
        '
        Me.tbpHolder4Legal.Controls.Add(Me.Holder4CPA)
        Me.tbpHolder4Legal.Controls.Add(Me.Holder4Attorney)
        Me.tbpHolder4Legal.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4Legal.Name = "tbpHolder4Legal"
        Me.tbpHolder4Legal.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder4Legal.TabIndex = 4
        Me.tbpHolder4Legal.Text = "Holder #4"
        Me.tbpHolder4Legal.Visible = False
        '
        'Holder4CPA
        '
        Me.Holder4CPA.Address1 = ""
        Me.Holder4CPA.Address2 = ""
        Me.Holder4CPA.AlreadyLoaded = False
        Me.Holder4CPA.Attorney = ""
        Me.Holder4CPA.AttorneyName = ""
        Me.Holder4CPA.City = ""
        Me.Holder4CPA.Company = ""
        Me.Holder4CPA.Contact = ""
        Me.Holder4CPA.Location = New System.Drawing.Point(8, 208)
        Me.Holder4CPA.Name = "Holder4CPA"
        Me.Holder4CPA.Phone = ""
        Me.Holder4CPA.Share = ""
        Me.Holder4CPA.Size = New System.Drawing.Size(600, 192)
        Me.Holder4CPA.State = ""
        Me.Holder4CPA.TabIndex = 1
        Me.Holder4CPA.Tag = "CPAInformation"
        Me.Holder4CPA.Zip = ""
        '
        'Holder4Attorney
        '
        Me.Holder4Attorney.Address1 = ""
        Me.Holder4Attorney.Address2 = ""
        Me.Holder4Attorney.AlreadyLoaded = False
        Me.Holder4Attorney.Attorney = ""
        Me.Holder4Attorney.AttorneyName = ""
        Me.Holder4Attorney.City = ""
        Me.Holder4Attorney.Company = ""
        Me.Holder4Attorney.Contact = ""
        Me.Holder4Attorney.Location = New System.Drawing.Point(8, 8)
        Me.Holder4Attorney.Name = "Holder4Attorney"
        Me.Holder4Attorney.Phone = ""
        Me.Holder4Attorney.Share = ""
        Me.Holder4Attorney.Size = New System.Drawing.Size(600, 192)
        Me.Holder4Attorney.State = ""
        Me.Holder4Attorney.TabIndex = 0
        Me.Holder4Attorney.Tag = "AttorneyInformation"
        Me.Holder4Attorney.Zip = ""
        '
        'tbpEmployment
        '
        Me.tbpEmployment.Controls.Add(Me.tbcEmployment)
        Me.tbpEmployment.Location = New System.Drawing.Point(4, 22)
        Me.tbpEmployment.Name = "tbpEmployment"
        Me.tbpEmployment.Size = New System.Drawing.Size(768, 462)
        Me.tbpEmployment.TabIndex = 13
        Me.tbpEmployment.Text = "Employment"
        '
        'tbcEmployment
        '
        Me.tbcEmployment.Controls.Add(Me.tbpPrimaryEmployment)
        Me.tbcEmployment.Controls.Add(Me.tbpHolder2Employment)
        Me.tbcEmployment.Controls.Add(Me.tbpHolder3Employment)
        Me.tbcEmployment.Controls.Add(Me.tbpHolder4Employment)
    End Sub

#End Region

End Class
