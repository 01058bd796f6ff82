<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OtherBrokerage
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grbOtherBrokerage As System.Windows.Forms.GroupBox
    Friend WithEvents lsvOtherBrokerage As System.Windows.Forms.ListView
    Friend WithEvents cboApproximateValue As System.Windows.Forms.ComboBox
    Friend WithEvents lblApproximateValue As System.Windows.Forms.Label
    Friend WithEvents ckDebitCardYes As System.Windows.Forms.CheckBox
    Friend WithEvents ckCheckWritingyes As System.Windows.Forms.CheckBox
    Friend WithEvents ckMarginYes As System.Windows.Forms.CheckBox
    Friend WithEvents ckMutualFundsYes As System.Windows.Forms.CheckBox
    Friend WithEvents ckBondsYes As System.Windows.Forms.CheckBox
    Friend WithEvents ckStockYes As System.Windows.Forms.CheckBox
    Friend WithEvents lblInvestmentType As System.Windows.Forms.Label
    Friend WithEvents lblInstitutionName As System.Windows.Forms.Label
    Friend WithEvents txtInstitutionName As System.Windows.Forms.TextBox
    Friend WithEvents colInstitution As System.Windows.Forms.ColumnHeader
    Friend WithEvents colApproxValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents colStocks As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBonds As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMutualFunds As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMargin As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCheckwriting As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDebitCard As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grbOtherBrokerage = New System.Windows.Forms.GroupBox
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.lsvOtherBrokerage = New System.Windows.Forms.ListView
        Me.colInstitution = New System.Windows.Forms.ColumnHeader
        Me.colApproxValue = New System.Windows.Forms.ColumnHeader
        Me.colStocks = New System.Windows.Forms.ColumnHeader
        Me.colBonds = New System.Windows.Forms.ColumnHeader
        Me.colMutualFunds = New System.Windows.Forms.ColumnHeader
        Me.colMargin = New System.Windows.Forms.ColumnHeader
        Me.colCheckwriting = New System.Windows.Forms.ColumnHeader
        Me.colDebitCard = New System.Windows.Forms.ColumnHeader
        Me.cboApproximateValue = New System.Windows.Forms.ComboBox
        Me.lblApproximateValue = New System.Windows.Forms.Label
        Me.ckDebitCardYes = New System.Windows.Forms.CheckBox
        Me.ckCheckWritingyes = New System.Windows.Forms.CheckBox
        Me.ckMarginYes = New System.Windows.Forms.CheckBox
        Me.ckMutualFundsYes = New System.Windows.Forms.CheckBox
        Me.ckBondsYes = New System.Windows.Forms.CheckBox
        Me.ckStockYes = New System.Windows.Forms.CheckBox
        Me.lblInvestmentType = New System.Windows.Forms.Label
        Me.lblInstitutionName = New System.Windows.Forms.Label
        Me.txtInstitutionName = New System.Windows.Forms.TextBox
        Me.grbOtherBrokerage.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbOtherBrokerage
        '
        Me.grbOtherBrokerage.Controls.Add(Me.btnEdit)
        Me.grbOtherBrokerage.Controls.Add(Me.btnRemove)
        Me.grbOtherBrokerage.Controls.Add(Me.btnAdd)
        Me.grbOtherBrokerage.Controls.Add(Me.lsvOtherBrokerage)
        Me.grbOtherBrokerage.Controls.Add(Me.cboApproximateValue)
        Me.grbOtherBrokerage.Controls.Add(Me.lblApproximateValue)
        Me.grbOtherBrokerage.Controls.Add(Me.ckDebitCardYes)
        Me.grbOtherBrokerage.Controls.Add(Me.ckCheckWritingyes)
        Me.grbOtherBrokerage.Controls.Add(Me.ckMarginYes)
        Me.grbOtherBrokerage.Controls.Add(Me.ckMutualFundsYes)
        Me.grbOtherBrokerage.Controls.Add(Me.ckBondsYes)
        Me.grbOtherBrokerage.Controls.Add(Me.ckStockYes)
        Me.grbOtherBrokerage.Controls.Add(Me.lblInvestmentType)
        Me.grbOtherBrokerage.Controls.Add(Me.lblInstitutionName)
        Me.grbOtherBrokerage.Controls.Add(Me.txtInstitutionName)
        Me.grbOtherBrokerage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbOtherBrokerage.Location = New System.Drawing.Point(0, 0)
        Me.grbOtherBrokerage.Name = "grbOtherBrokerage"
        Me.grbOtherBrokerage.Size = New System.Drawing.Size(728, 224)
        Me.grbOtherBrokerage.TabIndex = 32
        Me.grbOtherBrokerage.TabStop = False
        Me.grbOtherBrokerage.Text = "Other Brokerage Accounts"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(280, 80)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(160, 32)
        Me.btnEdit.TabIndex = 9
        Me.btnEdit.Text = "&Edit Entry"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(472, 80)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(160, 32)
        Me.btnRemove.TabIndex = 10
        Me.btnRemove.Text = "&Remove Entry"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(88, 80)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(160, 32)
        Me.btnAdd.TabIndex = 8
        Me.btnAdd.Text = "&Add Entry"
        '
        'lsvOtherBrokerage
        '
        Me.lsvOtherBrokerage.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colInstitution, Me.colApproxValue, Me.colStocks, Me.colBonds, Me.colMutualFunds, Me.colMargin, Me.colCheckwriting, Me.colDebitCard})
        Me.lsvOtherBrokerage.FullRowSelect = True
        Me.lsvOtherBrokerage.GridLines = True
        Me.lsvOtherBrokerage.Location = New System.Drawing.Point(8, 120)
        Me.lsvOtherBrokerage.Name = "lsvOtherBrokerage"
        Me.lsvOtherBrokerage.Size = New System.Drawing.Size(712, 96)
        Me.lsvOtherBrokerage.TabIndex = 46
        Me.lsvOtherBrokerage.View = System.Windows.Forms.View.Details
        '
        'colInstitution
        '
        Me.colInstitution.Text = "Institution Name"
        Me.colInstitution.Width = 125
        '
        'colApproxValue
        '
        Me.colApproxValue.Text = "Value"
        Me.colApproxValue.Width = 125
        '
        'colStocks
        '
        Me.colStocks.Text = "Stocks"
        '
        'colBonds
        '
        Me.colBonds.Text = "Bonds"
        '
        'colMutualFunds
        '
        Me.colMutualFunds.Text = "Mutual Funds"
        Me.colMutualFunds.Width = 105
        '
        'colMargin
        '
        Me.colMargin.Text = "Margin"
        '
        'colCheckwriting
        '
        Me.colCheckwriting.Text = "Check Writing"
        Me.colCheckwriting.Width = 100
        '
        'colDebitCard
        '
        Me.colDebitCard.Text = "Debit Card"
        Me.colDebitCard.Width = 95
        '
        'cboApproximateValue
        '
        Me.cboApproximateValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboApproximateValue.Location = New System.Drawing.Point(520, 16)
        Me.cboApproximateValue.Name = "cboApproximateValue"
        Me.cboApproximateValue.Size = New System.Drawing.Size(200, 21)
        Me.cboApproximateValue.TabIndex = 1
        '
        'lblApproximateValue
        '
        Me.lblApproximateValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApproximateValue.Location = New System.Drawing.Point(400, 16)
        Me.lblApproximateValue.Name = "lblApproximateValue"
        Me.lblApproximateValue.Size = New System.Drawing.Size(120, 23)
        Me.lblApproximateValue.TabIndex = 44
        Me.lblApproximateValue.Text = "Approximate Value : "
        Me.lblApproximateValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckDebitCardYes
        '
        Me.ckDebitCardYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckDebitCardYes.Location = New System.Drawing.Point(264, 56)
        Me.ckDebitCardYes.Name = "ckDebitCardYes"
        Me.ckDebitCardYes.Size = New System.Drawing.Size(192, 24)
        Me.ckDebitCardYes.TabIndex = 6
        Me.ckDebitCardYes.Text = "Debit Card through broker"
        '
        'ckCheckWritingyes
        '
        Me.ckCheckWritingyes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCheckWritingyes.Location = New System.Drawing.Point(160, 56)
        Me.ckCheckWritingyes.Name = "ckCheckWritingyes"
        Me.ckCheckWritingyes.TabIndex = 5
        Me.ckCheckWritingyes.Text = "Checkwriting"
        '
        'ckMarginYes
        '
        Me.ckMarginYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMarginYes.Location = New System.Drawing.Point(456, 56)
        Me.ckMarginYes.Name = "ckMarginYes"
        Me.ckMarginYes.Size = New System.Drawing.Size(72, 24)
        Me.ckMarginYes.TabIndex = 7
        Me.ckMarginYes.Text = "Margin"
        '
        'ckMutualFundsYes
        '
        Me.ckMutualFundsYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMutualFundsYes.Location = New System.Drawing.Point(456, 40)
        Me.ckMutualFundsYes.Name = "ckMutualFundsYes"
        Me.ckMutualFundsYes.Size = New System.Drawing.Size(112, 24)
        Me.ckMutualFundsYes.TabIndex = 4
        Me.ckMutualFundsYes.Text = "Mutual Funds"
        '
        'ckBondsYes
        '
        Me.ckBondsYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckBondsYes.Location = New System.Drawing.Point(264, 40)
        Me.ckBondsYes.Name = "ckBondsYes"
        Me.ckBondsYes.Size = New System.Drawing.Size(72, 24)
        Me.ckBondsYes.TabIndex = 3
        Me.ckBondsYes.Text = "Bonds"
        '
        'ckStockYes
        '
        Me.ckStockYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckStockYes.Location = New System.Drawing.Point(160, 40)
        Me.ckStockYes.Name = "ckStockYes"
        Me.ckStockYes.Size = New System.Drawing.Size(72, 24)
        Me.ckStockYes.TabIndex = 2
        Me.ckStockYes.Text = "Stocks"
        '
        'lblInvestmentType
        '
        Me.lblInvestmentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvestmentType.Location = New System.Drawing.Point(16, 40)
        Me.lblInvestmentType.Name = "lblInvestmentType"
        Me.lblInvestmentType.Size = New System.Drawing.Size(144, 23)
        Me.lblInvestmentType.TabIndex = 25
        Me.lblInvestmentType.Text = "Type of Investments : "
        Me.lblInvestmentType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInstitutionName
        '
        Me.lblInstitutionName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstitutionName.Location = New System.Drawing.Point(16, 16)
        Me.lblInstitutionName.Name = "lblInstitutionName"
        Me.lblInstitutionName.Size = New System.Drawing.Size(144, 23)
        Me.lblInstitutionName.TabIndex = 24
        Me.lblInstitutionName.Text = "Name of Institution : "
        Me.lblInstitutionName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInstitutionName
        '
        Me.txtInstitutionName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstitutionName.Location = New System.Drawing.Point(160, 16)
        Me.txtInstitutionName.MaxLength = 75
        Me.txtInstitutionName.Name = "txtInstitutionName"
        Me.txtInstitutionName.Size = New System.Drawing.Size(192, 20)
        Me.txtInstitutionName.TabIndex = 0
        Me.txtInstitutionName.Text = ""
        '
        'OtherBrokerage
        '
        Me.Controls.Add(Me.grbOtherBrokerage)
        Me.Name = "OtherBrokerage"
        Me.Size = New System.Drawing.Size(728, 224)
        Me.grbOtherBrokerage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
