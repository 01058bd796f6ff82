' Edits the shared data file name and save format held in strFileName and strFileSaveType. Load
' shows them, the second menu item saves them through StoreFileNames, and the first closes without
' saving. A changed name is checked against the existing file first.
Partial Public Class Maintenance

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Maintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtFileName.Text = strFileName
        ' Any value other than XML or SOAP, including an empty one, selects Binary.
        Select Case strFileSaveType
            Case "XML"
                Me.rdoXMLFile.Checked = True
            Case "SOAP"
                Me.rdoSoap.Checked = True
            Case Else
                Me.rdoBinary.Checked = True
        End Select
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Check the save method
        If Not strFileName = txtFileName.Text Then
            ' Must run before strFileName is overwritten, since it builds the old path from
            ' strFileName and the new one from the text box.
            VerifyFileChange()
        End If
        strFileName = txtFileName.Text
        If rdoXMLFile.Checked Then
            strFileSaveType = "XML"
        ElseIf rdoSoap.Checked Then
            strFileSaveType = "SOAP"
        Else
            strFileSaveType = "Binary"
        End If
        Call StoreFileNames()
        Me.Close()
    End Sub

    Private Sub VerifyFileChange()
        Dim x As System.IO.FileInfo
        Dim sMess As String

        x = New System.IO.FileInfo(strFileLocation & strFileName)
        If x.Exists Then
            sMess = System.Windows.Forms.MessageBox.Show("You have elected to change the file name." & Chr(13) & "Do you wish to move the existing data to the new file?", "File name change", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If CDbl(sMess) = MsgBoxResult.Yes Then
                ' Yes keeps the data by renaming the old file to the new name in the same folder.
                System.IO.File.Move(strFileLocation & strFileName, strFileLocation & Me.txtFileName.Text)
            Else
                ' No leaves the old file in place, and the tabs are cleared on the next refill.
                Call CloseXMLQueue()
                blnClearTabs = True     ' When the datasets are refilled, it will clear the tabs else
                ' just the new field is written to the file.
            End If
        End If
    End Sub

End Class
