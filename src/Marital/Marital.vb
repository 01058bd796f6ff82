' Drives a marital-status panel whose fields sit inside the group box grbMarital. Combo lists load
' from XML files under the application's XML folder, and the chosen status enables or disables the
' spouse fields. RetrieveXMLObject turns the group's controls into a list of tag and data pairs,
' and RetrieveArrayList writes such a list back onto the controls by matching each control's Tag.
' ClearControls resets the same controls. AlreadyLoaded is True after a restore and False after a
' clear.
Imports System.Xml
Public Class Marital

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region "Property & Control Definitions"
    ''' <summary>
    ''' Set to True only by RetrieveArrayList and to False by ClearControls, so it shows whether the
    ''' panel currently holds restored data.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property
    ''' <summary>
    ''' Updated by the status combo's SelectedIndexChanged handler. Assigning Status from outside
    ''' does not change the combo's selection.
    ''' </summary>
    Private strMaritalStatus As String = ""
    Public Property Status() As String
        Get
            Return strMaritalStatus
        End Get
        Set(ByVal Value As String)
            strMaritalStatus = Value
        End Set
    End Property
    Public Property SpouseName() As String
        Get
            Return txtName.Text
        End Get
        Set(ByVal Value As String)
            txtName.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the SSN control's SSNTaxID, while SSNTaxIDType below maps to its TaxIDType.
    ''' </summary>
    Public Property SSNType() As String
        Get
            Return SSN.SSNTaxID
        End Get
        Set(ByVal Value As String)
            SSN.SSNTaxID = Value
        End Set
    End Property

    Public Property SSNTaxIDType() As String
        Get
            Return SSN.TaxIDType
        End Get
        Set(ByVal Value As String)
            SSN.TaxIDType = Value
        End Set
    End Property

    Public Property DOB() As String
        Get
            Return PickDate.DatePicked
        End Get
        Set(ByVal Value As String)
            PickDate.DatePicked = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds "Yes" or "No", written by the ck401kYes handler. It stays empty until that checkbox
    ''' first changes.
    ''' </summary>
    Private str401K As String = ""
    Public Property Four01K() As String
        Get
            Return str401K
        End Get
        Set(ByVal Value As String)
            str401K = Value
        End Set
    End Property
    ''' <summary>
    ''' Filled from cboApproxValue's text when its selection changes. It is not read back from the
    ''' combo.
    ''' </summary>
    Private strValue As String = ""
    Public Property Value() As String
        Get
            Return strValue
        End Get
        Set(ByVal Value As String)
            strValue = Value
        End Set
    End Property
    Public Property Employer() As String
        Get
            Return txtEmployer.Text
        End Get
        Set(ByVal Value As String)
            txtEmployer.Text = Value
        End Set
    End Property
    Public Property Address1() As String
        Get
            Return txtAddress1.Text
        End Get
        Set(ByVal Value As String)
            txtAddress1.Text = Value
        End Set
    End Property
    Public Property Address2() As String
        Get
            Return txtAddress2.Text
        End Get
        Set(ByVal Value As String)
            txtAddress2.Text = Value
        End Set
    End Property
    Public Property Zip() As String
        Get
            Return txtZip.Text
        End Get
        Set(ByVal Value As String)
            txtZip.Text = Value
        End Set
    End Property
    Public Property City() As String
        Get
            Return txtCity.Text
        End Get
        Set(ByVal Value As String)
            txtCity.Text = Value
        End Set
    End Property
    Public Property State() As String
        Get
            Return StateCountry1.StateCountry
        End Get
        Set(ByVal Value As String)
            StateCountry1.StateCountry = Value
        End Set
    End Property


#End Region
    ''' <summary>
    ''' Enables or disables every control in the group except the status label and combo, so the
    ''' user can always change the status. The approximate-value pair is only ever disabled here.
    ''' Enabling it is left to FlipApproxValue, driven by the 401k checkbox.
    ''' </summary>
    Private Sub FlipMarital(ByVal blnEnabled As Boolean)
        Dim ctrlItem As Control
        For Each ctrlItem In grbMarital.Controls
            Select Case ctrlItem.Name
                Case "lblStatus", "cboMaritalStatus"
                Case "cboApproxValue", "lblApproxValue"
                    If Not blnEnabled Then
                        ctrlItem.Enabled = blnEnabled
                    End If
                Case Else
                    ctrlItem.Enabled = blnEnabled
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Any status not in the first list enables the fields. "Married" labels the name field "Spouse
    ''' Name :", and any other unlisted status labels it "Companion Name :". Listed statuses give
    ''' the label " Name :", with a leading space.
    ''' </summary>
    Private Sub cboMaritalStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMaritalStatus.SelectedIndexChanged
        Status = cboMaritalStatus.Text
        Select Case cboMaritalStatus.Text
            Case "Single", "Divorced", "Widowed", "Separated", "-- Select One --"
                FlipMarital(False)
                FlipMaritalLabel("")
            Case Else
                FlipMarital(True)
                If cboMaritalStatus.Text = "Married" Then
                    FlipMaritalLabel("Spouse")
                Else
                    FlipMaritalLabel("Companion")
                End If
        End Select
    End Sub
    Private Sub FlipMaritalLabel(ByVal strNewLabel As String)
        lblName.Text = strNewLabel + " Name :"
    End Sub
    Private Sub FlipApproxValue(ByVal blnEnabled As Boolean)
        lblApproxValue.Enabled = blnEnabled
        cboApproxValue.Enabled = blnEnabled
    End Sub
    Private Sub ck401kYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ck401kYes.CheckedChanged
        If ck401kYes.Checked Then
            Four01K = "Yes"
            FlipApproxValue(True)
        Else
            Four01K = "No"
            FlipApproxValue(False)
        End If
    End Sub

    Private Sub cboApproxValue_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboApproxValue.SelectedIndexChanged
        Value = cboApproxValue.Text
    End Sub
    ''' <summary>
    ''' Reads the schema and then the data from the same file, and adds the trimmed first column of
    ''' each row of table "Type". A load error is shown in a message box, and the lookup step still
    ''' runs on whatever items exist.
    ''' </summary>
    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As ComboBox, ByVal strLookup As String)
        cboLoader.Items.Clear()
        Dim intCount As Integer

        Try

            Dim dsPositions As DataSet = New DataSet
            Dim strXMLSource As String
            strXMLSource = System.Windows.Forms.Application.StartupPath + "\XML\" + strResourceName
            dsPositions.ReadXmlSchema(strXMLSource)

            Dim document As New XmlDataDocument(dsPositions)
            document.Load(strXMLSource)
            Dim dtblPositions As DataTable = document.DataSet.Tables("Type")
            cboLoader.BeginUpdate()
            For intCount = 0 To dtblPositions.Rows.Count - 1
                cboLoader.Items.Add(dtblPositions.Rows(intCount).Item(0).ToString.Trim)
            Next
            cboLoader.EndUpdate()
        Catch ex As Exception
            MessageBox.Show(strResourceName + " - " + ex.ToString)
        End Try

        ' The lookup is an exact, case-sensitive match. With no match or an empty lookup, the
        ' selection is left as it was.
        If strLookup <> "" Then
            For intCount = 0 To cboLoader.Items.Count - 1
                If strLookup = cboLoader.Items(intCount).ToString Then
                    cboLoader.SelectedIndex = intCount
                    Exit For
                End If
            Next
        End If
    End Sub

    Public Sub GetMaritalList(ByVal strStatus As String)
        LoadComboBox("MaritalStatus.xml", cboMaritalStatus, strStatus)
    End Sub
    Public Sub GetApproximateList(ByVal strAmount As String)
        LoadComboBox("Approximate.xml", cboApproxValue, strAmount)
    End Sub
    ''' <summary>
    ''' The two True arguments are passed through to StateCountry1 unchanged.
    ''' </summary>
    Public Sub GetStateCountryControl(ByVal strState As String, ByVal blnState As Boolean)
        StateCountry1.GetStateCountryList(strState, blnState, True, True)
    End Sub
    Public Sub GetSSNTypeList(ByVal strSSNType As String)
        With SSN
            .GetSSNTypeList(strSSNType)
            .FontBold = False
        End With
    End Sub
    Public Sub SetDatePicker()
        With PickDate
            .DatePickerFontBold = False
            .LabelText = "Date of Birth :"
        End With
    End Sub

    ''' <summary>
    ''' Controls are visited in grbMarital.Controls order, and labels are skipped. The resulting
    ''' list is the shape RetrieveArrayList expects.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        Dim DataList As ArrayList = New ArrayList()
        Dim objXMLObj As XMLTypes.cXMLObject, ctrlItem As Control, chkItem As CheckBox
        Dim objStateCountry As StateCountry.StateCountry, objXMLStateCountry As XMLTypes.cXMLObject
        Dim objSSN As SSN.SSN, objSSNXMLObject As XMLTypes.cXMLObject
        Dim objSSNTaxTypeXMLObject As XMLTypes.cXMLObject, objPickDate As PickDate.PickDate
        Dim objDateXMLObject As XMLTypes.cXMLObject, objXMLBaseValues As XMLTypes.cXMLObject
        For Each ctrlItem In grbMarital.Controls
            If TypeOf ctrlItem Is Label Then
            ElseIf TypeOf ctrlItem Is CheckBox Then
                objXMLObj = New XMLTypes.cXMLObject()
                chkItem = CType(ctrlItem, CheckBox)
                With objXMLObj
                    .CtrlTagName = chkItem.Tag.ToString
                    ' Stored as "True" or "False", which RetrieveArrayList converts back with
                    ' CType to Boolean.
                    .ElementData = chkItem.Checked.ToString
                End With
                DataList.Add(objXMLObj)
            ElseIf TypeOf ctrlItem Is StateCountry.StateCountry Then
                objXMLStateCountry = New XMLTypes.cXMLObject()
                objStateCountry = CType(ctrlItem, StateCountry.StateCountry)
                With objXMLStateCountry
                    .CtrlTagName = ctrlItem.Tag.ToString
                    .ElementData = objStateCountry.StateCountry
                    ' The placeholder text is saved as an empty string so an unanswered field is
                    ' stored as blank. TaxType and the plain-control branch below do the same.
                    If .ElementData = "-- Select One --" Then
                        .ElementData = ""
                    End If
                End With
                DataList.Add(objXMLStateCountry)
            ElseIf TypeOf ctrlItem Is SSN.SSN Then
                objSSNXMLObject = New XMLTypes.cXMLObject
                objSSN = CType(ctrlItem, SSN.SSN)
                With objSSNXMLObject
                    ' The SSN control is saved under the fixed tags "TaxNumber" and "TaxType"
                    ' rather than its Tag, giving two entries. RetrieveArrayList restores it by
                    ' those names.
                    .CtrlTagName = "TaxNumber"
                    .ElementData = objSSN.SSNTaxID
                End With
                DataList.Add(objSSNXMLObject)
                objSSNTaxTypeXMLObject = New XMLTypes.cXMLObject
                With objSSNTaxTypeXMLObject
                    .CtrlTagName = "TaxType"
                    .ElementData = objSSN.TaxIDType
                    If .ElementData = "-- Select One --" Then
                        .ElementData = ""
                    End If
                End With
                DataList.Add(objSSNTaxTypeXMLObject)
            ElseIf TypeOf ctrlItem Is PickDate.PickDate Then
                objDateXMLObject = New XMLTypes.cXMLObject
                objPickDate = CType(ctrlItem, PickDate.PickDate)
                With objDateXMLObject
                    .CtrlTagName = ctrlItem.Tag.ToString
                    .ElementData = objPickDate.DatePicked
                End With
                DataList.Add(objDateXMLObject)
            Else
                objXMLBaseValues = New XMLTypes.cXMLObject
                With objXMLBaseValues
                    .CtrlTagName = ctrlItem.Tag.ToString
                    .ElementData = ctrlItem.Text.ToString
                    If .ElementData = "-- Select One --" Then
                        .ElementData = ""
                    End If
                End With
                DataList.Add(objXMLBaseValues)
            End If
        Next
        Return DataList
    End Function
    ''' <summary>
    ''' Runs when focus leaves the zip box. Only text that is numeric and exactly five characters
    ''' long is looked up. For example, "1234" or "12a45" leaves City and State untouched.
    ''' </summary>
    Private Sub GetCityState(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZip.Leave
        If Not (IsNumeric(txtZip.Text)) Then
            GoTo end_loc
        ElseIf txtZip.Text.Length <> 5 Then
            GoTo end_loc
        End If

        Dim Handler As New ZipLookup.ZipLookup()
        With Handler
            ' City and state are copied only when ZipList returns True.
            If .ZipList(txtZip.Text.ToString) Then
                Me.txtCity.Text = .City
                ' RunMatch is set to True before StateCountry or TaxIDType is assigned, here and
                ' in ClearControls and RetrieveArrayList.
                StateCountry1.RunMatch = True
                StateCountry1.StateCountry = .State
            End If
        End With

end_loc:

    End Sub

    ''' <summary>
    ''' Resetting these controls fires their change handlers. Unchecking ck401kYes sets Four01K to
    ''' "No" and disables the approximate value. Moving a combo to item 0 refreshes Status or Value,
    ''' but only when the index actually changes.
    ''' </summary>
    Public Function ClearControls()
        Dim ctrlItem As Control, combo As ComboBox
        Dim objState As StateCountry.StateCountry, chkItem As CheckBox
        Dim objDatePicker As PickDate.PickDate
        For Each ctrlItem In grbMarital.Controls
            If TypeOf ctrlItem Is Label Then
            ElseIf TypeOf ctrlItem Is StateCountry.StateCountry Then
                objState = CType(ctrlItem, StateCountry.StateCountry)
                objState.RunMatch = True
                objState.StateCountry = "-- Select One --"
            ElseIf TypeOf ctrlItem Is PickDate.PickDate Then
                objDatePicker = CType(ctrlItem, PickDate.PickDate)
                objDatePicker.DatePicked = ""
            ElseIf TypeOf ctrlItem Is SSN.SSN Then
                ' This branch works on the form's SSN field directly, not on the control found in
                ' the loop.
                With SSN
                    .SSNTaxID = ""
                    .RunMatch = True
                    .TaxIDType = "-- Select One --"
                End With
            ElseIf TypeOf ctrlItem Is CheckBox Then
                chkItem = CType(ctrlItem, CheckBox)
                chkItem.Checked = False
            ElseIf TypeOf ctrlItem Is ComboBox Then
                combo = CType(ctrlItem, ComboBox)
                ' Combos with no items are left alone so that SelectedIndex is never set out of
                ' range.
                If combo.Items.Count > 0 Then
                    combo.SelectedIndex = 0
                End If
            Else
                ' Any remaining control, such as a text box, has its text blanked.
                ctrlItem.Text = ""
            End If
        Next
        AlreadyLoaded = False
    End Function

    ''' <summary>
    ''' A Nothing list returns at once, leaving the controls and AlreadyLoaded untouched.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then
            GoTo end_proc
        End If
        Dim ctrlItem As Control, objXML As XMLTypes.cXMLObject
        For Each ctrlItem In grbMarital.Controls
            For Each objXML In DataList
                ' For each control, the first list entry whose tag equals the control's Tag wins.
                ' Later entries with the same tag are ignored because of the Exit For.
                If ctrlItem.Tag = objXML.CtrlTagName Then
                    If TypeOf ctrlItem Is CheckBox Then
                        Dim chkItem As CheckBox
                        chkItem = CType(ctrlItem, CheckBox)
                        chkItem.Checked = CType(objXML.ElementData, Boolean)
                    ElseIf TypeOf ctrlItem Is RadioButton Then
                        Dim radBtn As RadioButton
                        radBtn = CType(ctrlItem, RadioButton)
                        radBtn.Checked = CType(objXML.ElementData, Boolean)
                    ElseIf TypeOf ctrlItem Is PickDate.PickDate Then
                        Dim objpickDate As PickDate.PickDate = CType(ctrlItem, PickDate.PickDate)
                        objpickDate.DatePicked = objXML.ElementData
                    ElseIf TypeOf ctrlItem Is StateCountry.StateCountry Then
                        Dim objStateCountry As StateCountry.StateCountry = CType(ctrlItem, StateCountry.StateCountry)
                        objStateCountry.RunMatch = True
                        objStateCountry.StateCountry = objXML.ElementData
                    ElseIf TypeOf ctrlItem Is ComboBox Then
                        ' Combos go through FindComboMatch so the restored value is selected as a
                        ' list item when one matches.
                        FindComboMatch(CType(ctrlItem, ComboBox), objXML.ElementData)
                    Else
                        ctrlItem.Text = objXML.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        ' A second pass restores the SSN control from the fixed tags used by RetrieveXMLObject,
        ' whatever that control's own Tag is. Setting TaxIDType again here means the last
        ' "TaxType" entry in the list wins.
        For Each objXML In DataList
            Select Case objXML.CtrlTagName
                Case "TaxType"
                    Me.SSN.RunMatch = True
                    Me.SSN.TaxIDType = objXML.ElementData
                Case "TaxNumber"
                    Me.SSN.SSNTaxID = objXML.ElementData
            End Select
        Next
        AlreadyLoaded = True
end_proc:
    End Sub

    ''' <summary>
    ''' Each candidate index is selected in turn, so SelectedIndexChanged fires at every step. For
    ''' the status combo this updates Status and flips the fields each time. For example, with the
    ''' items "-- Select One --", "Married" and "Single", a lookup of "Single" selects 0, then 1,
    ''' then 2, and stops at 2. The final state reflects the matched item.
    ''' </summary>
    Private Sub FindComboMatch(ByVal cboControl As ComboBox, ByVal strLookupValue As String)
        Dim intCount As Integer = 0
        For intCount = 0 To cboControl.Items.Count - 1
            cboControl.SelectedIndex = intCount
            If cboControl.Text = strLookupValue Then
                Exit Sub
            End If
        Next
        ' With no match, a non-empty lookup is shown as it was saved, and an empty one goes back
        ' to item 0.
        If strLookupValue = "" Then
            If cboControl.Items.Count > 0 Then cboControl.SelectedIndex = 0
        Else
            ' Clearing the selection first lets the saved text show in the combo's edit area
            ' without being tied to a list item.
            cboControl.SelectedIndex = -1
            cboControl.Text = strLookupValue
        End If
    End Sub
End Class
