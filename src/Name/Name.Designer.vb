Partial Class Name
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

    Friend WithEvents grbName As System.Windows.Forms.GroupBox
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents lblMiddleInitial As System.Windows.Forms.Label
    Friend WithEvents txtMiddleInitial As System.Windows.Forms.TextBox
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents lblSuffix As System.Windows.Forms.Label
    Friend WithEvents txtSuffix As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbName = New System.Windows.Forms.GroupBox
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.lblMiddleInitial = New System.Windows.Forms.Label
        Me.txtMiddleInitial = New System.Windows.Forms.TextBox
        Me.lblLastName = New System.Windows.Forms.Label
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.lblSuffix = New System.Windows.Forms.Label
        Me.txtSuffix = New System.Windows.Forms.TextBox
        Me.grbName.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbName
        '
        Me.grbName.Controls.Add(Me.lblFirstName)
        Me.grbName.Controls.Add(Me.txtFirstName)
        Me.grbName.Controls.Add(Me.lblMiddleInitial)
        Me.grbName.Controls.Add(Me.txtMiddleInitial)
        Me.grbName.Controls.Add(Me.lblLastName)
        Me.grbName.Controls.Add(Me.txtLastName)
        Me.grbName.Controls.Add(Me.lblSuffix)
        Me.grbName.Controls.Add(Me.txtSuffix)
        Me.grbName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbName.Location = New System.Drawing.Point(0, 0)
        Me.grbName.Name = "grbName"
        Me.grbName.Size = New System.Drawing.Size(728, 80)
        Me.grbName.TabIndex = 0
        Me.grbName.TabStop = False
        Me.grbName.Text = "Name"
        '
        'lblFirstName
        '
        Me.lblFirstName.Location = New System.Drawing.Point(8, 24)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(104, 20)
        Me.lblFirstName.Text = "First Name : "
        Me.lblFirstName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFirstName
        '
        Me.txtFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.Location = New System.Drawing.Point(112, 24)
        Me.txtFirstName.MaxLength = 30
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(248, 20)
        Me.txtFirstName.TabIndex = 0
        Me.txtFirstName.Tag = "FirstName"
        '
        'lblMiddleInitial
        '
        Me.lblMiddleInitial.Location = New System.Drawing.Point(400, 24)
        Me.lblMiddleInitial.Name = "lblMiddleInitial"
        Me.lblMiddleInitial.Size = New System.Drawing.Size(128, 20)
        Me.lblMiddleInitial.Text = "Middle Initial : "
        Me.lblMiddleInitial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMiddleInitial
        '
        Me.txtMiddleInitial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMiddleInitial.Location = New System.Drawing.Point(528, 24)
        Me.txtMiddleInitial.MaxLength = 1
        Me.txtMiddleInitial.Name = "txtMiddleInitial"
        Me.txtMiddleInitial.Size = New System.Drawing.Size(32, 20)
        Me.txtMiddleInitial.TabIndex = 1
        Me.txtMiddleInitial.Tag = "MiddleInitial"
        '
        'lblLastName
        '
        Me.lblLastName.Location = New System.Drawing.Point(8, 48)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(104, 20)
        Me.lblLastName.Text = "Last Name : "
        Me.lblLastName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLastName
        '
        Me.txtLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.Location = New System.Drawing.Point(112, 48)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(248, 20)
        Me.txtLastName.TabIndex = 2
        Me.txtLastName.Tag = "LastName"
        '
        'lblSuffix
        '
        Me.lblSuffix.Location = New System.Drawing.Point(400, 48)
        Me.lblSuffix.Name = "lblSuffix"
        Me.lblSuffix.Size = New System.Drawing.Size(128, 20)
        Me.lblSuffix.Text = "Suffix : "
        Me.lblSuffix.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSuffix
        '
        Me.txtSuffix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuffix.Location = New System.Drawing.Point(528, 48)
        Me.txtSuffix.MaxLength = 10
        Me.txtSuffix.Name = "txtSuffix"
        Me.txtSuffix.Size = New System.Drawing.Size(64, 20)
        Me.txtSuffix.TabIndex = 3
        Me.txtSuffix.Tag = "Suffix"
        '
        'Name
        '
        Me.Controls.Add(Me.grbName)
        Me.Name = "Name"
        Me.Size = New System.Drawing.Size(728, 80)
        Me.grbName.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
