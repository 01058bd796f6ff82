Partial Class SSN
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
    Friend WithEvents cboSSNTaxID As System.Windows.Forms.ComboBox
    Friend WithEvents lblTaxIDSSN As System.Windows.Forms.Label
    Friend WithEvents txtSSNValue As Bridelio.Controls.SSNTextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cboSSNTaxID = New System.Windows.Forms.ComboBox()
        Me.lblTaxIDSSN = New System.Windows.Forms.Label()
        Me.txtSSNValue = New Bridelio.Controls.SSNTextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'cboSSNTaxID
        '
        Me.cboSSNTaxID.DisplayMember = "taxID"
        Me.cboSSNTaxID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSSNTaxID.Items.AddRange(New Object() {"SSN", "Tax ID"})
        Me.cboSSNTaxID.Location = New System.Drawing.Point(184, 0)
        Me.cboSSNTaxID.Name = "cboSSNTaxID"
        Me.cboSSNTaxID.Size = New System.Drawing.Size(88, 21)
        Me.cboSSNTaxID.TabIndex = 1
        '
        'lblTaxIDSSN
        '
        Me.lblTaxIDSSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxIDSSN.Location = New System.Drawing.Point(0, 0)
        Me.lblTaxIDSSN.Name = "lblTaxIDSSN"
        Me.lblTaxIDSSN.Size = New System.Drawing.Size(96, 23)
        Me.lblTaxIDSSN.TabIndex = 40
        Me.lblTaxIDSSN.Text = "SSN/TaxID : "
        Me.lblTaxIDSSN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSSNValue
        '
        Me.txtSSNValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSSNValue.Location = New System.Drawing.Point(96, 0)
        Me.txtSSNValue.Name = "txtSSNValue"
        Me.txtSSNValue.Size = New System.Drawing.Size(80, 20)
        Me.txtSSNValue.TabIndex = 0
        Me.txtSSNValue.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtSSNValue, "Format is ###-##-####, ##-#######, or #########")
        '
        'SSN
        '
        Me.Controls.Add(Me.txtSSNValue)
        Me.Controls.Add(Me.cboSSNTaxID)
        Me.Controls.Add(Me.lblTaxIDSSN)
        Me.Name = "SSN"
        Me.Size = New System.Drawing.Size(272, 24)
        Me.ResumeLayout(False)

    End Sub

End Class
