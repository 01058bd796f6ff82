' Keeps a list of associate records in the lsvAssociate ListView and lets the user add, edit and
' remove them through the entry fields in grbMember. A double-click copies a row into the fields
' and stores it in lsiLoaded, and btnEdit and btnRemove then work on that stored row. ButtonState
' makes sure Edit and Remove are enabled only while a row is loaded, and Add only while none is.
' RetrieveArrayList fills the list from nested ArrayLists of cXMLObject, and RetrieveXMLObject
' turns one row back into such a list. Both rely on the sub-item order, built column by column,
' matching the MetaDataTypes.Associate indexes.
Imports XMLTypes

Public Class Associate

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

  'Checks to see if the listview has been loaded
  Dim blnAlreadyLoaded As Boolean = False

  'Holds the row loaded for editing by a double-click
  Dim lsiLoaded As ListViewItem = Nothing

  ''' <summary>
  ''' RetrieveArrayList sets this to True and ClearControls sets it back to False; no code in this
  ''' class reads it.
  ''' </summary>
  Public Property AlreadyLoaded() As Boolean
    Get
      Return blnAlreadyLoaded
    End Get
    Set(ByVal Value As Boolean)
      blnAlreadyLoaded = Value
    End Set
  End Property

  ''' <summary>
  ''' Makes StateCountry1 bold before asking it to build its list for strState and blnState.
  ''' </summary>
  Public Sub GetStateCountryControl(ByVal strState As String, ByVal blnState As Boolean)
    With StateCountry1
      .FontBold = True
      .GetStateCountryList(strState, blnState, True, True)
    End With
  End Sub
  Public Sub GetSSNTypeList(ByVal strSSNType As String)
    Ssn1.GetSSNTypeList(strSSNType)
  End Sub

  Public Sub SetLabelText()
    'This function sets the phone number label text since some of the heights of the labels are too small
    Telephone.LabelText = "Phone :"
  End Sub

  ''' <summary>
  ''' Reads only the first selected row, so a selection must exist when the event fires. The
  ''' sub-item indexes must match the order in which btnAdd_Click and RetrieveArrayList append
  ''' columns.
  ''' </summary>
  Private Sub lsvAssociate_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvAssociate.DoubleClick
    Dim lsiRecord As ListViewItem = lsvAssociate.SelectedItems(0)

    'Populates the text boxes when the user selects a row in the listview
    txtFirst.Text = lsiRecord.Text.ToString
    txtMiddle.Text = lsiRecord.SubItems(MetaDataTypes.Associate.MiddleInitial).Text
    txtLast.Text = lsiRecord.SubItems(MetaDataTypes.Associate.LastName).Text
    Ssn1.SSNTaxID = lsiRecord.SubItems(MetaDataTypes.Associate.TaxNumber).Text
    ' RunMatch is set before TaxIDType is assigned, the same order used for the SSN and
    ' StateCountry controls throughout this class.
    Ssn1.RunMatch = True
    Ssn1.TaxIDType = lsiRecord.SubItems(MetaDataTypes.Associate.TaxType).Text
    Telephone.PhoneNumber = lsiRecord.SubItems(MetaDataTypes.Associate.PhoneNumber).Text
    txtAddress1.Text = lsiRecord.SubItems(MetaDataTypes.Associate.Address).Text
    txtAddress2.Text = lsiRecord.SubItems(MetaDataTypes.Associate.Address2).Text
    txtZip.Text = lsiRecord.SubItems(MetaDataTypes.Associate.ZipCode).Text
    txtCity.Text = lsiRecord.SubItems(MetaDataTypes.Associate.City).Text
    StateCountry1.RunMatch = True
    StateCountry1.StateCountry = lsiRecord.SubItems(MetaDataTypes.Associate.StateCountry).Text

    ' Keeps a reference to the row itself, not its index, so btnEdit_Click can update it in place;
    ' ButtonState(True) then enables Edit and Remove and disables Add.
    lsiLoaded = lsiRecord
    lsiRecord = Nothing
    ButtonState(True)
  End Sub

  ''' <summary>
  ''' Adds a new row only while no row is loaded, because ButtonState(False) is what enables this
  ''' button.
  ''' </summary>
  Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
    Dim intRow As Integer

    'Determines wich records is current
    intRow = lsvAssociate.Items.Count

    lsvAssociate.Items.Add(txtFirst.Text, intRow)
    ' Sub-items are appended in the order the MetaDataTypes.Associate indexes expect: middle,
    ' last, tax number, tax type, phone, address 1, address 2, zip, city, state/country.
    lsvAssociate.Items(intRow).SubItems.Add(txtMiddle.Text)
    lsvAssociate.Items(intRow).SubItems.Add(txtLast.Text)
    lsvAssociate.Items(intRow).SubItems.Add(Ssn1.SSNTaxID)
    lsvAssociate.Items(intRow).SubItems.Add(Ssn1.TaxIDType)
    lsvAssociate.Items(intRow).SubItems.Add(Telephone.PhoneNumber)
    lsvAssociate.Items(intRow).SubItems.Add(txtAddress1.Text)
    lsvAssociate.Items(intRow).SubItems.Add(txtAddress2.Text)
    lsvAssociate.Items(intRow).SubItems.Add(txtZip.Text)
    lsvAssociate.Items(intRow).SubItems.Add(txtCity.Text)
    lsvAssociate.Items(intRow).SubItems.Add(StateCountry1.StateCountry)

    ClearFields()
    ButtonState(False)
  End Sub

  Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
    Dim intRow As Integer

    'Removes the selected row and clears the text boxes
    intRow = lsiLoaded.Index
    lsvAssociate.Items(intRow).Remove()
    ClearFields()
    ButtonState(False)

  End Sub

  Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
    ' Writes the field values back through the stored row reference, so the row's position in the
    ' list is never looked up again.
    Dim lsiRecord As ListViewItem = lsiLoaded

    'Redefines the data in the listview and then clears the text boxes
    lsiRecord.Text = txtFirst.Text
    lsiRecord.SubItems(MetaDataTypes.Associate.MiddleInitial).Text = txtMiddle.Text
    lsiRecord.SubItems(MetaDataTypes.Associate.LastName).Text = txtLast.Text
    lsiRecord.SubItems(MetaDataTypes.Associate.TaxNumber).Text = Ssn1.SSNTaxID
    lsiRecord.SubItems(MetaDataTypes.Associate.TaxType).Text = Ssn1.TaxIDType
    lsiRecord.SubItems(MetaDataTypes.Associate.PhoneNumber).Text = Telephone.PhoneNumber
    lsiRecord.SubItems(MetaDataTypes.Associate.Address).Text = txtAddress1.Text
    lsiRecord.SubItems(MetaDataTypes.Associate.Address2).Text = txtAddress2.Text
    lsiRecord.SubItems(MetaDataTypes.Associate.ZipCode).Text = txtZip.Text
    lsiRecord.SubItems(MetaDataTypes.Associate.City).Text = txtCity.Text
    lsiRecord.SubItems(MetaDataTypes.Associate.StateCountry).Text = StateCountry1.StateCountry
    lsiRecord = Nothing
    ClearFields()
    ButtonState(False)

  End Sub

  ''' <summary>
  ''' Visits only the direct children of grbMember. The custom SSN and StateCountry controls are
  ''' reset to the "-- Select One --" placeholder, which RetrieveXMLObject later turns into an empty
  ''' string.
  ''' </summary>
  Private Sub ClearFields()
    'This sub clears the values in the text boxes and comboboxes
    Dim ctrl As Control
    For Each ctrl In grbMember.Controls
      If TypeOf ctrl Is TextBox Then
        ctrl.Text = ""
      ElseIf TypeOf ctrl Is ComboBox Then
        Dim ccb As ComboBox = CType(ctrl, ComboBox)
        ' A combo box with no items is left alone, because setting SelectedIndex to 0 on it would
        ' fail.
        If ccb.Items.Count > 0 Then ccb.SelectedIndex = 0
      ElseIf TypeOf ctrl Is Telephone.Telephone Then
        Telephone.PhoneNumber = ""
      ElseIf TypeOf ctrl Is StateCountry.StateCountry Then
        With StateCountry1
          .RunMatch = True
          .StateCountry = "-- Select One --"
        End With
      ElseIf TypeOf ctrl Is SSN.SSN Then
        With Ssn1
          .SSNTaxID = ""
          .RunMatch = True
          .TaxIDType = "-- Select One --"
        End With
      End If

    Next
  End Sub

  ''' <summary>
  ''' True means a row is loaded for editing: Edit and Remove are enabled and Add is disabled. False
  ''' means the opposite.
  ''' </summary>
  Private Sub ButtonState(ByVal blnState As Boolean)
    'This sub enables or disables buttons depending on the condition the associate control is in
    btnEdit.Enabled = blnState
    btnRemove.Enabled = blnState
    btnAdd.Enabled = Not (blnState)

  End Sub

  ''' <summary>
  ''' Builds one cXMLObject per column of row intListViewItem, pairing column i's header with
  ''' sub-item i. For a header such as "Last Name" the tag becomes "LastName".
  ''' </summary>
  Public Function RetrieveXMLObject(ByVal intListViewItem As Integer) As ArrayList
    Dim i As Integer
    Dim XMLData As ArrayList = New ArrayList()
    For i = 0 To lsvAssociate.Columns.Count - 1
      Dim [cObj] As New cXMLObject()
      With [cObj]
        .CtrlTagName = lsvAssociate.Columns(i).Text.ToString.Replace(" ", "").Trim
        .ElementData = lsvAssociate.Items(intListViewItem).SubItems(i).Text
        ' Turns the unselected placeholder into an empty value so it is not exported as data.
        If .ElementData = "-- Select One --" Then
          .ElementData = ""
        End If
      End With
      XMLData.Add([cObj]) 'This adds the XMLObject to the arraylist
    Next

    Return XMLData
  End Function

  ''' <summary>
  ''' Looks up a zip code only when it is numeric and exactly five characters long. For example,
  ''' "12345" is looked up, while "1234" passes the numeric check but fails the length check. City
  ''' and state are filled in only when ZipList reports a match.
  ''' </summary>
  Private Sub GetCityState(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZip.Leave
    'Check If zip code is numeric
    If Not (IsNumeric(txtZip.Text)) Then
      Exit Sub
    End If
    If txtZip.Text.Length = 5 Then

      Dim zipLkUp As New ZipLookup.ZipLookup
      With zipLkUp
        If (.ZipList(txtZip.Text.ToString)) Then
          txtCity.Text = .City
          StateCountry1.RunMatch = True
          StateCountry1.StateCountry = .State
        End If
      End With
    End If

  End Sub

  ''' <summary>
  ''' Empties the list and resets AlreadyLoaded. Nothing is assigned as a return value, so callers
  ''' receive Nothing.
  ''' </summary>
  Public Function ClearControls()
    'Clears the control
    lsvAssociate.Items.Clear()
    AlreadyLoaded = False
  End Function

  ''' <summary>
  ''' Each element of DataList is one record: an ArrayList of cXMLObject with tag names such as
  ''' "FirstName", "Addr1" and "StateCountry". Rows are addressed as Items(j) counting from zero, so
  ''' the list must be empty when loading starts and each record must contain a "FirstName" entry.
  ''' </summary>
  Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
    Dim i, j As Integer

    If DataList Is Nothing Then Exit Sub

    'loops through the arraylist
    i = 0
    j = 0
    ' j counts records, so record j becomes row j. j is also passed as the row's image index.
    For Each claimData As ArrayList In DataList
      i = 0
      ' Positions 0 to 10 are filled in turn. For each position, the record's objects are scanned
      ' for the one tag that belongs to that position. Exit Select moves on to the next object,
      ' and Exit For stops at the first match. If a tag is missing, no sub-item is added for it,
      ' and every later column shifts one place left.
      While i <= 10
        Dim ass As XMLTypes.cXMLObject
        For Each ass In claimData
          Select Case i
            Case MetaDataTypes.Associate.FirstName
              If ass.CtrlTagName = "FirstName" Then
                lsvAssociate.Items.Add(ass.ElementData, j)
                Exit For
              Else
                Exit Select
              End If
            Case MetaDataTypes.Associate.MiddleInitial
              If ass.CtrlTagName = "MiddleInitial" Then
                lsvAssociate.Items(j).SubItems.Add(ass.ElementData)
                Exit For
              Else
                Exit Select
              End If
            Case MetaDataTypes.Associate.LastName
              If ass.CtrlTagName = "LastName" Then
                lsvAssociate.Items(j).SubItems.Add(ass.ElementData)
                Exit For
              Else
                Exit Select
              End If
            Case MetaDataTypes.Associate.TaxNumber
              If ass.CtrlTagName = "TaxNumber" Then
                lsvAssociate.Items(j).SubItems.Add(ass.ElementData)
                Exit For
              Else
                Exit Select
              End If
            Case MetaDataTypes.Associate.TaxType
              If ass.CtrlTagName = "TaxType" Then
                lsvAssociate.Items(j).SubItems.Add(ass.ElementData)
                Exit For
              Else
                Exit Select
              End If
            Case MetaDataTypes.Associate.PhoneNumber
              If ass.CtrlTagName = "PhoneNumber" Then
                lsvAssociate.Items(j).SubItems.Add(ass.ElementData)
                Exit For
              Else
                Exit Select
              End If
            Case MetaDataTypes.Associate.Address
              If ass.CtrlTagName = "Addr1" Then
                lsvAssociate.Items(j).SubItems.Add(ass.ElementData)
                Exit For
              Else
                Exit Select
              End If
            Case MetaDataTypes.Associate.Address2
              If ass.CtrlTagName = "Addr2" Then
                lsvAssociate.Items(j).SubItems.Add(ass.ElementData)
                Exit For
              Else
                Exit Select
              End If
            Case MetaDataTypes.Associate.ZipCode
              If ass.CtrlTagName = "ZipCode" Then
                lsvAssociate.Items(j).SubItems.Add(ass.ElementData)
                Exit For
              Else
                Exit Select
              End If
            Case MetaDataTypes.Associate.City
              If ass.CtrlTagName = "City" Then
                lsvAssociate.Items(j).SubItems.Add(ass.ElementData)
                Exit For
              Else
                Exit Select
              End If
            ' Position 10, and any position not matched above, only accepts the "StateCountry"
            ' tag.
            Case Else
              If ass.CtrlTagName = "StateCountry" Then
                lsvAssociate.Items(j).SubItems.Add(ass.ElementData)
                Exit For
              Else
                Exit Select
              End If
          End Select
        Next
        i = i + 1
      End While
      j = j + 1
    Next

    ' The flag is set even when DataList holds no records.
    AlreadyLoaded = True

  End Sub

  ''' <summary>
  ''' As the default property, this lets a caller write ctl(2) to get row 2's first name. An index
  ''' outside the list raises the ListView's out-of-range exception, as do the other indexed
  ''' properties below.
  ''' </summary>
  Default Public ReadOnly Property FirstName(ByVal intListItem As Integer) As String
    Get
      Return lsvAssociate.Items(intListItem).SubItems(MetaDataTypes.Associate.FirstName).Text
    End Get

  End Property

  ''' <summary>
  ''' Each of the following read-only properties returns one column of row intListItem, located
  ''' through its MetaDataTypes.Associate sub-item index.
  ''' </summary>
  Public ReadOnly Property MiddleName(ByVal intListItem As Integer) As String
    Get
      Return lsvAssociate.Items(intListItem).SubItems(MetaDataTypes.Associate.MiddleInitial).Text
    End Get
  End Property

  Public ReadOnly Property LastName(ByVal intListItem As Integer) As String
    Get
      Return lsvAssociate.Items(intListItem).SubItems(MetaDataTypes.Associate.LastName).Text
    End Get

  End Property

  Public ReadOnly Property SSN(ByVal intListItem As Integer) As String
    Get
      Return lsvAssociate.Items(intListItem).SubItems(MetaDataTypes.Associate.TaxNumber).Text
    End Get

  End Property

  Public ReadOnly Property SSNType(ByVal intListItem As Integer) As String
    Get
      Return lsvAssociate.Items(intListItem).SubItems(MetaDataTypes.Associate.TaxType).Text
    End Get

  End Property

  Public ReadOnly Property Phone(ByVal intListItem As Integer) As String
    Get
      Return lsvAssociate.Items(intListItem).SubItems(MetaDataTypes.Associate.PhoneNumber).Text
    End Get

  End Property

  Public ReadOnly Property Address1(ByVal intListItem As Integer) As String
    Get
      Return lsvAssociate.Items(intListItem).SubItems(MetaDataTypes.Associate.Address).Text
    End Get

  End Property

  Public ReadOnly Property Address2(ByVal intListItem As Integer) As String
    Get
      Return lsvAssociate.Items(intListItem).SubItems(MetaDataTypes.Associate.Address2).Text
    End Get

  End Property

  Public ReadOnly Property Zip(ByVal intListItem As Integer) As String
    Get
      Return lsvAssociate.Items(intListItem).SubItems(MetaDataTypes.Associate.ZipCode).Text
    End Get

  End Property

  Public ReadOnly Property City(ByVal intListItem As Integer) As String
    Get
      Return lsvAssociate.Items(intListItem).SubItems(MetaDataTypes.Associate.City).Text
    End Get

  End Property

  Public ReadOnly Property State(ByVal intListItem As Integer) As String
    Get
      Return lsvAssociate.Items(intListItem).SubItems(MetaDataTypes.Associate.StateCountry).Text
    End Get

  End Property

  ''' <summary>
  ''' The count includes every row, whether it was loaded from data or added by hand.
  ''' </summary>
  Public Function GetItemCount() As Integer
    GetItemCount = lsvAssociate.Items.Count
  End Function


End Class
