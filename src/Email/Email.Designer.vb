Partial Public Class Email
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
    Friend WithEvents grbEmailAddress As System.Windows.Forms.GroupBox
    Friend WithEvents txtSecondary As System.Windows.Forms.TextBox
    Friend WithEvents lblPrimaryEmail As System.Windows.Forms.Label
    Friend WithEvents lblSecondary As System.Windows.Forms.Label
    Friend WithEvents txtPrimary As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbEmailAddress = New System.Windows.Forms.GroupBox
        Me.txtSecondary = New System.Windows.Forms.TextBox
        Me.lblPrimaryEmail = New System.Windows.Forms.Label
        Me.lblSecondary = New System.Windows.Forms.Label
        Me.txtPrimary = New System.Windows.Forms.TextBox
        Me.grbEmailAddress.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbEmailAddress
        '
        Me.grbEmailAddress.Controls.Add(Me.txtSecondary)
        Me.grbEmailAddress.Controls.Add(Me.lblPrimaryEmail)
        Me.grbEmailAddress.Controls.Add(Me.lblSecondary)
        Me.grbEmailAddress.Controls.Add(Me.txtPrimary)
        Me.grbEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbEmailAddress.Location = New System.Drawing.Point(0, 0)
        Me.grbEmailAddress.Name = "grbEmailAddress"
        Me.grbEmailAddress.Size = New System.Drawing.Size(672, 56)
        Me.grbEmailAddress.TabIndex = 19
        Me.grbEmailAddress.TabStop = False
        Me.grbEmailAddress.Text = "Email Addresses"
        '
        'txtSecondary
        '
        Me.txtSecondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSecondary.Location = New System.Drawing.Point(424, 24)
        Me.txtSecondary.MaxLength = 75
        Me.txtSecondary.Name = "txtSecondary"
        Me.txtSecondary.Size = New System.Drawing.Size(232, 20)
        Me.txtSecondary.TabIndex = 1
        Me.txtSecondary.Tag = "Secondary"
        Me.txtSecondary.Text = ""
        '
        'lblPrimaryEmail
        '
        Me.lblPrimaryEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrimaryEmail.Location = New System.Drawing.Point(16, 24)
        Me.lblPrimaryEmail.Name = "lblPrimaryEmail"
        Me.lblPrimaryEmail.Size = New System.Drawing.Size(88, 23)
        Me.lblPrimaryEmail.TabIndex = 22
        Me.lblPrimaryEmail.Text = "Preferred : "
        Me.lblPrimaryEmail.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSecondary
        '
        Me.lblSecondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecondary.Location = New System.Drawing.Point(352, 24)
        Me.lblSecondary.Name = "lblSecondary"
        Me.lblSecondary.Size = New System.Drawing.Size(72, 23)
        Me.lblSecondary.TabIndex = 18
        Me.lblSecondary.Text = "Secondary : "
        Me.lblSecondary.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPrimary
        '
        Me.txtPrimary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrimary.Location = New System.Drawing.Point(104, 24)
        Me.txtPrimary.MaxLength = 75
        Me.txtPrimary.Name = "txtPrimary"
        Me.txtPrimary.Size = New System.Drawing.Size(232, 20)
        Me.txtPrimary.TabIndex = 0
        Me.txtPrimary.Tag = "Primary"
        Me.txtPrimary.Text = ""
        '
        'Email
        '
        Me.Controls.Add(Me.grbEmailAddress)
        Me.Name = "Email"
        Me.Size = New System.Drawing.Size(672, 56)
        Me.grbEmailAddress.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
