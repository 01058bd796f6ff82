Partial Class PickDate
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

    Friend WithEvents lblDatePicker As System.Windows.Forms.Label
    Friend WithEvents txtDate1 As Bridelio.Controls.Date
    Friend WithEvents Date1 As Bridelio.Controls.Date
    Friend WithEvents txtDate As Bridelio.Controls.Date
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDatePicker = New System.Windows.Forms.Label
        Me.txtDate = New Bridelio.Controls.Date
        Me.SuspendLayout()
        '
        'lblDatePicker
        '
        Me.lblDatePicker.Location = New System.Drawing.Point(0, 4)
        Me.lblDatePicker.Name = "lblDatePicker"
        Me.lblDatePicker.Size = New System.Drawing.Size(96, 16)
        Me.lblDatePicker.TabIndex = 0
        Me.lblDatePicker.Text = "Date :"
        Me.lblDatePicker.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(96, 2)
        Me.txtDate.MaxLength = 10
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(80, 20)
        Me.txtDate.TabIndex = 1
        '
        'PickDate
        '
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.lblDatePicker)
        Me.Name = "PickDate"
        Me.Size = New System.Drawing.Size(176, 24)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
