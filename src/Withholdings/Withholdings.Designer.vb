Partial Class Withholdings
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
    Friend WithEvents grpWithholdings As System.Windows.Forms.GroupBox
    Friend WithEvents ckWithholdingsYes As System.Windows.Forms.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpWithholdings = New System.Windows.Forms.GroupBox
        Me.ckWithholdingsYes = New System.Windows.Forms.CheckBox
        Me.grpWithholdings.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpWithholdings
        '
        Me.grpWithholdings.Controls.Add(Me.ckWithholdingsYes)
        Me.grpWithholdings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpWithholdings.Location = New System.Drawing.Point(0, 0)
        Me.grpWithholdings.Name = "grpWithholdings"
        Me.grpWithholdings.Size = New System.Drawing.Size(272, 48)
        Me.grpWithholdings.TabIndex = 0
        Me.grpWithholdings.TabStop = False
        Me.grpWithholdings.Text = "Tax Withholdings"
        '
        'ckWithholdingsYes
        '
        Me.ckWithholdingsYes.Location = New System.Drawing.Point(8, 16)
        Me.ckWithholdingsYes.Name = "ckWithholdingsYes"
        Me.ckWithholdingsYes.Size = New System.Drawing.Size(256, 24)
        Me.ckWithholdingsYes.TabIndex = 0
        Me.ckWithholdingsYes.Tag = "TaxWithholdingsW9Backup"
        Me.ckWithholdingsYes.Text = "Client is subject to W-9 backup withholdings"
        '
        'Withholdings
        '
        Me.Controls.Add(Me.grpWithholdings)
        Me.Name = "Withholdings"
        Me.Size = New System.Drawing.Size(272, 48)
        Me.grpWithholdings.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
