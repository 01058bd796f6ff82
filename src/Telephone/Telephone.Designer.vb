Partial Class Telephone
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents txtPhone As Bridelio.Controls.PhoneTextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblPhone = New System.Windows.Forms.Label
        Me.txtPhone = New Bridelio.Controls.PhoneTextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblPhone
        '
        Me.lblPhone.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPhone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPhone.Location = New System.Drawing.Point(8, 8)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(96, 16)
        Me.lblPhone.TabIndex = 0
        Me.lblPhone.Text = "Phone number:"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(104, 6)
        Me.txtPhone.Mask = "(###) ### - ####"
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(112, 20)
        Me.txtPhone.TabIndex = 1
        Me.txtPhone.Text = "(555) 555 - 0100"
        '
        'Telephone
        '
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.lblPhone)
        Me.Name = "Telephone"
        Me.Size = New System.Drawing.Size(272, 32)
        Me.ResumeLayout(False)

    End Sub

End Class
