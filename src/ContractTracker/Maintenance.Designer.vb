Partial Public Class Maintenance
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents grpSave As System.Windows.Forms.GroupBox
    Friend WithEvents rdoXMLFile As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBinary As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSoap As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.lblFileName = New System.Windows.Forms.Label
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.grpSave = New System.Windows.Forms.GroupBox
        Me.rdoSoap = New System.Windows.Forms.RadioButton
        Me.rdoBinary = New System.Windows.Forms.RadioButton
        Me.rdoXMLFile = New System.Windows.Forms.RadioButton
        Me.grpSave.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "E&xit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "&Save"
        '
        'lblFileName
        '
        Me.lblFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.Location = New System.Drawing.Point(8, 8)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(96, 24)
        Me.lblFileName.TabIndex = 0
        Me.lblFileName.Text = "File Name : "
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(104, 8)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(184, 23)
        Me.txtFileName.TabIndex = 1
        Me.txtFileName.Text = ""
        '
        'grpSave
        '
        Me.grpSave.Controls.Add(Me.rdoSoap)
        Me.grpSave.Controls.Add(Me.rdoBinary)
        Me.grpSave.Controls.Add(Me.rdoXMLFile)
        Me.grpSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSave.Location = New System.Drawing.Point(8, 40)
        Me.grpSave.Name = "grpSave"
        Me.grpSave.Size = New System.Drawing.Size(280, 72)
        Me.grpSave.TabIndex = 2
        Me.grpSave.TabStop = False
        Me.grpSave.Text = "Type of File to Save"
        '
        'rdoSoap
        '
        Me.rdoSoap.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSoap.Location = New System.Drawing.Point(144, 24)
        Me.rdoSoap.Name = "rdoSoap"
        Me.rdoSoap.Size = New System.Drawing.Size(128, 16)
        Me.rdoSoap.TabIndex = 2
        Me.rdoSoap.Text = "SOAP File"
        '
        'rdoBinary
        '
        Me.rdoBinary.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBinary.Location = New System.Drawing.Point(8, 48)
        Me.rdoBinary.Name = "rdoBinary"
        Me.rdoBinary.Size = New System.Drawing.Size(128, 16)
        Me.rdoBinary.TabIndex = 1
        Me.rdoBinary.Text = "Binary File"
        '
        'rdoXMLFile
        '
        Me.rdoXMLFile.Checked = True
        Me.rdoXMLFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoXMLFile.Location = New System.Drawing.Point(8, 24)
        Me.rdoXMLFile.Name = "rdoXMLFile"
        Me.rdoXMLFile.Size = New System.Drawing.Size(128, 16)
        Me.rdoXMLFile.TabIndex = 0
        Me.rdoXMLFile.TabStop = True
        Me.rdoXMLFile.Text = "XML File"
        '
        'Maintenance
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(296, 115)
        Me.Controls.Add(Me.grpSave)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.lblFileName)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "Maintenance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Maintenance"
        Me.grpSave.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
