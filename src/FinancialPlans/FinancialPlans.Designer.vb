Imports XMLTypes

Partial Public Class FinancialPlans
    Inherits System.Windows.Forms.UserControl

#region " Windows Form Designer generated code "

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
    Friend WithEvents grbFinancialPlans As System.Windows.Forms.GroupBox
    Friend WithEvents ckCopyYes As System.Windows.Forms.CheckBox
    Friend WithEvents ckPlanYes As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbFinancialPlans = New System.Windows.Forms.GroupBox
        Me.ckCopyYes = New System.Windows.Forms.CheckBox
        Me.ckPlanYes = New System.Windows.Forms.CheckBox
        Me.grbFinancialPlans.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbFinancialPlans
        '
        Me.grbFinancialPlans.Controls.Add(Me.ckCopyYes)
        Me.grbFinancialPlans.Controls.Add(Me.ckPlanYes)
        Me.grbFinancialPlans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbFinancialPlans.Location = New System.Drawing.Point(0, 0)
        Me.grbFinancialPlans.Name = "grbFinancialPlans"
        Me.grbFinancialPlans.Size = New System.Drawing.Size(208, 72)
        Me.grbFinancialPlans.TabIndex = 33
        Me.grbFinancialPlans.TabStop = False
        Me.grbFinancialPlans.Text = "Financial Plans"
        '
        'ckCopyYes
        '
        Me.ckCopyYes.Enabled = False
        Me.ckCopyYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCopyYes.Location = New System.Drawing.Point(32, 40)
        Me.ckCopyYes.Name = "ckCopyYes"
        Me.ckCopyYes.Size = New System.Drawing.Size(144, 24)
        Me.ckCopyYes.TabIndex = 1
        Me.ckCopyYes.Tag = "IsGivenCopy"
        Me.ckCopyYes.Text = "Client to provide copy"
        '
        'ckPlanYes
        '
        Me.ckPlanYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPlanYes.Location = New System.Drawing.Point(8, 16)
        Me.ckPlanYes.Name = "ckPlanYes"
        Me.ckPlanYes.Size = New System.Drawing.Size(176, 24)
        Me.ckPlanYes.TabIndex = 0
        Me.ckPlanYes.Tag = "IsClientHavePlan"
        Me.ckPlanYes.Text = "Client has a financial plan"
        '
        'FinancialPlans
        '
        Me.Controls.Add(Me.grbFinancialPlans)
        Me.Name = "FinancialPlans"
        Me.Size = New System.Drawing.Size(208, 72)
        Me.grbFinancialPlans.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
