Imports System.IO
Imports ptretv

''' <summary>
''' Start screen. A data file is chosen or named here and its name saved to the resource file, then
''' MainForm runs as a modal dialog, and the whole process ends when it closes.
''' </summary>
Public Class OpenForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    '************************************************************
    '* Name: Main                                               *
    '* Purpose: Entry point for App.  Shows Open Form           *
    '* Parms: none                                              *
    '* Returns: nothing                                         *
    '************************************************************
    <STAThread()> Public Shared Sub Main()
        'Start execution with the front form
        Application.Run(New OpenForm)
    End Sub

#Region " Form and Control Events "
    '************************************************************
    '* Name: rdoOpenFile_CheckedChanged                         *
    '* Purpose: Retrieves listing of files in Directory         *
    '* Parms: sender, e                                         *
    '* Returns: nothing                                         *
    '************************************************************
    Private Sub rdoOpenFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOpenFile.CheckedChanged
        'First, flip it
        FlipFileCombo(rdoOpenFile.Checked)
        ' The list is reread from disk each time Open is chosen, so files created since the last
        ' visit appear.
        If rdoOpenFile.Checked Then
            GetFileListing()
        Else
            cboOpenFile.Items.Clear()
        End If
    End Sub

    '************************************************************
    '* Name: FlipFileCombo                                      *
    '* Purpose: Allows Combobox to be used                      *
    '* Parms: boolean for Enabled or Disabled                   *
    '* Returns: nothing                                         *
    '************************************************************
    Private Sub FlipFileCombo(ByVal blnEnabled As Boolean)
        'Flip the combobox
        cboOpenFile.Enabled = blnEnabled
    End Sub

    '************************************************************
    '* Name: rdoCreateFile_CheckedChanged                       *
    '* Purpose: Determines if Textbox should be used            *
    '* Parms: sender, e                                         *
    '* Returns: nothing                                         *
    '************************************************************
    Private Sub rdoCreateFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCreateFile.CheckedChanged
        'First, flip the create file button
        FlipEditAccount(Not rdoCreateFile.Checked)
        'Now, flip the text box
        txtFileName.Enabled = rdoCreateFile.Checked
    End Sub

    '************************************************************
    '* Name: FlipEditAccount                                    *
    '* Purpose: Determiens if editing will be in progress       *
    '* Parms: boolean for Enabled or disabled                   *
    '* Returns: nothing                                         *
    '************************************************************
    Private Sub FlipEditAccount(ByVal blnEnabled As Boolean)
        'Flip it
        rdoEditAccount.Enabled = blnEnabled
        ' New files have no accounts, so the list is disabled along with the Edit option while
        ' Create is checked.
        lstAccounts.Enabled = blnEnabled
    End Sub

    '************************************************************
    '* Name: rdoEditAccount_CheckedChanged                      *
    '* Purpose: Flips Accoutn listbox and initiates list        *
    '* Parms: sender, e                                         *
    '* Returns: nothing                                         *
    '************************************************************
    Private Sub rdoEditAccount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoEditAccount.CheckedChanged
        FlipAccountList(rdoEditAccount.Checked)
        If rdoEditAccount.Checked Then
            ' Accounts are read from the file named in the combo, so edit mode needs a file name
            ' first.
            If cboOpenFile.Text.Length = 0 Then
                MessageBox.Show("You must first select a file to open.", "File not specified.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Checking Add unchecks Edit, which raises this handler again with Checked False
                ' and clears the list.
                rdoAddAccount.Checked = True
                cboOpenFile.Focus()
            Else
                GetAccountList()
            End If
        Else
            lstAccounts.Items.Clear()
        End If
    End Sub

    '************************************************************
    '* Name: FlipAccountList                                    *
    '* Purpose: Allows Listbox to be enabled or disabled        *
    '* Parms:  boolean for Enabled or Disabled                  *
    '* Returns: nothing                                         *
    '************************************************************
    Private Sub FlipAccountList(ByVal blnEnabled As Boolean)
        lstAccounts.Enabled = blnEnabled
    End Sub

    '************************************************************
    '* Name: cboOpenFile_SelectedIndexChanged                   *
    '* Purpose: Determiens whether editing is needed            *
    '* Parms: sender, e                                         *
    '* Returns: nothing                                         *
    '************************************************************
    Private Sub cboOpenFile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOpenFile.SelectedIndexChanged
        ' Only edit mode shows accounts, so in add mode a new file choice needs no reload.
        If cboOpenFile.Text.Length > 0 And rdoEditAccount.Checked Then
            GetAccountList()
        End If
    End Sub

    '************************************************************
    '* Name: btnRunProgram_Click                                *
    '* Purpose: Displays main form to work with                 *
    '* Parms: sender, e                                         *
    '* Returns: nothing                                         *
    '************************************************************
    Private Sub btnRunProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunProgram.Click
        Cursor.Current = Cursors.WaitCursor
        Dim frmMain As MainForm
        Dim strAccount As String = ""
        ' On the create path the name is validated, and any existing file removed, before it is
        ' saved. On the open path the combo text is saved as typed or picked.
        If rdoCreateFile.Checked Then
            'Validate the new file
            If FileValidation() Then
                SaveFileInformation(txtFileName.Text)
            Else
                txtFileName.Focus()
                Exit Sub
            End If
        Else
            If cboOpenFile.Text.Length = 0 Then
                MessageBox.Show("You must first select a file to open.", "File not specified.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboOpenFile.Focus()
                Exit Sub
            End If
            If Not rdoAddAccount.Checked AndAlso lstAccounts.SelectedItem Is Nothing Then
                MessageBox.Show("You must select an account to edit.", "Account not selected.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                lstAccounts.Focus()
                Exit Sub
            End If
            SaveFileInformation(cboOpenFile.Text)
            If Not rdoAddAccount.Checked Then
                ' In edit mode the account comes from the current list selection.
                strAccount = lstAccounts.SelectedItem.ToString
            End If
        End If
        frmMain = New MainForm
        Cursor.Current = Cursors.Default
        ' The form is hidden rather than closed, because closing this startup form would end
        ' Application.Run.
        Me.Hide()
        ' strAccountNumber is only overwritten for an edit, so Add leaves its previous value,
        ' which is empty on first use.
        If strAccount <> "" Then strAccountNumber = strAccount
        ' ShowDialog blocks until MainForm closes, and End then stops the process.
        frmMain.ShowDialog()
        End
    End Sub

    '************************************************************
    '* Name: ExitProgram                                        *
    '* Purpose: Closes the Application                          *
    '* Parms: sender, e                                         *
    '* Returns: nothing                                         *
    '************************************************************
    Private Sub ExitProgram(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click, MenuItem1.Click
        End
    End Sub

#End Region

#Region " Innner Workings "
    '************************************************************
    '* Name: FileValidation                                     *
    '* Purpose: Shows the dialog box if overwriting a file      *
    '* Parms: none.                                             *
    '* Returns:  Boolean                                        *
    '************************************************************
    Private Function FileValidation() As Boolean
        Dim handleFile As FileInfo
        Dim strAnswer As String
        'Check to see if text box contains anything first
        If txtFileName.Text.Length = 0 Then
            MessageBox.Show("You must enter the name of the file you wish to create.", "File name required.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        'If something, check to see if file exists
        handleFile = New FileInfo(modUniversal.strFileLocation & txtFileName.Text)
        If handleFile.Exists Then
            'Ask to overwrite
            strAnswer = CType(MessageBox.Show("A file already exists with the name, " & txtFileName.Text & "." & vbCrLf & "Do you wish to overwrite the old file?", "File already exists!", MessageBoxButtons.YesNo, MessageBoxIcon.Question), String)
            If CDbl(strAnswer) = DialogResult.Yes Then
                ' The old file is deleted here, before MainForm runs, so the new file starts with
                ' no content.
                handleFile.Delete()
                Return True
            Else
                ' No keeps the old file, and the caller puts focus back in the name box.
                Return False
            End If
        Else
            Return True
        End If
    End Function

    '************************************************************
    '* Name: GetFileListing                                     *
    '* Purpose: Retrieves a list of all files                   *
    '*           in Datafiles Directory                         *
    '* Parms: none.                                             *
    '* Returns:  nothing.                                       *
    '************************************************************
    Private Sub GetFileListing()
        Dim strFiles As DirectoryInfo
        Dim fleSingle As FileInfo
        cboOpenFile.Items.Clear()    'Clear old files from list if they exist
        strFiles = New DirectoryInfo(modUniversal.strFileLocation)
        ' Every file in DataFiles is listed, whatever its extension. The folder must exist, or
        ' GetFiles throws.
        For Each fleSingle In strFiles.GetFiles
            cboOpenFile.Items.Add(fleSingle.Name)
        Next
    End Sub

    '************************************************************
    '* Name: GetAccountList                                     *
    '* Purpose: Fills the listbox with the accounts             *
    '*                        in the selected file              *
    '* Parms: none.                                             *
    '* Returns: nothing                                         *
    '************************************************************
    Private Sub GetAccountList()
        Dim alAccounts As ArrayList
        Dim StrArray As String
        lstAccounts.Items.Clear()  'Clear the list if it exists
        ' objRetrieve is shared module state and is replaced by each load.
        objRetrieve = New ptretrv
        ' The stored save type tells the format the file was written in.
        RetrieveFileNames()
        LoadSavedFile(objRetrieve, modUniversal.strFileLocation & cboOpenFile.Text)
        Try
            ' A file with no account index surfaces as a NullReferenceException, which is reported
            ' below as an empty file.
            alAccounts = objRetrieve.IndexAccounts
            For Each StrArray In alAccounts
                lstAccounts.Items.Add(StrArray)
            Next
        Catch ex As NullReferenceException
            'Valid exception so catch the error and display nicely
            MessageBox.Show("The file you selected has no information.", "Empty File.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' This falls back to Add, whose handlers also clear the list.
            rdoAddAccount.Checked = True
        End Try
    End Sub

    '************************************************************
    '* Name: SaveFileInformation                                *
    '* Purpose: Stores current filename                         *
    '* Parms: filename.                                         *
    '* Returns:  nothing.                                       *
    '************************************************************
    Private Sub SaveFileInformation(ByVal strFile As String)
        ' The stored save type is loaded first, because StoreFileNames rewrites the whole resource
        ' file and would otherwise drop it.
        RetrieveFileNames()
        strFileName = strFile
        StoreFileNames()
    End Sub

#End Region

End Class
