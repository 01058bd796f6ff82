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
End Class
