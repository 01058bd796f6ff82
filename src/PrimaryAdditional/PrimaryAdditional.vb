''' <summary>
''' The primary holder's additional information: citizenship, date of birth, cost basis and the two
''' short names. The other holders use AdditionalInformation, which takes a tax number instead.
''' </summary>
Public Class PrimaryAdditional
    Inherits System.Windows.Forms.UserControl

    ' The program's list of amount ranges.
    Private Const strAmountList As String = "Approximate.xml"

    ''' <summary>
    ''' Set True by RetrieveArrayList after it fills the fields from saved data, and False by
    ''' ClearControls; within this class only the AlreadyLoaded property reads it.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal value As Boolean)
            blnAlreadyLoaded = value
        End Set
    End Property
    ''' <summary>
    ''' Passes straight through to the PickDate control's DatePicked string, with no format check
    ''' here; "02/03/1961" set here is read back unchanged.
    ''' </summary>
    Public Property DateofBirth() As String
        Get
            Return PickDate.DatePicked
        End Get
        Set(ByVal Value As String)
            PickDate.DatePicked = Value
        End Set
    End Property
    ''' <summary>
    ''' Passes straight through to StateCountry1's StateCountry string, in the "code - name" form
    ''' such as "CA - Canada" that ClearControls and the tests use.
    ''' </summary>
    Public Property Citizenship() As String
        Get
            Return StateCountry1.StateCountry
        End Get
        Set(ByVal Value As String)
            StateCountry1.StateCountry = Value
        End Set
    End Property
    ''' <summary>
    ''' Follows the combo's selection. Setting it does not change the combo.
    ''' </summary>
    Private strCostBasis As String = ""
    ''' <summary>
    ''' The value comes from the stored string, not from cboCostBasis.Text. RetrieveXMLObject saves
    ''' the combo's Text, and RetrieveArrayList brings the value back through FindComboMatch, whose
    ''' selection changes update this field.
    ''' </summary>
    Public Property CostBasis() As String
        Get
            Return strCostBasis
        End Get
        Set(ByVal Value As String)
            strCostBasis = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes txtShortName1.Text directly, so the box and the property can never differ.
    ''' </summary>
    Public Property FirstShortName() As String
        Get
            Return txtShortName1.Text
        End Get
        Set(ByVal Value As String)
            txtShortName1.Text = Value
        End Set
    End Property
    Public Property SecondShortName() As String
        Get
            Return txtShortName2.Text
        End Get
        Set(ByVal Value As String)
            txtShortName2.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs for every selection change, including those made in code by LoadComboBox, ClearControls
    ''' and FindComboMatch's scan, so CostBasis ends on whatever item the combo is left showing.
    ''' </summary>
    Private Sub cboCostBasis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCostBasis.SelectedIndexChanged
        CostBasis = cboCostBasis.Text
    End Sub

    ''' <summary>
    ''' Sets StateCountry1's look and label, then asks it to fill its list, passing the caller's two
    ''' arguments through with two fixed flags. Call it before setting Citizenship or loading saved
    ''' data, as the tests do.
    ''' </summary>
    Public Sub GetStateCountryControl(ByVal strState As String, _
                                                ByVal blnState As Boolean)
        With StateCountry1
            .Combo = 296
            .FontBold = True
            .LabelText = "Country of Citizenship :"
        End With
        StateCountry1.GetStateCountryList(strState, blnState, False, True)
    End Sub

    ''' <summary>
    ''' Sets only the label text and the fonts; the date itself is left as it is.
    ''' </summary>
    Public Sub SetDatePicker()
        With Me.PickDate
            .LabelFontBold = True
            .DatePickerFontBold = False
            .LabelText = "Date of Birth :"
        End With
    End Sub

    'Loads a Combobox with appropriate values
    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As ComboBox, ByVal strLookup As String)
        ' Clearing first means a second call replaces the list instead of adding the same items
        ' again. It also drops any selection, so with an empty strLookup nothing is selected
        ' afterwards.
        cboLoader.Items.Clear() 'erase the listbox
        Dim intForCounter As Integer

        ' The schema is read into the DataSet first. Loading the file through an XmlDataDocument
        ' bound to that DataSet then fills its tables, so the file's rows appear in the "Type"
        ' table.
        Try
            Dim dsTypeList As New DataSet
            ' The lists sit in an XML folder beside the program, for example
            ' <StartupPath>\XML\Approximate.xml for the cost-basis list.
            Dim strFilePath As String = Application.StartupPath & "\XML\" & strResourceName
            dsTypeList.ReadXmlSchema(strFilePath)
            Dim xmlType As New Xml.XmlDataDocument(dsTypeList)
            xmlType.Load(strFilePath)

            ' If the file has no "Type" table, dtTypeList is Nothing and the loop below throws,
            ' which the Catch reports.
            Dim dtTypeList As DataTable = xmlType.DataSet.Tables("Type")
            'add the items to the listbox
            cboLoader.BeginUpdate()
            For intForCounter = 0 To dtTypeList.Rows.Count - 1
                ' Only the first column of each row is used, trimmed, so " Under $25,000 " is
                ' listed as "Under $25,000".
                cboLoader.Items.Add(dtTypeList.Rows(intForCounter).Item(0).ToString.Trim)
            Next
            cboLoader.EndUpdate()
        Catch ex As Exception
            ' A missing or unreadable file does not stop the form. The message shows the file name
            ' and the full exception text, and the combo keeps whatever items were added before
            ' the failure.
            MessageBox.Show(strResourceName & " - " & ex.ToString)
        End Try

        ' The lookup runs even after a failed load; with no items it selects nothing.
        If strLookup <> "" Then
            'Now find the right one and select it.
            For intForCounter = 0 To cboLoader.Items.Count - 1
                If strLookup = cboLoader.Items.Item(intForCounter).ToString Then
                    cboLoader.SelectedIndex = intForCounter
                    ' On duplicate items, the first exact match wins.
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills cboCostBasis from Approximate.xml and preselects strAmount. It must run before
    ''' RetrieveArrayList, because FindComboMatch exits at once on an empty list and the saved cost
    ''' basis would then not be restored.
    ''' </summary>
    Public Sub GetAmountList(ByVal strAmount As String)
        LoadComboBox(strAmountList, cboCostBasis, strAmount)
    End Sub

    ''' <summary>
    ''' Builds one tagged item per value: CountryOfCitizenship, DateOfBirth, CostBasis, ShortName1
    ''' and ShortName2.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        ' Holds one cXMLObject per non-label control in the group box, in the order of its
        ' Controls collection.
        Dim alData As New ArrayList
        Dim objXMLObject As XMLTypes.cXMLObject

        For Each ctrl As Control In Me.grbPrimaryAdditional.Controls
            ' Labels are skipped through the empty Then branch, so they produce no entry.
            If TypeOf ctrl Is System.Windows.Forms.Label Then
            Else
                objXMLObject = New XMLTypes.cXMLObject()
                With objXMLObject
                    ' Every non-label control in the group needs a Tag, because its text becomes
                    ' the item's tag name that RetrieveArrayList matches on.
                    .CtrlTagName = ctrl.Tag.ToString
                    ' The two composite controls are read through their value properties rather
                    ' than Text. These read the fields StateCountry1 and PickDate rather than
                    ' ctrl.
                    If TypeOf ctrl Is StateCountry.StateCountry Then
                        .ElementData = Me.StateCountry1.StateCountry
                    ElseIf TypeOf ctrl Is PickDate.PickDate Then
                        .ElementData = Me.PickDate.DatePicked
                    Else
                        .ElementData = ctrl.Text
                    End If
                    ' An untouched combo still shows its placeholder text, which is saved as an
                    ' empty string instead.
                    If .ElementData = "-- Select One --" Then
                        .ElementData = ""
                    End If
                End With
                alData.Add(objXMLObject)
            End If
        Next

        Return alData
    End Function

    Public Sub ClearControls()
        For Each ctrlField As Control In Me.grbPrimaryAdditional.Controls
            If TypeOf ctrlField Is System.Windows.Forms.Label Then
            ElseIf TypeOf ctrlField Is StateCountry.StateCountry Then
                With Me.StateCountry1
                    ' RunMatch is set before the value, the same order RetrieveArrayList uses when
                    ' restoring a country.
                    .RunMatch = True
                    .StateCountry = "US - United States"
                End With
            ElseIf TypeOf ctrlField Is PickDate.PickDate Then
                Me.PickDate.DatePicked = ""
            ElseIf TypeOf ctrlField Is ComboBox Then
                Dim cmbControl As ComboBox = ctrlField
                ' A combo whose list failed to load is left alone. Otherwise it goes to its first
                ' item; for cboCostBasis, that selection change also resets CostBasis to the first
                ' item's text.
                If cmbControl.Items.Count > 0 Then
                    cmbControl.SelectedIndex = 0
                End If
            Else
                ctrlField.Text = ""
            End If
        Next
        AlreadyLoaded = False
    End Sub

    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        ' A Nothing list returns early, so the controls and AlreadyLoaded are left unchanged.
        If DataList Is Nothing Then Exit Sub

        ' For each control, the first item whose CtrlTagName equals the control's Tag is applied.
        ' The Exit For leaves only the inner loop, so later duplicates of that tag are ignored,
        ' and a control with no matching item keeps its current value.
        For Each ctrlField As Control In Me.grbPrimaryAdditional.Controls
            For Each objXmlObject As XMLTypes.cXMLObject In DataList
                If ctrlField.Tag = objXmlObject.CtrlTagName Then
                    If TypeOf ctrlField Is PickDate.PickDate Then
                        Me.PickDate.DatePicked = objXmlObject.ElementData
                    ElseIf TypeOf ctrlField Is StateCountry.StateCountry Then
                        Me.StateCountry1.RunMatch = True
                        Me.StateCountry1.StateCountry = objXmlObject.ElementData
                    ElseIf TypeOf ctrlField Is ComboBox Then
                        ' Combos are restored by selecting a matching entry, so their lists must
                        ' be loaded first.
                        FindComboMatch(ctrlField, objXmlObject.ElementData)
                    Else
                        ctrlField.Text = objXmlObject.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        ' Set even when DataList is empty or nothing matched.
        AlreadyLoaded = True
    End Sub

    'Given a combo box and a value to match, find it
    Private Sub FindComboMatch(ByVal cboControl As ComboBox, ByVal strLookupValue As String)
        ' A list that failed to load has nothing to select.
        If cboControl.Items.Count = 0 Then Exit Sub
        ' Each index is selected in turn and the displayed Text compared, so the events fire at
        ' every step. For example, with "$25,000 - $50,000" as the second item, the scan stops at
        ' index 1 and leaves it selected.
        Dim i As Integer = 0
        For i = 0 To cboControl.Items.Count - 1
            cboControl.SelectedIndex = i
            If cboControl.Text = strLookupValue Then
                Exit Sub
            End If
        Next
        'if we got here with no value to match, set to the 0 index
        If strLookupValue = "" Then
            cboControl.SelectedIndex = 0
        Else
            ' A non-empty value that matches no item clears the selection and is then shown as the
            ' box's text. RetrieveXMLObject reads Text, so a later save still carries the value.
            cboControl.SelectedIndex = -1
            cboControl.Text = strLookupValue
        End If
    End Sub
End Class
