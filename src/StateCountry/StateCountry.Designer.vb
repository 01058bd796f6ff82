Partial Class StateCountry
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblStateCountry = New System.Windows.Forms.Label
        Me.cboStateCountry = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'lblStateCountry
        '
        Me.lblStateCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateCountry.Location = New System.Drawing.Point(0, 0)
        Me.lblStateCountry.Name = "lblStateCountry"
        Me.lblStateCountry.Size = New System.Drawing.Size(88, 23)
        Me.lblStateCountry.TabIndex = 22
        Me.lblStateCountry.Text = "State/Country : "
        Me.lblStateCountry.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboStateCountry
        '
        Me.cboStateCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStateCountry.Location = New System.Drawing.Point(88, 0)
        Me.cboStateCountry.Name = "cboStateCountry"
        Me.cboStateCountry.Size = New System.Drawing.Size(184, 21)
        Me.cboStateCountry.TabIndex = 21
        '
        'StateCountry
        '
        Me.Controls.Add(Me.lblStateCountry)
        Me.Controls.Add(Me.cboStateCountry)
        Me.Name = "StateCountry"
        Me.Size = New System.Drawing.Size(272, 24)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblStateCountry As System.Windows.Forms.Label
    Friend WithEvents cboStateCountry As System.Windows.Forms.ComboBox

End Class
