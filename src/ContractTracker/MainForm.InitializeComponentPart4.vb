Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()

        '
        'PrimaryWill
        '
        Me.PrimaryWill.TabIndex = 1
        Me.PrimaryWill.Tag = "WillPOAInformation"
        Me.PrimaryWill.Will = ""
        Me.PrimaryWill.zip = ""
        '
        'grbRetirement
        '
        Me.grbRetirement.Controls.Add(Me.PrimaryOther)
        Me.grbRetirement.Controls.Add(Me.PrimaryMoney)
        Me.grbRetirement.Controls.Add(Me.PrimaryQualified)
        Me.grbRetirement.Controls.Add(Me.PrimaryKeogh)
        Me.grbRetirement.Controls.Add(Me.PrimarySEP)
        Me.grbRetirement.Controls.Add(Me.PrimaryProfitSharing)
        Me.grbRetirement.Controls.Add(Me.Primary403b)
        Me.grbRetirement.Controls.Add(Me.Primary401k)
        Me.grbRetirement.Controls.Add(Me.PrimaryIRA)
        Me.grbRetirement.Location = New System.Drawing.Point(0, 0)
        Me.grbRetirement.Name = "grbRetirement"
        Me.grbRetirement.Size = New System.Drawing.Size(528, 392)
        Me.grbRetirement.TabIndex = 0
        Me.grbRetirement.TabStop = False
        Me.grbRetirement.Text = "Retirement Plans"
        '
        'PrimaryOther
        '
        Me.PrimaryOther.AlreadyLoaded = False
        Me.PrimaryOther.Custodian = ""
        Me.PrimaryOther.Eligible = ""
        Me.PrimaryOther.Location = New System.Drawing.Point(264, 240)
        Me.PrimaryOther.Name = "PrimaryOther"
        Me.PrimaryOther.Plan = ""
        Me.PrimaryOther.Size = New System.Drawing.Size(256, 72)
        Me.PrimaryOther.TabIndex = 8
        Me.PrimaryOther.Tag = "RetirementOther"
        '
        'PrimaryMoney
        '
        Me.PrimaryMoney.AlreadyLoaded = False
        Me.PrimaryMoney.Custodian = ""
        Me.PrimaryMoney.Eligible = ""
        Me.PrimaryMoney.Location = New System.Drawing.Point(264, 168)
        Me.PrimaryMoney.Name = "PrimaryMoney"
        Me.PrimaryMoney.Plan = ""
        Me.PrimaryMoney.Size = New System.Drawing.Size(256, 72)
        Me.PrimaryMoney.TabIndex = 7
        Me.PrimaryMoney.Tag = "MoneyPurchasePlan"
        '
        'PrimaryQualified
        '
        Me.PrimaryQualified.AlreadyLoaded = False
        Me.PrimaryQualified.Custodian = ""
        Me.PrimaryQualified.Eligible = ""
        Me.PrimaryQualified.Location = New System.Drawing.Point(264, 96)
        Me.PrimaryQualified.Name = "PrimaryQualified"
        Me.PrimaryQualified.Plan = ""
        Me.PrimaryQualified.Size = New System.Drawing.Size(256, 72)
        Me.PrimaryQualified.TabIndex = 6
        Me.PrimaryQualified.Tag = "QualifiedPensionPlan"
        '
        'PrimaryKeogh
        '
        Me.PrimaryKeogh.AlreadyLoaded = False
        Me.PrimaryKeogh.Custodian = ""
        Me.PrimaryKeogh.Eligible = ""
        Me.PrimaryKeogh.Location = New System.Drawing.Point(264, 24)
        Me.PrimaryKeogh.Name = "PrimaryKeogh"
        Me.PrimaryKeogh.Plan = ""
        Me.PrimaryKeogh.Size = New System.Drawing.Size(256, 72)
        Me.PrimaryKeogh.TabIndex = 5
        Me.PrimaryKeogh.Tag = "Keogh"
        '
        'PrimarySEP
        '
        Me.PrimarySEP.AlreadyLoaded = False
        Me.PrimarySEP.Custodian = ""
        Me.PrimarySEP.Eligible = ""
        Me.PrimarySEP.Location = New System.Drawing.Point(8, 312)
        Me.PrimarySEP.Name = "PrimarySEP"
        Me.PrimarySEP.Plan = ""
        Me.PrimarySEP.Size = New System.Drawing.Size(256, 72)
        Me.PrimarySEP.TabIndex = 4
        Me.PrimarySEP.Tag = "SEP/SARSEP"
        '
        'PrimaryProfitSharing
        '
        Me.PrimaryProfitSharing.AlreadyLoaded = False
        Me.PrimaryProfitSharing.Custodian = ""
        Me.PrimaryProfitSharing.Eligible = ""
        Me.PrimaryProfitSharing.Location = New System.Drawing.Point(8, 240)
        Me.PrimaryProfitSharing.Name = "PrimaryProfitSharing"
        Me.PrimaryProfitSharing.Plan = ""
        Me.PrimaryProfitSharing.Size = New System.Drawing.Size(256, 72)
        Me.PrimaryProfitSharing.TabIndex = 3
        Me.PrimaryProfitSharing.Tag = "ProfitSharing"
        '
        'Primary403b
        '
        Me.Primary403b.AlreadyLoaded = False
        Me.Primary403b.Custodian = ""
        Me.Primary403b.Eligible = ""
        Me.Primary403b.Location = New System.Drawing.Point(8, 168)
        Me.Primary403b.Name = "Primary403b"
        Me.Primary403b.Plan = ""
        Me.Primary403b.Size = New System.Drawing.Size(256, 72)
        Me.Primary403b.TabIndex = 2
        Me.Primary403b.Tag = "403(b)"
        '
        'Primary401k
        '
        Me.Primary401k.AlreadyLoaded = False
        Me.Primary401k.Custodian = ""
        Me.Primary401k.Eligible = ""
        Me.Primary401k.Location = New System.Drawing.Point(8, 96)
        Me.Primary401k.Name = "Primary401k"
        Me.Primary401k.Plan = ""
        Me.Primary401k.Size = New System.Drawing.Size(256, 72)
        Me.Primary401k.TabIndex = 1
        Me.Primary401k.Tag = "401(k)"
        '
        'PrimaryIRA
        '
        Me.PrimaryIRA.AlreadyLoaded = False
        Me.PrimaryIRA.Custodian = ""
        Me.PrimaryIRA.Eligible = "Yes"
        Me.PrimaryIRA.Location = New System.Drawing.Point(8, 24)
        Me.PrimaryIRA.Name = "PrimaryIRA"
        Me.PrimaryIRA.Plan = "Yes"
        Me.PrimaryIRA.Size = New System.Drawing.Size(256, 72)
        Me.PrimaryIRA.TabIndex = 0
        Me.PrimaryIRA.Tag = "IRA"
        '
        'tbpHolder2Retirement
        '
        Me.tbpHolder2Retirement.Controls.Add(Me.Holder2Will)
        Me.tbpHolder2Retirement.Controls.Add(Me.grbHolder2Retirement)
        Me.tbpHolder2Retirement.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2Retirement.Name = "tbpHolder2Retirement"
        Me.tbpHolder2Retirement.Size = New System.Drawing.Size(760, 414)
        Me.tbpHolder2Retirement.TabIndex = 2
        Me.tbpHolder2Retirement.Text = "Holder #2"
        Me.tbpHolder2Retirement.Visible = False
        '
        'Holder2Will
        '
        Me.Holder2Will.Address1 = ""
        Me.Holder2Will.Address2 = ""
        Me.Holder2Will.AlreadyLoaded = False
        Me.Holder2Will.City = ""
        Me.Holder2Will.LivingTrust = ""
        Me.Holder2Will.LivingWill = ""
        Me.Holder2Will.Location = New System.Drawing.Point(528, 0)
        Me.Holder2Will.Name = "Holder2Will"
        Me.Holder2Will.Phone = ""
        Me.Holder2Will.POA = ""
        Me.Holder2Will.POAName = ""
        Me.Holder2Will.Size = New System.Drawing.Size(232, 304)
        Me.Holder2Will.State = ""
        Me.Holder2Will.TabIndex = 1
        Me.Holder2Will.Tag = "WillPOAInformation"
        Me.Holder2Will.Will = ""
        Me.Holder2Will.zip = ""
        '
        'grbHolder2Retirement
        '
        Me.grbHolder2Retirement.Controls.Add(Me.Holder2Other)
        Me.grbHolder2Retirement.Controls.Add(Me.Holder2Money)
        Me.grbHolder2Retirement.Controls.Add(Me.Holder2Qualified)
        Me.grbHolder2Retirement.Controls.Add(Me.Holder2Keogh)
        Me.grbHolder2Retirement.Controls.Add(Me.Holder2SEP)
        Me.grbHolder2Retirement.Controls.Add(Me.Holder2ProfitSharing)
        Me.grbHolder2Retirement.Controls.Add(Me.Holder2403b)
        Me.grbHolder2Retirement.Controls.Add(Me.Holder2401k)
        Me.grbHolder2Retirement.Controls.Add(Me.Holder2IRA)
        Me.grbHolder2Retirement.Location = New System.Drawing.Point(0, 0)
        Me.grbHolder2Retirement.Name = "grbHolder2Retirement"
        Me.grbHolder2Retirement.Size = New System.Drawing.Size(528, 392)
        Me.grbHolder2Retirement.TabIndex = 0
        Me.grbHolder2Retirement.TabStop = False
        Me.grbHolder2Retirement.Text = "Retirement Plans"
        '
        'Holder2Other
        '
        Me.Holder2Other.AlreadyLoaded = False
        Me.Holder2Other.Custodian = ""
        Me.Holder2Other.Eligible = ""
        Me.Holder2Other.Location = New System.Drawing.Point(264, 240)
        Me.Holder2Other.Name = "Holder2Other"
        Me.Holder2Other.Plan = ""
        Me.Holder2Other.Size = New System.Drawing.Size(256, 72)
        Me.Holder2Other.TabIndex = 8
        Me.Holder2Other.Tag = "RetirementOther"
        '
        'Holder2Money
        '
        Me.Holder2Money.AlreadyLoaded = False
        Me.Holder2Money.Custodian = ""
        Me.Holder2Money.Eligible = ""
        Me.Holder2Money.Location = New System.Drawing.Point(264, 168)
        Me.Holder2Money.Name = "Holder2Money"
        Me.Holder2Money.Plan = ""
        Me.Holder2Money.Size = New System.Drawing.Size(256, 72)
        Me.Holder2Money.TabIndex = 7
        Me.Holder2Money.Tag = "MoneyPurchasePlan"
        '
        'Holder2Qualified
        '
        Me.Holder2Qualified.AlreadyLoaded = False
        Me.Holder2Qualified.Custodian = ""
        Me.Holder2Qualified.Eligible = ""
        Me.Holder2Qualified.Location = New System.Drawing.Point(264, 96)
        Me.Holder2Qualified.Name = "Holder2Qualified"
        Me.Holder2Qualified.Plan = ""
        Me.Holder2Qualified.Size = New System.Drawing.Size(256, 72)
        Me.Holder2Qualified.TabIndex = 6
        Me.Holder2Qualified.Tag = "QualifiedPensionPlan"
        '
        'Holder2Keogh
        '
        Me.Holder2Keogh.AlreadyLoaded = False
        Me.Holder2Keogh.Custodian = ""
        Me.Holder2Keogh.Eligible = ""
        Me.Holder2Keogh.Location = New System.Drawing.Point(264, 24)
        Me.Holder2Keogh.Name = "Holder2Keogh"
        Me.Holder2Keogh.Plan = ""
        Me.Holder2Keogh.Size = New System.Drawing.Size(256, 72)
        Me.Holder2Keogh.TabIndex = 5
        Me.Holder2Keogh.Tag = "Keogh"
        '
        'Holder2SEP
        '
        Me.Holder2SEP.AlreadyLoaded = False
        Me.Holder2SEP.Custodian = ""
        Me.Holder2SEP.Eligible = ""
        Me.Holder2SEP.Location = New System.Drawing.Point(8, 312)
        Me.Holder2SEP.Name = "Holder2SEP"
        Me.Holder2SEP.Plan = ""
        Me.Holder2SEP.Size = New System.Drawing.Size(256, 72)
        Me.Holder2SEP.TabIndex = 4
        Me.Holder2SEP.Tag = "SEP/SARSEP"
        '
        'Holder2ProfitSharing
        '
        Me.Holder2ProfitSharing.AlreadyLoaded = False
        Me.Holder2ProfitSharing.Custodian = ""
        Me.Holder2ProfitSharing.Eligible = ""
        Me.Holder2ProfitSharing.Location = New System.Drawing.Point(8, 240)
        Me.Holder2ProfitSharing.Name = "Holder2ProfitSharing"
        Me.Holder2ProfitSharing.Plan = ""
        Me.Holder2ProfitSharing.Size = New System.Drawing.Size(256, 72)
        Me.Holder2ProfitSharing.TabIndex = 3
        Me.Holder2ProfitSharing.Tag = "ProfitSharing"
        '
        'Holder2403b
        '
        Me.Holder2403b.AlreadyLoaded = False
        Me.Holder2403b.Custodian = ""
        Me.Holder2403b.Eligible = ""
        Me.Holder2403b.Location = New System.Drawing.Point(8, 168)
        Me.Holder2403b.Name = "Holder2403b"
        Me.Holder2403b.Plan = ""
        Me.Holder2403b.Size = New System.Drawing.Size(256, 72)
        Me.Holder2403b.TabIndex = 2
        Me.Holder2403b.Tag = "403(b)"
        '
        'Holder2401k
        '
        Me.Holder2401k.AlreadyLoaded = False
        Me.Holder2401k.Custodian = ""
        Me.Holder2401k.Eligible = ""
        Me.Holder2401k.Location = New System.Drawing.Point(8, 96)
        Me.Holder2401k.Name = "Holder2401k"
        Me.Holder2401k.Plan = ""
        Me.Holder2401k.Size = New System.Drawing.Size(256, 72)
        Me.Holder2401k.TabIndex = 1
        Me.Holder2401k.Tag = "401(k)"
        '
        'Holder2IRA
        '
        Me.Holder2IRA.AlreadyLoaded = False
        Me.Holder2IRA.Custodian = ""
        Me.Holder2IRA.Eligible = ""
        Me.Holder2IRA.Location = New System.Drawing.Point(8, 24)
        Me.Holder2IRA.Name = "Holder2IRA"
        Me.Holder2IRA.Plan = ""
        Me.Holder2IRA.Size = New System.Drawing.Size(256, 72)
        Me.Holder2IRA.TabIndex = 0
        Me.Holder2IRA.Tag = "IRA"
        '
        'tbpHolder3Retirement
        '
        Me.tbpHolder3Retirement.Controls.Add(Me.Holder3Will)
        Me.tbpHolder3Retirement.Controls.Add(Me.grbHolder3Retirement)
        Me.tbpHolder3Retirement.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3Retirement.Name = "tbpHolder3Retirement"
        Me.tbpHolder3Retirement.Size = New System.Drawing.Size(760, 414)
        Me.tbpHolder3Retirement.TabIndex = 3
        Me.tbpHolder3Retirement.Text = "Holder #3"
        Me.tbpHolder3Retirement.Visible = False
        '
        'Holder3Will
        '
        Me.Holder3Will.Address1 = ""
        Me.Holder3Will.Address2 = ""
        Me.Holder3Will.AlreadyLoaded = False
        Me.Holder3Will.City = ""
        Me.Holder3Will.LivingTrust = ""
        Me.Holder3Will.LivingWill = ""
        Me.Holder3Will.Location = New System.Drawing.Point(528, 0)
        Me.Holder3Will.Name = "Holder3Will"
        Me.Holder3Will.Phone = ""
        Me.Holder3Will.POA = ""
        Me.Holder3Will.POAName = ""
        Me.Holder3Will.Size = New System.Drawing.Size(232, 304)
        Me.Holder3Will.State = ""
        Me.Holder3Will.TabIndex = 1
        Me.Holder3Will.Tag = "WillPOAInformation"
        Me.Holder3Will.Will = ""
        Me.Holder3Will.zip = ""
        '
        'grbHolder3Retirement
        '
        Me.grbHolder3Retirement.Controls.Add(Me.Holder3Other)
        Me.grbHolder3Retirement.Controls.Add(Me.Holder3Money)
        Me.grbHolder3Retirement.Controls.Add(Me.Holder3Qualified)
        Me.grbHolder3Retirement.Controls.Add(Me.Holder3Keogh)
        Me.grbHolder3Retirement.Controls.Add(Me.Holder3SEP)
        Me.grbHolder3Retirement.Controls.Add(Me.Holder3ProfitSharing)
        Me.grbHolder3Retirement.Controls.Add(Me.Holder3403b)
        Me.grbHolder3Retirement.Controls.Add(Me.Holder3401k)
        Me.grbHolder3Retirement.Controls.Add(Me.Holder3IRA)
        Me.grbHolder3Retirement.Location = New System.Drawing.Point(0, 0)
        Me.grbHolder3Retirement.Name = "grbHolder3Retirement"
        Me.grbHolder3Retirement.Size = New System.Drawing.Size(528, 392)
        Me.grbHolder3Retirement.TabIndex = 0
        Me.grbHolder3Retirement.TabStop = False
        Me.grbHolder3Retirement.Text = "Retirement Plans"
        '
        'Holder3Other
        '
        Me.Holder3Other.AlreadyLoaded = False
        Me.Holder3Other.Custodian = ""
        Me.Holder3Other.Eligible = ""
        Me.Holder3Other.Location = New System.Drawing.Point(264, 240)
        Me.Holder3Other.Name = "Holder3Other"
        Me.Holder3Other.Plan = ""
        Me.Holder3Other.Size = New System.Drawing.Size(256, 72)
        Me.Holder3Other.TabIndex = 8
        Me.Holder3Other.Tag = "RetirementOther"
        '
        'Holder3Money
        '
        Me.Holder3Money.AlreadyLoaded = False
        Me.Holder3Money.Custodian = ""
        Me.Holder3Money.Eligible = ""
        Me.Holder3Money.Location = New System.Drawing.Point(264, 168)
        Me.Holder3Money.Name = "Holder3Money"
        Me.Holder3Money.Plan = ""
        Me.Holder3Money.Size = New System.Drawing.Size(256, 72)
        Me.Holder3Money.TabIndex = 7
        Me.Holder3Money.Tag = "MoneyPurchasePlan"
        '
        'Holder3Qualified
        '
        Me.Holder3Qualified.AlreadyLoaded = False
        Me.Holder3Qualified.Custodian = ""
        Me.Holder3Qualified.Eligible = ""
        Me.Holder3Qualified.Location = New System.Drawing.Point(264, 96)
        Me.Holder3Qualified.Name = "Holder3Qualified"
        Me.Holder3Qualified.Plan = ""
        Me.Holder3Qualified.Size = New System.Drawing.Size(256, 72)
        Me.Holder3Qualified.TabIndex = 6
        Me.Holder3Qualified.Tag = "QualifiedPensionPlan"
        '
        'Holder3Keogh
        '
        Me.Holder3Keogh.AlreadyLoaded = False
        Me.Holder3Keogh.Custodian = ""
        Me.Holder3Keogh.Eligible = ""
        Me.Holder3Keogh.Location = New System.Drawing.Point(264, 24)
        Me.Holder3Keogh.Name = "Holder3Keogh"
        Me.Holder3Keogh.Plan = ""
        Me.Holder3Keogh.Size = New System.Drawing.Size(256, 72)
        Me.Holder3Keogh.TabIndex = 5
        Me.Holder3Keogh.Tag = "Keogh"
        '
        'Holder3SEP
        '
        Me.Holder3SEP.AlreadyLoaded = False
        Me.Holder3SEP.Custodian = ""
        Me.Holder3SEP.Eligible = ""
        Me.Holder3SEP.Location = New System.Drawing.Point(8, 312)
        Me.Holder3SEP.Name = "Holder3SEP"
        Me.Holder3SEP.Plan = ""
        Me.Holder3SEP.Size = New System.Drawing.Size(256, 72)
        Me.Holder3SEP.TabIndex = 4
        Me.Holder3SEP.Tag = "SEP/SARSEP"
        '
        'Holder3ProfitSharing
        '
        Me.Holder3ProfitSharing.AlreadyLoaded = False
        Me.Holder3ProfitSharing.Custodian = ""
        Me.Holder3ProfitSharing.Eligible = ""
        Me.Holder3ProfitSharing.Location = New System.Drawing.Point(8, 240)
        Me.Holder3ProfitSharing.Name = "Holder3ProfitSharing"
        Me.Holder3ProfitSharing.Plan = ""
        Me.Holder3ProfitSharing.Size = New System.Drawing.Size(256, 72)
        Me.Holder3ProfitSharing.TabIndex = 3
        Me.Holder3ProfitSharing.Tag = "ProfitSharing"
        '
        'Holder3403b
        '
        Me.Holder3403b.AlreadyLoaded = False
        Me.Holder3403b.Custodian = ""
        Me.Holder3403b.Eligible = ""
        Me.Holder3403b.Location = New System.Drawing.Point(8, 168)
        Me.Holder3403b.Name = "Holder3403b"
        Me.Holder3403b.Plan = ""
        Me.Holder3403b.Size = New System.Drawing.Size(256, 72)
        Me.Holder3403b.TabIndex = 2
        Me.Holder3403b.Tag = "403(b)"
        '
        'Holder3401k
        '
        Me.Holder3401k.AlreadyLoaded = False
        Me.Holder3401k.Custodian = ""
        Me.Holder3401k.Eligible = ""
        Me.Holder3401k.Location = New System.Drawing.Point(8, 96)
        Me.Holder3401k.Name = "Holder3401k"
        Me.Holder3401k.Plan = ""
        Me.Holder3401k.Size = New System.Drawing.Size(256, 72)
        Me.Holder3401k.TabIndex = 1
        Me.Holder3401k.Tag = "401(k)"
        '
        'Holder3IRA
        '
        Me.Holder3IRA.AlreadyLoaded = False
        Me.Holder3IRA.Custodian = ""
        Me.Holder3IRA.Eligible = ""
        Me.Holder3IRA.Location = New System.Drawing.Point(8, 24)
        Me.Holder3IRA.Name = "Holder3IRA"
        Me.Holder3IRA.Plan = ""
        Me.Holder3IRA.Size = New System.Drawing.Size(256, 72)
        Me.Holder3IRA.TabIndex = 0
        Me.Holder3IRA.Tag = "IRA"
        '
        'tbpHolder4Retirement
        '
        Me.tbpHolder4Retirement.Controls.Add(Me.Holder4Will)
        Me.tbpHolder4Retirement.Controls.Add(Me.grbHolder4Retirement)
        Me.tbpHolder4Retirement.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4Retirement.Name = "tbpHolder4Retirement"
        Me.tbpHolder4Retirement.Size = New System.Drawing.Size(760, 414)
        Me.tbpHolder4Retirement.TabIndex = 4
        Me.tbpHolder4Retirement.Text = "Holder #4"
        Me.tbpHolder4Retirement.Visible = False
        '
        'Holder4Will
        '
        Me.Holder4Will.Address1 = ""
        Me.Holder4Will.Address2 = ""
        Me.Holder4Will.AlreadyLoaded = False
        Me.Holder4Will.City = ""
        Me.Holder4Will.LivingTrust = ""
        Me.Holder4Will.LivingWill = ""
        Me.Holder4Will.Location = New System.Drawing.Point(528, 0)
        Me.Holder4Will.Name = "Holder4Will"
        Me.Holder4Will.Phone = ""
        Me.Holder4Will.POA = ""
        Me.Holder4Will.POAName = ""
        Me.Holder4Will.Size = New System.Drawing.Size(232, 304)
        Me.Holder4Will.State = ""
        Me.Holder4Will.TabIndex = 1
        Me.Holder4Will.Tag = "WillPOAInformation"
        Me.Holder4Will.Will = ""
        Me.Holder4Will.zip = ""
        '
        'grbHolder4Retirement
        '
        Me.grbHolder4Retirement.Controls.Add(Me.Holder4Other)
        Me.grbHolder4Retirement.Controls.Add(Me.Holder4Money)
        Me.grbHolder4Retirement.Controls.Add(Me.Holder4Qualified)
        Me.grbHolder4Retirement.Controls.Add(Me.Holder4Keogh)
        Me.grbHolder4Retirement.Controls.Add(Me.Holder4SEP)
        Me.grbHolder4Retirement.Controls.Add(Me.Holder4ProfitSharing)
        Me.grbHolder4Retirement.Controls.Add(Me.Holder4403b)
        Me.grbHolder4Retirement.Controls.Add(Me.Holder4401k)
        Me.grbHolder4Retirement.Controls.Add(Me.Holder4IRA)
        Me.grbHolder4Retirement.Location = New System.Drawing.Point(0, 0)
        Me.grbHolder4Retirement.Name = "grbHolder4Retirement"
        Me.grbHolder4Retirement.Size = New System.Drawing.Size(528, 392)
        Me.grbHolder4Retirement.TabIndex = 0
        Me.grbHolder4Retirement.TabStop = False
        Me.grbHolder4Retirement.Text = "Retirement Plans"
        '
        'Holder4Other
        '
        Me.Holder4Other.AlreadyLoaded = False
        Me.Holder4Other.Custodian = ""
        Me.Holder4Other.Eligible = ""
        Me.Holder4Other.Location = New System.Drawing.Point(264, 240)
        Me.Holder4Other.Name = "Holder4Other"
        Me.Holder4Other.Plan = ""
        Me.Holder4Other.Size = New System.Drawing.Size(256, 72)
        Me.Holder4Other.TabIndex = 8
        Me.Holder4Other.Tag = "RetirementOther"
        '
        'Holder4Money
        '
        Me.Holder4Money.AlreadyLoaded = False
        Me.Holder4Money.Custodian = ""
        Me.Holder4Money.Eligible = ""
        Me.Holder4Money.Location = New System.Drawing.Point(264, 168)
        Me.Holder4Money.Name = "Holder4Money"
        Me.Holder4Money.Plan = ""
        Me.Holder4Money.Size = New System.Drawing.Size(256, 72)
        Me.Holder4Money.TabIndex = 7
        Me.Holder4Money.Tag = "MoneyPurchasePlan"
        '
        'Holder4Qualified
        '
        Me.Holder4Qualified.AlreadyLoaded = False
        Me.Holder4Qualified.Custodian = ""
        Me.Holder4Qualified.Eligible = ""
        Me.Holder4Qualified.Location = New System.Drawing.Point(264, 96)
        Me.Holder4Qualified.Name = "Holder4Qualified"
        Me.Holder4Qualified.Plan = ""
        Me.Holder4Qualified.Size = New System.Drawing.Size(256, 72)
        Me.Holder4Qualified.TabIndex = 6
        Me.Holder4Qualified.Tag = "QualifiedPensionPlan"
        '
        'Holder4Keogh
        '
        Me.Holder4Keogh.AlreadyLoaded = False
        Me.Holder4Keogh.Custodian = ""
        Me.Holder4Keogh.Eligible = ""
        Me.Holder4Keogh.Location = New System.Drawing.Point(264, 24)
        Me.Holder4Keogh.Name = "Holder4Keogh"
        Me.Holder4Keogh.Plan = ""
        Me.Holder4Keogh.Size = New System.Drawing.Size(256, 72)
        Me.Holder4Keogh.TabIndex = 5
        Me.Holder4Keogh.Tag = "Keogh"
        '
        'Holder4SEP
        '
        Me.Holder4SEP.AlreadyLoaded = False
        Me.Holder4SEP.Custodian = ""
        Me.Holder4SEP.Eligible = ""
        Me.Holder4SEP.Location = New System.Drawing.Point(8, 312)
        Me.Holder4SEP.Name = "Holder4SEP"
        Me.Holder4SEP.Plan = ""
        Me.Holder4SEP.Size = New System.Drawing.Size(256, 72)
        Me.Holder4SEP.TabIndex = 4
        Me.Holder4SEP.Tag = "SEP/SARSEP"
        '
        'Holder4ProfitSharing
        '
        Me.Holder4ProfitSharing.AlreadyLoaded = False
        Me.Holder4ProfitSharing.Custodian = ""
        Me.Holder4ProfitSharing.Eligible = ""
        Me.Holder4ProfitSharing.Location = New System.Drawing.Point(8, 240)
        Me.Holder4ProfitSharing.Name = "Holder4ProfitSharing"
        Me.Holder4ProfitSharing.Plan = ""
        Me.Holder4ProfitSharing.Size = New System.Drawing.Size(256, 72)
        Me.Holder4ProfitSharing.TabIndex = 3
        Me.Holder4ProfitSharing.Tag = "ProfitSharing"
        '
        'Holder4403b
        '
        Me.Holder4403b.AlreadyLoaded = False
        Me.Holder4403b.Custodian = ""
        Me.Holder4403b.Eligible = ""
        Me.Holder4403b.Location = New System.Drawing.Point(8, 168)
        Me.Holder4403b.Name = "Holder4403b"
        Me.Holder4403b.Plan = ""
        Me.Holder4403b.Size = New System.Drawing.Size(256, 72)
        Me.Holder4403b.TabIndex = 2
        Me.Holder4403b.Tag = "403(b)"
        '
        'Holder4401k
        '
        Me.Holder4401k.AlreadyLoaded = False
        Me.Holder4401k.Custodian = ""
        Me.Holder4401k.Eligible = ""
        Me.Holder4401k.Location = New System.Drawing.Point(8, 96)
        Me.Holder4401k.Name = "Holder4401k"
        Me.Holder4401k.Plan = ""
        Me.Holder4401k.Size = New System.Drawing.Size(256, 72)
        Me.Holder4401k.TabIndex = 1
        Me.Holder4401k.Tag = "401(k)"
        '
        'Holder4IRA
        '
        Me.Holder4IRA.AlreadyLoaded = False
        Me.Holder4IRA.Custodian = ""
        Me.Holder4IRA.Eligible = ""
        Me.Holder4IRA.Location = New System.Drawing.Point(8, 24)
        Me.Holder4IRA.Name = "Holder4IRA"
        Me.Holder4IRA.Plan = ""
        Me.Holder4IRA.Size = New System.Drawing.Size(256, 72)
        Me.Holder4IRA.TabIndex = 0
        Me.Holder4IRA.Tag = "IRA"
        '
        'tbpOutsideAssets
        '
        Me.tbpOutsideAssets.Controls.Add(Me.tbcOutsideAssets)
        Me.tbpOutsideAssets.Location = New System.Drawing.Point(4, 22)
        Me.tbpOutsideAssets.Name = "tbpOutsideAssets"
        Me.tbpOutsideAssets.Size = New System.Drawing.Size(768, 462)
        Me.tbpOutsideAssets.TabIndex = 21
        Me.tbpOutsideAssets.Text = "Outside Assets"
        '
        'tbcOutsideAssets
        '
        Me.tbcOutsideAssets.Controls.Add(Me.tbpPrimaryOutside)
        Me.tbcOutsideAssets.Controls.Add(Me.tbpHolder2Outside)
        Me.tbcOutsideAssets.Controls.Add(Me.tbpHolder3Outside)
        Me.tbcOutsideAssets.Controls.Add(Me.tbpHolder4Outside)
        Me.tbcOutsideAssets.Location = New System.Drawing.Point(8, 11)
        Me.tbcOutsideAssets.Name = "tbcOutsideAssets"
        Me.tbcOutsideAssets.SelectedIndex = 0
        Me.tbcOutsideAssets.Size = New System.Drawing.Size(752, 440)
        Me.tbcOutsideAssets.TabIndex = 5
        Me.tbcOutsideAssets.Tag = ""
        '
        'tbpPrimaryOutside
        '
        Me.tbpPrimaryOutside.Controls.Add(Me.tbcPrimaryAssets)
        Me.tbpPrimaryOutside.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimaryOutside.Name = "tbpPrimaryOutside"
        Me.tbpPrimaryOutside.Size = New System.Drawing.Size(744, 414)
        Me.tbpPrimaryOutside.TabIndex = 0
        Me.tbpPrimaryOutside.Text = "Primary"
        '
        'tbcPrimaryAssets
        '
        Me.tbcPrimaryAssets.Controls.Add(Me.tbpPrimaryAssets)
        Me.tbcPrimaryAssets.Controls.Add(Me.tbpPrimaryBankInsurance)
        Me.tbcPrimaryAssets.Location = New System.Drawing.Point(8, 7)
        Me.tbcPrimaryAssets.Name = "tbcPrimaryAssets"
        Me.tbcPrimaryAssets.SelectedIndex = 0
        Me.tbcPrimaryAssets.Size = New System.Drawing.Size(728, 400)
        Me.tbcPrimaryAssets.TabIndex = 1
        '
        'tbpPrimaryAssets
        '
        Me.tbpPrimaryAssets.Controls.Add(Me.PrimaryFutureIncome)
        Me.tbpPrimaryAssets.Controls.Add(Me.grbPrimaryAssets)
        Me.tbpPrimaryAssets.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimaryAssets.Name = "tbpPrimaryAssets"
        Me.tbpPrimaryAssets.Size = New System.Drawing.Size(720, 374)
        Me.tbpPrimaryAssets.TabIndex = 0
        Me.tbpPrimaryAssets.Text = "Assets"
        '
        'PrimaryFutureIncome
        '
        Me.PrimaryFutureIncome.AlreadyLoaded = False
        Me.PrimaryFutureIncome.Amount = ""
        Me.PrimaryFutureIncome.Location = New System.Drawing.Point(8, 264)
        Me.PrimaryFutureIncome.LumpSum = ""
        Me.PrimaryFutureIncome.Name = "PrimaryFutureIncome"
        Me.PrimaryFutureIncome.Size = New System.Drawing.Size(528, 96)
        Me.PrimaryFutureIncome.Source = ""
        Me.PrimaryFutureIncome.TabIndex = 1
        Me.PrimaryFutureIncome.Tag = "FutureIncome"
        '
        'grbPrimaryAssets
        '
        Me.grbPrimaryAssets.Controls.Add(Me.PrimaryOtherAsset)
        Me.grbPrimaryAssets.Controls.Add(Me.PrimaryStockOptionAsset)
        Me.grbPrimaryAssets.Controls.Add(Me.PrimaryAnnuityAsset)
        Me.grbPrimaryAssets.Controls.Add(Me.PrimaryRealEstateAsset)
        Me.grbPrimaryAssets.Controls.Add(Me.PrimaryCDAsset)
        Me.grbPrimaryAssets.Controls.Add(Me.PrimaryStockAsset)
        Me.grbPrimaryAssets.Controls.Add(Me.PrimaryMFAsset)
        Me.grbPrimaryAssets.Controls.Add(Me.PrimaryGovtBondAsset)
        Me.grbPrimaryAssets.Controls.Add(Me.PrimaryMuniBondAsset)
        Me.grbPrimaryAssets.Location = New System.Drawing.Point(8, 8)
        Me.grbPrimaryAssets.Name = "grbPrimaryAssets"
        Me.grbPrimaryAssets.Size = New System.Drawing.Size(712, 240)
        Me.grbPrimaryAssets.TabIndex = 0
        Me.grbPrimaryAssets.TabStop = False
        Me.grbPrimaryAssets.Text = "Assets"
        '
        'PrimaryOtherAsset
        '
        Me.PrimaryOtherAsset.AlreadyLoaded = False
        Me.PrimaryOtherAsset.Amount = ""
        Me.PrimaryOtherAsset.Checked = "No"
        Me.PrimaryOtherAsset.Location = New System.Drawing.Point(472, 160)
        Me.PrimaryOtherAsset.Name = "PrimaryOtherAsset"
        Me.PrimaryOtherAsset.Size = New System.Drawing.Size(224, 72)
        Me.PrimaryOtherAsset.TabIndex = 8
        Me.PrimaryOtherAsset.Tag = "AssetOther"
        Me.PrimaryOtherAsset.Where = ""
        '
        'PrimaryStockOptionAsset
        '
        Me.PrimaryStockOptionAsset.AlreadyLoaded = False
        Me.PrimaryStockOptionAsset.Amount = ""
        Me.PrimaryStockOptionAsset.Checked = "No"
        Me.PrimaryStockOptionAsset.Location = New System.Drawing.Point(472, 88)
        Me.PrimaryStockOptionAsset.Name = "PrimaryStockOptionAsset"
        Me.PrimaryStockOptionAsset.Size = New System.Drawing.Size(224, 72)
        Me.PrimaryStockOptionAsset.TabIndex = 7
        Me.PrimaryStockOptionAsset.Tag = "AssetStockOptions"
        Me.PrimaryStockOptionAsset.Where = ""
        '
        'PrimaryAnnuityAsset
        '
        Me.PrimaryAnnuityAsset.AlreadyLoaded = False
        Me.PrimaryAnnuityAsset.Amount = ""
        Me.PrimaryAnnuityAsset.Checked = "No"
        Me.PrimaryAnnuityAsset.Location = New System.Drawing.Point(472, 16)
        Me.PrimaryAnnuityAsset.Name = "PrimaryAnnuityAsset"
        Me.PrimaryAnnuityAsset.Size = New System.Drawing.Size(224, 72)
        Me.PrimaryAnnuityAsset.TabIndex = 6
        Me.PrimaryAnnuityAsset.Tag = "AssetAnnuities"
        Me.PrimaryAnnuityAsset.Where = ""
        '
        'PrimaryRealEstateAsset
        '
        Me.PrimaryRealEstateAsset.AlreadyLoaded = False
        Me.PrimaryRealEstateAsset.Amount = ""
        Me.PrimaryRealEstateAsset.Checked = "No"
        Me.PrimaryRealEstateAsset.Location = New System.Drawing.Point(240, 160)
        Me.PrimaryRealEstateAsset.Name = "PrimaryRealEstateAsset"
        Me.PrimaryRealEstateAsset.Size = New System.Drawing.Size(224, 72)
        Me.PrimaryRealEstateAsset.TabIndex = 5
        Me.PrimaryRealEstateAsset.Tag = "AssetRealEstate"
        Me.PrimaryRealEstateAsset.Where = ""
        '
        'PrimaryCDAsset
        '
        Me.PrimaryCDAsset.AlreadyLoaded = False
        Me.PrimaryCDAsset.Amount = ""
        Me.PrimaryCDAsset.Checked = "No"
        Me.PrimaryCDAsset.Location = New System.Drawing.Point(240, 88)
        Me.PrimaryCDAsset.Name = "PrimaryCDAsset"
        Me.PrimaryCDAsset.Size = New System.Drawing.Size(224, 72)
        Me.PrimaryCDAsset.TabIndex = 4
        Me.PrimaryCDAsset.Tag = "AssetCDs"
        Me.PrimaryCDAsset.Where = ""
        '
        'PrimaryStockAsset
        '
        Me.PrimaryStockAsset.AlreadyLoaded = False
        Me.PrimaryStockAsset.Amount = ""
        Me.PrimaryStockAsset.Checked = "No"
        Me.PrimaryStockAsset.Location = New System.Drawing.Point(240, 16)
        Me.PrimaryStockAsset.Name = "PrimaryStockAsset"
        Me.PrimaryStockAsset.Size = New System.Drawing.Size(224, 72)
        Me.PrimaryStockAsset.TabIndex = 3
        Me.PrimaryStockAsset.Tag = "AssetStocks"
        Me.PrimaryStockAsset.Where = ""
        '
        'PrimaryMFAsset
        '
        Me.PrimaryMFAsset.AlreadyLoaded = False
        Me.PrimaryMFAsset.Amount = ""
        Me.PrimaryMFAsset.Checked = "No"
        Me.PrimaryMFAsset.Location = New System.Drawing.Point(8, 160)
        Me.PrimaryMFAsset.Name = "PrimaryMFAsset"
        Me.PrimaryMFAsset.Size = New System.Drawing.Size(224, 72)
        Me.PrimaryMFAsset.TabIndex = 2
        Me.PrimaryMFAsset.Tag = "AssetMutualFunds"
        Me.PrimaryMFAsset.Where = ""
        '
        'PrimaryGovtBondAsset
        '
        Me.PrimaryGovtBondAsset.AlreadyLoaded = False
        Me.PrimaryGovtBondAsset.Amount = ""
        Me.PrimaryGovtBondAsset.Checked = "No"
        Me.PrimaryGovtBondAsset.Location = New System.Drawing.Point(8, 88)
        Me.PrimaryGovtBondAsset.Name = "PrimaryGovtBondAsset"
        Me.PrimaryGovtBondAsset.Size = New System.Drawing.Size(224, 72)
        Me.PrimaryGovtBondAsset.TabIndex = 1
        Me.PrimaryGovtBondAsset.Tag = "AssetGovernmentBonds"
        Me.PrimaryGovtBondAsset.Where = ""
        '
        'PrimaryMuniBondAsset
        '
        Me.PrimaryMuniBondAsset.AlreadyLoaded = False
        Me.PrimaryMuniBondAsset.Amount = ""
        Me.PrimaryMuniBondAsset.Checked = "No"
        Me.PrimaryMuniBondAsset.Location = New System.Drawing.Point(8, 16)
        Me.PrimaryMuniBondAsset.Name = "PrimaryMuniBondAsset"
        Me.PrimaryMuniBondAsset.Size = New System.Drawing.Size(224, 72)
        Me.PrimaryMuniBondAsset.TabIndex = 0
        Me.PrimaryMuniBondAsset.Tag = "AssetMunicipalBonds"
        Me.PrimaryMuniBondAsset.Where = ""
        '
        'tbpPrimaryBankInsurance
        '
        Me.tbpPrimaryBankInsurance.Controls.Add(Me.PrimaryInsurance)
        Me.tbpPrimaryBankInsurance.Controls.Add(Me.PrimaryBank)
        Me.tbpPrimaryBankInsurance.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrimaryBankInsurance.Name = "tbpPrimaryBankInsurance"
        Me.tbpPrimaryBankInsurance.Size = New System.Drawing.Size(720, 374)
        Me.tbpPrimaryBankInsurance.TabIndex = 1
        Me.tbpPrimaryBankInsurance.Text = "Bank/Insurance"
        Me.tbpPrimaryBankInsurance.Visible = False
        '
        'PrimaryInsurance
        '
        Me.PrimaryInsurance.AlreadyLoaded = False
        Me.PrimaryInsurance.Disability = ""
        Me.PrimaryInsurance.DisabilityAmount = ""
        Me.PrimaryInsurance.DisabilityWho = ""
        Me.PrimaryInsurance.Life = ""
        Me.PrimaryInsurance.Location = New System.Drawing.Point(8, 144)
        Me.PrimaryInsurance.LongTerm = ""
        Me.PrimaryInsurance.Name = "PrimaryInsurance"
        Me.PrimaryInsurance.Other = ""
        Me.PrimaryInsurance.OtherAmount = ""
        Me.PrimaryInsurance.OtherWho = ""
        Me.PrimaryInsurance.Second = ""
        Me.PrimaryInsurance.Size = New System.Drawing.Size(464, 144)
        Me.PrimaryInsurance.TabIndex = 1
        Me.PrimaryInsurance.Tag = "InsuranceTypes"
        '
        'PrimaryBank
        '
        Me.PrimaryBank.AlreadyLoaded = False
        Me.PrimaryBank.BankName = ""
        Me.PrimaryBank.CDs = ""
        Me.PrimaryBank.Checking = ""
        Me.PrimaryBank.describe = ""
        Me.PrimaryBank.Location = New System.Drawing.Point(8, 24)
        Me.PrimaryBank.MoneyMarket = ""
        Me.PrimaryBank.Name = "PrimaryBank"
        Me.PrimaryBank.Online = ""
        Me.PrimaryBank.Other = ""
        Me.PrimaryBank.Savings = ""
        Me.PrimaryBank.Size = New System.Drawing.Size(448, 96)
        Me.PrimaryBank.TabIndex = 0
        Me.PrimaryBank.Tag = "BankInformation"
        Me.PrimaryBank.Trust = ""
        '
        'tbpHolder2Outside
        '
        Me.tbpHolder2Outside.Controls.Add(Me.tbcHolder2Assets)
        Me.tbpHolder2Outside.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2Outside.Name = "tbpHolder2Outside"
        Me.tbpHolder2Outside.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder2Outside.TabIndex = 2
        Me.tbpHolder2Outside.Text = "Holder #2"
        Me.tbpHolder2Outside.Visible = False
        '
        'tbcHolder2Assets
        '
        Me.tbcHolder2Assets.Controls.Add(Me.tbpHolder2Assets)
        Me.tbcHolder2Assets.Controls.Add(Me.tbpHolder2BankInsurance)
        Me.tbcHolder2Assets.Location = New System.Drawing.Point(8, 7)
        Me.tbcHolder2Assets.Name = "tbcHolder2Assets"
        Me.tbcHolder2Assets.SelectedIndex = 0
        Me.tbcHolder2Assets.Size = New System.Drawing.Size(728, 400)
        Me.tbcHolder2Assets.TabIndex = 1
        '
        'tbpHolder2Assets
        '
        Me.tbpHolder2Assets.Controls.Add(Me.Holder2FutureIncome)
        Me.tbpHolder2Assets.Controls.Add(Me.grbHolder2Assets)
        Me.tbpHolder2Assets.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2Assets.Name = "tbpHolder2Assets"
        Me.tbpHolder2Assets.Size = New System.Drawing.Size(720, 374)
        Me.tbpHolder2Assets.TabIndex = 0
        Me.tbpHolder2Assets.Text = "Assets"
        '
        'Holder2FutureIncome
        '
        Me.Holder2FutureIncome.AlreadyLoaded = False
        Me.Holder2FutureIncome.Amount = ""
        Me.Holder2FutureIncome.Location = New System.Drawing.Point(8, 264)
        Me.Holder2FutureIncome.LumpSum = ""
        Me.Holder2FutureIncome.Name = "Holder2FutureIncome"
        Me.Holder2FutureIncome.Size = New System.Drawing.Size(528, 96)
        Me.Holder2FutureIncome.Source = ""
        Me.Holder2FutureIncome.TabIndex = 1
        Me.Holder2FutureIncome.Tag = "FutureIncome"
        '
        'grbHolder2Assets
        '
        Me.grbHolder2Assets.Controls.Add(Me.Holder2OtherAsset)
        Me.grbHolder2Assets.Controls.Add(Me.Holder2StockOptionAsset)
        Me.grbHolder2Assets.Controls.Add(Me.Holder2AnnuityAsset)
        Me.grbHolder2Assets.Controls.Add(Me.Holder2RealEstateAsset)
        Me.grbHolder2Assets.Controls.Add(Me.Holder2CDAsset)
        Me.grbHolder2Assets.Controls.Add(Me.Holder2StockAsset)
        Me.grbHolder2Assets.Controls.Add(Me.Holder2MFAsset)
        Me.grbHolder2Assets.Controls.Add(Me.Holder2GovtBondAsset)
        Me.grbHolder2Assets.Controls.Add(Me.Holder2MuniBondAsset)
        Me.grbHolder2Assets.Location = New System.Drawing.Point(8, 8)
        Me.grbHolder2Assets.Name = "grbHolder2Assets"
        Me.grbHolder2Assets.Size = New System.Drawing.Size(712, 240)
        Me.grbHolder2Assets.TabIndex = 0
        Me.grbHolder2Assets.TabStop = False
        Me.grbHolder2Assets.Text = "Assets"
        '
        'Holder2OtherAsset
        '
        Me.Holder2OtherAsset.AlreadyLoaded = False
        Me.Holder2OtherAsset.Amount = ""
        Me.Holder2OtherAsset.Checked = "No"
        Me.Holder2OtherAsset.Location = New System.Drawing.Point(472, 160)
        Me.Holder2OtherAsset.Name = "Holder2OtherAsset"
        Me.Holder2OtherAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder2OtherAsset.TabIndex = 8
        Me.Holder2OtherAsset.Tag = "AssetOther"
        Me.Holder2OtherAsset.Where = ""
        '
        'Holder2StockOptionAsset
        '
        Me.Holder2StockOptionAsset.AlreadyLoaded = False
        Me.Holder2StockOptionAsset.Amount = ""
        Me.Holder2StockOptionAsset.Checked = "No"
        Me.Holder2StockOptionAsset.Location = New System.Drawing.Point(472, 88)
        Me.Holder2StockOptionAsset.Name = "Holder2StockOptionAsset"
        Me.Holder2StockOptionAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder2StockOptionAsset.TabIndex = 7
        Me.Holder2StockOptionAsset.Tag = "AssetStockOptions"
        Me.Holder2StockOptionAsset.Where = ""
        '
        'Holder2AnnuityAsset
        '
        Me.Holder2AnnuityAsset.AlreadyLoaded = False
        Me.Holder2AnnuityAsset.Amount = ""
        Me.Holder2AnnuityAsset.Checked = "No"
        Me.Holder2AnnuityAsset.Location = New System.Drawing.Point(472, 16)
        Me.Holder2AnnuityAsset.Name = "Holder2AnnuityAsset"
        Me.Holder2AnnuityAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder2AnnuityAsset.TabIndex = 6
        Me.Holder2AnnuityAsset.Tag = "AssetAnnuities"
        Me.Holder2AnnuityAsset.Where = ""
        '
        'Holder2RealEstateAsset
        '
        Me.Holder2RealEstateAsset.AlreadyLoaded = False
        Me.Holder2RealEstateAsset.Amount = ""
        Me.Holder2RealEstateAsset.Checked = "No"
        Me.Holder2RealEstateAsset.Location = New System.Drawing.Point(240, 160)
        Me.Holder2RealEstateAsset.Name = "Holder2RealEstateAsset"
        Me.Holder2RealEstateAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder2RealEstateAsset.TabIndex = 5
        Me.Holder2RealEstateAsset.Tag = "AssetRealEstate"
        Me.Holder2RealEstateAsset.Where = ""
        '
        'Holder2CDAsset
        '
        Me.Holder2CDAsset.AlreadyLoaded = False
        Me.Holder2CDAsset.Amount = ""
        Me.Holder2CDAsset.Checked = "No"
        Me.Holder2CDAsset.Location = New System.Drawing.Point(240, 88)
        Me.Holder2CDAsset.Name = "Holder2CDAsset"
        Me.Holder2CDAsset.Size = New System.Drawing.Size(224, 72)
    End Sub
End Class
