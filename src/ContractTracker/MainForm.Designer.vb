Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'tbcEmployment
        '
        Me.tbcEmployment.Location = New System.Drawing.Point(8, 11)
        Me.tbcEmployment.Name = "tbcEmployment"
        Me.tbcEmployment.SelectedIndex = 0
        Me.tbcEmployment.Size = New System.Drawing.Size(752, 440)
        Me.tbcEmployment.TabIndex = 2
        '
        'tbpPrimaryEmployment
        '
        Me.tbpPrimaryEmployment.Controls.Add(Me.PrimaryBusiness)
        Me.tbpPrimaryEmployment.Controls.Add(Me.PrimaryEmployment)
        Me.tbpPrimaryEmployment.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimaryEmployment.Name = "tbpPrimaryEmployment"
        Me.tbpPrimaryEmployment.Size = New System.Drawing.Size(744, 414)
        Me.tbpPrimaryEmployment.TabIndex = 0
        Me.tbpPrimaryEmployment.Text = "Primary"
        '
        'PrimaryBusiness
        '
        Me.PrimaryBusiness.AlreadyLoaded = False
        Me.PrimaryBusiness.Benefit = ""
        Me.PrimaryBusiness.BusinessName = ""
        Me.PrimaryBusiness.BusinessType = ""
        Me.PrimaryBusiness.Employees = ""
        Me.PrimaryBusiness.KeyPerson = ""
        Me.PrimaryBusiness.Location = New System.Drawing.Point(8, 256)
        Me.PrimaryBusiness.Name = "PrimaryBusiness"
        Me.PrimaryBusiness.Owner = ""
        Me.PrimaryBusiness.PercentOwner = ""
        Me.PrimaryBusiness.Size = New System.Drawing.Size(728, 144)
        Me.PrimaryBusiness.Succession = ""
        Me.PrimaryBusiness.TabIndex = 1
        Me.PrimaryBusiness.Tag = "BusinessInformation"
        '
        'PrimaryEmployment
        '
        Me.PrimaryEmployment.Address1 = ""
        Me.PrimaryEmployment.Address2 = ""
        Me.PrimaryEmployment.AlreadyLoaded = False
        Me.PrimaryEmployment.City = ""
        Me.PrimaryEmployment.Describe = ""
        Me.PrimaryEmployment.Employer = ""
        Me.PrimaryEmployment.Employment = "Employed"
        Me.PrimaryEmployment.EmploymentStateCountry = ""
        Me.PrimaryEmployment.Location = New System.Drawing.Point(8, 8)
        Me.PrimaryEmployment.Name = "PrimaryEmployment"
        Me.PrimaryEmployment.Occupation = ""
        Me.PrimaryEmployment.Phone = ""
        Me.PrimaryEmployment.Previous = ""
        Me.PrimaryEmployment.Size = New System.Drawing.Size(616, 240)
        Me.PrimaryEmployment.TabIndex = 0
        Me.PrimaryEmployment.Tag = "Employment"
        Me.PrimaryEmployment.Zip = ""
        '
        'tbpHolder2Employment
        '
        Me.tbpHolder2Employment.Controls.Add(Me.Holder2Business)
        Me.tbpHolder2Employment.Controls.Add(Me.Holder2Employment)
        Me.tbpHolder2Employment.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2Employment.Name = "tbpHolder2Employment"
        Me.tbpHolder2Employment.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder2Employment.TabIndex = 2
        Me.tbpHolder2Employment.Text = "Holder #2"
        Me.tbpHolder2Employment.Visible = False
        '
        'Holder2Business
        '
        Me.Holder2Business.AlreadyLoaded = False
        Me.Holder2Business.Benefit = ""
        Me.Holder2Business.BusinessName = ""
        Me.Holder2Business.BusinessType = ""
        Me.Holder2Business.Employees = ""
        Me.Holder2Business.KeyPerson = ""
        Me.Holder2Business.Location = New System.Drawing.Point(8, 256)
        Me.Holder2Business.Name = "Holder2Business"
        Me.Holder2Business.Owner = ""
        Me.Holder2Business.PercentOwner = ""
        Me.Holder2Business.Size = New System.Drawing.Size(728, 144)
        Me.Holder2Business.Succession = ""
        Me.Holder2Business.TabIndex = 1
        Me.Holder2Business.Tag = "BusinessInformation"
        '
        'Holder2Employment
        '
        Me.Holder2Employment.Address1 = ""
        Me.Holder2Employment.Address2 = ""
        Me.Holder2Employment.AlreadyLoaded = False
        Me.Holder2Employment.City = ""
        Me.Holder2Employment.Describe = ""
        Me.Holder2Employment.Employer = ""
        Me.Holder2Employment.Employment = "Employed"
        Me.Holder2Employment.EmploymentStateCountry = ""
        Me.Holder2Employment.Location = New System.Drawing.Point(8, 8)
        Me.Holder2Employment.Name = "Holder2Employment"
        Me.Holder2Employment.Occupation = ""
        Me.Holder2Employment.Phone = ""
        Me.Holder2Employment.Previous = ""
        Me.Holder2Employment.Size = New System.Drawing.Size(616, 240)
        Me.Holder2Employment.TabIndex = 0
        Me.Holder2Employment.Tag = "Employment"
        Me.Holder2Employment.Zip = ""
        '
        'tbpHolder3Employment
        '
        Me.tbpHolder3Employment.Controls.Add(Me.Holder3Business)
        Me.tbpHolder3Employment.Controls.Add(Me.Holder3Employment)
        Me.tbpHolder3Employment.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3Employment.Name = "tbpHolder3Employment"
        Me.tbpHolder3Employment.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder3Employment.TabIndex = 3
        Me.tbpHolder3Employment.Text = "Holder #3"
        Me.tbpHolder3Employment.Visible = False
        '
        'Holder3Business
        '
        Me.Holder3Business.AlreadyLoaded = False
        Me.Holder3Business.Benefit = ""
        Me.Holder3Business.BusinessName = ""
        Me.Holder3Business.BusinessType = ""
        Me.Holder3Business.Employees = ""
        Me.Holder3Business.KeyPerson = ""
        Me.Holder3Business.Location = New System.Drawing.Point(8, 256)
        Me.Holder3Business.Name = "Holder3Business"
        Me.Holder3Business.Owner = ""
        Me.Holder3Business.PercentOwner = ""
        Me.Holder3Business.Size = New System.Drawing.Size(728, 144)
        Me.Holder3Business.Succession = ""
        Me.Holder3Business.TabIndex = 1
        Me.Holder3Business.Tag = "BusinessInformation"
        '
        'Holder3Employment
        '
        Me.Holder3Employment.Address1 = ""
        Me.Holder3Employment.Address2 = ""
        Me.Holder3Employment.AlreadyLoaded = False
        Me.Holder3Employment.City = ""
        Me.Holder3Employment.Describe = ""
        Me.Holder3Employment.Employer = ""
        Me.Holder3Employment.Employment = "Employed"
        Me.Holder3Employment.EmploymentStateCountry = ""
        Me.Holder3Employment.Location = New System.Drawing.Point(8, 8)
        Me.Holder3Employment.Name = "Holder3Employment"
        Me.Holder3Employment.Occupation = ""
        Me.Holder3Employment.Phone = ""
        Me.Holder3Employment.Previous = ""
        Me.Holder3Employment.Size = New System.Drawing.Size(616, 240)
        Me.Holder3Employment.TabIndex = 0
        Me.Holder3Employment.Tag = "Employment"
        Me.Holder3Employment.Zip = ""
        '
        'tbpHolder4Employment
        '
        Me.tbpHolder4Employment.Controls.Add(Me.Holder4Business)
        Me.tbpHolder4Employment.Controls.Add(Me.Holder4Employment)
        Me.tbpHolder4Employment.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4Employment.Name = "tbpHolder4Employment"
        Me.tbpHolder4Employment.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder4Employment.TabIndex = 4
        Me.tbpHolder4Employment.Text = "Holder #4"
        Me.tbpHolder4Employment.Visible = False
        '
        'Holder4Business
        '
        Me.Holder4Business.AlreadyLoaded = False
        Me.Holder4Business.Benefit = ""
        Me.Holder4Business.BusinessName = ""
        Me.Holder4Business.BusinessType = ""
        Me.Holder4Business.Employees = ""
        Me.Holder4Business.KeyPerson = ""
        Me.Holder4Business.Location = New System.Drawing.Point(8, 256)
        Me.Holder4Business.Name = "Holder4Business"
        Me.Holder4Business.Owner = ""
        Me.Holder4Business.PercentOwner = ""
        Me.Holder4Business.Size = New System.Drawing.Size(728, 144)
        Me.Holder4Business.Succession = ""
        Me.Holder4Business.TabIndex = 1
        Me.Holder4Business.Tag = "BusinessInformation"
        '
        'Holder4Employment
        '
        Me.Holder4Employment.Address1 = ""
        Me.Holder4Employment.Address2 = ""
        Me.Holder4Employment.AlreadyLoaded = False
        Me.Holder4Employment.City = ""
        Me.Holder4Employment.Describe = ""
        Me.Holder4Employment.Employer = ""
        Me.Holder4Employment.Employment = "Employed"
        Me.Holder4Employment.EmploymentStateCountry = ""
        Me.Holder4Employment.Location = New System.Drawing.Point(8, 8)
        Me.Holder4Employment.Name = "Holder4Employment"
        Me.Holder4Employment.Occupation = ""
        Me.Holder4Employment.Phone = ""
        Me.Holder4Employment.Previous = ""
        Me.Holder4Employment.Size = New System.Drawing.Size(616, 240)
        Me.Holder4Employment.TabIndex = 0
        Me.Holder4Employment.Tag = "Employment"
        Me.Holder4Employment.Zip = ""
        '
        'tbpFamily
        '
        Me.tbpFamily.Controls.Add(Me.tbcFamily)
        Me.tbpFamily.Location = New System.Drawing.Point(4, 22)
        Me.tbpFamily.Name = "tbpFamily"
        Me.tbpFamily.Size = New System.Drawing.Size(768, 462)
        Me.tbpFamily.TabIndex = 14
        Me.tbpFamily.Text = "Family"
        '
        'tbcFamily
        '
        Me.tbcFamily.Controls.Add(Me.tbpPrimaryFamily)
        Me.tbcFamily.Controls.Add(Me.tbpHolder2Family)
        Me.tbcFamily.Controls.Add(Me.tbpHolder3Family)
        Me.tbcFamily.Controls.Add(Me.tbpHolder4Family)
        Me.tbcFamily.Location = New System.Drawing.Point(8, 11)
        Me.tbcFamily.Name = "tbcFamily"
        Me.tbcFamily.SelectedIndex = 0
        Me.tbcFamily.Size = New System.Drawing.Size(752, 440)
        Me.tbcFamily.TabIndex = 3
        '
        'tbpPrimaryFamily
        '
        Me.tbpPrimaryFamily.Controls.Add(Me.PrimaryMarital)
        Me.tbpPrimaryFamily.Controls.Add(Me.PrimaryDependents)
        Me.tbpPrimaryFamily.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimaryFamily.Name = "tbpPrimaryFamily"
        Me.tbpPrimaryFamily.Size = New System.Drawing.Size(744, 414)
        Me.tbpPrimaryFamily.TabIndex = 0
        Me.tbpPrimaryFamily.Text = "Primary"
        '
        'PrimaryMarital
        '
        Me.PrimaryMarital.Address1 = ""
        Me.PrimaryMarital.Address2 = ""
        Me.PrimaryMarital.AlreadyLoaded = False
        Me.PrimaryMarital.City = ""
        Me.PrimaryMarital.DOB = ""
        Me.PrimaryMarital.Employer = ""
        Me.PrimaryMarital.Four01K = ""
        Me.PrimaryMarital.Location = New System.Drawing.Point(8, 8)
        Me.PrimaryMarital.Name = "PrimaryMarital"
        Me.PrimaryMarital.Size = New System.Drawing.Size(632, 192)
        Me.PrimaryMarital.SpouseName = ""
        Me.PrimaryMarital.SSNTaxIDType = Nothing
        Me.PrimaryMarital.SSNType = ""
        Me.PrimaryMarital.State = ""
        Me.PrimaryMarital.Status = ""
        Me.PrimaryMarital.TabIndex = 0
        Me.PrimaryMarital.Tag = "MaritalInformation"
        Me.PrimaryMarital.Value = ""
        Me.PrimaryMarital.Zip = ""
        '
        'PrimaryDependents
        '
        Me.PrimaryDependents.AlreadyLoaded = False
        Me.PrimaryDependents.Location = New System.Drawing.Point(8, 208)
        Me.PrimaryDependents.Name = "PrimaryDependents"
        Me.PrimaryDependents.Size = New System.Drawing.Size(600, 192)
        Me.PrimaryDependents.TabIndex = 1
        Me.PrimaryDependents.Tag = "DependentInformation"
        '
        'tbpHolder2Family
        '
        Me.tbpHolder2Family.Controls.Add(Me.Holder2Marital)
        Me.tbpHolder2Family.Controls.Add(Me.Holder2Dependents)
        Me.tbpHolder2Family.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2Family.Name = "tbpHolder2Family"
        Me.tbpHolder2Family.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder2Family.TabIndex = 2
        Me.tbpHolder2Family.Text = "Holder #2"
        Me.tbpHolder2Family.Visible = False
        '
        'Holder2Marital
        '
        Me.Holder2Marital.Address1 = ""
        Me.Holder2Marital.Address2 = ""
        Me.Holder2Marital.AlreadyLoaded = False
        Me.Holder2Marital.City = ""
        Me.Holder2Marital.DOB = ""
        Me.Holder2Marital.Employer = ""
        Me.Holder2Marital.Four01K = ""
        Me.Holder2Marital.Location = New System.Drawing.Point(8, 8)
        Me.Holder2Marital.Name = "Holder2Marital"
        Me.Holder2Marital.Size = New System.Drawing.Size(632, 192)
        Me.Holder2Marital.SpouseName = ""
        Me.Holder2Marital.SSNTaxIDType = Nothing
        Me.Holder2Marital.SSNType = ""
        Me.Holder2Marital.State = ""
        Me.Holder2Marital.Status = ""
        Me.Holder2Marital.TabIndex = 0
        Me.Holder2Marital.Tag = "MaritalInformation"
        Me.Holder2Marital.Value = ""
        Me.Holder2Marital.Zip = ""
        '
        'Holder2Dependents
        '
        Me.Holder2Dependents.AlreadyLoaded = False
        Me.Holder2Dependents.Location = New System.Drawing.Point(8, 208)
        Me.Holder2Dependents.Name = "Holder2Dependents"
        Me.Holder2Dependents.Size = New System.Drawing.Size(600, 192)
        Me.Holder2Dependents.TabIndex = 1
        Me.Holder2Dependents.Tag = "DependentInformation"
        '
        'tbpHolder3Family
        '
        Me.tbpHolder3Family.Controls.Add(Me.Holder3Marital)
        Me.tbpHolder3Family.Controls.Add(Me.Holder3Dependents)
        Me.tbpHolder3Family.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3Family.Name = "tbpHolder3Family"
        Me.tbpHolder3Family.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder3Family.TabIndex = 3
        Me.tbpHolder3Family.Text = "Holder #3"
        Me.tbpHolder3Family.Visible = False
        '
        'Holder3Marital
        '
        Me.Holder3Marital.Address1 = ""
        Me.Holder3Marital.Address2 = ""
        Me.Holder3Marital.AlreadyLoaded = False
        Me.Holder3Marital.City = ""
        Me.Holder3Marital.DOB = ""
        Me.Holder3Marital.Employer = ""
        Me.Holder3Marital.Four01K = ""
        Me.Holder3Marital.Location = New System.Drawing.Point(8, 8)
        Me.Holder3Marital.Name = "Holder3Marital"
        Me.Holder3Marital.Size = New System.Drawing.Size(632, 192)
        Me.Holder3Marital.SpouseName = ""
        Me.Holder3Marital.SSNTaxIDType = Nothing
        Me.Holder3Marital.SSNType = ""
        Me.Holder3Marital.State = ""
        Me.Holder3Marital.Status = ""
        Me.Holder3Marital.TabIndex = 0
        Me.Holder3Marital.Tag = "MaritalInformation"
        Me.Holder3Marital.Value = ""
        Me.Holder3Marital.Zip = ""
        '
        'Holder3Dependents
        '
        Me.Holder3Dependents.AlreadyLoaded = False
        Me.Holder3Dependents.Location = New System.Drawing.Point(8, 208)
        Me.Holder3Dependents.Name = "Holder3Dependents"
        Me.Holder3Dependents.Size = New System.Drawing.Size(600, 192)
        Me.Holder3Dependents.TabIndex = 1
        Me.Holder3Dependents.Tag = "DependentInformation"
        '
        'tbpHolder4Family
        '
        Me.tbpHolder4Family.Controls.Add(Me.Holder4Marital)
        Me.tbpHolder4Family.Controls.Add(Me.Holder4Dependents)
        Me.tbpHolder4Family.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4Family.Name = "tbpHolder4Family"
        Me.tbpHolder4Family.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder4Family.TabIndex = 4
        Me.tbpHolder4Family.Text = "Holder #4"
        Me.tbpHolder4Family.Visible = False
        '
        'Holder4Marital
        '
        Me.Holder4Marital.Address1 = ""
        Me.Holder4Marital.Address2 = ""
        Me.Holder4Marital.AlreadyLoaded = False
        Me.Holder4Marital.City = ""
        Me.Holder4Marital.DOB = ""
        Me.Holder4Marital.Employer = ""
        Me.Holder4Marital.Four01K = ""
        Me.Holder4Marital.Location = New System.Drawing.Point(8, 8)
        Me.Holder4Marital.Name = "Holder4Marital"
        Me.Holder4Marital.Size = New System.Drawing.Size(632, 192)
        Me.Holder4Marital.SpouseName = ""
        Me.Holder4Marital.SSNTaxIDType = Nothing
        Me.Holder4Marital.SSNType = ""
        Me.Holder4Marital.State = ""
        Me.Holder4Marital.Status = ""
        Me.Holder4Marital.TabIndex = 0
        Me.Holder4Marital.Tag = "MaritalInformation"
        Me.Holder4Marital.Value = ""
        Me.Holder4Marital.Zip = ""
        '
        'Holder4Dependents
        '
        Me.Holder4Dependents.AlreadyLoaded = False
        Me.Holder4Dependents.Location = New System.Drawing.Point(8, 208)
        Me.Holder4Dependents.Name = "Holder4Dependents"
        Me.Holder4Dependents.Size = New System.Drawing.Size(600, 192)
        Me.Holder4Dependents.TabIndex = 1
        Me.Holder4Dependents.Tag = "DependentInformation"
        '
        'tbpMail
        '
        Me.tbpMail.Controls.Add(Me.tbcMail)
        Me.tbpMail.Location = New System.Drawing.Point(4, 22)
        Me.tbpMail.Name = "tbpMail"
        Me.tbpMail.Size = New System.Drawing.Size(768, 462)
        Me.tbpMail.TabIndex = 20
        Me.tbpMail.Text = "Mail"
        '
        'tbcMail
        '
        Me.tbcMail.Controls.Add(Me.tbpPrimaryMail)
        Me.tbcMail.Controls.Add(Me.tbpHolder2Mail)
        Me.tbcMail.Controls.Add(Me.tbpHolder3Mail)
        Me.tbcMail.Controls.Add(Me.tbpHolder4Mail)
        Me.tbcMail.Location = New System.Drawing.Point(8, 11)
        Me.tbcMail.Name = "tbcMail"
        Me.tbcMail.SelectedIndex = 0
        Me.tbcMail.Size = New System.Drawing.Size(752, 440)
        Me.tbcMail.TabIndex = 4
        '
        'tbpPrimaryMail
        '
        Me.tbpPrimaryMail.Controls.Add(Me.tbcPrimaryMail)
        Me.tbpPrimaryMail.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimaryMail.Name = "tbpPrimaryMail"
        Me.tbpPrimaryMail.Size = New System.Drawing.Size(744, 414)
        Me.tbpPrimaryMail.TabIndex = 0
        Me.tbpPrimaryMail.Text = "Primary"
        '
        'tbcPrimaryMail
        '
        Me.tbcPrimaryMail.Controls.Add(Me.tbpPrimaryDuplicate)
        Me.tbcPrimaryMail.Controls.Add(Me.tbpPrimaryTemporary)
        Me.tbcPrimaryMail.Location = New System.Drawing.Point(8, 7)
        Me.tbcPrimaryMail.Name = "tbcPrimaryMail"
        Me.tbcPrimaryMail.SelectedIndex = 0
        Me.tbcPrimaryMail.Size = New System.Drawing.Size(728, 400)
        Me.tbcPrimaryMail.TabIndex = 1
        '
        'tbpPrimaryTemporary
        '
        Me.tbpPrimaryTemporary.Controls.Add(Me.PrimaryTemporaryAddress)
        Me.tbpPrimaryTemporary.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimaryTemporary.Name = "tbpPrimaryTemporary"
        Me.tbpPrimaryTemporary.Size = New System.Drawing.Size(720, 374)
        Me.tbpPrimaryTemporary.TabIndex = 0
        Me.tbpPrimaryTemporary.Text = "Temporary Address"
        '
        'PrimaryTemporaryAddress
        '
        Me.PrimaryTemporaryAddress.Address1 = ""
        Me.PrimaryTemporaryAddress.Address2 = ""
        Me.PrimaryTemporaryAddress.AlreadyLoaded = False
        Me.PrimaryTemporaryAddress.BeginDate = ""
        Me.PrimaryTemporaryAddress.City = ""
        Me.PrimaryTemporaryAddress.EndDate = ""
        Me.PrimaryTemporaryAddress.Frequency = ""
        Me.PrimaryTemporaryAddress.Location = New System.Drawing.Point(8, 8)
        Me.PrimaryTemporaryAddress.Name = "PrimaryTemporaryAddress"
        Me.PrimaryTemporaryAddress.Size = New System.Drawing.Size(288, 264)
        Me.PrimaryTemporaryAddress.State = ""
        Me.PrimaryTemporaryAddress.TabIndex = 0
        Me.PrimaryTemporaryAddress.Tag = "TemporaryAddress"
        Me.PrimaryTemporaryAddress.Ten99 = ""
        Me.PrimaryTemporaryAddress.Zip = ""
        '
        'tbpPrimaryDuplicate
        '
        Me.tbpPrimaryDuplicate.Controls.Add(Me.DuplicateCopy)
        Me.tbpPrimaryDuplicate.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimaryDuplicate.Name = "tbpPrimaryDuplicate"
        Me.tbpPrimaryDuplicate.Size = New System.Drawing.Size(720, 374)
        Me.tbpPrimaryDuplicate.TabIndex = 1
        Me.tbpPrimaryDuplicate.Text = "Duplicate Copies"
        Me.tbpPrimaryDuplicate.Visible = False
        '
        'DuplicateCopy
        '
        Me.DuplicateCopy.AlreadyLoaded = False
        Me.DuplicateCopy.Location = New System.Drawing.Point(8, 8)
        Me.DuplicateCopy.Name = "DuplicateCopy"
        Me.DuplicateCopy.Size = New System.Drawing.Size(696, 344)
        Me.DuplicateCopy.TabIndex = 0
        Me.DuplicateCopy.Tag = "DuplicateCopies"
        '
        'tbpHolder2Mail
        '
        Me.tbpHolder2Mail.Controls.Add(Me.tbcHolder2Mail)
        Me.tbpHolder2Mail.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2Mail.Name = "tbpHolder2Mail"
        Me.tbpHolder2Mail.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder2Mail.TabIndex = 2
        Me.tbpHolder2Mail.Text = "Holder #2"
        Me.tbpHolder2Mail.Visible = False
        '
        'tbcHolder2Mail
        '
        Me.tbcHolder2Mail.Controls.Add(Me.tbpHolder2Duplicate)
        Me.tbcHolder2Mail.Controls.Add(Me.tbpHolder2Temporary)
        Me.tbcHolder2Mail.Location = New System.Drawing.Point(8, 7)
        Me.tbcHolder2Mail.Name = "tbcHolder2Mail"
        Me.tbcHolder2Mail.SelectedIndex = 0
        Me.tbcHolder2Mail.Size = New System.Drawing.Size(728, 400)
        Me.tbcHolder2Mail.TabIndex = 1
        Me.tbcHolder2Mail.Tag = ""
        '
        'tbpHolder2Temporary
        '
        Me.tbpHolder2Temporary.Controls.Add(Me.Holder2TemporaryAddress)
        Me.tbpHolder2Temporary.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2Temporary.Name = "tbpHolder2Temporary"
        Me.tbpHolder2Temporary.Size = New System.Drawing.Size(720, 374)
        Me.tbpHolder2Temporary.TabIndex = 0
        Me.tbpHolder2Temporary.Text = "Temporary Address"
        '
        'Holder2TemporaryAddress
        '
        Me.Holder2TemporaryAddress.Address1 = ""
        Me.Holder2TemporaryAddress.Address2 = ""
        Me.Holder2TemporaryAddress.AlreadyLoaded = False
        Me.Holder2TemporaryAddress.BeginDate = ""
        Me.Holder2TemporaryAddress.City = ""
        Me.Holder2TemporaryAddress.EndDate = ""
        Me.Holder2TemporaryAddress.Frequency = ""
        Me.Holder2TemporaryAddress.Location = New System.Drawing.Point(8, 8)
        Me.Holder2TemporaryAddress.Name = "Holder2TemporaryAddress"
        Me.Holder2TemporaryAddress.Size = New System.Drawing.Size(288, 264)
        Me.Holder2TemporaryAddress.State = ""
        Me.Holder2TemporaryAddress.TabIndex = 0
        Me.Holder2TemporaryAddress.Tag = "TemporaryAddress"
        Me.Holder2TemporaryAddress.Ten99 = ""
        Me.Holder2TemporaryAddress.Zip = ""
        '
        'tbpHolder2Duplicate
        '
        Me.tbpHolder2Duplicate.Controls.Add(Me.Holder2DuplicateCopy)
        Me.tbpHolder2Duplicate.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2Duplicate.Name = "tbpHolder2Duplicate"
        Me.tbpHolder2Duplicate.Size = New System.Drawing.Size(720, 374)
        Me.tbpHolder2Duplicate.TabIndex = 1
        Me.tbpHolder2Duplicate.Text = "Duplicate Copies"
        Me.tbpHolder2Duplicate.Visible = False
        '
        'Holder2DuplicateCopy
        '
        Me.Holder2DuplicateCopy.AlreadyLoaded = False
        Me.Holder2DuplicateCopy.Location = New System.Drawing.Point(8, 8)
        Me.Holder2DuplicateCopy.Name = "Holder2DuplicateCopy"
        Me.Holder2DuplicateCopy.Size = New System.Drawing.Size(696, 344)
        Me.Holder2DuplicateCopy.TabIndex = 0
        Me.Holder2DuplicateCopy.Tag = "DuplicateCopies"
        '
        'tbpHolder3Mail
        '
        Me.tbpHolder3Mail.Controls.Add(Me.tbcHolder3Mail)
        Me.tbpHolder3Mail.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3Mail.Name = "tbpHolder3Mail"
        Me.tbpHolder3Mail.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder3Mail.TabIndex = 3
        Me.tbpHolder3Mail.Text = "Holder #3"
        Me.tbpHolder3Mail.Visible = False
        '
        'tbcHolder3Mail
        '
        Me.tbcHolder3Mail.Controls.Add(Me.tbpHolder3Duplicate)
        Me.tbcHolder3Mail.Controls.Add(Me.tbpHolder3Temporary)
        Me.tbcHolder3Mail.Location = New System.Drawing.Point(8, 7)
        Me.tbcHolder3Mail.Name = "tbcHolder3Mail"
        Me.tbcHolder3Mail.SelectedIndex = 0
        Me.tbcHolder3Mail.Size = New System.Drawing.Size(728, 400)
        Me.tbcHolder3Mail.TabIndex = 1
        '
        'tbpHolder3Temporary
        '
        Me.tbpHolder3Temporary.Controls.Add(Me.Holder3TemporaryAddress)
        Me.tbpHolder3Temporary.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3Temporary.Name = "tbpHolder3Temporary"
        Me.tbpHolder3Temporary.Size = New System.Drawing.Size(720, 374)
        Me.tbpHolder3Temporary.TabIndex = 0
        Me.tbpHolder3Temporary.Text = "Temporary Address"
        '
        'Holder3TemporaryAddress
        '
        Me.Holder3TemporaryAddress.Address1 = ""
        Me.Holder3TemporaryAddress.Address2 = ""
        Me.Holder3TemporaryAddress.AlreadyLoaded = False
        Me.Holder3TemporaryAddress.BeginDate = ""
        Me.Holder3TemporaryAddress.City = ""
        Me.Holder3TemporaryAddress.EndDate = ""
        Me.Holder3TemporaryAddress.Frequency = ""
        Me.Holder3TemporaryAddress.Location = New System.Drawing.Point(8, 8)
        Me.Holder3TemporaryAddress.Name = "Holder3TemporaryAddress"
        Me.Holder3TemporaryAddress.Size = New System.Drawing.Size(288, 264)
        Me.Holder3TemporaryAddress.State = ""
        Me.Holder3TemporaryAddress.TabIndex = 0
        Me.Holder3TemporaryAddress.Tag = "TemporaryAddress"
        Me.Holder3TemporaryAddress.Ten99 = ""
        Me.Holder3TemporaryAddress.Zip = ""
        '
        'tbpHolder3Duplicate
        '
        Me.tbpHolder3Duplicate.Controls.Add(Me.Holder3DuplicateCopy)
        Me.tbpHolder3Duplicate.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3Duplicate.Name = "tbpHolder3Duplicate"
        Me.tbpHolder3Duplicate.Size = New System.Drawing.Size(720, 374)
        Me.tbpHolder3Duplicate.TabIndex = 1
        Me.tbpHolder3Duplicate.Text = "Duplicate Copies"
        Me.tbpHolder3Duplicate.Visible = False
        '
        'Holder3DuplicateCopy
        '
        Me.Holder3DuplicateCopy.AlreadyLoaded = False
        Me.Holder3DuplicateCopy.Location = New System.Drawing.Point(8, 8)
        Me.Holder3DuplicateCopy.Name = "Holder3DuplicateCopy"
        Me.Holder3DuplicateCopy.Size = New System.Drawing.Size(696, 344)
        Me.Holder3DuplicateCopy.TabIndex = 0
        Me.Holder3DuplicateCopy.Tag = "DuplicateCopies"
        '
        'tbpHolder4Mail
        '
        Me.tbpHolder4Mail.Controls.Add(Me.tbcHolder4Mail)
        Me.tbpHolder4Mail.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4Mail.Name = "tbpHolder4Mail"
        Me.tbpHolder4Mail.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder4Mail.TabIndex = 4
        Me.tbpHolder4Mail.Text = "Holder #4"
        Me.tbpHolder4Mail.Visible = False
        '
        'tbcHolder4Mail
        '
        Me.tbcHolder4Mail.Controls.Add(Me.tbpHolder4Duplicate)
        Me.tbcHolder4Mail.Controls.Add(Me.tbpHolder4Temporary)
        Me.tbcHolder4Mail.Location = New System.Drawing.Point(8, 8)
        Me.tbcHolder4Mail.Name = "tbcHolder4Mail"
        Me.tbcHolder4Mail.SelectedIndex = 0
        Me.tbcHolder4Mail.Size = New System.Drawing.Size(728, 400)
        Me.tbcHolder4Mail.TabIndex = 0
        '
        'tbpHolder4Temporary
        '
        Me.tbpHolder4Temporary.Controls.Add(Me.Holder4TemporaryAddress)
        Me.tbpHolder4Temporary.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4Temporary.Name = "tbpHolder4Temporary"
        Me.tbpHolder4Temporary.Size = New System.Drawing.Size(720, 374)
        Me.tbpHolder4Temporary.TabIndex = 0
        Me.tbpHolder4Temporary.Text = "Temporary Address"
        '
        'Holder4TemporaryAddress
        '
        Me.Holder4TemporaryAddress.Address1 = ""
        Me.Holder4TemporaryAddress.Address2 = ""
        Me.Holder4TemporaryAddress.AlreadyLoaded = False
        Me.Holder4TemporaryAddress.BeginDate = ""
        Me.Holder4TemporaryAddress.City = ""
        Me.Holder4TemporaryAddress.EndDate = ""
        Me.Holder4TemporaryAddress.Frequency = ""
        Me.Holder4TemporaryAddress.Location = New System.Drawing.Point(8, 8)
        Me.Holder4TemporaryAddress.Name = "Holder4TemporaryAddress"
        Me.Holder4TemporaryAddress.Size = New System.Drawing.Size(288, 264)
        Me.Holder4TemporaryAddress.State = ""
        Me.Holder4TemporaryAddress.TabIndex = 0
        Me.Holder4TemporaryAddress.Tag = "TemporaryAddress"
        Me.Holder4TemporaryAddress.Ten99 = ""
        Me.Holder4TemporaryAddress.Zip = ""
        '
        'tbpHolder4Duplicate
        '
        Me.tbpHolder4Duplicate.Controls.Add(Me.Holder4DuplicateCopy)
        Me.tbpHolder4Duplicate.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4Duplicate.Name = "tbpHolder4Duplicate"
        Me.tbpHolder4Duplicate.Size = New System.Drawing.Size(720, 374)
        Me.tbpHolder4Duplicate.TabIndex = 1
        Me.tbpHolder4Duplicate.Text = "Duplicate Copies"
        '
        'Holder4DuplicateCopy
        '
        Me.Holder4DuplicateCopy.AlreadyLoaded = False
        Me.Holder4DuplicateCopy.Location = New System.Drawing.Point(8, 8)
        Me.Holder4DuplicateCopy.Name = "Holder4DuplicateCopy"
        Me.Holder4DuplicateCopy.Size = New System.Drawing.Size(696, 344)
        Me.Holder4DuplicateCopy.TabIndex = 0
        Me.Holder4DuplicateCopy.Tag = "DuplicateCopies"
        '
        'tbpExperience
        '
        Me.tbpExperience.Controls.Add(Me.BrokerDiscretion)
        Me.tbpExperience.Controls.Add(Me.ThirdParty)
        Me.tbpExperience.Controls.Add(Me.grbExperience)
        Me.tbpExperience.Controls.Add(Me.grbGoals)
        Me.tbpExperience.Location = New System.Drawing.Point(4, 22)
        Me.tbpExperience.Name = "tbpExperience"
        Me.tbpExperience.Size = New System.Drawing.Size(768, 462)
        Me.tbpExperience.TabIndex = 18
        Me.tbpExperience.Text = "Experience"
        '
        'BrokerDiscretion
        '
        Me.BrokerDiscretion.AlreadyLoaded = False
        Me.BrokerDiscretion.Broker = ""
        Me.BrokerDiscretion.Location = New System.Drawing.Point(472, 184)
        Me.BrokerDiscretion.Name = "BrokerDiscretion"
        Me.BrokerDiscretion.Other = ""
        Me.BrokerDiscretion.OtherName = ""
        Me.BrokerDiscretion.Preference = ""
        Me.BrokerDiscretion.Size = New System.Drawing.Size(248, 152)
        Me.BrokerDiscretion.TabIndex = 3
        Me.BrokerDiscretion.Tag = "BrokerTradeDiscretion"
        Me.BrokerDiscretion.Travels = ""
        '
        'ThirdParty
        '
        Me.ThirdParty.AlreadyLoaded = False
        Me.ThirdParty.Location = New System.Drawing.Point(8, 360)
        Me.ThirdParty.Name = "ThirdParty"
        Me.ThirdParty.PartyName = ""
        Me.ThirdParty.Size = New System.Drawing.Size(224, 72)
        Me.ThirdParty.TabIndex = 2
        Me.ThirdParty.Tag = "ThirdPartyTradeAuth"
        Me.ThirdParty.Checked = ""
        '
        'grbExperience
        '
        Me.grbExperience.Controls.Add(Me.CDsInvestment)
        Me.grbExperience.Controls.Add(Me.OptionsInvestment)
        Me.grbExperience.Controls.Add(Me.BondsInvestment)
        Me.grbExperience.Controls.Add(Me.MarginInvestment)
        Me.grbExperience.Controls.Add(Me.MutualFundsInvestment)
        Me.grbExperience.Controls.Add(Me.StocksInvestment)
        Me.grbExperience.Location = New System.Drawing.Point(8, 184)
        Me.grbExperience.Name = "grbExperience"
        Me.grbExperience.Size = New System.Drawing.Size(448, 168)
        Me.grbExperience.TabIndex = 1
        Me.grbExperience.TabStop = False
        Me.grbExperience.Tag = "InvestmentExperience"
        Me.grbExperience.Text = "Investment Experience"
        '
        'CDsInvestment
        '
        Me.CDsInvestment.AlreadyLoaded = False
        Me.CDsInvestment.Investment = Nothing
        Me.CDsInvestment.Location = New System.Drawing.Point(224, 112)
        Me.CDsInvestment.Name = "CDsInvestment"
        Me.CDsInvestment.Other = ""
        Me.CDsInvestment.Size = New System.Drawing.Size(216, 48)
        Me.CDsInvestment.TabIndex = 5
        Me.CDsInvestment.Tag = "CDs"
        Me.CDsInvestment.TimeFrame = Nothing
        '
        'OptionsInvestment
        '
        Me.OptionsInvestment.AlreadyLoaded = False
        Me.OptionsInvestment.Investment = Nothing
        Me.OptionsInvestment.Location = New System.Drawing.Point(224, 64)
        Me.OptionsInvestment.Name = "OptionsInvestment"
        Me.OptionsInvestment.Other = ""
        Me.OptionsInvestment.Size = New System.Drawing.Size(216, 48)
        Me.OptionsInvestment.TabIndex = 4
        Me.OptionsInvestment.Tag = "Options"
        Me.OptionsInvestment.TimeFrame = Nothing
        '
        'BondsInvestment
        '
        Me.BondsInvestment.AlreadyLoaded = False
        Me.BondsInvestment.Investment = Nothing
        Me.BondsInvestment.Location = New System.Drawing.Point(224, 16)
        Me.BondsInvestment.Name = "BondsInvestment"
        Me.BondsInvestment.Other = ""
        Me.BondsInvestment.Size = New System.Drawing.Size(216, 48)
        Me.BondsInvestment.TabIndex = 3
        Me.BondsInvestment.Tag = "Bonds"
        Me.BondsInvestment.TimeFrame = Nothing
        '
        'MarginInvestment
        '
        Me.MarginInvestment.AlreadyLoaded = False
        Me.MarginInvestment.Investment = Nothing
        Me.MarginInvestment.Location = New System.Drawing.Point(8, 112)
        Me.MarginInvestment.Name = "MarginInvestment"
        Me.MarginInvestment.Other = ""
        Me.MarginInvestment.Size = New System.Drawing.Size(216, 48)
        Me.MarginInvestment.TabIndex = 2
        Me.MarginInvestment.Tag = "Margin"
        Me.MarginInvestment.TimeFrame = Nothing
        '
        'MutualFundsInvestment
        '
        Me.MutualFundsInvestment.AlreadyLoaded = False
        Me.MutualFundsInvestment.Investment = Nothing
        Me.MutualFundsInvestment.Location = New System.Drawing.Point(8, 64)
        Me.MutualFundsInvestment.Name = "MutualFundsInvestment"
        Me.MutualFundsInvestment.Other = ""
        Me.MutualFundsInvestment.Size = New System.Drawing.Size(216, 48)
        Me.MutualFundsInvestment.TabIndex = 1
        Me.MutualFundsInvestment.Tag = "MutualFunds"
        Me.MutualFundsInvestment.TimeFrame = Nothing
        '
        'StocksInvestment
        '
        Me.StocksInvestment.AlreadyLoaded = False
        Me.StocksInvestment.Investment = Nothing
        Me.StocksInvestment.Location = New System.Drawing.Point(8, 16)
        Me.StocksInvestment.Name = "StocksInvestment"
        Me.StocksInvestment.Other = ""
        Me.StocksInvestment.Size = New System.Drawing.Size(216, 48)
        Me.StocksInvestment.TabIndex = 0
        Me.StocksInvestment.Tag = "Stocks"
        Me.StocksInvestment.TimeFrame = Nothing
        '
        'grbGoals
        '
        Me.grbGoals.Controls.Add(Me.OtherInvestment)
        Me.grbGoals.Controls.Add(Me.ProvideInvestment)
        Me.grbGoals.Controls.Add(Me.LongTermInvestment)
        Me.grbGoals.Controls.Add(Me.VacationInvestment)
        Me.grbGoals.Controls.Add(Me.WealthInvestment)
        Me.grbGoals.Controls.Add(Me.EducationInvestment)
        Me.grbGoals.Controls.Add(Me.RetirementInvestment)
        Me.grbGoals.Location = New System.Drawing.Point(8, 8)
        Me.grbGoals.Name = "grbGoals"
        Me.grbGoals.Size = New System.Drawing.Size(664, 168)
        Me.grbGoals.TabIndex = 0
        Me.grbGoals.TabStop = False
        Me.grbGoals.Tag = "InvestmentGoals"
        Me.grbGoals.Text = "Investment Goals"
        '
        'OtherInvestment
        '
        Me.OtherInvestment.AlreadyLoaded = False
        Me.OtherInvestment.Investment = Nothing
        Me.OtherInvestment.Location = New System.Drawing.Point(440, 16)
        Me.OtherInvestment.Name = "OtherInvestment"
        Me.OtherInvestment.Other = ""
        Me.OtherInvestment.Size = New System.Drawing.Size(216, 48)
        Me.OtherInvestment.TabIndex = 6
        Me.OtherInvestment.Tag = "ExperienceOther"
        Me.OtherInvestment.TimeFrame = Nothing
        '
        'ProvideInvestment
        '
        Me.ProvideInvestment.AlreadyLoaded = False
        Me.ProvideInvestment.Investment = Nothing
        Me.ProvideInvestment.Location = New System.Drawing.Point(224, 112)
        Me.ProvideInvestment.Name = "ProvideInvestment"
        Me.ProvideInvestment.Other = ""
        Me.ProvideInvestment.Size = New System.Drawing.Size(216, 48)
        Me.ProvideInvestment.TabIndex = 5
        Me.ProvideInvestment.Tag = "ProvideForDependent"
        Me.ProvideInvestment.TimeFrame = Nothing
        '
        'LongTermInvestment
        '
        Me.LongTermInvestment.AlreadyLoaded = False
        Me.LongTermInvestment.Investment = Nothing
        Me.LongTermInvestment.Location = New System.Drawing.Point(224, 64)
        Me.LongTermInvestment.Name = "LongTermInvestment"
        Me.LongTermInvestment.Other = ""
        Me.LongTermInvestment.Size = New System.Drawing.Size(216, 48)
        Me.LongTermInvestment.TabIndex = 4
        Me.LongTermInvestment.Tag = "LongTermCare"
        Me.LongTermInvestment.TimeFrame = Nothing
        '
        'VacationInvestment
        '
        Me.VacationInvestment.AlreadyLoaded = False
        Me.VacationInvestment.Investment = Nothing
        Me.VacationInvestment.Location = New System.Drawing.Point(224, 16)
        Me.VacationInvestment.Name = "VacationInvestment"
        Me.VacationInvestment.Other = ""
        Me.VacationInvestment.Size = New System.Drawing.Size(216, 48)
        Me.VacationInvestment.TabIndex = 3
        Me.VacationInvestment.Tag = "VacationHome"
        Me.VacationInvestment.TimeFrame = Nothing
        '
        'WealthInvestment
        '
        Me.WealthInvestment.AlreadyLoaded = False
        Me.WealthInvestment.Investment = Nothing
        Me.WealthInvestment.Location = New System.Drawing.Point(8, 112)
        Me.WealthInvestment.Name = "WealthInvestment"
        Me.WealthInvestment.Other = ""
        Me.WealthInvestment.Size = New System.Drawing.Size(216, 48)
        Me.WealthInvestment.TabIndex = 2
        Me.WealthInvestment.Tag = "WealthPreservation"
        Me.WealthInvestment.TimeFrame = Nothing
        '
        'EducationInvestment
        '
        Me.EducationInvestment.AlreadyLoaded = False
        Me.EducationInvestment.Investment = Nothing
        Me.EducationInvestment.Location = New System.Drawing.Point(8, 64)
        Me.EducationInvestment.Name = "EducationInvestment"
        Me.EducationInvestment.Other = ""
        Me.EducationInvestment.Size = New System.Drawing.Size(216, 48)
        Me.EducationInvestment.TabIndex = 1
        Me.EducationInvestment.Tag = "Education"
        Me.EducationInvestment.TimeFrame = Nothing
        '
        'RetirementInvestment
        '
        Me.RetirementInvestment.AlreadyLoaded = False
        Me.RetirementInvestment.Investment = Nothing
        Me.RetirementInvestment.Location = New System.Drawing.Point(8, 16)
        Me.RetirementInvestment.Name = "RetirementInvestment"
        Me.RetirementInvestment.Other = ""
        Me.RetirementInvestment.Size = New System.Drawing.Size(216, 48)
        Me.RetirementInvestment.TabIndex = 0
        Me.RetirementInvestment.Tag = "Retirement"
        Me.RetirementInvestment.TimeFrame = ""
        '
        'tbpRetirement
        '
        Me.tbpRetirement.Controls.Add(Me.tbcRetirementUsers)
        Me.tbpRetirement.Location = New System.Drawing.Point(4, 22)
        Me.tbpRetirement.Name = "tbpRetirement"
        Me.tbpRetirement.Size = New System.Drawing.Size(768, 462)
        Me.tbpRetirement.TabIndex = 16
        Me.tbpRetirement.Text = "Retirement"
        '
        'tbcRetirementUsers
        '
        Me.tbcRetirementUsers.Controls.Add(Me.tbpPrimaryRetirement)
        Me.tbcRetirementUsers.Controls.Add(Me.tbpHolder2Retirement)
        Me.tbcRetirementUsers.Controls.Add(Me.tbpHolder3Retirement)
        Me.tbcRetirementUsers.Controls.Add(Me.tbpHolder4Retirement)
        Me.tbcRetirementUsers.Location = New System.Drawing.Point(0, 11)
        Me.tbcRetirementUsers.Name = "tbcRetirementUsers"
        Me.tbcRetirementUsers.SelectedIndex = 0
        Me.tbcRetirementUsers.Size = New System.Drawing.Size(768, 440)
        Me.tbcRetirementUsers.TabIndex = 5
        '
        'tbpPrimaryRetirement
        '
        Me.tbpPrimaryRetirement.Controls.Add(Me.PrimaryWill)
        Me.tbpPrimaryRetirement.Controls.Add(Me.grbRetirement)
        Me.tbpPrimaryRetirement.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimaryRetirement.Name = "tbpPrimaryRetirement"
        Me.tbpPrimaryRetirement.Size = New System.Drawing.Size(760, 414)
        Me.tbpPrimaryRetirement.TabIndex = 0
        Me.tbpPrimaryRetirement.Text = "Primary"
        '
        'PrimaryWill
        '
        Me.PrimaryWill.Address1 = ""
        Me.PrimaryWill.Address2 = ""
        Me.PrimaryWill.AlreadyLoaded = False
        Me.PrimaryWill.City = ""
        Me.PrimaryWill.LivingTrust = ""
        Me.PrimaryWill.LivingWill = ""
        Me.PrimaryWill.Location = New System.Drawing.Point(528, 0)
        Me.PrimaryWill.Name = "PrimaryWill"
        Me.PrimaryWill.Phone = ""
        Me.PrimaryWill.POA = ""
        Me.PrimaryWill.POAName = ""
        Me.PrimaryWill.Size = New System.Drawing.Size(232, 304)
        Me.PrimaryWill.State = ""
    End Sub

End Class
