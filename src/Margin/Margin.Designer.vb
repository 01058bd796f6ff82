Partial Class Margin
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
    Friend WithEvents grpMargin As System.Windows.Forms.GroupBox
    Friend WithEvents ckMarginYes As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grpMargin = New System.Windows.Forms.GroupBox
        Me.ckMarginYes = New System.Windows.Forms.CheckBox
        Me.grpMargin.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMargin
        '
        Me.grpMargin.Controls.Add(Me.ckMarginYes)
        Me.grpMargin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMargin.Location = New System.Drawing.Point(0, 0)
        Me.grpMargin.Name = "grpMargin"
        Me.grpMargin.Size = New System.Drawing.Size(216, 48)
        Me.grpMargin.TabIndex = 1
        Me.grpMargin.TabStop = False
        Me.grpMargin.Text = "Margin"
        '
        'ckMarginYes
        '
        Me.ckMarginYes.Location = New System.Drawing.Point(8, 16)
        Me.ckMarginYes.Name = "ckMarginYes"
        Me.ckMarginYes.Size = New System.Drawing.Size(200, 24)
        Me.ckMarginYes.TabIndex = 0
        Me.ckMarginYes.Tag = "EstablishMargin"
        Me.ckMarginYes.Text = "Client wishes to establish margin"
        '
        'Margin
        '
        Me.Controls.Add(Me.grpMargin)
        Me.Name = "Margin"
        Me.Size = New System.Drawing.Size(216, 48)
        Me.grpMargin.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
