Partial Class Insurance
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

    Friend WithEvents grbInsurance As System.Windows.Forms.GroupBox
    Friend WithEvents txtOtherWho As System.Windows.Forms.TextBox
    Friend WithEvents lblDisAmount As System.Windows.Forms.Label
    Friend WithEvents lblDisWho As System.Windows.Forms.Label
    Friend WithEvents ckOther As System.Windows.Forms.CheckBox
    Friend WithEvents txtDisWho As System.Windows.Forms.TextBox
    Friend WithEvents ckDisability As System.Windows.Forms.CheckBox
    Friend WithEvents ckSecond As System.Windows.Forms.CheckBox
    Friend WithEvents ckLongTerm As System.Windows.Forms.CheckBox
    Friend WithEvents ckLife As System.Windows.Forms.CheckBox
    Friend WithEvents cboDisAmount As System.Windows.Forms.ComboBox
    Friend WithEvents cboOtherAmount As System.Windows.Forms.ComboBox
    Friend WithEvents lblOtherAmount As System.Windows.Forms.Label
    Friend WithEvents lblOtherWho As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbInsurance = New System.Windows.Forms.GroupBox
        Me.lblOtherAmount = New System.Windows.Forms.Label
        Me.lblOtherWho = New System.Windows.Forms.Label
        Me.cboOtherAmount = New System.Windows.Forms.ComboBox
        Me.cboDisAmount = New System.Windows.Forms.ComboBox
        Me.txtOtherWho = New System.Windows.Forms.TextBox
        Me.lblDisAmount = New System.Windows.Forms.Label
        Me.lblDisWho = New System.Windows.Forms.Label
        Me.ckOther = New System.Windows.Forms.CheckBox
        Me.txtDisWho = New System.Windows.Forms.TextBox
        Me.ckDisability = New System.Windows.Forms.CheckBox
        Me.ckSecond = New System.Windows.Forms.CheckBox
        Me.ckLongTerm = New System.Windows.Forms.CheckBox
        Me.ckLife = New System.Windows.Forms.CheckBox
        Me.grbInsurance.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbInsurance
        '
        Me.grbInsurance.Controls.Add(Me.lblOtherAmount)
        Me.grbInsurance.Controls.Add(Me.lblOtherWho)
        Me.grbInsurance.Controls.Add(Me.cboOtherAmount)
        Me.grbInsurance.Controls.Add(Me.cboDisAmount)
        Me.grbInsurance.Controls.Add(Me.txtOtherWho)
        Me.grbInsurance.Controls.Add(Me.lblDisAmount)
        Me.grbInsurance.Controls.Add(Me.lblDisWho)
        Me.grbInsurance.Controls.Add(Me.ckOther)
        Me.grbInsurance.Controls.Add(Me.txtDisWho)
        Me.grbInsurance.Controls.Add(Me.ckDisability)
        Me.grbInsurance.Controls.Add(Me.ckSecond)
        Me.grbInsurance.Controls.Add(Me.ckLongTerm)
        Me.grbInsurance.Controls.Add(Me.ckLife)
        Me.grbInsurance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbInsurance.Location = New System.Drawing.Point(0, 0)
        Me.grbInsurance.Name = "grbInsurance"
        Me.grbInsurance.Size = New System.Drawing.Size(464, 144)
        Me.grbInsurance.TabIndex = 2
        Me.grbInsurance.TabStop = False
        Me.grbInsurance.Text = "Types of Insurance"
        '
        'lblOtherAmount
        '
        Me.lblOtherAmount.Enabled = False
        Me.lblOtherAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherAmount.Location = New System.Drawing.Point(248, 88)
        Me.lblOtherAmount.Name = "lblOtherAmount"
        Me.lblOtherAmount.Size = New System.Drawing.Size(64, 23)
        Me.lblOtherAmount.TabIndex = 19
        Me.lblOtherAmount.Text = "Amount : "
        Me.lblOtherAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOtherWho
        '
        Me.lblOtherWho.Enabled = False
        Me.lblOtherWho.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherWho.Location = New System.Drawing.Point(240, 64)
        Me.lblOtherWho.Name = "lblOtherWho"
        Me.lblOtherWho.Size = New System.Drawing.Size(72, 23)
        Me.lblOtherWho.TabIndex = 18
        Me.lblOtherWho.Text = "With Whom : "
        Me.lblOtherWho.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboOtherAmount
        '
        Me.cboOtherAmount.Enabled = False
        Me.cboOtherAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOtherAmount.Location = New System.Drawing.Point(312, 88)
        Me.cboOtherAmount.Name = "cboOtherAmount"
        Me.cboOtherAmount.Size = New System.Drawing.Size(144, 21)
        Me.cboOtherAmount.TabIndex = 7
        Me.cboOtherAmount.Tag = "InsuranceOtherAmount"
        '
        'cboDisAmount
        '
        Me.cboDisAmount.Enabled = False
        Me.cboDisAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDisAmount.Location = New System.Drawing.Point(88, 88)
        Me.cboDisAmount.Name = "cboDisAmount"
        Me.cboDisAmount.Size = New System.Drawing.Size(144, 21)
        Me.cboDisAmount.TabIndex = 3
        Me.cboDisAmount.Tag = "DisabilityAmount"
        '
        'txtOtherWho
        '
        Me.txtOtherWho.Enabled = False
        Me.txtOtherWho.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOtherWho.Location = New System.Drawing.Point(312, 64)
        Me.txtOtherWho.Name = "txtOtherWho"
        Me.txtOtherWho.Size = New System.Drawing.Size(144, 20)
        Me.txtOtherWho.TabIndex = 6
        Me.txtOtherWho.Tag = "InsuranceOtherWithWhom"
        Me.txtOtherWho.Text = ""
        '
        'lblDisAmount
        '
        Me.lblDisAmount.Enabled = False
        Me.lblDisAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisAmount.Location = New System.Drawing.Point(24, 88)
        Me.lblDisAmount.Name = "lblDisAmount"
        Me.lblDisAmount.Size = New System.Drawing.Size(64, 23)
        Me.lblDisAmount.TabIndex = 11
        Me.lblDisAmount.Text = "Amount : "
        Me.lblDisAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDisWho
        '
        Me.lblDisWho.Enabled = False
        Me.lblDisWho.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisWho.Location = New System.Drawing.Point(16, 64)
        Me.lblDisWho.Name = "lblDisWho"
        Me.lblDisWho.Size = New System.Drawing.Size(72, 23)
        Me.lblDisWho.TabIndex = 10
        Me.lblDisWho.Text = "With Whom : "
        Me.lblDisWho.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckOther
        '
        Me.ckOther.Location = New System.Drawing.Point(232, 40)
        Me.ckOther.Name = "ckOther"
        Me.ckOther.TabIndex = 5
        Me.ckOther.Tag = "IsInsuranceOther"
        Me.ckOther.Text = "Other"
        '
        'txtDisWho
        '
        Me.txtDisWho.Enabled = False
        Me.txtDisWho.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisWho.Location = New System.Drawing.Point(88, 64)
        Me.txtDisWho.Name = "txtDisWho"
        Me.txtDisWho.Size = New System.Drawing.Size(144, 20)
        Me.txtDisWho.TabIndex = 2
        Me.txtDisWho.Tag = "DisabilityWithWhom"
        Me.txtDisWho.Text = ""
        '
        'ckDisability
        '
        Me.ckDisability.Location = New System.Drawing.Point(8, 40)
        Me.ckDisability.Name = "ckDisability"
        Me.ckDisability.Size = New System.Drawing.Size(136, 24)
        Me.ckDisability.TabIndex = 1
        Me.ckDisability.Tag = "IsDisability"
        Me.ckDisability.Text = "Disability"
        '
        'ckSecond
        '
        Me.ckSecond.Location = New System.Drawing.Point(232, 112)
        Me.ckSecond.Name = "ckSecond"
        Me.ckSecond.TabIndex = 8
        Me.ckSecond.Tag = "IsSecondToDie"
        Me.ckSecond.Text = "Second-to-Die"
        '
        'ckLongTerm
        '
        Me.ckLongTerm.Location = New System.Drawing.Point(232, 16)
        Me.ckLongTerm.Name = "ckLongTerm"
        Me.ckLongTerm.Size = New System.Drawing.Size(120, 24)
        Me.ckLongTerm.TabIndex = 4
        Me.ckLongTerm.Tag = "LongTermCare"
        Me.ckLongTerm.Text = "Long-Term Care"
        '
        'ckLife
        '
        Me.ckLife.Location = New System.Drawing.Point(8, 16)
        Me.ckLife.Name = "ckLife"
        Me.ckLife.Size = New System.Drawing.Size(80, 24)
        Me.ckLife.TabIndex = 0
        Me.ckLife.Tag = "Life"
        Me.ckLife.Text = "Life"
        '
        'Insurance
        '
        Me.Controls.Add(Me.grbInsurance)
        Me.Name = "Insurance"
        Me.Size = New System.Drawing.Size(464, 144)
        Me.grbInsurance.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
