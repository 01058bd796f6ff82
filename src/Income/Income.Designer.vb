Partial Class Income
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

    Friend WithEvents grbIncome As System.Windows.Forms.GroupBox
    Friend WithEvents lblIncome As System.Windows.Forms.Label
    Friend WithEvents cboIncome As System.Windows.Forms.ComboBox
    Friend WithEvents lblLiquidAssets As System.Windows.Forms.Label
    Friend WithEvents cboLiquidAssets As System.Windows.Forms.ComboBox
    Friend WithEvents lblNetWorth As System.Windows.Forms.Label
    Friend WithEvents cboNetWorth As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbIncome = New System.Windows.Forms.GroupBox
        Me.lblIncome = New System.Windows.Forms.Label
        Me.cboIncome = New System.Windows.Forms.ComboBox
        Me.lblLiquidAssets = New System.Windows.Forms.Label
        Me.cboLiquidAssets = New System.Windows.Forms.ComboBox
        Me.lblNetWorth = New System.Windows.Forms.Label
        Me.cboNetWorth = New System.Windows.Forms.ComboBox
        Me.grbIncome.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbIncome
        '
        Me.grbIncome.Controls.Add(Me.lblIncome)
        Me.grbIncome.Controls.Add(Me.cboIncome)
        Me.grbIncome.Controls.Add(Me.lblLiquidAssets)
        Me.grbIncome.Controls.Add(Me.cboLiquidAssets)
        Me.grbIncome.Controls.Add(Me.lblNetWorth)
        Me.grbIncome.Controls.Add(Me.cboNetWorth)
        Me.grbIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbIncome.Location = New System.Drawing.Point(0, 0)
        Me.grbIncome.Name = "grbIncome"
        Me.grbIncome.Size = New System.Drawing.Size(576, 72)
        Me.grbIncome.TabIndex = 0
        Me.grbIncome.TabStop = False
        Me.grbIncome.Text = "Income"
        '
        'lblIncome
        '
        Me.lblIncome.Location = New System.Drawing.Point(8, 20)
        Me.lblIncome.Name = "lblIncome"
        Me.lblIncome.Size = New System.Drawing.Size(176, 16)
        Me.lblIncome.Text = "Income :"
        '
        'cboIncome
        '
        Me.cboIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboIncome.Location = New System.Drawing.Point(8, 40)
        Me.cboIncome.Name = "cboIncome"
        Me.cboIncome.Size = New System.Drawing.Size(176, 21)
        Me.cboIncome.TabIndex = 0
        Me.cboIncome.Tag = "IncomeType"
        '
        'lblLiquidAssets
        '
        Me.lblLiquidAssets.Location = New System.Drawing.Point(200, 20)
        Me.lblLiquidAssets.Name = "lblLiquidAssets"
        Me.lblLiquidAssets.Size = New System.Drawing.Size(176, 16)
        Me.lblLiquidAssets.Text = "Liquid Assets :"
        '
        'cboLiquidAssets
        '
        Me.cboLiquidAssets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLiquidAssets.Location = New System.Drawing.Point(200, 40)
        Me.cboLiquidAssets.Name = "cboLiquidAssets"
        Me.cboLiquidAssets.Size = New System.Drawing.Size(176, 21)
        Me.cboLiquidAssets.TabIndex = 1
        Me.cboLiquidAssets.Tag = "LiquidAssets"
        '
        'lblNetWorth
        '
        Me.lblNetWorth.Location = New System.Drawing.Point(392, 20)
        Me.lblNetWorth.Name = "lblNetWorth"
        Me.lblNetWorth.Size = New System.Drawing.Size(176, 16)
        Me.lblNetWorth.Text = "Net Worth :"
        '
        'cboNetWorth
        '
        Me.cboNetWorth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNetWorth.Location = New System.Drawing.Point(392, 40)
        Me.cboNetWorth.Name = "cboNetWorth"
        Me.cboNetWorth.Size = New System.Drawing.Size(176, 21)
        Me.cboNetWorth.TabIndex = 2
        Me.cboNetWorth.Tag = "NetWorth"
        '
        'Income
        '
        Me.Controls.Add(Me.grbIncome)
        Me.Name = "Income"
        Me.Size = New System.Drawing.Size(576, 72)
        Me.grbIncome.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
