Partial Public Class Related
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
    Friend WithEvents grbRelated As System.Windows.Forms.GroupBox
    Friend WithEvents ckEmployeeYes As System.Windows.Forms.CheckBox
    Friend WithEvents txtRelative As System.Windows.Forms.TextBox
    Friend WithEvents ckRelatedYes As System.Windows.Forms.CheckBox
    Friend WithEvents ckOfficer As System.Windows.Forms.CheckBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbRelated = New System.Windows.Forms.GroupBox
        Me.lblName = New System.Windows.Forms.Label
        Me.ckOfficer = New System.Windows.Forms.CheckBox
        Me.ckRelatedYes = New System.Windows.Forms.CheckBox
        Me.txtRelative = New System.Windows.Forms.TextBox
        Me.ckEmployeeYes = New System.Windows.Forms.CheckBox
        Me.grbRelated.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbRelated
        '
        Me.grbRelated.Controls.Add(Me.lblName)
        Me.grbRelated.Controls.Add(Me.ckOfficer)
        Me.grbRelated.Controls.Add(Me.ckRelatedYes)
        Me.grbRelated.Controls.Add(Me.txtRelative)
        Me.grbRelated.Controls.Add(Me.ckEmployeeYes)
        Me.grbRelated.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbRelated.Location = New System.Drawing.Point(0, 0)
        Me.grbRelated.Name = "grbRelated"
        Me.grbRelated.Size = New System.Drawing.Size(216, 120)
        Me.grbRelated.TabIndex = 0
        Me.grbRelated.TabStop = False
        Me.grbRelated.Text = "Client/Company Relationship"
        '
        'lblName
        '
        Me.lblName.Enabled = False
        Me.lblName.Location = New System.Drawing.Point(16, 64)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(48, 23)
        Me.lblName.TabIndex = 4
        Me.lblName.Text = "Name : "
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckOfficer
        '
        Me.ckOfficer.Location = New System.Drawing.Point(8, 88)
        Me.ckOfficer.Name = "ckOfficer"
        Me.ckOfficer.Size = New System.Drawing.Size(176, 24)
        Me.ckOfficer.TabIndex = 3
        Me.ckOfficer.Tag = "IsClientCompanyOfficer"
        Me.ckOfficer.Text = "Client is a Company Officer"
        '
        'ckRelatedYes
        '
        Me.ckRelatedYes.Location = New System.Drawing.Point(8, 40)
        Me.ckRelatedYes.Name = "ckRelatedYes"
        Me.ckRelatedYes.Size = New System.Drawing.Size(200, 24)
        Me.ckRelatedYes.TabIndex = 1
        Me.ckRelatedYes.Tag = "IsClientRelativeOfEmployee"
        Me.ckRelatedYes.Text = "Client is relative of an employee"
        '
        'txtRelative
        '
        Me.txtRelative.Enabled = False
        Me.txtRelative.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRelative.Location = New System.Drawing.Point(64, 64)
        Me.txtRelative.Name = "txtRelative"
        Me.txtRelative.Size = New System.Drawing.Size(144, 20)
        Me.txtRelative.TabIndex = 2
        Me.txtRelative.Tag = "RelativeName"
        Me.txtRelative.Text = ""
        '
        'ckEmployeeYes
        '
        Me.ckEmployeeYes.Location = New System.Drawing.Point(8, 16)
        Me.ckEmployeeYes.Name = "ckEmployeeYes"
        Me.ckEmployeeYes.Size = New System.Drawing.Size(144, 24)
        Me.ckEmployeeYes.TabIndex = 0
        Me.ckEmployeeYes.Tag = "IsClientEmployee"
        Me.ckEmployeeYes.Text = "Client is an employee"
        '
        'Related
        '
        Me.Controls.Add(Me.grbRelated)
        Me.Name = "Related"
        Me.Size = New System.Drawing.Size(216, 120)
        Me.grbRelated.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
