Partial Public Class Bank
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
    Friend WithEvents grbBank As System.Windows.Forms.GroupBox
    Friend WithEvents ckMoneyMarket As System.Windows.Forms.CheckBox
    Friend WithEvents ckChecking As System.Windows.Forms.CheckBox
    Friend WithEvents lblLines As System.Windows.Forms.Label
    Friend WithEvents ckOnlineBanking As System.Windows.Forms.CheckBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents ckSavings As System.Windows.Forms.CheckBox
    Friend WithEvents ckTrustServices As System.Windows.Forms.CheckBox
    Friend WithEvents ckCDs As System.Windows.Forms.CheckBox
    Friend WithEvents ckOther As System.Windows.Forms.CheckBox
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbBank = New System.Windows.Forms.GroupBox
        Me.txtOther = New System.Windows.Forms.TextBox
        Me.ckOther = New System.Windows.Forms.CheckBox
        Me.ckCDs = New System.Windows.Forms.CheckBox
        Me.ckSavings = New System.Windows.Forms.CheckBox
        Me.ckTrustServices = New System.Windows.Forms.CheckBox
        Me.ckMoneyMarket = New System.Windows.Forms.CheckBox
        Me.ckChecking = New System.Windows.Forms.CheckBox
        Me.lblLines = New System.Windows.Forms.Label
        Me.ckOnlineBanking = New System.Windows.Forms.CheckBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.grbBank.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbBank
        '
        Me.grbBank.Controls.Add(Me.txtOther)
        Me.grbBank.Controls.Add(Me.ckOther)
        Me.grbBank.Controls.Add(Me.ckCDs)
        Me.grbBank.Controls.Add(Me.ckSavings)
        Me.grbBank.Controls.Add(Me.ckTrustServices)
        Me.grbBank.Controls.Add(Me.ckMoneyMarket)
        Me.grbBank.Controls.Add(Me.ckChecking)
        Me.grbBank.Controls.Add(Me.lblLines)
        Me.grbBank.Controls.Add(Me.ckOnlineBanking)
        Me.grbBank.Controls.Add(Me.txtName)
        Me.grbBank.Controls.Add(Me.lblName)
        Me.grbBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbBank.Location = New System.Drawing.Point(0, 0)
        Me.grbBank.Name = "grbBank"
        Me.grbBank.Size = New System.Drawing.Size(448, 96)
        Me.grbBank.TabIndex = 2
        Me.grbBank.TabStop = False
        Me.grbBank.Text = "Bank Information"
        '
        'txtOther
        '
        Me.txtOther.Enabled = False
        Me.txtOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOther.Location = New System.Drawing.Point(272, 64)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(168, 20)
        Me.txtOther.TabIndex = 8
        Me.txtOther.Tag = "Description"
        Me.txtOther.Text = ""
        '
        'ckOther
        '
        Me.ckOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckOther.Location = New System.Drawing.Point(216, 64)
        Me.ckOther.Name = "ckOther"
        Me.ckOther.Size = New System.Drawing.Size(56, 24)
        Me.ckOther.TabIndex = 7
        Me.ckOther.Tag = "IsOther"
        Me.ckOther.Text = "Other"
        '
        'ckCDs
        '
        Me.ckCDs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCDs.Location = New System.Drawing.Point(192, 40)
        Me.ckCDs.Name = "ckCDs"
        Me.ckCDs.Size = New System.Drawing.Size(48, 24)
        Me.ckCDs.TabIndex = 2
        Me.ckCDs.Tag = "IsCD"
        Me.ckCDs.Text = "CDs"
        '
        'ckSavings
        '
        Me.ckSavings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSavings.Location = New System.Drawing.Point(368, 40)
        Me.ckSavings.Name = "ckSavings"
        Me.ckSavings.Size = New System.Drawing.Size(64, 24)
        Me.ckSavings.TabIndex = 4
        Me.ckSavings.Tag = "IsSavings"
        Me.ckSavings.Text = "Savings"
        '
        'ckTrustServices
        '
        Me.ckTrustServices.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTrustServices.Location = New System.Drawing.Point(248, 40)
        Me.ckTrustServices.Name = "ckTrustServices"
        Me.ckTrustServices.Size = New System.Drawing.Size(112, 24)
        Me.ckTrustServices.TabIndex = 3
        Me.ckTrustServices.Tag = "IsTrust"
        Me.ckTrustServices.Text = "Trust Services"
        '
        'ckMoneyMarket
        '
        Me.ckMoneyMarket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMoneyMarket.Location = New System.Drawing.Point(8, 64)
        Me.ckMoneyMarket.Name = "ckMoneyMarket"
        Me.ckMoneyMarket.Size = New System.Drawing.Size(96, 24)
        Me.ckMoneyMarket.TabIndex = 5
        Me.ckMoneyMarket.Tag = "IsMoneyMarket"
        Me.ckMoneyMarket.Text = "Money Market"
        '
        'ckChecking
        '
        Me.ckChecking.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckChecking.Location = New System.Drawing.Point(120, 40)
        Me.ckChecking.Name = "ckChecking"
        Me.ckChecking.Size = New System.Drawing.Size(72, 24)
        Me.ckChecking.TabIndex = 1
        Me.ckChecking.Tag = "IsChecking"
        Me.ckChecking.Text = "Checking"
        '
        'lblLines
        '
        Me.lblLines.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLines.Location = New System.Drawing.Point(8, 40)
        Me.lblLines.Name = "lblLines"
        Me.lblLines.Size = New System.Drawing.Size(104, 24)
        Me.lblLines.TabIndex = 13
        Me.lblLines.Text = "Lines of Business :"
        Me.lblLines.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckOnlineBanking
        '
        Me.ckOnlineBanking.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckOnlineBanking.Location = New System.Drawing.Point(104, 64)
        Me.ckOnlineBanking.Name = "ckOnlineBanking"
        Me.ckOnlineBanking.Size = New System.Drawing.Size(112, 24)
        Me.ckOnlineBanking.TabIndex = 6
        Me.ckOnlineBanking.Tag = "IsOnlineBanking"
        Me.ckOnlineBanking.Text = "Online Banking"
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(112, 16)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(224, 20)
        Me.txtName.TabIndex = 0
        Me.txtName.Tag = "BankName"
        Me.txtName.Text = ""
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(8, 16)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(104, 24)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name of Bank : "
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bank
        '
        Me.Controls.Add(Me.grbBank)
        Me.Name = "Bank"
        Me.Size = New System.Drawing.Size(448, 96)
        Me.grbBank.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
