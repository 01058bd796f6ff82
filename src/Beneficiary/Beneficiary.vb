''' <summary>
''' Keeps a list of beneficiaries in a user control: fields in a group box feed a list view in which
''' each row holds fourteen values in a fixed column order, and indexed read-only properties read
''' those values back by row. Add appends a row built from the fields. Double-clicking a row copies
''' it back into the fields and switches the buttons to edit/remove mode, and Edit or Remove then
''' rewrites or drops the first selected row before the fields are cleared. Rows leave the control
''' as lists of tag/value objects named after the column headers, and RetrieveArrayList rebuilds
''' rows from such lists by matching tag names. GetTypeList must fill cboType before ClearFields or
''' a double-click sets its SelectedIndex to 0.
''' </summary>
Public Class Beneficiary
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Attributes"

    ''' <summary>
    ''' Set True once RetrieveArrayList has filled the list, and reset to False by ClearControls.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False

#End Region

#Region " Methods and Properties "

    Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property

#Region " List View  "
    ''' <summary>
    ''' Each property below returns one column of row intListItem, where sub-item 0 is the item's
    ''' own text; the positions 0 to 13 match the order btnAdd appends them. Because this one is
    ''' Default, ctl(i) returns the first name of row i.
    ''' </summary>
    Default Public ReadOnly Property FirstName(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(0).Text
        End Get
    End Property

    Public ReadOnly Property MiddleInitial(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(1).Text
        End Get
    End Property

    Public ReadOnly Property LastName(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(2).Text
        End Get
    End Property

    Public ReadOnly Property SSN(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(3).Text
        End Get
    End Property

    Public ReadOnly Property SSNType(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(4).Text
        End Get
    End Property

    Public ReadOnly Property DOB(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(5).Text
        End Get
    End Property

    Public ReadOnly Property Address1(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(6).Text
        End Get
    End Property

    Public ReadOnly Property Address2(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(7).Text
        End Get
    End Property

    Public ReadOnly Property Zip(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(8).Text
        End Get
    End Property

    Public ReadOnly Property City(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(9).Text
        End Get
    End Property

    Public ReadOnly Property State(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(10).Text
        End Get
    End Property

    Public ReadOnly Property Relationship(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(11).Text
        End Get
    End Property

    Public ReadOnly Property BeneType(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(12).Text
        End Get
    End Property

    Public ReadOnly Property Share(ByVal intListItem As Integer) As String
        Get
            Return lsvBeneficiary.Items(intListItem).SubItems(13).Text
        End Get
    End Property

    ''' <summary>
    ''' Number of rows, so callers can loop from 0 to GetItemCount() - 1 over the indexed
    ''' properties.
    ''' </summary>
    Public Function GetItemCount() As Integer
        Return lsvBeneficiary.Items.Count
    End Function

#End Region

#Region " Loading "
#Region "LoadComboBox Sub"
    ''' <summary>
    ''' Fills cboLoader from the first column of the "Type" table in an XML file under the
    ''' application's XML folder, then selects the first item whose text equals strLookup.
    ''' </summary>
    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As ComboBox, ByVal strLookup As String)
        'Purpose:
        '   This procedure will load up any combo box.  It needs to pass
        '   a combo box to the combo box.
        '---------------------------------------------------------
        Dim intRow As Integer
        Dim dtTable As DataTable
        Dim dSet As DataSet
        Dim XMLDoc As Xml.XmlDataDocument
        Dim strFileName As String
        Dim intCounter As Int32

        'clear the items in the cbo.
        cboLoader.Items.Clear()

        Try

            dSet = New DataSet

            strFileName = Application.StartupPath & "\XML\" & strResourceName
            ' The schema is read first so the DataSet has its tables defined before the
            ' XmlDataDocument is bound to it and loaded.
            dSet.ReadXmlSchema(strFileName)

            XMLDoc = New Xml.XmlDataDocument(dSet)
            ' With no resolver, Load does not fetch external resources such as DTDs that the file
            ' references.
            XMLDoc.XmlResolver = Nothing
            XMLDoc.Load(strFileName)

            dtTable = XMLDoc.DataSet.Tables("Type")

            ' BeginUpdate suspends redrawing of the combo box while rows are added one at a time.
            cboLoader.BeginUpdate()
            For intRow = 0 To dtTable.Rows.Count - 1
                cboLoader.Items.Add(dtTable.Rows(intRow)(0).ToString.Trim)
            Next
            cboLoader.EndUpdate()
        Catch exp As Exception
            ' A load failure is only reported, and the lookup below still runs; on an empty combo
            ' box it selects nothing.
            MessageBox.Show(strResourceName & " - " & exp.ToString)
        End Try

        ' An empty strLookup leaves the selection unchanged; otherwise the first exact match wins
        ' and later duplicates are ignored.
        If strLookup <> "" Then
            For intCounter = 0 To cboLoader.Items.Count - 1
                If strLookup = cboLoader.Items(intCounter).ToString Then
                    cboLoader.SelectedIndex = intCounter
                    Exit For
                End If
            Next
        End If
    End Sub
    Public Sub GetTypeList(ByVal strType As String)
        ' Loads the beneficiary types into cboType and preselects strType when present.
        LoadComboBox("Beneficiary.xml", cboType, strType)
    End Sub
#End Region

#Region "StateCountryControlLoader"
    Public Sub GetStateCountryControl(ByVal strState As String, ByVal blnState As Boolean)
        With StateCountry1
            .FontBold = True
            ' The caller's state and flag are passed through, with both remaining arguments fixed
            ' to True.
            .GetStateCountryList(strState, blnState, True, True)
        End With
    End Sub
#End Region

#Region "SetDatePikcer"
    Public Sub SetDatePicker()
        With PickDate1
            .LabelFontBold = True
            .DatePickerFontBold = False
            .LabelText = "Date of Birth :"
        End With
    End Sub
#End Region

#Region "SSNTypeList"
    Public Sub GetSSNTypeList(ByVal strSSNType As String)
        ' Delegates to the embedded SSN control, which owns its own tax ID type list.
        Ssn1.GetSSNTypeList(strSSNType)
    End Sub
#End Region
#End Region

    'Fills the fields in edit mode.
    Private Sub lsvBeneficiary_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvBeneficiary.DoubleClick

        ' Copies the first selected row into the edit fields, in the same column order btnAdd
        ' writes them.
        Dim FormListView As ListViewItem

        Dim i As Integer
        Dim intCounter As Integer

        ' Double-click only fires on an item, so SelectedItems holds at least the clicked row
        ' here.
        FormListView = lsvBeneficiary.SelectedItems.Item(0)

        txtFirstname.Text = FormListView.Text.ToString
        txtMiddleInit.Text = FormListView.SubItems(1).Text
        txtLastname.Text = FormListView.SubItems(2).Text
        Ssn1.SSNTaxID = FormListView.SubItems(3).Text
        ' RunMatch is set before TaxIDType, just as StateCountry1.RunMatch is set before its value
        ' below, the same order ClearFields and GetCityState use.
        Ssn1.RunMatch = True
        Ssn1.TaxIDType = FormListView.SubItems(4).Text
        PickDate1.DatePicked = FormListView.SubItems(5).Text
        txtAddress1.Text = FormListView.SubItems(6).Text
        txtAddress2.Text = FormListView.SubItems(7).Text
        txtZip.Text = FormListView.SubItems(8).Text
        txtCity.Text = FormListView.SubItems(9).Text
        StateCountry1.RunMatch = True
        StateCountry1.StateCountry = FormListView.SubItems(10).Text
        txtRelationship.Text = FormListView.SubItems(11).Text
        ' Steps SelectedIndex through each item until the displayed text equals the stored type.
        ' If nothing matches, the loop ends on the last item; for example, with three items the
        ' index stays at 2.
        For intCounter = 0 To cboType.Items.Count - 1

            cboType.SelectedIndex = intCounter
            If cboType.Text = FormListView.SubItems(12).Text Then
                Exit For
            End If

        Next
        ' A row saved with no type falls back to the first item instead of the last one the loop
        ' left selected.
        If FormListView.SubItems(12).Text = "" Then
            cboType.SelectedIndex = 0
        End If

        txtShare.Text = FormListView.SubItems(13).Text

        FormListView = Nothing

        ' True enables Edit and Remove and disables Add until the row is saved or removed.
        ButtonState(True)
    End Sub

    'Adds the newly added element to the listview.
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Dim i As Integer

        ' The count before adding is the new row's index; it is also passed as the image index.
        i = lsvBeneficiary.Items.Count

        ' First item is added with text property.
        lsvBeneficiary.Items.Add(txtFirstname.Text, i)

        ' Subsequent items are added with SubItems.Add method.
        lsvBeneficiary.Items(i).SubItems.Add(txtMiddleInit.Text)
        ' Each Add appends the next column, so this order fixes the positions the indexed
        ' properties, btnEdit and the double-click handler rely on.
        lsvBeneficiary.Items(i).SubItems.Add(txtLastname.Text)
        lsvBeneficiary.Items(i).SubItems.Add(Ssn1.SSNTaxID)
        lsvBeneficiary.Items(i).SubItems.Add(Ssn1.TaxIDType)
        lsvBeneficiary.Items(i).SubItems.Add(PickDate1.DatePicked)
        lsvBeneficiary.Items(i).SubItems.Add(txtAddress1.Text)
        lsvBeneficiary.Items(i).SubItems.Add(txtAddress2.Text)
        lsvBeneficiary.Items(i).SubItems.Add(txtZip.Text)
        lsvBeneficiary.Items(i).SubItems.Add(txtCity.Text)
        lsvBeneficiary.Items(i).SubItems.Add(StateCountry1.StateCountry)
        lsvBeneficiary.Items(i).SubItems.Add(txtRelationship.Text)
        lsvBeneficiary.Items(i).SubItems.Add(cboType.Text)
        lsvBeneficiary.Items(i).SubItems.Add(txtShare.Text)

        ' The form is reset for the next entry and Add stays enabled.
        ClearFields()
        ButtonState(False)

    End Sub

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim itmToRemove As Integer

        ' Removes the first selected row; a row must have been selected, as the double-click that
        ' enables this button ensures.
        itmToRemove = lsvBeneficiary.SelectedItems.Item(0).Index

        lsvBeneficiary.Items(itmToRemove).Remove()

        ClearFields()
        ButtonState(False)

    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        ' Overwrites the first selected row in place. This assumes it already has all 14
        ' sub-items, as rows from btnAdd do.
        Dim FormListView As ListViewItem = lsvBeneficiary.SelectedItems.Item(0)

        FormListView.Text = txtFirstname.Text
        FormListView.SubItems(1).Text = txtMiddleInit.Text
        FormListView.SubItems(2).Text = txtLastname.Text
        FormListView.SubItems(3).Text = Ssn1.SSNTaxID
        FormListView.SubItems(4).Text = Ssn1.TaxIDType
        FormListView.SubItems(5).Text = PickDate1.DatePicked
        FormListView.SubItems(6).Text = txtAddress1.Text
        FormListView.SubItems(7).Text = txtAddress2.Text
        FormListView.SubItems(8).Text = txtZip.Text
        FormListView.SubItems(9).Text = txtCity.Text
        FormListView.SubItems(10).Text = StateCountry1.StateCountry
        FormListView.SubItems(11).Text = txtRelationship.Text
        FormListView.SubItems(12).Text = cboType.Text
        FormListView.SubItems(13).Text = txtShare.Text
        FormListView = Nothing

        ClearFields()
        ButtonState(False)
    End Sub

    ''' <summary>
    ''' Resets every control in the group box. The three custom controls are reset through their
    ''' named instances rather than the loop variable, so each is assumed to be the only one of its
    ''' type.
    ''' </summary>
    Private Sub ClearFields()
        Dim CurrentControl As Control
        Dim CurrentComboBox As ComboBox

        For Each CurrentControl In Me.grbBeneficiary.Controls
            If TypeOf CurrentControl Is TextBox Then
                CurrentControl.Text = ""
            ElseIf TypeOf CurrentControl Is ComboBox Then
                CurrentComboBox = CurrentControl
                ' Index 0 requires the combo box to hold at least one item, so it must be loaded
                ' first.
                CurrentComboBox.SelectedIndex = 0
            ElseIf TypeOf CurrentControl Is PickDate.PickDate Then
                PickDate1.DatePicked = ""
            ElseIf TypeOf CurrentControl Is StateCountry.StateCountry Then
                With StateCountry1
                    .RunMatch = True
                    ' The placeholder text is what RetrieveXMLObject later turns back into an
                    ' empty string.
                    .StateCountry = "-- Select One --"
                End With
            ElseIf TypeOf CurrentControl Is SSN.SSN Then
                With Ssn1
                    .SSNTaxID = ""
                    .RunMatch = True
                    .TaxIDType = "-- Select One --"
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' True selects edit mode (Edit and Remove on, Add off); False selects entry mode, the reverse.
    ''' </summary>
    Private Sub ButtonState(ByVal blnState As Boolean)

        btnEdit.Enabled = blnState
        btnRemove.Enabled = blnState
        btnAdd.Enabled = Not (blnState)

    End Sub

    ''' <summary>
    ''' Builds one tag/value object per column for row intListViewItem, so the result has as many
    ''' entries as the list view has columns.
    ''' </summary>
    Public Function RetrieveXMLObject(ByVal intListViewItem As Integer) As ArrayList
        Dim i As Integer
        Dim arXMLDatas As New ArrayList
        Dim objXMLObject As XMLTypes.cXMLObject

        For i = 0 To lsvBeneficiary.Columns.Count - 1
            objXMLObject = New XMLTypes.cXMLObject
            With objXMLObject
                ' The tag is the header text with spaces removed; for example, a header "Date Of
                ' Birth" becomes "DateOfBirth".
                .CtrlTagName = lsvBeneficiary.Columns(i).Text.ToString.Replace(" ", "").Trim
                .ElementData = lsvBeneficiary.Items(intListViewItem).SubItems(i).Text
                ' Placeholder selections are exported as empty values, so an unselected type or
                ' state reads as blank.
                If .ElementData = "-- Select One --" Then
                    .ElementData = ""
                End If
            End With
            arXMLDatas.Add(objXMLObject)
        Next i

        Return arXMLDatas

    End Function

#Region "Zip code usercontrol trigger"
    ''' <summary>
    ''' When the zip box loses focus, a five-character numeric entry is looked up and fills the city
    ''' and state. For example, "12345" is looked up, while "1234" or "12345-6789" leaves the fields
    ''' untouched.
    ''' </summary>
    Private Sub GetCityState(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZip.Leave
        Dim objZipLookUp As ZipLookup.ZipLookup

        If IsNumeric(txtZip.Text) = False Then
            Exit Sub
        Else
            If txtZip.Text.Length = 5 Then
                objZipLookUp = New ZipLookup.ZipLookup
                With objZipLookUp
                    ' ZipList returns whether the code was found; only then are City and State
                    ' read and copied.
                    If .ZipList(txtZip.Text.ToString) Then
                        txtCity.Text = .City
                        StateCountry1.RunMatch = True
                        StateCountry1.StateCountry = .State
                    End If
                End With
            End If
        End If
    End Sub

#End Region

    Public Function ClearControls()
        ' Clearing the rows and the loaded flag lets RetrieveArrayList fill the list again from
        ' index 0.
        Me.lsvBeneficiary.Items.Clear()
        Me.AlreadyLoaded = False
    End Function

    ''' <summary>
    ''' Rebuilds one row per inner list in DataList. Each row's 14 columns are filled in fixed order
    ''' by finding the element with the matching tag, so the order of elements inside an inner list
    ''' does not matter.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As System.Collections.ArrayList)
        Dim arXMLData As ArrayList
        Dim intListItem As Integer
        Dim objXMLLists As XMLTypes.cXMLObject

        ' Nothing is loaded and AlreadyLoaded stays unchanged when no data is given.
        If DataList Is Nothing Then Exit Sub

        intListItem = 0
        ' intUniqueID serves as both the row index and the image index. Because it starts at 0,
        ' the list must be empty beforehand, which ClearControls ensures.
        Dim intUniqueID As Integer = 0

        For Each arXMLData In DataList

            ' For each column position, the whole inner list is scanned. A tag that is absent adds
            ' nothing, so later values land one column earlier.
            For intCounter As Integer = 0 To 13
                ' Exit For inside the Select leaves this inner scan only, so the first element
                ' with a matching tag is used and duplicates are ignored.
                For Each objXMLLists In arXMLData

                    Select Case intCounter
                        Case 0
                            If objXMLLists.CtrlTagName = "FirstName" Then
                                lsvBeneficiary.Items.Add(objXMLLists.ElementData, intUniqueID)
                                Exit For
                            End If
                        Case 1
                            If objXMLLists.CtrlTagName = "MiddleInitial" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                        Case 2
                            If objXMLLists.CtrlTagName = "LastName" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                        Case 3
                            If objXMLLists.CtrlTagName = "TaxNumber" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                        Case 4
                            If objXMLLists.CtrlTagName = "TaxType" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                        Case 5
                            If objXMLLists.CtrlTagName = "DateOfBirth" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                        Case 6
                            If objXMLLists.CtrlTagName = "Addr1" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                        Case 7
                            If objXMLLists.CtrlTagName = "Addr2" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                        Case 8
                            If objXMLLists.CtrlTagName = "ZipCode" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                        Case 9
                            If objXMLLists.CtrlTagName = "City" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                        Case 10
                            If objXMLLists.CtrlTagName = "StateCountry" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                        Case 11
                            If objXMLLists.CtrlTagName = "Relationship" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                        Case 12
                            If objXMLLists.CtrlTagName = "TypeOfBeneficiary" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                        ' intCounter is 13 here, the last column.
                        Case Else
                            If objXMLLists.CtrlTagName = "SharePercentage" Then
                                lsvBeneficiary.Items(intUniqueID).SubItems.Add(objXMLLists.ElementData)
                                Exit For
                            End If
                    End Select

                Next
            Next

            ' The next inner list becomes the next row, whether or not every tag was found.
            intUniqueID += 1
        Next

        ' Marks the control as filled; ClearControls sets this back to False.
        Me.AlreadyLoaded = True
    End Sub

#End Region

End Class
