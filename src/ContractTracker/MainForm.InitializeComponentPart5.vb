#Region "Imported Namespaces"

Imports System
Imports System.Data.OleDb
Imports System.Environment
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.IO
Imports AccountInfo
#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        '
        'Holder2CDAsset
        '
        Me.Holder2CDAsset.TabIndex = 4
        Me.Holder2CDAsset.Tag = "AssetCDs"
        Me.Holder2CDAsset.Where = ""
        '
        'Holder2StockAsset
        '
        Me.Holder2StockAsset.AlreadyLoaded = False
        Me.Holder2StockAsset.Amount = ""
        Me.Holder2StockAsset.Checked = "No"
        Me.Holder2StockAsset.Location = New System.Drawing.Point(240, 16)
        Me.Holder2StockAsset.Name = "Holder2StockAsset"
        Me.Holder2StockAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder2StockAsset.TabIndex = 3
        Me.Holder2StockAsset.Tag = "AssetStocks"
        Me.Holder2StockAsset.Where = ""
        '
        'Holder2MFAsset
        '
        Me.Holder2MFAsset.AlreadyLoaded = False
        Me.Holder2MFAsset.Amount = ""
        Me.Holder2MFAsset.Checked = "No"
        Me.Holder2MFAsset.Location = New System.Drawing.Point(8, 160)
        Me.Holder2MFAsset.Name = "Holder2MFAsset"
        Me.Holder2MFAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder2MFAsset.TabIndex = 2
        Me.Holder2MFAsset.Tag = "AssetMutualFunds"
        Me.Holder2MFAsset.Where = ""
        '
        'Holder2GovtBondAsset
        '
        Me.Holder2GovtBondAsset.AlreadyLoaded = False
        Me.Holder2GovtBondAsset.Amount = ""
        Me.Holder2GovtBondAsset.Checked = "No"
        Me.Holder2GovtBondAsset.Location = New System.Drawing.Point(8, 88)
        Me.Holder2GovtBondAsset.Name = "Holder2GovtBondAsset"
        Me.Holder2GovtBondAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder2GovtBondAsset.TabIndex = 1
        Me.Holder2GovtBondAsset.Tag = "AssetGovernmentBonds"
        Me.Holder2GovtBondAsset.Where = ""
        '
        'Holder2MuniBondAsset
        '
        Me.Holder2MuniBondAsset.AlreadyLoaded = False
        Me.Holder2MuniBondAsset.Amount = ""
        Me.Holder2MuniBondAsset.Checked = "No"
        Me.Holder2MuniBondAsset.Location = New System.Drawing.Point(8, 16)
        Me.Holder2MuniBondAsset.Name = "Holder2MuniBondAsset"
        Me.Holder2MuniBondAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder2MuniBondAsset.TabIndex = 0
        Me.Holder2MuniBondAsset.Tag = "AssetMunicipalBonds"
        Me.Holder2MuniBondAsset.Where = ""
        '
        'tbpHolder2BankInsurance
        '
        Me.tbpHolder2BankInsurance.Controls.Add(Me.Holder2Insurance)
        Me.tbpHolder2BankInsurance.Controls.Add(Me.Holder2Bank)
        Me.tbpHolder2BankInsurance.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder2BankInsurance.Name = "tbpHolder2BankInsurance"
        Me.tbpHolder2BankInsurance.Size = New System.Drawing.Size(720, 374)
        Me.tbpHolder2BankInsurance.TabIndex = 1
        Me.tbpHolder2BankInsurance.Text = "Bank/Insurance"
        Me.tbpHolder2BankInsurance.Visible = False
        '
        'Holder2Insurance
        '
        Me.Holder2Insurance.AlreadyLoaded = False
        Me.Holder2Insurance.Disability = ""
        Me.Holder2Insurance.DisabilityAmount = ""
        Me.Holder2Insurance.DisabilityWho = ""
        Me.Holder2Insurance.Life = ""
        Me.Holder2Insurance.Location = New System.Drawing.Point(8, 144)
        Me.Holder2Insurance.LongTerm = ""
        Me.Holder2Insurance.Name = "Holder2Insurance"
        Me.Holder2Insurance.Other = ""
        Me.Holder2Insurance.OtherAmount = ""
        Me.Holder2Insurance.OtherWho = ""
        Me.Holder2Insurance.Second = ""
        Me.Holder2Insurance.Size = New System.Drawing.Size(464, 144)
        Me.Holder2Insurance.TabIndex = 1
        Me.Holder2Insurance.Tag = "InsuranceTypes"
        '
        'Holder2Bank
        '
        Me.Holder2Bank.AlreadyLoaded = False
        Me.Holder2Bank.BankName = ""
        Me.Holder2Bank.CDs = ""
        Me.Holder2Bank.Checking = ""
        Me.Holder2Bank.describe = ""
        Me.Holder2Bank.Location = New System.Drawing.Point(8, 24)
        Me.Holder2Bank.MoneyMarket = ""
        Me.Holder2Bank.Name = "Holder2Bank"
        Me.Holder2Bank.Online = ""
        Me.Holder2Bank.Other = ""
        Me.Holder2Bank.Savings = ""
        Me.Holder2Bank.Size = New System.Drawing.Size(448, 96)
        Me.Holder2Bank.TabIndex = 0
        Me.Holder2Bank.Tag = "BankInformation"
        Me.Holder2Bank.Trust = ""
        '
        'tbpHolder3Outside
        '
        Me.tbpHolder3Outside.Controls.Add(Me.tbcHolder3Assets)
        Me.tbpHolder3Outside.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3Outside.Name = "tbpHolder3Outside"
        Me.tbpHolder3Outside.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder3Outside.TabIndex = 3
        Me.tbpHolder3Outside.Text = "Holder #3"
        Me.tbpHolder3Outside.Visible = False
        '
        'tbcHolder3Assets
        '
        Me.tbcHolder3Assets.Controls.Add(Me.tbpHolder3Assets)
        Me.tbcHolder3Assets.Controls.Add(Me.tbpHolder3BankInsurance)
        Me.tbcHolder3Assets.Location = New System.Drawing.Point(8, 7)
        Me.tbcHolder3Assets.Name = "tbcHolder3Assets"
        Me.tbcHolder3Assets.SelectedIndex = 0
        Me.tbcHolder3Assets.Size = New System.Drawing.Size(728, 400)
        Me.tbcHolder3Assets.TabIndex = 1

        Me.tbpHolder3Assets.Controls.Add(Me.Holder3FutureIncome)
        Me.tbpHolder3Assets.Controls.Add(Me.grbHolder3Assets)
        Me.tbpHolder3Assets.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3Assets.Name = "tbpHolder3Assets"
        Me.tbpHolder3Assets.Size = New System.Drawing.Size(720, 374)
        Me.tbpHolder3Assets.TabIndex = 0
        Me.tbpHolder3Assets.Text = "Assets"
        '
        'Holder3FutureIncome
        '
        Me.Holder3FutureIncome.AlreadyLoaded = False
        Me.Holder3FutureIncome.Amount = ""
        Me.Holder3FutureIncome.Location = New System.Drawing.Point(8, 264)
        Me.Holder3FutureIncome.LumpSum = ""
        Me.Holder3FutureIncome.Name = "Holder3FutureIncome"
        Me.Holder3FutureIncome.Size = New System.Drawing.Size(528, 96)
        Me.Holder3FutureIncome.Source = ""
        Me.Holder3FutureIncome.TabIndex = 1
        Me.Holder3FutureIncome.Tag = "FutureIncome"
        '
        'grbHolder3Assets
        '
        Me.grbHolder3Assets.Controls.Add(Me.Holder3MFAsset)
        Me.grbHolder3Assets.Controls.Add(Me.Holder3GovtBondAsset)
        Me.grbHolder3Assets.Controls.Add(Me.Holder3MuniBondAsset)
        Me.grbHolder3Assets.Controls.Add(Me.Holder3RealEstateAsset)
        Me.grbHolder3Assets.Controls.Add(Me.Holder3CDAsset)
        Me.grbHolder3Assets.Controls.Add(Me.Holder3StockAsset)
        Me.grbHolder3Assets.Controls.Add(Me.Holder3OtherAsset)
        Me.grbHolder3Assets.Controls.Add(Me.Holder3StockOptionAsset)
        Me.grbHolder3Assets.Controls.Add(Me.Holder3AnnuityAsset)
        Me.grbHolder3Assets.Location = New System.Drawing.Point(8, 8)
        Me.grbHolder3Assets.Name = "grbHolder3Assets"
        Me.grbHolder3Assets.Size = New System.Drawing.Size(712, 240)
        Me.grbHolder3Assets.TabIndex = 0
        Me.grbHolder3Assets.TabStop = False
        Me.grbHolder3Assets.Text = "Assets"
        '
        'Holder3MFAsset
        '
        Me.Holder3MFAsset.AlreadyLoaded = False
        Me.Holder3MFAsset.Amount = ""
        Me.Holder3MFAsset.Checked = "No"
        Me.Holder3MFAsset.Location = New System.Drawing.Point(8, 160)
        Me.Holder3MFAsset.Name = "Holder3MFAsset"
        Me.Holder3MFAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder3MFAsset.TabIndex = 2
        Me.Holder3MFAsset.Tag = "AssetMutualFunds"
        Me.Holder3MFAsset.Where = ""
        '
        'Holder3GovtBondAsset
        '
        Me.Holder3GovtBondAsset.AlreadyLoaded = False
        Me.Holder3GovtBondAsset.Amount = ""
        Me.Holder3GovtBondAsset.Checked = "No"
        Me.Holder3GovtBondAsset.Location = New System.Drawing.Point(8, 88)
        Me.Holder3GovtBondAsset.Name = "Holder3GovtBondAsset"
        Me.Holder3GovtBondAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder3GovtBondAsset.TabIndex = 1
        Me.Holder3GovtBondAsset.Tag = "AssetGovernmentBonds"
        Me.Holder3GovtBondAsset.Where = ""
        '
        'Holder3MuniBondAsset
        '
        Me.Holder3MuniBondAsset.AlreadyLoaded = False
        Me.Holder3MuniBondAsset.Amount = ""
        Me.Holder3MuniBondAsset.Checked = "No"
        Me.Holder3MuniBondAsset.Location = New System.Drawing.Point(8, 16)
        Me.Holder3MuniBondAsset.Name = "Holder3MuniBondAsset"
        Me.Holder3MuniBondAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder3MuniBondAsset.TabIndex = 0
        Me.Holder3MuniBondAsset.Tag = "AssetMunicipalBonds"
        Me.Holder3MuniBondAsset.Where = ""
        '
        'Holder3RealEstateAsset
        '
        Me.Holder3RealEstateAsset.AlreadyLoaded = False
        Me.Holder3RealEstateAsset.Amount = ""
        Me.Holder3RealEstateAsset.Checked = "No"
        Me.Holder3RealEstateAsset.Location = New System.Drawing.Point(240, 160)
        Me.Holder3RealEstateAsset.Name = "Holder3RealEstateAsset"
        Me.Holder3RealEstateAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder3RealEstateAsset.TabIndex = 5
        Me.Holder3RealEstateAsset.Tag = "AssetRealEstate"
        Me.Holder3RealEstateAsset.Where = ""
        '
        'Holder3CDAsset
        '
        Me.Holder3CDAsset.AlreadyLoaded = False
        Me.Holder3CDAsset.Amount = ""
        Me.Holder3CDAsset.Checked = "No"
        Me.Holder3CDAsset.Location = New System.Drawing.Point(240, 88)
        Me.Holder3CDAsset.Name = "Holder3CDAsset"
        Me.Holder3CDAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder3CDAsset.TabIndex = 4
        Me.Holder3CDAsset.Tag = "AssetCDs"
        Me.Holder3CDAsset.Where = ""
        '
        'Holder3StockAsset
        '
        Me.Holder3StockAsset.AlreadyLoaded = False
        Me.Holder3StockAsset.Amount = ""
        Me.Holder3StockAsset.Checked = "No"
        Me.Holder3StockAsset.Location = New System.Drawing.Point(240, 16)
        Me.Holder3StockAsset.Name = "Holder3StockAsset"
        Me.Holder3StockAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder3StockAsset.TabIndex = 3
        Me.Holder3StockAsset.Tag = "AssetStocks"
        Me.Holder3StockAsset.Where = ""
        '
        'Holder3OtherAsset
        '
        Me.Holder3OtherAsset.AlreadyLoaded = False
        Me.Holder3OtherAsset.Amount = ""
        Me.Holder3OtherAsset.Checked = "No"
        Me.Holder3OtherAsset.Location = New System.Drawing.Point(472, 160)
        Me.Holder3OtherAsset.Name = "Holder3OtherAsset"
        Me.Holder3OtherAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder3OtherAsset.TabIndex = 8
        Me.Holder3OtherAsset.Tag = "AssetOther"
        Me.Holder3OtherAsset.Where = ""
        '
        'Holder3StockOptionAsset
        '
        Me.Holder3StockOptionAsset.AlreadyLoaded = False
        Me.Holder3StockOptionAsset.Amount = ""
        Me.Holder3StockOptionAsset.Checked = "No"
        Me.Holder3StockOptionAsset.Location = New System.Drawing.Point(472, 88)
        Me.Holder3StockOptionAsset.Name = "Holder3StockOptionAsset"
        Me.Holder3StockOptionAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder3StockOptionAsset.TabIndex = 7
        Me.Holder3StockOptionAsset.Tag = "AssetStockOptions"
        Me.Holder3StockOptionAsset.Where = ""
        '
        'Holder3AnnuityAsset
        '
        Me.Holder3AnnuityAsset.AlreadyLoaded = False
        Me.Holder3AnnuityAsset.Amount = ""
        Me.Holder3AnnuityAsset.Checked = "No"
        Me.Holder3AnnuityAsset.Location = New System.Drawing.Point(472, 16)
        Me.Holder3AnnuityAsset.Name = "Holder3AnnuityAsset"
        Me.Holder3AnnuityAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder3AnnuityAsset.TabIndex = 6
        Me.Holder3AnnuityAsset.Tag = "AssetAnnuities"
        Me.Holder3AnnuityAsset.Where = ""

        Me.tbpHolder3BankInsurance.Controls.Add(Me.Holder3Insurance)
        Me.tbpHolder3BankInsurance.Controls.Add(Me.Holder3Bank)
        Me.tbpHolder3BankInsurance.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder3BankInsurance.Name = "tbpHolder3BankInsurance"
        Me.tbpHolder3BankInsurance.Size = New System.Drawing.Size(720, 374)
        Me.tbpHolder3BankInsurance.TabIndex = 1
        Me.tbpHolder3BankInsurance.Text = "Bank/Insurance"
        Me.tbpHolder3BankInsurance.Visible = False
        '
        'Holder3Insurance
        '
        Me.Holder3Insurance.AlreadyLoaded = False
        Me.Holder3Insurance.Disability = ""
        Me.Holder3Insurance.DisabilityAmount = ""
        Me.Holder3Insurance.DisabilityWho = ""
        Me.Holder3Insurance.Life = ""
        Me.Holder3Insurance.Location = New System.Drawing.Point(8, 144)
        Me.Holder3Insurance.LongTerm = ""
        Me.Holder3Insurance.Name = "Holder3Insurance"
        Me.Holder3Insurance.Other = ""
        Me.Holder3Insurance.OtherAmount = ""
        Me.Holder3Insurance.OtherWho = ""
        Me.Holder3Insurance.Second = ""
        Me.Holder3Insurance.Size = New System.Drawing.Size(464, 144)
        Me.Holder3Insurance.TabIndex = 1
        Me.Holder3Insurance.Tag = "InsuranceTypes"
        '
        'Holder3Bank
        '
        Me.Holder3Bank.AlreadyLoaded = False
        Me.Holder3Bank.BankName = ""
        Me.Holder3Bank.CDs = ""
        Me.Holder3Bank.Checking = ""
        Me.Holder3Bank.describe = ""
        Me.Holder3Bank.Location = New System.Drawing.Point(8, 24)
        Me.Holder3Bank.MoneyMarket = ""
        Me.Holder3Bank.Name = "Holder3Bank"
        Me.Holder3Bank.Online = ""
        Me.Holder3Bank.Other = ""
        Me.Holder3Bank.Savings = ""
        Me.Holder3Bank.Size = New System.Drawing.Size(448, 96)
        Me.Holder3Bank.TabIndex = 0
        Me.Holder3Bank.Tag = "BankInformation"
        Me.Holder3Bank.Trust = ""
        '
        'tbpHolder4Outside
        '
        Me.tbpHolder4Outside.Controls.Add(Me.tbcHolder4Assets)
        Me.tbpHolder4Outside.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4Outside.Name = "tbpHolder4Outside"
        Me.tbpHolder4Outside.Size = New System.Drawing.Size(744, 414)
        Me.tbpHolder4Outside.TabIndex = 4
        Me.tbpHolder4Outside.Text = "Holder #4"
        Me.tbpHolder4Outside.Visible = False
        '
        'tbcHolder4Assets
        '
        Me.tbcHolder4Assets.Controls.Add(Me.tbpHolder4Assets)
        Me.tbcHolder4Assets.Controls.Add(Me.tbpHolder4BankInsurance)
        Me.tbcHolder4Assets.Location = New System.Drawing.Point(8, 8)
        Me.tbcHolder4Assets.Name = "tbcHolder4Assets"
        Me.tbcHolder4Assets.SelectedIndex = 0
        Me.tbcHolder4Assets.Size = New System.Drawing.Size(728, 400)
        Me.tbcHolder4Assets.TabIndex = 0

        Me.tbpHolder4Assets.Controls.Add(Me.Holder4FutureIncome)
        Me.tbpHolder4Assets.Controls.Add(Me.grbHolder4Assets)
        Me.tbpHolder4Assets.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4Assets.Name = "tbpHolder4Assets"
        Me.tbpHolder4Assets.Size = New System.Drawing.Size(720, 374)
        Me.tbpHolder4Assets.TabIndex = 0
        Me.tbpHolder4Assets.Text = "Assets"
        '
        'Holder4FutureIncome
        '
        Me.Holder4FutureIncome.AlreadyLoaded = False
        Me.Holder4FutureIncome.Amount = ""
        Me.Holder4FutureIncome.Location = New System.Drawing.Point(8, 264)
        Me.Holder4FutureIncome.LumpSum = ""
        Me.Holder4FutureIncome.Name = "Holder4FutureIncome"
        Me.Holder4FutureIncome.Size = New System.Drawing.Size(528, 96)
        Me.Holder4FutureIncome.Source = ""
        Me.Holder4FutureIncome.TabIndex = 1
        Me.Holder4FutureIncome.Tag = "FutureIncome"
        '
        'grbHolder4Assets
        '
        Me.grbHolder4Assets.Controls.Add(Me.Holder4OtherAsset)
        Me.grbHolder4Assets.Controls.Add(Me.Holder4StockOptionAsset)
        Me.grbHolder4Assets.Controls.Add(Me.Holder4AnnuityAsset)
        Me.grbHolder4Assets.Controls.Add(Me.Holder4RealEstateAsset)
        Me.grbHolder4Assets.Controls.Add(Me.Holder4CDAsset)
        Me.grbHolder4Assets.Controls.Add(Me.Holder4StockAsset)
        Me.grbHolder4Assets.Controls.Add(Me.Holder4MFAsset)
        Me.grbHolder4Assets.Controls.Add(Me.Holder4GovtBondAsset)
        Me.grbHolder4Assets.Controls.Add(Me.Holder4MuniBondAsset)
        Me.grbHolder4Assets.Location = New System.Drawing.Point(8, 8)
        Me.grbHolder4Assets.Name = "grbHolder4Assets"
        Me.grbHolder4Assets.Size = New System.Drawing.Size(712, 240)
        Me.grbHolder4Assets.TabIndex = 0
        Me.grbHolder4Assets.TabStop = False
        Me.grbHolder4Assets.Text = "Assets"
        '
        'Holder4OtherAsset
        '
        Me.Holder4OtherAsset.AlreadyLoaded = False
        Me.Holder4OtherAsset.Amount = ""
        Me.Holder4OtherAsset.Checked = "No"
        Me.Holder4OtherAsset.Location = New System.Drawing.Point(472, 160)
        Me.Holder4OtherAsset.Name = "Holder4OtherAsset"
        Me.Holder4OtherAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder4OtherAsset.TabIndex = 8
        Me.Holder4OtherAsset.Tag = "AssetOther"
        Me.Holder4OtherAsset.Where = ""
        '
        'Holder4StockOptionAsset
        '
        Me.Holder4StockOptionAsset.AlreadyLoaded = False
        Me.Holder4StockOptionAsset.Amount = ""
        Me.Holder4StockOptionAsset.Checked = "No"
        Me.Holder4StockOptionAsset.Location = New System.Drawing.Point(472, 88)
        Me.Holder4StockOptionAsset.Name = "Holder4StockOptionAsset"
        Me.Holder4StockOptionAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder4StockOptionAsset.TabIndex = 7
        Me.Holder4StockOptionAsset.Tag = "AssetStockOptions"
        Me.Holder4StockOptionAsset.Where = ""
        '
        'Holder4AnnuityAsset
        '
        Me.Holder4AnnuityAsset.AlreadyLoaded = False
        Me.Holder4AnnuityAsset.Amount = ""
        Me.Holder4AnnuityAsset.Checked = "No"
        Me.Holder4AnnuityAsset.Location = New System.Drawing.Point(472, 16)
        Me.Holder4AnnuityAsset.Name = "Holder4AnnuityAsset"
        Me.Holder4AnnuityAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder4AnnuityAsset.TabIndex = 6
        Me.Holder4AnnuityAsset.Tag = "AssetAnnuities"
        Me.Holder4AnnuityAsset.Where = ""
        '
        'Holder4RealEstateAsset
        '
        Me.Holder4RealEstateAsset.AlreadyLoaded = False
        Me.Holder4RealEstateAsset.Amount = ""
        Me.Holder4RealEstateAsset.Checked = "No"
        Me.Holder4RealEstateAsset.Location = New System.Drawing.Point(240, 160)
        Me.Holder4RealEstateAsset.Name = "Holder4RealEstateAsset"
        Me.Holder4RealEstateAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder4RealEstateAsset.TabIndex = 5
        Me.Holder4RealEstateAsset.Tag = "AssetRealEstate"
        Me.Holder4RealEstateAsset.Where = ""
        '
        'Holder4CDAsset
        '
        Me.Holder4CDAsset.AlreadyLoaded = False
        Me.Holder4CDAsset.Amount = ""
        Me.Holder4CDAsset.Checked = "No"
        Me.Holder4CDAsset.Location = New System.Drawing.Point(240, 88)
        Me.Holder4CDAsset.Name = "Holder4CDAsset"
        Me.Holder4CDAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder4CDAsset.TabIndex = 4
        Me.Holder4CDAsset.Tag = "AssetCDs"
        Me.Holder4CDAsset.Where = ""
        '
        'Holder4StockAsset
        '
        Me.Holder4StockAsset.AlreadyLoaded = False
        Me.Holder4StockAsset.Amount = ""
        Me.Holder4StockAsset.Checked = "No"
        Me.Holder4StockAsset.Location = New System.Drawing.Point(240, 16)
        Me.Holder4StockAsset.Name = "Holder4StockAsset"
        Me.Holder4StockAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder4StockAsset.TabIndex = 3
        Me.Holder4StockAsset.Tag = "AssetStocks"
        Me.Holder4StockAsset.Where = ""
        '
        'Holder4MFAsset
        '
        Me.Holder4MFAsset.AlreadyLoaded = False
        Me.Holder4MFAsset.Amount = ""
        Me.Holder4MFAsset.Checked = "No"
        Me.Holder4MFAsset.Location = New System.Drawing.Point(8, 160)
        Me.Holder4MFAsset.Name = "Holder4MFAsset"
        Me.Holder4MFAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder4MFAsset.TabIndex = 2
        Me.Holder4MFAsset.Tag = "AssetMutualFunds"
        Me.Holder4MFAsset.Where = ""
        '
        'Holder4GovtBondAsset
        '
        Me.Holder4GovtBondAsset.AlreadyLoaded = False
        Me.Holder4GovtBondAsset.Amount = ""
        Me.Holder4GovtBondAsset.Checked = "No"
        Me.Holder4GovtBondAsset.Location = New System.Drawing.Point(8, 88)
        Me.Holder4GovtBondAsset.Name = "Holder4GovtBondAsset"
        Me.Holder4GovtBondAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder4GovtBondAsset.TabIndex = 1
        Me.Holder4GovtBondAsset.Tag = "AssetGovernmentBonds"
        Me.Holder4GovtBondAsset.Where = ""
        '
        'Holder4MuniBondAsset
        '
        Me.Holder4MuniBondAsset.AlreadyLoaded = False
        Me.Holder4MuniBondAsset.Amount = ""
        Me.Holder4MuniBondAsset.Checked = "No"
        Me.Holder4MuniBondAsset.Location = New System.Drawing.Point(8, 16)
        Me.Holder4MuniBondAsset.Name = "Holder4MuniBondAsset"
        Me.Holder4MuniBondAsset.Size = New System.Drawing.Size(224, 72)
        Me.Holder4MuniBondAsset.TabIndex = 0
        Me.Holder4MuniBondAsset.Tag = "AssetMunicipalBonds"
        Me.Holder4MuniBondAsset.Where = ""

        Me.tbpHolder4BankInsurance.Controls.Add(Me.Holder4Insurance)
        Me.tbpHolder4BankInsurance.Controls.Add(Me.Holder4Bank)
        Me.tbpHolder4BankInsurance.Location = New System.Drawing.Point(4, 22)
        Me.tbpHolder4BankInsurance.Name = "tbpHolder4BankInsurance"
        Me.tbpHolder4BankInsurance.Size = New System.Drawing.Size(720, 374)
        Me.tbpHolder4BankInsurance.TabIndex = 1
        Me.tbpHolder4BankInsurance.Text = "Bank/Insurance"
        Me.tbpHolder4BankInsurance.Visible = False
        '
        'Holder4Insurance
        '
        Me.Holder4Insurance.AlreadyLoaded = False
        Me.Holder4Insurance.Disability = ""
        Me.Holder4Insurance.DisabilityAmount = ""
        Me.Holder4Insurance.DisabilityWho = ""
        Me.Holder4Insurance.Life = ""
        Me.Holder4Insurance.Location = New System.Drawing.Point(8, 144)
        Me.Holder4Insurance.LongTerm = ""
        Me.Holder4Insurance.Name = "Holder4Insurance"
        Me.Holder4Insurance.Other = ""
        Me.Holder4Insurance.OtherAmount = ""
        Me.Holder4Insurance.OtherWho = ""
        Me.Holder4Insurance.Second = ""
        Me.Holder4Insurance.Size = New System.Drawing.Size(464, 144)
        Me.Holder4Insurance.TabIndex = 1
        Me.Holder4Insurance.Tag = "InsuranceTypes"
        '
        'Holder4Bank
        '
        Me.Holder4Bank.AlreadyLoaded = False
        Me.Holder4Bank.BankName = ""
        Me.Holder4Bank.CDs = ""
        Me.Holder4Bank.Checking = ""
        Me.Holder4Bank.describe = ""
        Me.Holder4Bank.Location = New System.Drawing.Point(8, 24)
        Me.Holder4Bank.MoneyMarket = ""
        Me.Holder4Bank.Name = "Holder4Bank"
        Me.Holder4Bank.Online = ""
        Me.Holder4Bank.Other = ""
        Me.Holder4Bank.Savings = ""
        Me.Holder4Bank.Size = New System.Drawing.Size(448, 96)
        Me.Holder4Bank.TabIndex = 0
        Me.Holder4Bank.Tag = "BankInformation"
        Me.Holder4Bank.Trust = ""
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuSave, Me.mnuSaveNew, Me.mnuOpenRecord, Me.mnuMaintenance})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 0
        Me.mnuExit.Text = "E&xit"
        '
        'mnuSave
        '
        Me.mnuSave.Index = 1
        Me.mnuSave.Text = "&Save"
        '
        'mnuSaveNew
        '
        Me.mnuSaveNew.Index = 2
        Me.mnuSaveNew.Text = "Save/&Add New Account"
        '
        'mnuOpenRecord
        '
        Me.mnuOpenRecord.Index = 3
        Me.mnuOpenRecord.Text = "&Open Record"
        '
        'mnuMaintenance
        '
        Me.mnuMaintenance.Index = 4
        Me.mnuMaintenance.Text = "&Maintenance"
        '
        'btnContactMovePrevious
        '
        Me.btnContactMovePrevious.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContactMovePrevious.Location = New System.Drawing.Point(16, 512)
        Me.btnContactMovePrevious.Name = "btnContactMovePrevious"
        Me.btnContactMovePrevious.Size = New System.Drawing.Size(136, 24)
        Me.btnContactMovePrevious.TabIndex = 38
        Me.btnContactMovePrevious.Text = "<- Move &Previous "
        Me.btnContactMovePrevious.Visible = False
        '
        'btnContactMovenext
        '
        Me.btnContactMovenext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContactMovenext.Location = New System.Drawing.Point(656, 512)
        Me.btnContactMovenext.Name = "btnContactMovenext"
        Me.btnContactMovenext.Size = New System.Drawing.Size(128, 24)
        Me.btnContactMovenext.TabIndex = 37
        Me.btnContactMovenext.Text = "Move &Next ->"
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(800, 547)
        Me.Controls.Add(Me.btnContactMovePrevious)
        Me.Controls.Add(Me.btnContactMovenext)
        Me.Controls.Add(Me.tbcContacts)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contact Tracker"
        Me.tbcContacts.ResumeLayout(False)
        Me.tbpAccountDetail.ResumeLayout(False)
        Me.tbpAccountNames.ResumeLayout(False)
        Me.tbcAccountName.ResumeLayout(False)
        Me.tbpPrimary.ResumeLayout(False)
        Me.tbpSpouse.ResumeLayout(False)
        Me.tbpHolder2.ResumeLayout(False)
        Me.tbpHolder3.ResumeLayout(False)
        Me.tbpHolder4.ResumeLayout(False)
        Me.tbpBeneficiary.ResumeLayout(False)
        Me.tbpAssociates.ResumeLayout(False)
        Me.tbpContactInfo.ResumeLayout(False)
        Me.tbcContactInfo.ResumeLayout(False)
        Me.tbpPrimaryContact.ResumeLayout(False)
        Me.tbpHolder2Contact.ResumeLayout(False)
        Me.tbpHolder3Contact.ResumeLayout(False)
        Me.tbpHolder4Contact.ResumeLayout(False)
        Me.tbpSecurity.ResumeLayout(False)
        Me.tbcSecurity.ResumeLayout(False)
        Me.tbpPrimarySecurity.ResumeLayout(False)
        Me.tbpHolder2Security.ResumeLayout(False)
        Me.tbpHolder3Security.ResumeLayout(False)
        Me.tbpHolder4Security.ResumeLayout(False)
        Me.tbpFinancial.ResumeLayout(False)
        Me.tbcFinancial.ResumeLayout(False)
        Me.tbpPrimaryFinancial.ResumeLayout(False)
        Me.tbpHolder2Financial.ResumeLayout(False)
        Me.tbpHolder3Financial.ResumeLayout(False)
        Me.tbpHolder4Financial.ResumeLayout(False)
        Me.tbpChecking.ResumeLayout(False)
        Me.tbpTransactions.ResumeLayout(False)
        Me.tbpLegal.ResumeLayout(False)
        Me.tbcLegal.ResumeLayout(False)
        Me.tbpPrimaryLegal.ResumeLayout(False)
        Me.tbpHolder2Legal.ResumeLayout(False)
        Me.tbpHolder3Legal.ResumeLayout(False)
        Me.tbpHolder4Legal.ResumeLayout(False)
        Me.tbpEmployment.ResumeLayout(False)
        Me.tbcEmployment.ResumeLayout(False)
        Me.tbpPrimaryEmployment.ResumeLayout(False)
        Me.tbpHolder2Employment.ResumeLayout(False)
        Me.tbpHolder3Employment.ResumeLayout(False)
        Me.tbpHolder4Employment.ResumeLayout(False)
        Me.tbpFamily.ResumeLayout(False)
        Me.tbcFamily.ResumeLayout(False)
        Me.tbpPrimaryFamily.ResumeLayout(False)
        Me.tbpHolder2Family.ResumeLayout(False)
        Me.tbpHolder3Family.ResumeLayout(False)
        Me.tbpHolder4Family.ResumeLayout(False)
        Me.tbpMail.ResumeLayout(False)
        Me.tbcMail.ResumeLayout(False)
        Me.tbpPrimaryMail.ResumeLayout(False)
        Me.tbcPrimaryMail.ResumeLayout(False)
        Me.tbpPrimaryTemporary.ResumeLayout(False)
        Me.tbpPrimaryDuplicate.ResumeLayout(False)
        Me.tbpHolder2Mail.ResumeLayout(False)
        Me.tbcHolder2Mail.ResumeLayout(False)
        Me.tbpHolder2Temporary.ResumeLayout(False)
        Me.tbpHolder2Duplicate.ResumeLayout(False)
        Me.tbpHolder3Mail.ResumeLayout(False)
        Me.tbcHolder3Mail.ResumeLayout(False)
        Me.tbpHolder3Temporary.ResumeLayout(False)
        Me.tbpHolder3Duplicate.ResumeLayout(False)
        Me.tbpHolder4Mail.ResumeLayout(False)
        Me.tbcHolder4Mail.ResumeLayout(False)
        Me.tbpHolder4Temporary.ResumeLayout(False)
        Me.tbpHolder4Duplicate.ResumeLayout(False)
        Me.tbpExperience.ResumeLayout(False)
        Me.grbExperience.ResumeLayout(False)
        Me.grbGoals.ResumeLayout(False)
        Me.tbpRetirement.ResumeLayout(False)
        Me.tbcRetirementUsers.ResumeLayout(False)
        Me.tbpPrimaryRetirement.ResumeLayout(False)
        Me.grbRetirement.ResumeLayout(False)
        Me.tbpHolder2Retirement.ResumeLayout(False)
        Me.grbHolder2Retirement.ResumeLayout(False)
        Me.tbpHolder3Retirement.ResumeLayout(False)
        Me.grbHolder3Retirement.ResumeLayout(False)
        Me.tbpHolder4Retirement.ResumeLayout(False)
        Me.grbHolder4Retirement.ResumeLayout(False)
        Me.tbpOutsideAssets.ResumeLayout(False)
        Me.tbcOutsideAssets.ResumeLayout(False)
        Me.tbpPrimaryOutside.ResumeLayout(False)
        Me.tbcPrimaryAssets.ResumeLayout(False)
        Me.tbpPrimaryAssets.ResumeLayout(False)
        Me.grbPrimaryAssets.ResumeLayout(False)
        Me.tbpPrimaryBankInsurance.ResumeLayout(False)
        Me.tbpHolder2Outside.ResumeLayout(False)
        Me.tbcHolder2Assets.ResumeLayout(False)
        Me.tbpHolder2Assets.ResumeLayout(False)
        Me.grbHolder2Assets.ResumeLayout(False)
        Me.tbpHolder2BankInsurance.ResumeLayout(False)
        Me.tbpHolder3Outside.ResumeLayout(False)
        Me.tbcHolder3Assets.ResumeLayout(False)
        Me.tbpHolder3Assets.ResumeLayout(False)
        Me.grbHolder3Assets.ResumeLayout(False)
        Me.tbpHolder3BankInsurance.ResumeLayout(False)
        Me.tbpHolder4Outside.ResumeLayout(False)
        Me.tbcHolder4Assets.ResumeLayout(False)
        Me.tbpHolder4Assets.ResumeLayout(False)
        Me.grbHolder4Assets.ResumeLayout(False)
        Me.tbpHolder4BankInsurance.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
