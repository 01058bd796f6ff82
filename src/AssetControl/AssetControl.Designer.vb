Partial Class AssetControl
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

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
    Friend WithEvents ckAssetClass As System.Windows.Forms.CheckBox
    Friend WithEvents lblWhere As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents txtWhere As System.Windows.Forms.TextBox
    Friend WithEvents cboAmount As System.Windows.Forms.ComboBox
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ckAssetClass = New System.Windows.Forms.CheckBox
        Me.lblWhere = New System.Windows.Forms.Label
        Me.lblAmount = New System.Windows.Forms.Label
        Me.txtWhere = New System.Windows.Forms.TextBox
        Me.cboAmount = New System.Windows.Forms.ComboBox
        Me.txtOther = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'ckAssetClass
        '
        Me.ckAssetClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAssetClass.Location = New System.Drawing.Point(0, 0)
        Me.ckAssetClass.Name = "ckAssetClass"
        Me.ckAssetClass.Size = New System.Drawing.Size(152, 24)
        Me.ckAssetClass.TabIndex = 0
        Me.ckAssetClass.Tag = "IsAsset"
        Me.ckAssetClass.Text = "Municipal Bonds"
        '
        'lblWhere
        '
        Me.lblWhere.Enabled = False
        Me.lblWhere.Location = New System.Drawing.Point(16, 24)
        Me.lblWhere.Name = "lblWhere"
        Me.lblWhere.Size = New System.Drawing.Size(56, 23)
        Me.lblWhere.TabIndex = 1
        Me.lblWhere.Text = "Where : "
        Me.lblWhere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAmount
        '
        Me.lblAmount.Enabled = False
        Me.lblAmount.Location = New System.Drawing.Point(16, 48)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(56, 23)
        Me.lblAmount.TabIndex = 2
        Me.lblAmount.Text = "Amount : "
        Me.lblAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWhere
        '
        Me.txtWhere.Enabled = False
        Me.txtWhere.Location = New System.Drawing.Point(72, 24)
        Me.txtWhere.Name = "txtWhere"
        Me.txtWhere.Size = New System.Drawing.Size(144, 20)
        Me.txtWhere.TabIndex = 2
        Me.txtWhere.Tag = "Where"
        Me.txtWhere.Text = ""
        '
        'cboAmount
        '
        Me.cboAmount.Enabled = False
        Me.cboAmount.Location = New System.Drawing.Point(72, 48)
        Me.cboAmount.Name = "cboAmount"
        Me.cboAmount.Size = New System.Drawing.Size(144, 21)
        Me.cboAmount.TabIndex = 3
        Me.cboAmount.Tag = "Amount"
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
        'AssetControl
        '
        Me.Controls.Add(Me.txtOther)
        Me.Controls.Add(Me.cboAmount)
        Me.Controls.Add(Me.txtWhere)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.lblWhere)
        Me.Controls.Add(Me.ckAssetClass)
        Me.Name = "AssetControl"
        Me.Size = New System.Drawing.Size(224, 72)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
