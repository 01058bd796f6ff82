<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Officer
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

    Friend WithEvents grbOfficer As System.Windows.Forms.GroupBox
    Friend WithEvents txtNames As System.Windows.Forms.TextBox
    Friend WithEvents lblNames As System.Windows.Forms.Label
    Friend WithEvents chkOfficerYes As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbOfficer = New System.Windows.Forms.GroupBox()
        Me.chkOfficerYes = New System.Windows.Forms.CheckBox()
        Me.lblNames = New System.Windows.Forms.Label()
        Me.txtNames = New System.Windows.Forms.TextBox()
        Me.grbOfficer.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbOfficer
        '
        Me.grbOfficer.Controls.Add(Me.chkOfficerYes)
        Me.grbOfficer.Controls.Add(Me.lblNames)
        Me.grbOfficer.Controls.Add(Me.txtNames)
        Me.grbOfficer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbOfficer.Location = New System.Drawing.Point(0, 0)
        Me.grbOfficer.Name = "grbOfficer"
        Me.grbOfficer.Size = New System.Drawing.Size(384, 104)
        Me.grbOfficer.TabIndex = 0
        Me.grbOfficer.TabStop = False
        Me.grbOfficer.Text = "Officer Status"
        '
        'chkOfficerYes
        '
        Me.chkOfficerYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOfficerYes.Location = New System.Drawing.Point(16, 16)
        Me.chkOfficerYes.Name = "chkOfficerYes"
        Me.chkOfficerYes.Size = New System.Drawing.Size(248, 24)
        Me.chkOfficerYes.TabIndex = 0
        Me.chkOfficerYes.Tag = "CurrentlyOfficer"
        Me.chkOfficerYes.Text = "Client is a corporate officer"
        '
        'lblNames
        '
        Me.lblNames.Enabled = False
        Me.lblNames.Location = New System.Drawing.Point(32, 40)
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
        Me.txtNames.Location = New System.Drawing.Point(208, 40)
        Me.txtNames.Multiline = True
        Me.txtNames.Name = "txtNames"
        Me.txtNames.Size = New System.Drawing.Size(168, 56)
        Me.txtNames.TabIndex = 1
        Me.txtNames.Tag = "OfficerCompanyNames"
        Me.txtNames.Text = ""
        '
        'Officer
        '
        Me.Controls.Add(Me.grbOfficer)
        Me.Name = "Officer"
        Me.Size = New System.Drawing.Size(384, 104)
        Me.grbOfficer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
