<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dependents
    Inherits System.Windows.Forms.UserControl

    'Dependents overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grbDependents As System.Windows.Forms.GroupBox
    Friend WithEvents lblDependents As System.Windows.Forms.Label
    Friend WithEvents optMale As System.Windows.Forms.RadioButton
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents lblGender As System.Windows.Forms.Label
    Friend WithEvents optFemale As System.Windows.Forms.RadioButton
    Friend WithEvents txtFirstname As System.Windows.Forms.TextBox
    Friend WithEvents txtLastname As System.Windows.Forms.TextBox
    Friend WithEvents txtMiddleName As System.Windows.Forms.TextBox
    Friend WithEvents lblMiddleName As System.Windows.Forms.Label
    Friend WithEvents colFirstName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMiddleName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLastName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSuffix As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDOB As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtSuffix As System.Windows.Forms.TextBox
    Friend WithEvents lblSuffix As System.Windows.Forms.Label
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents lsvDependents As System.Windows.Forms.ListView
    Friend WithEvents PickDate As PickDate.PickDate
    Friend WithEvents colMale As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFemale As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents txtDependents As Bridelio.Controls.NumericalTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grbDependents = New System.Windows.Forms.GroupBox
        Me.txtDependents = New Bridelio.Controls.NumericalTextBox
        Me.btnEdit = New System.Windows.Forms.Button
        Me.PickDate = New PickDate.PickDate
        Me.btnRemove = New System.Windows.Forms.Button
        Me.txtSuffix = New System.Windows.Forms.TextBox
        Me.lblSuffix = New System.Windows.Forms.Label
        Me.txtMiddleName = New System.Windows.Forms.TextBox
        Me.lblMiddleName = New System.Windows.Forms.Label
        Me.txtLastname = New System.Windows.Forms.TextBox
        Me.txtFirstname = New System.Windows.Forms.TextBox
        Me.optFemale = New System.Windows.Forms.RadioButton
        Me.lblGender = New System.Windows.Forms.Label
        Me.lblLastName = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.btnAdd = New System.Windows.Forms.Button
        Me.optMale = New System.Windows.Forms.RadioButton
        Me.lsvDependents = New System.Windows.Forms.ListView
        Me.colFirstName = New System.Windows.Forms.ColumnHeader
        Me.colMiddleName = New System.Windows.Forms.ColumnHeader
        Me.colLastName = New System.Windows.Forms.ColumnHeader
        Me.colSuffix = New System.Windows.Forms.ColumnHeader
        Me.colMale = New System.Windows.Forms.ColumnHeader
        Me.colFemale = New System.Windows.Forms.ColumnHeader
        Me.colDOB = New System.Windows.Forms.ColumnHeader
        Me.lblDependents = New System.Windows.Forms.Label
        Me.grbDependents.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbDependents
        '
        Me.grbDependents.Controls.Add(Me.txtDependents)
        Me.grbDependents.Controls.Add(Me.btnEdit)
        Me.grbDependents.Controls.Add(Me.PickDate)
        Me.grbDependents.Controls.Add(Me.btnRemove)
        Me.grbDependents.Controls.Add(Me.txtSuffix)
        Me.grbDependents.Controls.Add(Me.lblSuffix)
        Me.grbDependents.Controls.Add(Me.txtMiddleName)
        Me.grbDependents.Controls.Add(Me.lblMiddleName)
        Me.grbDependents.Controls.Add(Me.txtLastname)
        Me.grbDependents.Controls.Add(Me.txtFirstname)
        Me.grbDependents.Controls.Add(Me.optFemale)
        Me.grbDependents.Controls.Add(Me.lblGender)
        Me.grbDependents.Controls.Add(Me.lblLastName)
        Me.grbDependents.Controls.Add(Me.lblFirstName)
        Me.grbDependents.Controls.Add(Me.btnAdd)
        Me.grbDependents.Controls.Add(Me.optMale)
        Me.grbDependents.Controls.Add(Me.lsvDependents)
        Me.grbDependents.Controls.Add(Me.lblDependents)
        Me.grbDependents.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbDependents.Location = New System.Drawing.Point(0, 0)
        Me.grbDependents.Name = "grbDependents"
        Me.grbDependents.Size = New System.Drawing.Size(600, 192)
        Me.grbDependents.TabIndex = 0
        Me.grbDependents.TabStop = False
        Me.grbDependents.Text = "Dependent Information"
        '
        'txtDependents
        '
        Me.txtDependents.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDependents.Location = New System.Drawing.Point(112, 16)
        Me.txtDependents.Name = "txtDependents"
        Me.txtDependents.NumberType = Bridelio.Controls.NumericalTextBox.NumericalTypes.PositiveInteger
        Me.txtDependents.Size = New System.Drawing.Size(32, 20)
        Me.txtDependents.TabIndex = 0
        Me.txtDependents.Tag = "NumberOfDependents"
        Me.txtDependents.Text = ""
        '
        'btnEdit
        '
        Me.btnEdit.Enabled = False
        Me.btnEdit.Location = New System.Drawing.Point(48, 120)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TabIndex = 9
        Me.btnEdit.Text = "&Edit ->"
        Me.btnEdit.Visible = False
        '
        'PickDate
        '
        Me.PickDate.DatePicked = ""
        Me.PickDate.Location = New System.Drawing.Point(336, 88)
        Me.PickDate.Name = "PickDate"
        Me.PickDate.Size = New System.Drawing.Size(176, 24)
        Me.PickDate.TabIndex = 7
        '
        'btnRemove
        '
        Me.btnRemove.Enabled = False
        Me.btnRemove.Location = New System.Drawing.Point(48, 152)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.TabIndex = 10
        Me.btnRemove.Text = "<- &Remove "
        '
        'txtSuffix
        '
        Me.txtSuffix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuffix.Location = New System.Drawing.Point(416, 64)
        Me.txtSuffix.Name = "txtSuffix"
        Me.txtSuffix.Size = New System.Drawing.Size(72, 20)
        Me.txtSuffix.TabIndex = 4
        Me.txtSuffix.Text = ""
        '
        'lblSuffix
        '
        Me.lblSuffix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuffix.Location = New System.Drawing.Point(328, 64)
        Me.lblSuffix.Name = "lblSuffix"
        Me.lblSuffix.Size = New System.Drawing.Size(80, 23)
        Me.lblSuffix.TabIndex = 13
        Me.lblSuffix.Text = "Suffix : "
        Me.lblSuffix.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMiddleName
        '
        Me.txtMiddleName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMiddleName.Location = New System.Drawing.Point(416, 40)
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.Size = New System.Drawing.Size(176, 20)
        Me.txtMiddleName.TabIndex = 2
        Me.txtMiddleName.Text = ""
        '
        'lblMiddleName
        '
        Me.lblMiddleName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMiddleName.Location = New System.Drawing.Point(328, 40)
        Me.lblMiddleName.Name = "lblMiddleName"
        Me.lblMiddleName.Size = New System.Drawing.Size(80, 23)
        Me.lblMiddleName.TabIndex = 11
        Me.lblMiddleName.Text = "Middle Name : "
        Me.lblMiddleName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLastname
        '
        Me.txtLastname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastname.Location = New System.Drawing.Point(136, 64)
        Me.txtLastname.Name = "txtLastname"
        Me.txtLastname.Size = New System.Drawing.Size(176, 20)
        Me.txtLastname.TabIndex = 3
        Me.txtLastname.Text = ""
        '
        'txtFirstname
        '
        Me.txtFirstname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstname.Location = New System.Drawing.Point(136, 40)
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.Size = New System.Drawing.Size(176, 20)
        Me.txtFirstname.TabIndex = 1
        Me.txtFirstname.Text = ""
        '
        'optFemale
        '
        Me.optFemale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFemale.Location = New System.Drawing.Point(192, 88)
        Me.optFemale.Name = "optFemale"
        Me.optFemale.Size = New System.Drawing.Size(64, 24)
        Me.optFemale.TabIndex = 6
        Me.optFemale.Text = "Female"
        '
        'lblGender
        '
        Me.lblGender.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGender.Location = New System.Drawing.Point(32, 88)
        Me.lblGender.Name = "lblGender"
        Me.lblGender.TabIndex = 7
        Me.lblGender.Text = "Gender : "
        Me.lblGender.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLastName
        '
        Me.lblLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastName.Location = New System.Drawing.Point(32, 64)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.TabIndex = 6
        Me.lblLastName.Text = "Last Name : "
        Me.lblLastName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFirstName
        '
        Me.lblFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirstName.Location = New System.Drawing.Point(32, 40)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.TabIndex = 5
        Me.lblFirstName.Text = "First Name : "
        Me.lblFirstName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(48, 120)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.TabIndex = 8
        Me.btnAdd.Text = "&Add ->"
        '
        'optMale
        '
        Me.optMale.Checked = True
        Me.optMale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMale.Location = New System.Drawing.Point(136, 88)
        Me.optMale.Name = "optMale"
        Me.optMale.Size = New System.Drawing.Size(56, 24)
        Me.optMale.TabIndex = 5
        Me.optMale.TabStop = True
        Me.optMale.Text = "Male"
        '
        'lsvDependents
        '
        Me.lsvDependents.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFirstName, Me.colMiddleName, Me.colLastName, Me.colSuffix, Me.colMale, Me.colFemale, Me.colDOB})
        Me.lsvDependents.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvDependents.FullRowSelect = True
        Me.lsvDependents.GridLines = True
        Me.lsvDependents.Location = New System.Drawing.Point(168, 112)
        Me.lsvDependents.Name = "lsvDependents"
        Me.lsvDependents.Size = New System.Drawing.Size(424, 72)
        Me.lsvDependents.TabIndex = 11
        Me.lsvDependents.View = System.Windows.Forms.View.Details
        '
        'colFirstName
        '
        Me.colFirstName.Text = "First Name"
        Me.colFirstName.Width = 75
        '
        'colMiddleName
        '
        Me.colMiddleName.Text = "Middle Name"
        Me.colMiddleName.Width = 75
        '
        'colLastName
        '
        Me.colLastName.Text = "Last Name"
        Me.colLastName.Width = 75
        '
        'colSuffix
        '
        Me.colSuffix.Text = "Suffix"
        '
        'colMale
        '
        Me.colMale.Text = "Male"
        '
        'colFemale
        '
        Me.colFemale.Text = "Female"
        '
        'colDOB
        '
        Me.colDOB.Text = "DateOfBirth"
        Me.colDOB.Width = 75
        '
        'lblDependents
        '
        Me.lblDependents.Location = New System.Drawing.Point(8, 16)
        Me.lblDependents.Name = "lblDependents"
        Me.lblDependents.TabIndex = 0
        Me.lblDependents.Text = "# of Dependents : "
        Me.lblDependents.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Dependents
        '
        Me.Controls.Add(Me.grbDependents)
        Me.Name = "Dependents"
        Me.Size = New System.Drawing.Size(600, 192)
        Me.grbDependents.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
