Option Explicit On 

Partial Class AdditionalInformation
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

    Friend WithEvents grbAdditionalInformation As System.Windows.Forms.GroupBox
    Friend WithEvents StateCountry1 As StateCountry.StateCountry
    Friend WithEvents PickDate As PickDate.PickDate
    Friend WithEvents SSN As SSN.SSN
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grbAdditionalInformation = New System.Windows.Forms.GroupBox
        Me.SSN = New SSN.SSN
        Me.PickDate = New PickDate.PickDate
        Me.StateCountry1 = New StateCountry.StateCountry
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grbAdditionalInformation.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbAdditionalInformation
        '
        Me.grbAdditionalInformation.Controls.Add(Me.SSN)
        Me.grbAdditionalInformation.Controls.Add(Me.PickDate)
        Me.grbAdditionalInformation.Controls.Add(Me.StateCountry1)
        Me.grbAdditionalInformation.Location = New System.Drawing.Point(0, 0)
        Me.grbAdditionalInformation.Name = "grbAdditionalInformation"
        Me.grbAdditionalInformation.Size = New System.Drawing.Size(560, 80)
        Me.grbAdditionalInformation.TabIndex = 0
        Me.grbAdditionalInformation.TabStop = False
        Me.grbAdditionalInformation.Text = "Additional Information"
        '
        'SSN
        '
        Me.SSN.Location = New System.Drawing.Point(280, 48)
        Me.SSN.Name = "SSN"
        Me.SSN.RunMatch = False
        Me.SSN.Size = New System.Drawing.Size(272, 24)
        Me.SSN.SSNTaxID = ""
        Me.SSN.TabIndex = 2
        Me.SSN.Tag = "SSNTaxID"
        Me.SSN.TaxIDType = Nothing
        '
        'PickDate
        '
        Me.PickDate.DatePicked = ""
        Me.PickDate.Location = New System.Drawing.Point(96, 48)
        Me.PickDate.Name = "PickDate"
        Me.PickDate.Size = New System.Drawing.Size(176, 24)
        Me.PickDate.TabIndex = 1
        Me.PickDate.Tag = "DateOfBirth"
        Me.ToolTip1.SetToolTip(Me.PickDate, "Please use MM/DD/YYYY when entering date of birth information")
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
        'AdditionalInformation
        '
        Me.Controls.Add(Me.grbAdditionalInformation)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "AdditionalInformation"
        Me.Size = New System.Drawing.Size(560, 80)
        Me.grbAdditionalInformation.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
