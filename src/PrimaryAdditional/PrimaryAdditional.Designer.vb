Partial Class PrimaryAdditional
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

    Friend WithEvents grbPrimaryAdditional As System.Windows.Forms.GroupBox
    Friend WithEvents StateCountry1 As StateCountry.StateCountry
    Friend WithEvents PickDate As PickDate.PickDate
    Friend WithEvents lblCostBasis As System.Windows.Forms.Label
    Friend WithEvents cboCostBasis As System.Windows.Forms.ComboBox
    Friend WithEvents lblShortName1 As System.Windows.Forms.Label
    Friend WithEvents txtShortName1 As System.Windows.Forms.TextBox
    Friend WithEvents lblShortName2 As System.Windows.Forms.Label
    Friend WithEvents txtShortName2 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grbPrimaryAdditional = New System.Windows.Forms.GroupBox
        Me.StateCountry1 = New StateCountry.StateCountry
        Me.PickDate = New PickDate.PickDate
        Me.lblCostBasis = New System.Windows.Forms.Label
        Me.cboCostBasis = New System.Windows.Forms.ComboBox
        Me.lblShortName1 = New System.Windows.Forms.Label
        Me.txtShortName1 = New System.Windows.Forms.TextBox
        Me.lblShortName2 = New System.Windows.Forms.Label
        Me.txtShortName2 = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grbPrimaryAdditional.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbPrimaryAdditional
        '
        Me.grbPrimaryAdditional.Controls.Add(Me.StateCountry1)
        Me.grbPrimaryAdditional.Controls.Add(Me.PickDate)
        Me.grbPrimaryAdditional.Controls.Add(Me.lblCostBasis)
        Me.grbPrimaryAdditional.Controls.Add(Me.cboCostBasis)
        Me.grbPrimaryAdditional.Controls.Add(Me.lblShortName1)
        Me.grbPrimaryAdditional.Controls.Add(Me.txtShortName1)
        Me.grbPrimaryAdditional.Controls.Add(Me.lblShortName2)
        Me.grbPrimaryAdditional.Controls.Add(Me.txtShortName2)
        Me.grbPrimaryAdditional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbPrimaryAdditional.Location = New System.Drawing.Point(0, 0)
        Me.grbPrimaryAdditional.Name = "grbPrimaryAdditional"
        Me.grbPrimaryAdditional.Size = New System.Drawing.Size(592, 104)
        Me.grbPrimaryAdditional.TabIndex = 0
        Me.grbPrimaryAdditional.TabStop = False
        Me.grbPrimaryAdditional.Text = "Additional Information"
        '
        'StateCountry1
        '
        Me.StateCountry1.Location = New System.Drawing.Point(48, 16)
        Me.StateCountry1.Name = "StateCountry1"
        Me.StateCountry1.RunMatch = False
        Me.StateCountry1.Size = New System.Drawing.Size(272, 24)
        Me.StateCountry1.StateCountry = ""
        Me.StateCountry1.TabIndex = 0
        Me.StateCountry1.Tag = "CountryOfCitizenship"
        '
        'PickDate
        '
        Me.PickDate.DatePicked = ""
        Me.PickDate.Location = New System.Drawing.Point(96, 44)
        Me.PickDate.Name = "PickDate"
        Me.PickDate.Size = New System.Drawing.Size(176, 24)
        Me.PickDate.TabIndex = 1
        Me.PickDate.Tag = "DateOfBirth"
        Me.ToolTip1.SetToolTip(Me.PickDate, "Please use MM/DD/YYYY when entering date of birth information")
        '
        'lblCostBasis
        '
        Me.lblCostBasis.Location = New System.Drawing.Point(288, 44)
        Me.lblCostBasis.Name = "lblCostBasis"
        Me.lblCostBasis.Size = New System.Drawing.Size(112, 24)
        Me.lblCostBasis.Text = "Cost Basis : "
        Me.lblCostBasis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCostBasis
        '
        Me.cboCostBasis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCostBasis.Location = New System.Drawing.Point(400, 46)
        Me.cboCostBasis.Name = "cboCostBasis"
        Me.cboCostBasis.Size = New System.Drawing.Size(184, 21)
        Me.cboCostBasis.TabIndex = 2
        Me.cboCostBasis.Tag = "CostBasis"
        '
        'lblShortName1
        '
        Me.lblShortName1.Location = New System.Drawing.Point(8, 72)
        Me.lblShortName1.Name = "lblShortName1"
        Me.lblShortName1.Size = New System.Drawing.Size(88, 24)
        Me.lblShortName1.Text = "Short Name 1 : "
        Me.lblShortName1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShortName1
        '
        Me.txtShortName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShortName1.Location = New System.Drawing.Point(96, 74)
        Me.txtShortName1.Name = "txtShortName1"
        Me.txtShortName1.Size = New System.Drawing.Size(176, 20)
        Me.txtShortName1.TabIndex = 3
        Me.txtShortName1.Tag = "ShortName1"
        '
        'lblShortName2
        '
        Me.lblShortName2.Location = New System.Drawing.Point(288, 72)
        Me.lblShortName2.Name = "lblShortName2"
        Me.lblShortName2.Size = New System.Drawing.Size(112, 24)
        Me.lblShortName2.Text = "Short Name 2 : "
        Me.lblShortName2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShortName2
        '
        Me.txtShortName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShortName2.Location = New System.Drawing.Point(400, 74)
        Me.txtShortName2.Name = "txtShortName2"
        Me.txtShortName2.Size = New System.Drawing.Size(184, 20)
        Me.txtShortName2.TabIndex = 4
        Me.txtShortName2.Tag = "ShortName2"
        '
        'PrimaryAdditional
        '
        Me.Controls.Add(Me.grbPrimaryAdditional)
        Me.Name = "PrimaryAdditional"
        Me.Size = New System.Drawing.Size(592, 104)
        Me.grbPrimaryAdditional.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
