Partial Class ContactMethod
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
    Friend WithEvents grbContactMethod As System.Windows.Forms.GroupBox
    Friend WithEvents ckEmailInformationYes As System.Windows.Forms.CheckBox
    Friend WithEvents cboPreferredAddress As System.Windows.Forms.ComboBox
    Friend WithEvents cboLocationPreference As System.Windows.Forms.ComboBox
    Friend WithEvents optPreferredMethodEmail As System.Windows.Forms.RadioButton
    Friend WithEvents optPreferredMethodPhone As System.Windows.Forms.RadioButton
    Friend WithEvents optPreferredMethodMail As System.Windows.Forms.RadioButton
    Friend WithEvents lblLocationPreference As System.Windows.Forms.Label
    Friend WithEvents lblBestTime As System.Windows.Forms.Label
    Friend WithEvents lblPreferredEmail As System.Windows.Forms.Label
    Friend WithEvents cboBestTime As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbContactMethod = New System.Windows.Forms.GroupBox
        Me.cboBestTime = New System.Windows.Forms.ComboBox
        Me.ckEmailInformationYes = New System.Windows.Forms.CheckBox
        Me.cboPreferredAddress = New System.Windows.Forms.ComboBox
        Me.cboLocationPreference = New System.Windows.Forms.ComboBox
        Me.optPreferredMethodEmail = New System.Windows.Forms.RadioButton
        Me.optPreferredMethodPhone = New System.Windows.Forms.RadioButton
        Me.optPreferredMethodMail = New System.Windows.Forms.RadioButton
        Me.lblLocationPreference = New System.Windows.Forms.Label
        Me.lblBestTime = New System.Windows.Forms.Label
        Me.lblPreferredEmail = New System.Windows.Forms.Label
        Me.grbContactMethod.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbContactMethod
        '
        Me.grbContactMethod.Controls.Add(Me.cboBestTime)
        Me.grbContactMethod.Controls.Add(Me.ckEmailInformationYes)
        Me.grbContactMethod.Controls.Add(Me.cboPreferredAddress)
        Me.grbContactMethod.Controls.Add(Me.cboLocationPreference)
        Me.grbContactMethod.Controls.Add(Me.optPreferredMethodEmail)
        Me.grbContactMethod.Controls.Add(Me.optPreferredMethodPhone)
        Me.grbContactMethod.Controls.Add(Me.optPreferredMethodMail)
        Me.grbContactMethod.Controls.Add(Me.lblLocationPreference)
        Me.grbContactMethod.Controls.Add(Me.lblBestTime)
        Me.grbContactMethod.Controls.Add(Me.lblPreferredEmail)
        Me.grbContactMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbContactMethod.Location = New System.Drawing.Point(0, 0)
        Me.grbContactMethod.Name = "grbContactMethod"
        Me.grbContactMethod.Size = New System.Drawing.Size(720, 127)
        Me.grbContactMethod.TabIndex = 20
        Me.grbContactMethod.TabStop = False
        Me.grbContactMethod.Text = "Preferred Contact Method"
        '
        'cboBestTime
        '
        Me.cboBestTime.Enabled = False
        Me.cboBestTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBestTime.Location = New System.Drawing.Point(184, 72)
        Me.cboBestTime.Name = "cboBestTime"
        Me.cboBestTime.Size = New System.Drawing.Size(184, 21)
        Me.cboBestTime.TabIndex = 2
        Me.cboBestTime.Tag = "BestContactTime"
        '
        'ckEmailInformationYes
        '
        Me.ckEmailInformationYes.Enabled = False
        Me.ckEmailInformationYes.Location = New System.Drawing.Point(520, 96)
        Me.ckEmailInformationYes.Name = "ckEmailInformationYes"
        Me.ckEmailInformationYes.Size = New System.Drawing.Size(168, 24)
        Me.ckEmailInformationYes.TabIndex = 6
        Me.ckEmailInformationYes.Tag = "InvestmentEmail"
        Me.ckEmailInformationYes.Text = "Email investment advice"
        '
        'cboPreferredAddress
        '
        Me.cboPreferredAddress.Enabled = False
        Me.cboPreferredAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPreferredAddress.Location = New System.Drawing.Point(520, 72)
        Me.cboPreferredAddress.Name = "cboPreferredAddress"
        Me.cboPreferredAddress.Size = New System.Drawing.Size(184, 21)
        Me.cboPreferredAddress.TabIndex = 5
        Me.cboPreferredAddress.Tag = "PreferredAddress"
        '
        'cboLocationPreference
        '
        Me.cboLocationPreference.Enabled = False
        Me.cboLocationPreference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLocationPreference.Location = New System.Drawing.Point(184, 96)
        Me.cboLocationPreference.Name = "cboLocationPreference"
        Me.cboLocationPreference.Size = New System.Drawing.Size(184, 21)
        Me.cboLocationPreference.TabIndex = 3
        Me.cboLocationPreference.Tag = "PreferredLocation"
        '
        'optPreferredMethodEmail
        '
        Me.optPreferredMethodEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPreferredMethodEmail.Location = New System.Drawing.Point(352, 48)
        Me.optPreferredMethodEmail.Name = "optPreferredMethodEmail"
        Me.optPreferredMethodEmail.Size = New System.Drawing.Size(64, 24)
        Me.optPreferredMethodEmail.TabIndex = 4
        Me.optPreferredMethodEmail.Tag = "Email"
        Me.optPreferredMethodEmail.Text = "Email"
        '
        'optPreferredMethodPhone
        '
        Me.optPreferredMethodPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPreferredMethodPhone.Location = New System.Drawing.Point(8, 48)
        Me.optPreferredMethodPhone.Name = "optPreferredMethodPhone"
        Me.optPreferredMethodPhone.Size = New System.Drawing.Size(88, 24)
        Me.optPreferredMethodPhone.TabIndex = 1
        Me.optPreferredMethodPhone.Tag = "Phone"
        Me.optPreferredMethodPhone.Text = "Phone"
        '
        'optPreferredMethodMail
        '
        Me.optPreferredMethodMail.Checked = True
        Me.optPreferredMethodMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPreferredMethodMail.Location = New System.Drawing.Point(8, 24)
        Me.optPreferredMethodMail.Name = "optPreferredMethodMail"
        Me.optPreferredMethodMail.Size = New System.Drawing.Size(88, 24)
        Me.optPreferredMethodMail.TabIndex = 0
        Me.optPreferredMethodMail.TabStop = True
        Me.optPreferredMethodMail.Tag = "Mail"
        Me.optPreferredMethodMail.Text = "Mail"
        '
        'lblLocationPreference
        '
        Me.lblLocationPreference.Enabled = False
        Me.lblLocationPreference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocationPreference.Location = New System.Drawing.Point(40, 96)
        Me.lblLocationPreference.Name = "lblLocationPreference"
        Me.lblLocationPreference.Size = New System.Drawing.Size(144, 23)
        Me.lblLocationPreference.TabIndex = 23
        Me.lblLocationPreference.Text = "Location Preference : "
        Me.lblLocationPreference.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBestTime
        '
        Me.lblBestTime.Enabled = False
        Me.lblBestTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBestTime.Location = New System.Drawing.Point(32, 72)
        Me.lblBestTime.Name = "lblBestTime"
        Me.lblBestTime.Size = New System.Drawing.Size(152, 23)
        Me.lblBestTime.TabIndex = 22
        Me.lblBestTime.Text = "Best Time to Contact : "
        Me.lblBestTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPreferredEmail
        '
        Me.lblPreferredEmail.Enabled = False
        Me.lblPreferredEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreferredEmail.Location = New System.Drawing.Point(384, 72)
        Me.lblPreferredEmail.Name = "lblPreferredEmail"
        Me.lblPreferredEmail.Size = New System.Drawing.Size(136, 23)
        Me.lblPreferredEmail.TabIndex = 18
        Me.lblPreferredEmail.Text = "Preferred Address : "
        Me.lblPreferredEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ContactMethod
        '
        Me.Controls.Add(Me.grbContactMethod)
        Me.Name = "ContactMethod"
        Me.Size = New System.Drawing.Size(720, 128)
        Me.grbContactMethod.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
