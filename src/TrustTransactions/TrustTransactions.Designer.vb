Partial Public Class TrustTransactions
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents grbTrans As System.Windows.Forms.GroupBox
    Friend WithEvents ckSecOptions As System.Windows.Forms.CheckBox
    Friend WithEvents ckGovt As System.Windows.Forms.CheckBox
    Friend WithEvents ckCorpDebt As System.Windows.Forms.CheckBox
    Friend WithEvents ckCorpEquity As System.Windows.Forms.CheckBox
    Friend WithEvents ckMargin As System.Windows.Forms.CheckBox
    Friend WithEvents ckAgency As System.Windows.Forms.CheckBox
    Friend WithEvents ckPhysComm As System.Windows.Forms.CheckBox
    Friend WithEvents ckCommodity As System.Windows.Forms.CheckBox
    Friend WithEvents ckCommOptions As System.Windows.Forms.CheckBox
    Friend WithEvents ckShortSell As System.Windows.Forms.CheckBox
    Friend WithEvents ckMuni As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbTrans = New System.Windows.Forms.GroupBox
        Me.ckMuni = New System.Windows.Forms.CheckBox
        Me.ckCommOptions = New System.Windows.Forms.CheckBox
        Me.ckShortSell = New System.Windows.Forms.CheckBox
        Me.ckMargin = New System.Windows.Forms.CheckBox
        Me.ckAgency = New System.Windows.Forms.CheckBox
        Me.ckPhysComm = New System.Windows.Forms.CheckBox
        Me.ckCommodity = New System.Windows.Forms.CheckBox
        Me.ckSecOptions = New System.Windows.Forms.CheckBox
        Me.ckGovt = New System.Windows.Forms.CheckBox
        Me.ckCorpDebt = New System.Windows.Forms.CheckBox
        Me.ckCorpEquity = New System.Windows.Forms.CheckBox
        Me.grbTrans.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbTrans
        '
        Me.grbTrans.Controls.Add(Me.ckMuni)
        Me.grbTrans.Controls.Add(Me.ckCommOptions)
        Me.grbTrans.Controls.Add(Me.ckShortSell)
        Me.grbTrans.Controls.Add(Me.ckMargin)
        Me.grbTrans.Controls.Add(Me.ckAgency)
        Me.grbTrans.Controls.Add(Me.ckPhysComm)
        Me.grbTrans.Controls.Add(Me.ckCommodity)
        Me.grbTrans.Controls.Add(Me.ckSecOptions)
        Me.grbTrans.Controls.Add(Me.ckGovt)
        Me.grbTrans.Controls.Add(Me.ckCorpDebt)
        Me.grbTrans.Controls.Add(Me.ckCorpEquity)
        Me.grbTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbTrans.Location = New System.Drawing.Point(0, 0)
        Me.grbTrans.Name = "grbTrans"
        Me.grbTrans.Size = New System.Drawing.Size(528, 120)
        Me.grbTrans.TabIndex = 2
        Me.grbTrans.TabStop = False
        Me.grbTrans.Text = "Permissible Transactions"
        '
        'ckMuni
        '
        Me.ckMuni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMuni.Location = New System.Drawing.Point(184, 16)
        Me.ckMuni.Name = "ckMuni"
        Me.ckMuni.Size = New System.Drawing.Size(176, 24)
        Me.ckMuni.TabIndex = 4
        Me.ckMuni.Tag = "IsMuni"
        Me.ckMuni.Text = "Municipal Transactions"
        '
        'ckCommOptions
        '
        Me.ckCommOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCommOptions.Location = New System.Drawing.Point(184, 64)
        Me.ckCommOptions.Name = "ckCommOptions"
        Me.ckCommOptions.Size = New System.Drawing.Size(176, 24)
        Me.ckCommOptions.TabIndex = 6
        Me.ckCommOptions.Tag = "IsCommodityOptions"
        Me.ckCommOptions.Text = "Commodity Options"
        '
        'ckShortSell
        '
        Me.ckShortSell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckShortSell.Location = New System.Drawing.Point(360, 40)
        Me.ckShortSell.Name = "ckShortSell"
        Me.ckShortSell.Size = New System.Drawing.Size(160, 24)
        Me.ckShortSell.TabIndex = 9
        Me.ckShortSell.Tag = "IsShortSell"
        Me.ckShortSell.Text = "Short Selling of Securities"
        '
        'ckMargin
        '
        Me.ckMargin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMargin.Location = New System.Drawing.Point(360, 16)
        Me.ckMargin.Name = "ckMargin"
        Me.ckMargin.Size = New System.Drawing.Size(160, 24)
        Me.ckMargin.TabIndex = 8
        Me.ckMargin.Tag = "IsMargin"
        Me.ckMargin.Text = "Margin Transactions"
        '
        'ckAgency
        '
        Me.ckAgency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAgency.Location = New System.Drawing.Point(8, 88)
        Me.ckAgency.Name = "ckAgency"
        Me.ckAgency.Size = New System.Drawing.Size(176, 24)
        Me.ckAgency.TabIndex = 3
        Me.ckAgency.Tag = "IsAgencySecurities"
        Me.ckAgency.Text = "U.S. Agency Securities"
        '
        'ckPhysComm
        '
        Me.ckPhysComm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPhysComm.Location = New System.Drawing.Point(184, 40)
        Me.ckPhysComm.Name = "ckPhysComm"
        Me.ckPhysComm.Size = New System.Drawing.Size(176, 24)
        Me.ckPhysComm.TabIndex = 5
        Me.ckPhysComm.Tag = "IsPhysicalCommodities"
        Me.ckPhysComm.Text = "Physical Commodities"
        '
        'ckCommodity
        '
        Me.ckCommodity.Location = New System.Drawing.Point(184, 88)
        Me.ckCommodity.Name = "ckCommodity"
        Me.ckCommodity.Size = New System.Drawing.Size(256, 24)
        Me.ckCommodity.TabIndex = 7
        Me.ckCommodity.Tag = "IsCommodityFutures"
        Me.ckCommodity.Text = "Commodity Futures (including short sales)"
        '
        'ckSecOptions
        '
        Me.ckSecOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSecOptions.Location = New System.Drawing.Point(360, 64)
        Me.ckSecOptions.Name = "ckSecOptions"
        Me.ckSecOptions.Size = New System.Drawing.Size(160, 24)
        Me.ckSecOptions.TabIndex = 10
        Me.ckSecOptions.Tag = "IsSecurityOptions"
        Me.ckSecOptions.Text = "Security Options"
        '
        'ckGovt
        '
        Me.ckGovt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckGovt.Location = New System.Drawing.Point(8, 64)
        Me.ckGovt.Name = "ckGovt"
        Me.ckGovt.Size = New System.Drawing.Size(176, 24)
        Me.ckGovt.TabIndex = 2
        Me.ckGovt.Tag = "IsGovSecurities"
        Me.ckGovt.Text = "U.S. Government Securities"
        '
        'ckCorpDebt
        '
        Me.ckCorpDebt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCorpDebt.Location = New System.Drawing.Point(8, 40)
        Me.ckCorpDebt.Name = "ckCorpDebt"
        Me.ckCorpDebt.Size = New System.Drawing.Size(176, 24)
        Me.ckCorpDebt.TabIndex = 1
        Me.ckCorpDebt.Tag = "IsCorpDebt"
        Me.ckCorpDebt.Text = "Corporate Debt"
        '
        'ckCorpEquity
        '
        Me.ckCorpEquity.Location = New System.Drawing.Point(8, 16)
        Me.ckCorpEquity.Name = "ckCorpEquity"
        Me.ckCorpEquity.Size = New System.Drawing.Size(176, 24)
        Me.ckCorpEquity.TabIndex = 0
        Me.ckCorpEquity.Tag = "IsCorpEquity"
        Me.ckCorpEquity.Text = "Corporate Equity Securities"
        '
        'TrustTransactions
        '
        Me.Controls.Add(Me.grbTrans)
        Me.Name = "TrustTransactions"
        Me.Size = New System.Drawing.Size(528, 120)
        Me.grbTrans.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
