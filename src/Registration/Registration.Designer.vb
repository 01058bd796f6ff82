Partial Class Registration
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
    Friend WithEvents grbRegistration As System.Windows.Forms.GroupBox
    Friend WithEvents txtTitleLines As System.Windows.Forms.TextBox
    Friend WithEvents lblTitleLines As System.Windows.Forms.Label
    Friend WithEvents txtLine4 As System.Windows.Forms.TextBox
    Friend WithEvents lblLine4 As System.Windows.Forms.Label
    Friend WithEvents txtLine3 As System.Windows.Forms.TextBox
    Friend WithEvents lblLine3 As System.Windows.Forms.Label
    Friend WithEvents txtLine2 As System.Windows.Forms.TextBox
    Friend WithEvents lblLine2 As System.Windows.Forms.Label
    Friend WithEvents txtLine5 As System.Windows.Forms.TextBox
    Friend WithEvents lblLine5 As System.Windows.Forms.Label
    Friend WithEvents txtLine6 As System.Windows.Forms.TextBox
    Friend WithEvents lblLine6 As System.Windows.Forms.Label
    Friend WithEvents txtLine1 As System.Windows.Forms.TextBox
    Friend WithEvents lblLine1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbRegistration = New System.Windows.Forms.GroupBox
        Me.txtTitleLines = New System.Windows.Forms.TextBox
        Me.lblTitleLines = New System.Windows.Forms.Label
        Me.txtLine4 = New System.Windows.Forms.TextBox
        Me.lblLine4 = New System.Windows.Forms.Label
        Me.txtLine3 = New System.Windows.Forms.TextBox
        Me.lblLine3 = New System.Windows.Forms.Label
        Me.txtLine2 = New System.Windows.Forms.TextBox
        Me.lblLine2 = New System.Windows.Forms.Label
        Me.txtLine5 = New System.Windows.Forms.TextBox
        Me.lblLine5 = New System.Windows.Forms.Label
        Me.txtLine6 = New System.Windows.Forms.TextBox
        Me.lblLine6 = New System.Windows.Forms.Label
        Me.txtLine1 = New System.Windows.Forms.TextBox
        Me.lblLine1 = New System.Windows.Forms.Label
        Me.grbRegistration.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbRegistration
        '
        Me.grbRegistration.Controls.Add(Me.txtTitleLines)
        Me.grbRegistration.Controls.Add(Me.lblTitleLines)
        Me.grbRegistration.Controls.Add(Me.txtLine4)
        Me.grbRegistration.Controls.Add(Me.lblLine4)
        Me.grbRegistration.Controls.Add(Me.txtLine3)
        Me.grbRegistration.Controls.Add(Me.lblLine3)
        Me.grbRegistration.Controls.Add(Me.txtLine2)
        Me.grbRegistration.Controls.Add(Me.lblLine2)
        Me.grbRegistration.Controls.Add(Me.txtLine5)
        Me.grbRegistration.Controls.Add(Me.lblLine5)
        Me.grbRegistration.Controls.Add(Me.txtLine6)
        Me.grbRegistration.Controls.Add(Me.lblLine6)
        Me.grbRegistration.Controls.Add(Me.txtLine1)
        Me.grbRegistration.Controls.Add(Me.lblLine1)
        Me.grbRegistration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbRegistration.Location = New System.Drawing.Point(0, 0)
        Me.grbRegistration.Name = "grbRegistration"
        Me.grbRegistration.Size = New System.Drawing.Size(360, 200)
        Me.grbRegistration.TabIndex = 31
        Me.grbRegistration.TabStop = False
        Me.grbRegistration.Text = "NYSE Registration"
        '
        'txtTitleLines
        '
        Me.txtTitleLines.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitleLines.Location = New System.Drawing.Point(136, 168)
        Me.txtTitleLines.MaxLength = 1
        Me.txtTitleLines.Name = "txtTitleLines"
        Me.txtTitleLines.Size = New System.Drawing.Size(24, 20)
        Me.txtTitleLines.TabIndex = 6
        Me.txtTitleLines.Tag = "LineCount"
        Me.txtTitleLines.Text = ""
        '
        'lblTitleLines
        '
        Me.lblTitleLines.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleLines.Location = New System.Drawing.Point(16, 168)
        Me.lblTitleLines.Name = "lblTitleLines"
        Me.lblTitleLines.Size = New System.Drawing.Size(112, 23)
        Me.lblTitleLines.TabIndex = 18
        Me.lblTitleLines.Text = "# of Title Lines : "
        Me.lblTitleLines.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLine4
        '
        Me.txtLine4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine4.Location = New System.Drawing.Point(64, 96)
        Me.txtLine4.MaxLength = 30
        Me.txtLine4.Name = "txtLine4"
        Me.txtLine4.Size = New System.Drawing.Size(288, 20)
        Me.txtLine4.TabIndex = 3
        Me.txtLine4.Tag = "Line4"
        Me.txtLine4.Text = ""
        '
        'lblLine4
        '
        Me.lblLine4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine4.Location = New System.Drawing.Point(8, 96)
        Me.lblLine4.Name = "lblLine4"
        Me.lblLine4.Size = New System.Drawing.Size(56, 23)
        Me.lblLine4.TabIndex = 16
        Me.lblLine4.Text = "Line 4 : "
        Me.lblLine4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLine3
        '
        Me.txtLine3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine3.Location = New System.Drawing.Point(64, 72)
        Me.txtLine3.MaxLength = 30
        Me.txtLine3.Name = "txtLine3"
        Me.txtLine3.Size = New System.Drawing.Size(288, 20)
        Me.txtLine3.TabIndex = 2
        Me.txtLine3.Tag = "Line3"
        Me.txtLine3.Text = ""
        '
        'lblLine3
        '
        Me.lblLine3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine3.Location = New System.Drawing.Point(8, 72)
        Me.lblLine3.Name = "lblLine3"
        Me.lblLine3.Size = New System.Drawing.Size(56, 23)
        Me.lblLine3.TabIndex = 14
        Me.lblLine3.Text = "Line 3 : "
        Me.lblLine3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLine2
        '
        Me.txtLine2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine2.Location = New System.Drawing.Point(64, 48)
        Me.txtLine2.MaxLength = 30
        Me.txtLine2.Name = "txtLine2"
        Me.txtLine2.Size = New System.Drawing.Size(288, 20)
        Me.txtLine2.TabIndex = 1
        Me.txtLine2.Tag = "Line2"
        Me.txtLine2.Text = ""
        '
        'lblLine2
        '
        Me.lblLine2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine2.Location = New System.Drawing.Point(8, 48)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.Size = New System.Drawing.Size(56, 23)
        Me.lblLine2.TabIndex = 12
        Me.lblLine2.Text = "Line 2 : "
        Me.lblLine2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLine5
        '
        Me.txtLine5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine5.Location = New System.Drawing.Point(64, 120)
        Me.txtLine5.MaxLength = 30
        Me.txtLine5.Name = "txtLine5"
        Me.txtLine5.Size = New System.Drawing.Size(288, 20)
        Me.txtLine5.TabIndex = 4
        Me.txtLine5.Tag = "Line5"
        Me.txtLine5.Text = ""
        '
        'lblLine5
        '
        Me.lblLine5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine5.Location = New System.Drawing.Point(8, 120)
        Me.lblLine5.Name = "lblLine5"
        Me.lblLine5.Size = New System.Drawing.Size(56, 23)
        Me.lblLine5.TabIndex = 10
        Me.lblLine5.Text = "Line 5 : "
        Me.lblLine5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLine6
        '
        Me.txtLine6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine6.Location = New System.Drawing.Point(64, 144)
        Me.txtLine6.MaxLength = 30
        Me.txtLine6.Name = "txtLine6"
        Me.txtLine6.Size = New System.Drawing.Size(288, 20)
        Me.txtLine6.TabIndex = 5
        Me.txtLine6.Tag = "Line6"
        Me.txtLine6.Text = ""
        '
        'lblLine6
        '
        Me.lblLine6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine6.Location = New System.Drawing.Point(8, 144)
        Me.lblLine6.Name = "lblLine6"
        Me.lblLine6.Size = New System.Drawing.Size(56, 23)
        Me.lblLine6.TabIndex = 8
        Me.lblLine6.Text = "Line 6 : "
        Me.lblLine6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLine1
        '
        Me.txtLine1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine1.Location = New System.Drawing.Point(64, 24)
        Me.txtLine1.MaxLength = 30
        Me.txtLine1.Name = "txtLine1"
        Me.txtLine1.Size = New System.Drawing.Size(288, 20)
        Me.txtLine1.TabIndex = 0
        Me.txtLine1.Tag = "Line1"
        Me.txtLine1.Text = ""
        '
        'lblLine1
        '
        Me.lblLine1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine1.Location = New System.Drawing.Point(8, 24)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Size = New System.Drawing.Size(56, 23)
        Me.lblLine1.TabIndex = 6
        Me.lblLine1.Text = "Line 1 : "
        Me.lblLine1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Registration
        '
        Me.Controls.Add(Me.grbRegistration)
        Me.Name = "Registration"
        Me.Size = New System.Drawing.Size(360, 200)
        Me.grbRegistration.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
