Imports System.IO
Imports XMLTypes
Imports ContractTracker

''' <summary>
''' What the tests share: the program's files where its code looks for them, a fresh start of the
''' program, a control found by its Tag, and a section saved through ClassCreator and read back
''' through ptretrv.
''' </summary>
Friend Module TestProgram

    ''' <summary>
    ''' Under the test host, Application.StartupPath is the host's own folder, so the program's
    ''' lists are put in its XML folder; zipcodes.resx and FileLayout.resources are read from the
    ''' current folder.
    ''' </summary>
    Friend Sub Prepare()
        Dim strOutput As String = AppDomain.CurrentDomain.BaseDirectory
        Dim strLists As String = Path.Combine(Application.StartupPath, "XML")
        Directory.CreateDirectory(strLists)
        For Each strFile As String In Directory.GetFiles(Path.Combine(strOutput, "XML"))
            File.Copy(strFile, Path.Combine(strLists, Path.GetFileName(strFile)), True)
        Next
        Directory.SetCurrentDirectory(strOutput)
    End Sub

    ''' <summary>
    ''' Puts the program's shared state back as a fresh start leaves it, with the data files in a
    ''' new folder of their own, and FileLayout.resources naming strFile in strFileType as the
    ''' start screen writes it.
    ''' </summary>
    Friend Sub StartProgram(Optional ByVal strFile As String = "", Optional ByVal strFileType As String = "XML")
        Prepare()
        strFileLocation = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(strFileLocation)
        strFileName = strFile
        strFileSaveType = strFileType
        StoreFileNames()
        objXMLClassCreator = Nothing
        objRetrieve = Nothing
        strOldAccount = ""
        strAccountNumber = ""
        strAccountType = ""
        strActiveTab = "tbpAccountDetail"
        strActiveSubTab = "tbpPrimary"
        strActiveThirdLevelTab = "tbpPrimaryTemporary"
        blnModifyRecord = False
        blnQueueOpen = False
        blnClearTabs = False
    End Sub

    ''' <summary>
    ''' The control inside ctlParent whose Tag is strTag, the box a user types into.
    ''' </summary>
    Friend Function Field(ByVal ctlParent As Control, ByVal strTag As String) As Control
        For Each ctl As Control In ctlParent.Controls
            If strTag.Equals(ctl.Tag) Then Return ctl
            Dim ctlFound As Control = Field(ctl, strTag)
            If ctlFound IsNot Nothing Then Return ctlFound
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Picks an item of a list, as a user does.
    ''' </summary>
    Friend Sub Pick(ByVal ctl As Control, ByVal strItem As String)
        Dim cbo As ComboBox = ctl
        cbo.SelectedIndex = cbo.FindStringExact(strItem)
    End Sub

    ''' <summary>
    ''' Sends the section to ClassCreator as MainForm does, writes the XML file, and reads the
    ''' section back through ptretrv under its load tag.
    ''' </summary>
    Friend Function SaveAndReload(ByVal strClassName As String, ByVal strLoadTag As String, ByVal intMember As Integer, ByVal alData As ArrayList) As ArrayList
        Dim creator As New WizardClassCreator.ClassCreator("S1", "S1")
        creator.SendToClass("S1", strClassName, intMember, alData)
        Dim strFile As String = Path.GetTempFileName()
        creator.XMLSerialize(strFile)
        Dim reader As New ptretv.ptretrv
        reader.LoadXML(strFile)
        reader.FindAccountIndex("S1")
        Return reader.GetCtrlInfo(strLoadTag, intMember)
    End Function

End Module
