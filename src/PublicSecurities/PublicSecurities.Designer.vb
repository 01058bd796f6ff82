Partial Class PublicSecurities
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblNames As System.Windows.Forms.Label
    Friend WithEvents txtNames As System.Windows.Forms.TextBox
    Friend WithEvents grbPublicSecurities As System.Windows.Forms.GroupBox
    Friend WithEvents ckTenPercentYes As System.Windows.Forms.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grbPublicSecurities = New System.Windows.Forms.GroupBox
        Me.ckTenPercentYes = New System.Windows.Forms.CheckBox
        Me.lblNames = New System.Windows.Forms.Label
        Me.txtNames = New System.Windows.Forms.TextBox
        Me.grbPublicSecurities.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbPublicSecurities
        '
        Me.grbPublicSecurities.Controls.Add(Me.ckTenPercentYes)
        Me.grbPublicSecurities.Controls.Add(Me.lblNames)
        Me.grbPublicSecurities.Controls.Add(Me.txtNames)
        Me.grbPublicSecurities.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbPublicSecurities.Location = New System.Drawing.Point(0, 0)
        Me.grbPublicSecurities.Name = "grbPublicSecurities"
        Me.grbPublicSecurities.Size = New System.Drawing.Size(432, 104)
        Me.grbPublicSecurities.TabIndex = 1
        Me.grbPublicSecurities.TabStop = False
        Me.grbPublicSecurities.Text = "Public Securities"
        '
        'ckTenPercentYes
        '
        Me.ckTenPercentYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTenPercentYes.Location = New System.Drawing.Point(16, 16)
        Me.ckTenPercentYes.Name = "ckTenPercentYes"
        Me.ckTenPercentYes.Size = New System.Drawing.Size(368, 24)
        Me.ckTenPercentYes.TabIndex = 0
        Me.ckTenPercentYes.Tag = "Client10Percent"
        Me.ckTenPercentYes.Text = "Client owns 10% of a public corporation's securities"
        '
        'lblNames
        '
        Me.lblNames.Enabled = False
        Me.lblNames.Location = New System.Drawing.Point(40, 40)
        Me.lblNames.Name = "lblNames"
        Me.lblNames.Size = New System.Drawing.Size(176, 23)
        Me.lblNames.TabIndex = 4
        Me.lblNames.Text = "If yes, Name of Company(ies) : "
        Me.lblNames.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNames
        '
        Me.txtNames.Enabled = False
        Me.txtNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNames.Location = New System.Drawing.Point(216, 40)
        Me.txtNames.Multiline = True
        Me.txtNames.Name = "txtNames"
        Me.txtNames.Size = New System.Drawing.Size(208, 56)
        Me.txtNames.TabIndex = 1
        Me.txtNames.Tag = "PublicCompanyNames"
        Me.txtNames.Text = ""
        '
        'PublicSecurities
        '
        Me.Controls.Add(Me.grbPublicSecurities)
        Me.Name = "PublicSecurities"
        Me.Size = New System.Drawing.Size(432, 104)
        Me.grbPublicSecurities.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
