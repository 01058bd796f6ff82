Partial Class Phone
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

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
    Friend WithEvents grbContactInformation As System.Windows.Forms.GroupBox
    Friend WithEvents txtWorkExtension As System.Windows.Forms.TextBox
    Friend WithEvents lblExtension As System.Windows.Forms.Label
    Friend WithEvents FaxTelephone As Telephone.Telephone
    Friend WithEvents MobileTelephone As Telephone.Telephone
    Friend WithEvents WorkTelephone As Telephone.Telephone
    Friend WithEvents HomeTelephone As Telephone.Telephone
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbContactInformation = New System.Windows.Forms.GroupBox
        Me.HomeTelephone = New Telephone.Telephone
        Me.WorkTelephone = New Telephone.Telephone
        Me.MobileTelephone = New Telephone.Telephone
        Me.FaxTelephone = New Telephone.Telephone
        Me.txtWorkExtension = New System.Windows.Forms.TextBox
        Me.lblExtension = New System.Windows.Forms.Label
        Me.grbContactInformation.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbContactInformation
        '
        Me.grbContactInformation.Controls.Add(Me.HomeTelephone)
        Me.grbContactInformation.Controls.Add(Me.WorkTelephone)
        Me.grbContactInformation.Controls.Add(Me.MobileTelephone)
        Me.grbContactInformation.Controls.Add(Me.FaxTelephone)
        Me.grbContactInformation.Controls.Add(Me.txtWorkExtension)
        Me.grbContactInformation.Controls.Add(Me.lblExtension)
        Me.grbContactInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbContactInformation.Location = New System.Drawing.Point(0, 0)
        Me.grbContactInformation.Name = "grbContactInformation"
        Me.grbContactInformation.Size = New System.Drawing.Size(584, 80)
        Me.grbContactInformation.TabIndex = 18
        Me.grbContactInformation.TabStop = False
        Me.grbContactInformation.Text = "Phone Numbers"
        '
        'HomeTelephone
        '
        Me.HomeTelephone.Location = New System.Drawing.Point(8, 24)
        Me.HomeTelephone.Name = "HomeTelephone"
        Me.HomeTelephone.PhoneNumber = ""
        Me.HomeTelephone.Size = New System.Drawing.Size(200, 24)
        Me.HomeTelephone.TabIndex = 0
        Me.HomeTelephone.Tag = "Home"
        '
        'WorkTelephone
        '
        Me.WorkTelephone.Location = New System.Drawing.Point(8, 48)
        Me.WorkTelephone.Name = "WorkTelephone"
        Me.WorkTelephone.PhoneNumber = ""
        Me.WorkTelephone.Size = New System.Drawing.Size(200, 24)
        Me.WorkTelephone.TabIndex = 1
        Me.WorkTelephone.Tag = "Work"
        '
        'MobileTelephone
        '
        Me.MobileTelephone.Location = New System.Drawing.Point(368, 24)
        Me.MobileTelephone.Name = "MobileTelephone"
        Me.MobileTelephone.PhoneNumber = ""
        Me.MobileTelephone.Size = New System.Drawing.Size(200, 24)
        Me.MobileTelephone.TabIndex = 3
        Me.MobileTelephone.Tag = "Mobile"
        '
        'FaxTelephone
        '
        Me.FaxTelephone.Location = New System.Drawing.Point(368, 48)
        Me.FaxTelephone.Name = "FaxTelephone"
        Me.FaxTelephone.PhoneNumber = ""
        Me.FaxTelephone.Size = New System.Drawing.Size(200, 24)
        Me.FaxTelephone.TabIndex = 4
        Me.FaxTelephone.Tag = "Fax"
        '
        'txtWorkExtension
        '
        Me.txtWorkExtension.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkExtension.Location = New System.Drawing.Point(248, 48)
        Me.txtWorkExtension.MaxLength = 10
        Me.txtWorkExtension.Name = "txtWorkExtension"
        Me.txtWorkExtension.Size = New System.Drawing.Size(88, 23)
        Me.txtWorkExtension.TabIndex = 2
        Me.txtWorkExtension.Tag = "WorkExt"
        Me.txtWorkExtension.Text = ""
        '
        'lblExtension
        '
        Me.lblExtension.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtension.Location = New System.Drawing.Point(216, 48)
        Me.lblExtension.Name = "lblExtension"
        Me.lblExtension.Size = New System.Drawing.Size(32, 23)
        Me.lblExtension.TabIndex = 20
        Me.lblExtension.Text = "Ext."
        Me.lblExtension.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Phone
        '
        Me.Controls.Add(Me.grbContactInformation)
        Me.Name = "Phone"
        Me.Size = New System.Drawing.Size(584, 80)
        Me.grbContactInformation.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
