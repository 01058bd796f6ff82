Partial Public Class FutureIncome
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
    Friend WithEvents grbIncome As System.Windows.Forms.GroupBox
    Friend WithEvents lblFutureSource As System.Windows.Forms.Label
    Friend WithEvents lblFutureAmount As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents ckFutureIncomeYes As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbIncome = New System.Windows.Forms.GroupBox
        Me.ckFutureIncomeYes = New System.Windows.Forms.CheckBox
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.lblFutureSource = New System.Windows.Forms.Label
        Me.lblFutureAmount = New System.Windows.Forms.Label
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.grbIncome.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbIncome
        '
        Me.grbIncome.Controls.Add(Me.ckFutureIncomeYes)
        Me.grbIncome.Controls.Add(Me.txtAmount)
        Me.grbIncome.Controls.Add(Me.lblFutureSource)
        Me.grbIncome.Controls.Add(Me.lblFutureAmount)
        Me.grbIncome.Controls.Add(Me.txtSource)
        Me.grbIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbIncome.Location = New System.Drawing.Point(0, 0)
        Me.grbIncome.Name = "grbIncome"
        Me.grbIncome.Size = New System.Drawing.Size(336, 96)
        Me.grbIncome.TabIndex = 0
        Me.grbIncome.TabStop = False
        Me.grbIncome.Text = "Future Income"
        '
        'ckFutureIncomeYes
        '
        Me.ckFutureIncomeYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFutureIncomeYes.Location = New System.Drawing.Point(16, 16)
        Me.ckFutureIncomeYes.Name = "ckFutureIncomeYes"
        Me.ckFutureIncomeYes.Size = New System.Drawing.Size(312, 24)
        Me.ckFutureIncomeYes.TabIndex = 0
        Me.ckFutureIncomeYes.Tag = "IsFutureIncome"
        Me.ckFutureIncomeYes.Text = "Any new future income streams or lump sum payouts"
        '
        'txtAmount
        '
        Me.txtAmount.Enabled = False
        Me.txtAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(120, 64)
        Me.txtAmount.MaxLength = 13
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(112, 20)
        Me.txtAmount.TabIndex = 2
        Me.txtAmount.Tag = "Amount"
        Me.txtAmount.Text = ""
        '
        'lblFutureSource
        '
        Me.lblFutureSource.Enabled = False
        Me.lblFutureSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFutureSource.Location = New System.Drawing.Point(56, 40)
        Me.lblFutureSource.Name = "lblFutureSource"
        Me.lblFutureSource.Size = New System.Drawing.Size(64, 23)
        Me.lblFutureSource.TabIndex = 33
        Me.lblFutureSource.Text = "Source : "
        Me.lblFutureSource.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFutureAmount
        '
        Me.lblFutureAmount.Enabled = False
        Me.lblFutureAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFutureAmount.Location = New System.Drawing.Point(56, 64)
        Me.lblFutureAmount.Name = "lblFutureAmount"
        Me.lblFutureAmount.Size = New System.Drawing.Size(64, 23)
        Me.lblFutureAmount.TabIndex = 32
        Me.lblFutureAmount.Text = "Amount : "
        Me.lblFutureAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSource
        '
        Me.txtSource.Enabled = False
        Me.txtSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSource.Location = New System.Drawing.Point(120, 40)
        Me.txtSource.MaxLength = 13
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(112, 20)
        Me.txtSource.TabIndex = 1
        Me.txtSource.Tag = "Source"
        Me.txtSource.Text = ""
        '
        'FutureIncome
        '
        Me.Controls.Add(Me.grbIncome)
        Me.Name = "FutureIncome"
        Me.Size = New System.Drawing.Size(336, 96)
        Me.grbIncome.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
