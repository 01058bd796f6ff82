Partial Class MoneyMarket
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
    Friend WithEvents grbMMKT As System.Windows.Forms.GroupBox
    Friend WithEvents ckSweepYes As System.Windows.Forms.CheckBox
    Friend WithEvents txtSymbol As System.Windows.Forms.TextBox
    Friend WithEvents lblFund As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbMMKT = New System.Windows.Forms.GroupBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtSymbol = New System.Windows.Forms.TextBox
        Me.lblFund = New System.Windows.Forms.Label
        Me.ckSweepYes = New System.Windows.Forms.CheckBox
        Me.grbMMKT.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbMMKT
        '
        Me.grbMMKT.Controls.Add(Me.txtName)
        Me.grbMMKT.Controls.Add(Me.lblName)
        Me.grbMMKT.Controls.Add(Me.txtSymbol)
        Me.grbMMKT.Controls.Add(Me.lblFund)
        Me.grbMMKT.Controls.Add(Me.ckSweepYes)
        Me.grbMMKT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbMMKT.Location = New System.Drawing.Point(0, 0)
        Me.grbMMKT.Name = "grbMMKT"
        Me.grbMMKT.Size = New System.Drawing.Size(232, 88)
        Me.grbMMKT.TabIndex = 0
        Me.grbMMKT.TabStop = False
        Me.grbMMKT.Text = "Money Market Information"
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(88, 40)
        Me.txtName.MaxLength = 25
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(136, 20)
        Me.txtName.TabIndex = 1
        Me.txtName.Tag = "FundName"
        Me.txtName.Text = ""
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(8, 40)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(80, 23)
        Me.lblName.TabIndex = 13
        Me.lblName.Text = "Fund Name : "
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSymbol
        '
        Me.txtSymbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSymbol.Location = New System.Drawing.Point(88, 16)
        Me.txtSymbol.MaxLength = 10
        Me.txtSymbol.Name = "txtSymbol"
        Me.txtSymbol.Size = New System.Drawing.Size(96, 20)
        Me.txtSymbol.TabIndex = 0
        Me.txtSymbol.Tag = "FundSymbol"
        Me.txtSymbol.Text = ""
        '
        'lblFund
        '
        Me.lblFund.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFund.Location = New System.Drawing.Point(8, 16)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(80, 23)
        Me.lblFund.TabIndex = 11
        Me.lblFund.Text = "Fund Symbol : "
        Me.lblFund.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckSweepYes
        '
        Me.ckSweepYes.Location = New System.Drawing.Point(88, 64)
        Me.ckSweepYes.Name = "ckSweepYes"
        Me.ckSweepYes.Size = New System.Drawing.Size(128, 16)
        Me.ckSweepYes.TabIndex = 2
        Me.ckSweepYes.Tag = "IsAccountSweep"
        Me.ckSweepYes.Text = "Sweep"
        '
        'MoneyMarket
        '
        Me.Controls.Add(Me.grbMMKT)
        Me.Name = "MoneyMarket"
        Me.Size = New System.Drawing.Size(232, 88)
        Me.grbMMKT.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
