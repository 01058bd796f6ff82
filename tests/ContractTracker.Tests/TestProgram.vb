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
        ResetSession()
    End Sub

    ''' <summary>
    ''' The shared state as the program starts: the data file's name and format are read from
    ''' FileLayout.resources when they are needed.
    ''' </summary>
    Friend Sub ResetSession()
        strFileName = Nothing
        strFileSaveType = Nothing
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
    ''' Shows the wizard, enters an account number and type on the first page and moves on to the
    ''' names page, as a user starts an account.
    ''' </summary>
    Friend Function StartAccount(ByVal strType As String) As MainForm
        Dim frmMain As New MainForm
        frmMain.Show()
        Application.DoEvents()
        Field(frmMain.AccountInfo1, "Number").Text = "A100"
        Pick(Field(frmMain.AccountInfo1, "Type"), strType)
        frmMain.btnContactMovenext.PerformClick()
        Application.DoEvents()
        Return frmMain
    End Function

    ''' <summary>
    ''' Closes the wizard and opens the account again in a new session, as Edit Account on the
    ''' start screen does.
    ''' </summary>
    Friend Function ReopenAccount(ByVal frmOld As MainForm) As MainForm
        frmOld.Dispose()
        ResetSession()
        strAccountNumber = "A100"
        Dim frmMain As New MainForm
        frmMain.Show()
        Application.DoEvents()
        Return frmMain
    End Function

    ''' <summary>
    ''' Brings the pages holding ctl to the front, outermost first, so that each one's Paint
    ''' handler fills its lists and, for a reopened account, loads it.
    ''' </summary>
    Friend Sub ShowControl(ByVal ctl As Control)
        Dim tbpPages As New List(Of TabPage)
        Dim ctlParent As Control = ctl
        While ctlParent IsNot Nothing
            If TypeOf ctlParent Is TabPage Then tbpPages.Insert(0, ctlParent)
            ctlParent = ctlParent.Parent
        End While
        For Each tbpPage In tbpPages
            CType(tbpPage.Parent, TabControl).SelectedTab = tbpPage
            tbpPage.Refresh()
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Menu Save with the top-level page holding ctl in front.
    ''' </summary>
    Friend Sub SavePage(ByVal frmMain As MainForm, ByVal ctl As Control)
        ShowControl(ctl)
        frmMain.mnuSave.PerformClick()
    End Sub

    ''' <summary>
    ''' Clicks a tab of the wizard, as a user moves to another page.
    ''' </summary>
    Friend Sub ClickTab(ByVal tbpPage As TabPage)
        Dim tbcPages As TabControl = tbpPage.Parent
        tbcPages.SelectedTab = tbpPage
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(tbcPages, {EventArgs.Empty})
        ShowControl(tbpPage)
    End Sub

    ''' <summary>
    ''' The control named strName inside ctlParent.
    ''' </summary>
    Friend Function Named(ByVal ctlParent As Control, ByVal strName As String) As Control
        Return ctlParent.Controls.Find(strName, True)(0)
    End Function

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

    Friend Function Item(ByVal tag As String, ByVal data As String) As cXMLObject
        Dim obj As New cXMLObject
        obj.CtrlTagName = tag
        obj.ElementData = data
        obj.AttrData = ""
        Return obj
    End Function

    Friend Function ByTag(ByVal list As ArrayList) As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)
        For Each obj As cXMLObject In list
            If Not values.ContainsKey(obj.CtrlTagName) Then values.Add(obj.CtrlTagName, obj.ElementData)
        Next
        Return values
    End Function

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
