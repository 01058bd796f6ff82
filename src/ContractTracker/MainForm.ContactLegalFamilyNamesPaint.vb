#Region " Imports "

Imports System
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports System.Windows.Forms

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Form Level Declarations "

#End Region

#Region " Form Level Member Functions "

    ''' <summary>
    ''' This handler is tied to tbpHolder4Contact by its Handles clause, not by its name. Paint
    ''' fires on every redraw of the page, so every call in it runs again each time the page
    ''' repaints. Any call added here must be safe to repeat.
    ''' </summary>
    Private Sub tbpContactHolder4_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder4Contact.Paint

        ' ******************************
        ' ***       Telephone        ***
        ' ******************************
        ' Population of the listboxes is done by specific group type. The list options would not control the display
        ' throughout all the list boxes properly. In the other specific group types, there is one telephone per tab;
        ' therefore, there is one telephone user control per screen. This is an unique situation specialized to this
        ' tab. Within this tab, there are 4 telephones. Each telephone will need to have its labels controled specifically
        ' for the field that is selected. However, the listboxes will only populate once.
        Holder4Phone.SetLabelText()

        ' ******************************
        ' ***      Contact Method    ***
        ' ******************************
        ' Population of the listboxes is done by specific group type. The list options would not control the display
        ' throughout all the list boxes properly. In the other specific group types, there is one contact control per tab;
        ' therefore, there is one contact method user control per screen. This is an unique situation specialized to this
        ' tab. Within this tab, there are 4 contact controls. Each contact control will need to have its labels controled specifically
        ' for the field that is selected. However, the listboxes will only populate once.
        With Holder4ContactMethod
            ' The empty argument is passed to each list loader. The selection is filled later by
            ' LoadTabData when a record is being changed.
            .GetAddressList("")
            .GetLocationList("")
            .GetBestContactList("")
        End With

        ' VB's And does not short-circuit, so sender.enabled is read late-bound even when
        ' blnModifyRecord is False. Saved data is loaded only for a record opened for change and
        ' only while the page is enabled. A disabled page repaints without loading.
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)

    End Sub
    Private Sub tbpPrimaryTemporary_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpPrimaryTemporary.Paint

        ' ******************************
        ' ***     Physical Address   ***
        ' ******************************
        With PrimaryTemporaryAddress
            ' The reason date parameter is specific to a section within the account detail screen. Each section's Get and Set methods
            ' must be called directly after the load. Since there is an unknown number of physical addresses (0, 1, or Many), only the
            ' reason date will be loaded here and the control loaded from the SetPhysicalAddress subroutine.
            .GetFrequencyList("")
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' The date picker is set up after the frequency list and the state and country
            ' control, matching the order on the other temporary address pages.
            .SetDatePicker()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)

    End Sub
    Private Sub tbpHolder2Temporary_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder2Temporary.Paint

        ' ******************************
        ' ***     Physical Address   ***
        ' ******************************
        With Holder2TemporaryAddress
            ' The reason date parameter is specific to a section within the account detail screen. Each section's Get and Set methods
            ' must be called directly after the load. Since there is an unknown number of physical addresses (0, 1, or Many), only the
            ' reason date will be loaded here and the control loaded from the SetPhysicalAddress subroutine.
            .GetFrequencyList("")
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .SetDatePicker()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)

    End Sub
    Private Sub tbpHolder3Temporary_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder3Temporary.Paint

        ' ******************************
        ' ***     Physical Address   ***
        ' ******************************
        With Holder3TemporaryAddress
            ' The reason date parameter is specific to a section within the account detail screen. Each section's Get and Set methods
            ' must be called directly after the load. Since there is an unknown number of physical addresses (0, 1, or Many), only the
            ' reason date will be loaded here and the control loaded from the SetPhysicalAddress subroutine.
            .GetFrequencyList("")
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .SetDatePicker()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)

    End Sub
    Private Sub tbpHolder4Temporary_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder4Temporary.Paint

        ' ******************************
        ' ***     Physical Address   ***
        ' ******************************
        With Holder4TemporaryAddress
            ' The reason date parameter is specific to a section within the account detail screen. Each section's Get and Set methods
            ' must be called directly after the load. Since there is an unknown number of physical addresses (0, 1, or Many), only the
            ' reason date will be loaded here and the control loaded from the SetPhysicalAddress subroutine.
            .GetFrequencyList("")
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .SetDatePicker()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)

    End Sub
    Private Sub tbpPrimaryLegal_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpPrimaryLegal.Paint
        ' Attorney and CPA boxes are identical for each tab.

        ' ******************************
        ' ***       Attorney         ***
        ' ******************************
        ' Set the controls labels. The name of the attorney or CPA does not need to be displayed. Therefore, the only contruct is the group heading
        ' and the checkbox heading.
        With PrimaryAttorney
            ' The Primary page uses the short checkbox heading "Has Attorney". Holders 2 to 4 use
            ' the question form.
            .GroupHeading = "Attorney Information"
            .CheckBoxHeading = "Has Attorney"
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' Load the phone control here, because it will only bind once.
            .SetPhone()
        End With


        ' ******************************
        ' ***          CPA           ***
        ' ******************************
        ' Set the controls labels. The name of the attorney or CPA does not need to be displayed. Therefore, the only contruct is the group heading
        ' and the checkbox heading.
        With PrimaryCPA
            .GroupHeading = "CPA Information"
            .CheckBoxHeading = "Has CPA"
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' Load the phone control here, because it will only bind once.
            .SetPhone()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpHolder2Legal_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder2Legal.Paint
        ' Attorney and CPA boxes are identical for each tab.

        ' ******************************
        ' ***       Attorney         ***
        ' ******************************
        With Holder2Attorney
            .GroupHeading = "Attorney Information"
            .CheckBoxHeading = "Does Client have an Attorney?"
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' Load the phone control here, because it will only bind once.
            .SetPhone()
        End With


        ' ******************************
        ' ***          CPA           ***
        ' ******************************
        With Holder2CPA
            .GroupHeading = "CPA Information"
            .CheckBoxHeading = "Does Client have a CPA?"
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' Load the phone control here, because it will only bind once.
            .SetPhone()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpHolder3Legal_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder3Legal.Paint
        ' Attorney and CPA boxes are identical for each tab.

        ' ******************************
        ' ***       Attorney         ***
        ' ******************************
        With Holder3Attorney
            .GroupHeading = "Attorney Information"
            .CheckBoxHeading = "Does Client have an Attorney?"
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' Load the phone control here, because it will only bind once.
            .SetPhone()
        End With


        ' ******************************
        ' ***          CPA           ***
        ' ******************************
        With Holder3CPA
            .GroupHeading = "CPA Information"
            .CheckBoxHeading = "Does Client have a CPA?"
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' Load the phone control here, because it will only bind once.
            .SetPhone()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpHolder4Legal_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder4Legal.Paint
        ' Attorney and CPA boxes are identical for each tab.

        ' ******************************
        ' ***       Attorney         ***
        ' ******************************
        With Holder4Attorney
            .GroupHeading = "Attorney Information"
            .CheckBoxHeading = "Does Client have an Attorney?"
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' Load the phone control here, because it will only bind once.
            .SetPhone()
        End With


        ' ******************************
        ' ***          CPA           ***
        ' ******************************
        With Holder4CPA
            .GroupHeading = "CPA Information"
            .CheckBoxHeading = "Does Client have a CPA?"
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' Load the phone control here, because it will only bind once.
            .SetPhone()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub

    Private Sub tbpChecking_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpChecking.Paint
        ' The Checking page only needs its state and country control set up before any saved data
        ' is loaded.
        Checking1.GetStateCountryControl("", True)
        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub

    Private Sub tbpPrimaryFamily_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpPrimaryFamily.Paint
        ' Dependents and Marital boxes are identical for each tab.

        ' ******************************
        ' ***       Marital          ***
        ' ******************************
        ' Load all of the listboxes here, because they will only bind once.
        With PrimaryMarital
            .GetApproximateList("")   ' Contains both dates, "Ca/ ", etc. and incomes.
            ' All of these fields have a state and country control.
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' Contains marriage states, My, Ex-My, etc.
            .GetMaritalList("")
            ' Contains SSN type states, None, SSN, ITN, etc.
            .GetSSNTypeList("")
            ' Load the date pickers here, because it will only bind once.
            .SetDatePicker()
        End With

        ' ******************************
        ' ***       Dependents       ***
        ' ******************************
        ' Load all of the controls here, because they will only bind once.
        With PrimaryDependents
            .SetDatePicker()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpHolder2Family_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder2Family.Paint
        ' Dependents and Marital boxes are identical for each tab.

        ' ******************************
        ' ***       Marital          ***
        ' ******************************
        ' Load all of the listboxes here, because they will only bind once.
        With Holder2Marital
            .GetApproximateList("")   ' Contains both dates, "Ca/ ", etc. and incomes.
            ' All of these fields have a state and country control.
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' Contains marriage states, My, Ex-My, etc.
            .GetMaritalList("")
            ' Contains SSN type states, None, SSN, ITN, etc.
            .GetSSNTypeList("")
            ' Load the date pickers here, because it will only bind once.
            .SetDatePicker()
        End With

        ' ******************************
        ' ***       Dependents       ***
        ' ******************************
        ' Load all of the controls here, because they will only bind once.
        With Holder2Dependents
            .SetDatePicker()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpHolder3Family_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder3Family.Paint
        ' Dependents and Marital boxes are identical for each tab.

        ' ******************************
        ' ***       Marital          ***
        ' ******************************
        ' Load all of the listboxes here, because they will only bind once.
        With Holder3Marital
            .GetApproximateList("")   ' Contains both dates, "Ca/ ", etc. and incomes.
            ' All of these fields have a state and country control.
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' Contains marriage states, My, Ex-My, etc.
            .GetMaritalList("")
            ' Contains SSN type states, None, SSN, ITN, etc.
            .GetSSNTypeList("")
            ' Load the date pickers here, because it will only bind once.
            .SetDatePicker()
        End With

        ' ******************************
        ' ***       Dependents       ***
        ' ******************************
        ' Load all of the controls here, because they will only bind once.
        With Holder3Dependents
            .SetDatePicker()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpHolder4Family_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder4Family.Paint
        ' Dependents and Marital boxes are identical for each tab.

        ' ******************************
        ' ***       Marital          ***
        ' ******************************
        ' Load all of the listboxes here, because they will only bind once.
        With Holder4Marital
            .GetApproximateList("")   ' Contains both dates, "Ca/ ", etc. and incomes.
            ' All of these fields have a state and country control.
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' Contains marriage states, My, Ex-My, etc.
            .GetMaritalList("")
            ' Contains SSN type states, None, SSN, ITN, etc.
            .GetSSNTypeList("")
            ' Load the date pickers here, because it will only bind once.
            .SetDatePicker()
        End With

        ' ******************************
        ' ***       Dependents       ***
        ' ******************************
        ' Load all of the controls here, because they will only bind once.
        With Holder4Dependents
            .SetDatePicker()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub

    Private Sub tbpSpouse_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpSpouse.Paint
        With SpouseAdditionalInformation
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .GetSSNTypeList("")
            .SetDatePicker()
        End With

        With SpouseAddress
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            ' The country list is filled after the state and country control is set up, with False
            ' as the second argument, unlike the True passed just above.
            .GetCountryList("", False)
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)

        ' This runs after LoadTabData, so headings follow the account type just loaded into
        ' AccountInfo1. Calling it earlier would show the type from before the load.
        SetTabHeadings()
    End Sub
    ''' <summary>
    ''' This renames the primary and spouse tabs to match AccountInfo1.AccountType. For example,
    ''' "Guardianship" gives "Minor" and "Guardian", and "Trust" gives "Trust" and "Spouse".
    ''' </summary>
    Private Sub SetTabHeadings()
        Dim strEntityType As String

        ' The heading is driven by the AccountInfo1 control's value, not by the form-level
        ' strAccountType that ClearObjects resets.
        strEntityType = AccountInfo1.AccountType

        ' The cases must match the AccountType strings exactly. A type that is not listed,
        ' including an empty one, matches no case and leaves the current headings as they are.
        Select Case strEntityType
            Case "Individual", "Sole Proprietorship", "Joint - Tenant by Entirety", "Joint - Tenants in Common", "Joint with Right of Survivorship", _
                "IRA - Beneficiary", "IRA - Roth", "IRA - Sep", "IRA - Traditional"
                SetPrimaryName("Primary")
                SetSpouseName("Spouse")

            Case "Custodian/UTTMA", "Guardianship"
                SetPrimaryName("Minor")
                ' Only "Guardianship" and "Custodian/UTTMA" reach this branch, so any other value
                ' here means custodian.
                If strEntityType = "Guardianship" Then
                    SetSpouseName("Guardian")
                Else
                    SetSpouseName("Custodian")
                End If

            Case "Partnership", "Non-Profit/Religious", "Investment Club", "Estate", "Trust", "LLC", "Corporation"
                ' For business and fiduciary types, the entity type string itself becomes the
                ' primary heading.
                SetPrimaryName(strEntityType)
                SetSpouseName("Spouse")

        End Select
    End Sub
    Private Sub tbpHolder2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder2.Paint
        With Holder2AdditionalInformation
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .GetSSNTypeList("")
            .SetDatePicker()
        End With

        With Holder2Address
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .GetCountryList("", False)
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpHolder3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder3.Paint
        With Holder3AdditionalInformation
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .GetSSNTypeList("")
            .SetDatePicker()
        End With

        With Holder3Address
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .GetCountryList("", False)
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpHolder4_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder4.Paint
        With Holder4AdditionalInformation
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .GetSSNTypeList("")
            .SetDatePicker()
        End With

        With Holder4Address
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .GetCountryList("", False)
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpPrimary_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpPrimary.Paint

        With PrimaryAdditional
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .GetAmountList("")
            .SetDatePicker()
        End With

        With PrimaryAddress
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .GetCountryList("", False)
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)

        ' As on the Spouse page, headings are set after LoadTabData so they reflect the loaded
        ' account type. Only the Primary and Spouse pages call this.
        SetTabHeadings()
    End Sub
    Private Sub tbpAssociates_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpAssociates.Paint
        With Associate1
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
            .GetSSNTypeList("")

            ' The labels will be populated from the functions called from the Checkbox_OnMouseUp method.
            .SetLabelText()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpBeneficiary_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpBeneficiary.Paint

        With Beneficiary
            ' Load the listboxes and date pickers here, because they will only bind once.
            .GetTypeList("")
            .GetStateCountryControl("", True)
            .GetSSNTypeList("")
            .SetDatePicker()
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpPrimaryDuplicate_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpPrimaryDuplicate.Paint

        With DuplicateCopy
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpHolder2Duplicate_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder2Duplicate.Paint

        With Holder2DuplicateCopy
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpHolder3Duplicate_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder3Duplicate.Paint

        With Holder3DuplicateCopy
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)
    End Sub
    Private Sub tbpHolder4Duplicate_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tbpHolder4Duplicate.Paint

        With Holder4DuplicateCopy
            ' Load the state and country controls here, because they will only bind once.
            .GetStateCountryControl("", True)
        End With

        If blnModifyRecord And sender.enabled Then LoadTabData(sender)

    End Sub

#End Region

#Region " Form Level Menu Functions "

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click

        ' End stops the process at once, without raising FormClosing or FormClosed. The queue must
        ' therefore be written before it. Only SaveXMLQueue runs here, not SaveTabData.
        SaveXMLQueue()

        End
    End Sub
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click

        Cursor.Current = Cursors.WaitCursor

        ' The account number is set from the detail page before SaveTabData runs, so the saved
        ' data carries it. On other pages the number already set is kept.
        If tbcContacts.SelectedTab.Name = "tbpAccountDetail" Then SetAccountNumber(tbcContacts.SelectedTab)

        SaveTabData(tbcContacts.SelectedTab)

        SaveXMLQueue()

        Cursor.Current = Cursors.Default

    End Sub
    Private Sub mnuSaveNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveNew.Click

        Cursor.Current = Cursors.WaitCursor

        If tbcContacts.SelectedTab.Name = "tbpAccountDetail" Then SetAccountNumber(tbcContacts.SelectedTab)

        SaveTabData(tbcContacts.SelectedTab)

        SaveXMLQueue()

        ' Cleared after saving and before clearing, so Paint handlers on the emptied form stop
        ' calling LoadTabData for the record just saved.
        blnModifyRecord = False

        ClearObjects()

        ' Returns to the first page so the next entry starts from the beginning, and navigation
        ' from the outermost tab control.
        tbcContacts.SelectedIndex = 0
        objGlobalTabControl = tbcContacts
        strActiveTab = "tbpAccountDetail"

        Cursor.Current = Cursors.Default

    End Sub
    Private Sub mnuOpenRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenRecord.Click

        Dim strAccount As String

        Cursor.Current = Cursors.WaitCursor

        ' In case they have a record open.
        If AccountInfo1.Account.Length > 0 Then
            SaveTabData(tbcContacts.SelectedTab)
            SaveXMLQueue()
        End If

        Cursor.Current = Cursors.Default

        strAccount = InputBox("Please enter the account number you wish to retrieve.", "Account Retrieval")

        ' InputBox returns "" both for Cancel and for an empty entry, so either one ends here. The
        ' form keeps the record already shown.
        If strAccount = "" Then Exit Sub

        LoadXMLData(strAccount)

    End Sub
    Private Sub LoadXMLData(ByVal strAccount As String)
        Dim objTabPage As TabPage

        ' A new retrieve object is created on every load. The file path is plain string
        ' concatenation, so any separator between folder and file name must already be in one of
        ' the two values.
        objRetrieve = New ptretv.ptretrv

        With objRetrieve

            LoadSavedFile(objRetrieve, strFileLocation & strFileName)

            ' This must come before strAccountNumber is assigned, because ClearObjects resets
            ' strAccountNumber to "". Swapping the two lines would leave the account number empty.
            ClearObjects()

            strAccountNumber = strAccount

            .FindAccountIndex(strAccountNumber)

            ' While the pages are disabled, their Paint handlers skip LoadTabData even though
            ' blnModifyRecord is about to become True.
            DisableAllTabs()

            ' Set after ClearObjects, so only Paint events raised after this point load data for
            ' the retrieved account.
            blnModifyRecord = True
            strActiveTab = "tbpAccountDetail"
            objGlobalTabControl = tbcContacts

            ' TabControl.Controls holds only TabPage objects, so the loop variable type fits. If
            ' no page has the matching name, nothing is loaded and the pages stay disabled.
            For Each objTabPage In tbcContacts.Controls
                If objTabPage.Name = strActiveTab Then
                    ' Set the active tab, so the Holder tabs will load properly.
                    tbcContacts.SelectedTab = objTabPage
                    ' This really isn't necessary, but a great technique I want to document for future reference.
                    LoadTabData(tbcContacts.SelectedTab)
                    ' ManageTabs runs after the detail data is loaded, so it works from the
                    ' retrieved account's values.
                    ManageTabs(tbcContacts.SelectedTab)
                    Exit For
                End If
            Next

        End With

    End Sub
    Private Sub mnuMaintenance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMaintenance.Click

        Dim objMaint As Form

        ' The queue is written before the modal dialog opens. ShowDialog blocks until Maintenance
        ' closes.
        SaveXMLQueue()

        objMaint = New Maintenance

        objMaint.ShowDialog()
        objMaint.Dispose()

        ' blnClearTabs is read only after the dialog has closed. It is reset here so the next
        ' Maintenance run does not clear the form again without a new request.
        If blnClearTabs Then
            ClearObjects()
            blnClearTabs = False

            ' The queue is reopened and read only in this branch. When blnClearTabs is
            ' False, the in-memory queue is left as it was before the dialog.
            OpenXMLQueue()
            DeserializeQueue()
        End If

    End Sub

    ''' <summary>
    ''' This clears only controls inside TabControls that sit directly in Me.Controls. It also
    ''' resets the form-level account number and account type to "".
    ''' </summary>
    Public Sub ClearObjects()
        Dim ctrl As Control

        For Each ctrl In Me.Controls
            ' Only TabControls are passed to InnerControlLoop. Other top-level controls, such as
            ' the menu, are left untouched.
            If TypeOf (ctrl) Is TabControl Then
                Call InnerControlLoop(ctrl)
            End If
        Next

        strAccountNumber = ""
        strAccountType = ""
        colLoadedPages.Clear()
    End Sub
#End Region


#Region " Component management procedures "


#End Region

End Class
