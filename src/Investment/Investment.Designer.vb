Partial Public Class Investment
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents cboTimeFrame As System.Windows.Forms.ComboBox
    Friend WithEvents lblTimeFrame As System.Windows.Forms.Label
    Friend WithEvents ckInvestment As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtOther = New System.Windows.Forms.TextBox
        Me.cboTimeFrame = New System.Windows.Forms.ComboBox
        Me.lblTimeFrame = New System.Windows.Forms.Label
        Me.ckInvestment = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'txtOther
        '
        Me.txtOther.Enabled = False
        Me.txtOther.Location = New System.Drawing.Point(72, 0)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(136, 20)
        Me.txtOther.TabIndex = 1
        Me.txtOther.Tag = "Description"
        Me.txtOther.Text = ""
        Me.txtOther.Visible = False
        '
        'cboTimeFrame
        '
        Me.cboTimeFrame.Enabled = False
        Me.cboTimeFrame.Location = New System.Drawing.Point(72, 24)
        Me.cboTimeFrame.Name = "cboTimeFrame"
        Me.cboTimeFrame.Size = New System.Drawing.Size(136, 21)
        Me.cboTimeFrame.TabIndex = 2
        Me.cboTimeFrame.Tag = "TimeFrame"
        '
        'lblTimeFrame
        '
        Me.lblTimeFrame.Enabled = False
        Me.lblTimeFrame.Location = New System.Drawing.Point(0, 24)
        Me.lblTimeFrame.Name = "lblTimeFrame"
        Me.lblTimeFrame.Size = New System.Drawing.Size(72, 23)
        Me.lblTimeFrame.TabIndex = 8
        Me.lblTimeFrame.Text = "Time Frame : "
        Me.lblTimeFrame.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckInvestment
        '
        Me.ckInvestment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckInvestment.Location = New System.Drawing.Point(0, 0)
        Me.ckInvestment.Name = "ckInvestment"
        Me.ckInvestment.Size = New System.Drawing.Size(152, 24)
        Me.ckInvestment.TabIndex = 0
        Me.ckInvestment.Tag = "IsType"
        Me.ckInvestment.Text = "Other"
        '
        'Investment
        '
        Me.Controls.Add(Me.txtOther)
        Me.Controls.Add(Me.cboTimeFrame)
        Me.Controls.Add(Me.lblTimeFrame)
        Me.Controls.Add(Me.ckInvestment)
        Me.Name = "Investment"
        Me.Size = New System.Drawing.Size(216, 48)
        Me.ResumeLayout(False)

    End Sub

End Class
