Partial Class ThirdParty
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
    Friend WithEvents grbThirdParty As System.Windows.Forms.GroupBox
    Friend WithEvents ckThird As System.Windows.Forms.CheckBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbThirdParty = New System.Windows.Forms.GroupBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.ckThird = New System.Windows.Forms.CheckBox
        Me.grbThirdParty.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbThirdParty
        '
        Me.grbThirdParty.Controls.Add(Me.txtName)
        Me.grbThirdParty.Controls.Add(Me.lblName)
        Me.grbThirdParty.Controls.Add(Me.ckThird)
        Me.grbThirdParty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbThirdParty.Location = New System.Drawing.Point(0, 0)
        Me.grbThirdParty.Name = "grbThirdParty"
        Me.grbThirdParty.Size = New System.Drawing.Size(224, 72)
        Me.grbThirdParty.TabIndex = 0
        Me.grbThirdParty.TabStop = False
        Me.grbThirdParty.Text = "Third Party Trading Auth."
        '
        'txtName
        '
        Me.txtName.Enabled = False
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(72, 40)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(144, 20)
        Me.txtName.TabIndex = 1
        Me.txtName.Tag = "Name"
        Me.txtName.Text = ""
        '
        'lblName
        '
        Me.lblName.Enabled = False
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(24, 40)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(48, 23)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Name : "
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckThird
        '
        Me.ckThird.Location = New System.Drawing.Point(8, 16)
        Me.ckThird.Name = "ckThird"
        Me.ckThird.Size = New System.Drawing.Size(208, 24)
        Me.ckThird.TabIndex = 0
        Me.ckThird.Tag = "IsThirdPartyTradeAuth"
        Me.ckThird.Text = "Third Party Trading Authorization"
        '
        'ThirdParty
        '
        Me.Controls.Add(Me.grbThirdParty)
        Me.Name = "ThirdParty"
        Me.Size = New System.Drawing.Size(224, 72)
        Me.grbThirdParty.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
