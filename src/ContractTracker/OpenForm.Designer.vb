Partial Class OpenForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
    Friend WithEvents grbFileOption As System.Windows.Forms.GroupBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents rdoCreateFile As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOpenFile As System.Windows.Forms.RadioButton
    Friend WithEvents cboOpenFile As System.Windows.Forms.ComboBox
    Friend WithEvents grpAccountOptions As System.Windows.Forms.GroupBox
    Friend WithEvents rdoEditAccount As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAddAccount As System.Windows.Forms.RadioButton
    Friend WithEvents lstAccounts As System.Windows.Forms.ListBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnRunProgram As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(OpenForm))
        Me.grbFileOption = New System.Windows.Forms.GroupBox
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.cboOpenFile = New System.Windows.Forms.ComboBox
        Me.rdoOpenFile = New System.Windows.Forms.RadioButton
        Me.rdoCreateFile = New System.Windows.Forms.RadioButton
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.grpAccountOptions = New System.Windows.Forms.GroupBox
        Me.lstAccounts = New System.Windows.Forms.ListBox
        Me.rdoEditAccount = New System.Windows.Forms.RadioButton
        Me.rdoAddAccount = New System.Windows.Forms.RadioButton
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnRunProgram = New System.Windows.Forms.Button
        Me.grbFileOption.SuspendLayout()
        Me.grpAccountOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbFileOption
        '
        Me.grbFileOption.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtFileName, Me.cboOpenFile, Me.rdoOpenFile, Me.rdoCreateFile})
        Me.grbFileOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbFileOption.Location = New System.Drawing.Point(8, 8)
        Me.grbFileOption.Name = "grbFileOption"
        Me.grbFileOption.Size = New System.Drawing.Size(344, 80)
        Me.grbFileOption.TabIndex = 0
        Me.grbFileOption.TabStop = False
        Me.grbFileOption.Text = "File Options"
        '
        'txtFileName
        '
        Me.txtFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileName.Location = New System.Drawing.Point(160, 24)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(176, 23)
        Me.txtFileName.TabIndex = 3
        Me.txtFileName.Text = ""
        '
        'cboOpenFile
        '
        Me.cboOpenFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpenFile.Location = New System.Drawing.Point(160, 48)
        Me.cboOpenFile.Name = "cboOpenFile"
        Me.cboOpenFile.Size = New System.Drawing.Size(176, 24)
        Me.cboOpenFile.TabIndex = 2
        '
        'rdoOpenFile
        '
        Me.rdoOpenFile.Checked = True
        Me.rdoOpenFile.Location = New System.Drawing.Point(8, 48)
        Me.rdoOpenFile.Name = "rdoOpenFile"
        Me.rdoOpenFile.Size = New System.Drawing.Size(152, 24)
        Me.rdoOpenFile.TabIndex = 1
        Me.rdoOpenFile.TabStop = True
        Me.rdoOpenFile.Text = "&Open Existing File"
        '
        'rdoCreateFile
        '
        Me.rdoCreateFile.Location = New System.Drawing.Point(8, 24)
        Me.rdoCreateFile.Name = "rdoCreateFile"
        Me.rdoCreateFile.Size = New System.Drawing.Size(152, 24)
        Me.rdoCreateFile.TabIndex = 0
        Me.rdoCreateFile.Text = "&Create New File"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "E&xit"
        '
        'grpAccountOptions
        '
        Me.grpAccountOptions.Controls.AddRange(New System.Windows.Forms.Control() {Me.lstAccounts, Me.rdoEditAccount, Me.rdoAddAccount})
        Me.grpAccountOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccountOptions.Location = New System.Drawing.Point(8, 96)
        Me.grpAccountOptions.Name = "grpAccountOptions"
        Me.grpAccountOptions.Size = New System.Drawing.Size(344, 152)
        Me.grpAccountOptions.TabIndex = 1
        Me.grpAccountOptions.TabStop = False
        Me.grpAccountOptions.Text = "Account Options"
        '
        'lstAccounts
        '
        Me.lstAccounts.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAccounts.ItemHeight = 16
        Me.lstAccounts.Location = New System.Drawing.Point(160, 48)
        Me.lstAccounts.Name = "lstAccounts"
        Me.lstAccounts.Size = New System.Drawing.Size(176, 100)
        Me.lstAccounts.TabIndex = 2
        '
        'rdoEditAccount
        '
        Me.rdoEditAccount.Location = New System.Drawing.Point(8, 48)
        Me.rdoEditAccount.Name = "rdoEditAccount"
        Me.rdoEditAccount.Size = New System.Drawing.Size(136, 24)
        Me.rdoEditAccount.TabIndex = 1
        Me.rdoEditAccount.Text = "&Edit Account"
        '
        'rdoAddAccount
        '
        Me.rdoAddAccount.Checked = True
        Me.rdoAddAccount.Location = New System.Drawing.Point(8, 24)
        Me.rdoAddAccount.Name = "rdoAddAccount"
        Me.rdoAddAccount.Size = New System.Drawing.Size(152, 24)
        Me.rdoAddAccount.TabIndex = 0
        Me.rdoAddAccount.TabStop = True
        Me.rdoAddAccount.Text = "&Add Account"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(16, 264)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(112, 32)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "Exit Program"
        '
        'btnRunProgram
        '
        Me.btnRunProgram.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRunProgram.Location = New System.Drawing.Point(224, 264)
        Me.btnRunProgram.Name = "btnRunProgram"
        Me.btnRunProgram.Size = New System.Drawing.Size(112, 32)
        Me.btnRunProgram.TabIndex = 3
        Me.btnRunProgram.Text = "Run Program"
        '
        'OpenForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(360, 308)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnRunProgram, Me.btnExit, Me.grpAccountOptions, Me.grbFileOption})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "OpenForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Where to begin?"
        Me.grbFileOption.ResumeLayout(False)
        Me.grpAccountOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
