<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ckOptionsYes As System.Windows.Forms.CheckBox
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents grbOptions As System.Windows.Forms.GroupBox
    Friend WithEvents txtLevel As Bridelio.Controls.NumericalTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grbOptions = New System.Windows.Forms.GroupBox
        Me.txtLevel = New Bridelio.Controls.NumericalTextBox
        Me.lblLevel = New System.Windows.Forms.Label
        Me.ckOptionsYes = New System.Windows.Forms.CheckBox
        Me.grbOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbOptions
        '
        Me.grbOptions.Controls.Add(Me.txtLevel)
        Me.grbOptions.Controls.Add(Me.lblLevel)
        Me.grbOptions.Controls.Add(Me.ckOptionsYes)
        Me.grbOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbOptions.Location = New System.Drawing.Point(0, 0)
        Me.grbOptions.Name = "grbOptions"
        Me.grbOptions.Size = New System.Drawing.Size(248, 48)
        Me.grbOptions.TabIndex = 2
        Me.grbOptions.TabStop = False
        Me.grbOptions.Text = "Options"
        '
        'txtLevel
        '
        Me.txtLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLevel.Location = New System.Drawing.Point(192, 16)
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.NumberType = Bridelio.Controls.NumericalTextBox.NumericalTypes.Character
        Me.txtLevel.Size = New System.Drawing.Size(48, 20)
        Me.txtLevel.TabIndex = 2
        Me.txtLevel.Tag = "OptionLevel"
        Me.txtLevel.Text = ""
        '
        'lblLevel
        '
        Me.lblLevel.Enabled = False
        Me.lblLevel.Location = New System.Drawing.Point(96, 16)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(96, 23)
        Me.lblLevel.TabIndex = 1
        Me.lblLevel.Text = "Option Level : "
        Me.lblLevel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckOptionsYes
        '
        Me.ckOptionsYes.Location = New System.Drawing.Point(8, 16)
        Me.ckOptionsYes.Name = "ckOptionsYes"
        Me.ckOptionsYes.Size = New System.Drawing.Size(72, 24)
        Me.ckOptionsYes.TabIndex = 0
        Me.ckOptionsYes.Tag = "Options"
        Me.ckOptionsYes.Text = "Options"
        '
        'Options
        '
        Me.Controls.Add(Me.grbOptions)
        Me.Name = "Options"
        Me.Size = New System.Drawing.Size(248, 48)
        Me.grbOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
