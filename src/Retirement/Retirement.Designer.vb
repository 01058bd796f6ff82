Partial Public Class Retirement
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
    Friend WithEvents lblCustodian As System.Windows.Forms.Label
    Friend WithEvents ckPlan As System.Windows.Forms.CheckBox
    Friend WithEvents txtCustodian As System.Windows.Forms.TextBox
    Friend WithEvents ckEligibleYes As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtCustodian = New System.Windows.Forms.TextBox
        Me.lblCustodian = New System.Windows.Forms.Label
        Me.ckPlan = New System.Windows.Forms.CheckBox
        Me.ckEligibleYes = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'txtCustodian
        '
        Me.txtCustodian.Enabled = False
        Me.txtCustodian.Location = New System.Drawing.Point(112, 48)
        Me.txtCustodian.Name = "txtCustodian"
        Me.txtCustodian.Size = New System.Drawing.Size(144, 20)
        Me.txtCustodian.TabIndex = 2
        Me.txtCustodian.Tag = "Custodian"
        Me.txtCustodian.Text = ""
        '
        'lblCustodian
        '
        Me.lblCustodian.Enabled = False
        Me.lblCustodian.Location = New System.Drawing.Point(0, 48)
        Me.lblCustodian.Name = "lblCustodian"
        Me.lblCustodian.Size = New System.Drawing.Size(112, 23)
        Me.lblCustodian.TabIndex = 8
        Me.lblCustodian.Text = "Custodian : "
        Me.lblCustodian.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckPlan
        '
        Me.ckPlan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPlan.Location = New System.Drawing.Point(0, 0)
        Me.ckPlan.Name = "ckPlan"
        Me.ckPlan.Size = New System.Drawing.Size(152, 24)
        Me.ckPlan.TabIndex = 0
        Me.ckPlan.Tag = "IsType"
        Me.ckPlan.Text = "Plan"
        '
        'ckEligibleYes
        '
        Me.ckEligibleYes.Enabled = False
        Me.ckEligibleYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckEligibleYes.Location = New System.Drawing.Point(16, 24)
        Me.ckEligibleYes.Name = "ckEligibleYes"
        Me.ckEligibleYes.Size = New System.Drawing.Size(144, 24)
        Me.ckEligibleYes.TabIndex = 1
        Me.ckEligibleYes.Tag = "IsTransferable"
        Me.ckEligibleYes.Text = "Eligible to Transfer"
        '
        'Retirement
        '
        Me.Controls.Add(Me.ckEligibleYes)
        Me.Controls.Add(Me.txtCustodian)
        Me.Controls.Add(Me.lblCustodian)
        Me.Controls.Add(Me.ckPlan)
        Me.Name = "Retirement"
        Me.Size = New System.Drawing.Size(256, 72)
        Me.ResumeLayout(False)

    End Sub

End Class
