Partial Public Class BrokerDiscretion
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
    Friend WithEvents grbBroker As System.Windows.Forms.GroupBox
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents lblReason As System.Windows.Forms.Label
    Friend WithEvents ckBroker As System.Windows.Forms.CheckBox
    Friend WithEvents ckPreference As System.Windows.Forms.CheckBox
    Friend WithEvents ckTravels As System.Windows.Forms.CheckBox
    Friend WithEvents ckOther As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbBroker = New System.Windows.Forms.GroupBox
        Me.ckOther = New System.Windows.Forms.CheckBox
        Me.ckTravels = New System.Windows.Forms.CheckBox
        Me.ckPreference = New System.Windows.Forms.CheckBox
        Me.txtOther = New System.Windows.Forms.TextBox
        Me.lblReason = New System.Windows.Forms.Label
        Me.ckBroker = New System.Windows.Forms.CheckBox
        Me.grbBroker.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbBroker
        '
        Me.grbBroker.Controls.Add(Me.ckOther)
        Me.grbBroker.Controls.Add(Me.ckTravels)
        Me.grbBroker.Controls.Add(Me.ckPreference)
        Me.grbBroker.Controls.Add(Me.txtOther)
        Me.grbBroker.Controls.Add(Me.lblReason)
        Me.grbBroker.Controls.Add(Me.ckBroker)
        Me.grbBroker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbBroker.Location = New System.Drawing.Point(0, 0)
        Me.grbBroker.Name = "grbBroker"
        Me.grbBroker.Size = New System.Drawing.Size(248, 144)
        Me.grbBroker.TabIndex = 1
        Me.grbBroker.TabStop = False
        Me.grbBroker.Text = "Broker Trading Discretion"
        '
        'ckOther
        '
        Me.ckOther.Enabled = False
        Me.ckOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckOther.Location = New System.Drawing.Point(80, 88)
        Me.ckOther.Name = "ckOther"
        Me.ckOther.Size = New System.Drawing.Size(56, 24)
        Me.ckOther.TabIndex = 3
        Me.ckOther.Tag = "IsOther"
        Me.ckOther.Text = "Other"
        '
        'ckTravels
        '
        Me.ckTravels.Enabled = False
        Me.ckTravels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTravels.Location = New System.Drawing.Point(80, 64)
        Me.ckTravels.Name = "ckTravels"
        Me.ckTravels.Size = New System.Drawing.Size(136, 24)
        Me.ckTravels.TabIndex = 2
        Me.ckTravels.Tag = "IsCustomerTravels"
        Me.ckTravels.Text = "Customer Travels"
        '
        'ckPreference
        '
        Me.ckPreference.Enabled = False
        Me.ckPreference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPreference.Location = New System.Drawing.Point(80, 40)
        Me.ckPreference.Name = "ckPreference"
        Me.ckPreference.Size = New System.Drawing.Size(136, 24)
        Me.ckPreference.TabIndex = 1
        Me.ckPreference.Tag = "IsCustomerPreference"
        Me.ckPreference.Text = "Customer Preference"
        '
        'txtOther
        '
        Me.txtOther.Enabled = False
        Me.txtOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOther.Location = New System.Drawing.Point(96, 112)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(144, 20)
        Me.txtOther.TabIndex = 4
        Me.txtOther.Tag = "Description"
        Me.txtOther.Text = ""
        '
        'lblReason
        '
        Me.lblReason.Enabled = False
        Me.lblReason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReason.Location = New System.Drawing.Point(24, 40)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(56, 23)
        Me.lblReason.TabIndex = 1
        Me.lblReason.Text = "Reason : "
        Me.lblReason.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckBroker
        '
        Me.ckBroker.Location = New System.Drawing.Point(8, 16)
        Me.ckBroker.Name = "ckBroker"
        Me.ckBroker.Size = New System.Drawing.Size(208, 24)
        Me.ckBroker.TabIndex = 0
        Me.ckBroker.Tag = "IsBrokerDiscretion"
        Me.ckBroker.Text = "Broker Discretion"
        '
        'BrokerDiscretion
        '
        Me.Controls.Add(Me.grbBroker)
        Me.Name = "BrokerDiscretion"
        Me.Size = New System.Drawing.Size(248, 144)
        Me.grbBroker.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
