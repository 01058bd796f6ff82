Public Class Insurance

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Properties
    'Whether Already Loaded
    Private blnAlreadyLoaded As Boolean = False
    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property
    'Life
    Private strLife As String = ""
    ''' <summary>
    ''' Life, Disability, LongTerm, Other and Second start as "" and become "Yes" or "No" only after
    ''' their checkbox fires CheckedChanged. Setting one of these properties does not change the
    ''' checkbox.
    ''' </summary>
    Public Property Life() As String
        Get
            Return strLife
        End Get
        Set(ByVal Value As String)
            strLife = Value
        End Set
    End Property
    'Disability
    Private strDisability As String = ""
    Public Property Disability() As String
        Get
            Return strDisability
        End Get
        Set(ByVal Value As String)
            strDisability = Value
        End Set
    End Property
    'Disability With Whom
    Public Property DisabilityWho() As String
        Get
            Return txtDisWho.Text
        End Get
        Set(ByVal Value As String)
            txtDisWho.Text = Value
        End Set
    End Property
    'Disability Amount
    Private strDisabilityAmount As String = ""
    Public Property DisabilityAmount() As String
        Get
            Return strDisabilityAmount
        End Get
        Set(ByVal Value As String)
            strDisabilityAmount = Value
        End Set
    End Property
    'Long-Term
    Private strLong As String = ""
    Public Property LongTerm() As String
        Get
            Return strLong
        End Get
        Set(ByVal Value As String)
            strLong = Value
        End Set
    End Property
    'Other
    Private strOther As String = ""
    Public Property Other() As String
        Get
            Return strOther
        End Get
        Set(ByVal Value As String)
            strOther = Value
        End Set
    End Property
    'Other With Whom
    Public Property OtherWho() As String
        Get
            Return txtOtherWho.Text
        End Get
        Set(ByVal Value As String)
            txtOtherWho.Text = Value
        End Set
    End Property
    'Other Amount
    Private strOtherAmount As String = ""
    Public Property OtherAmount() As String
        Get
            Return strOtherAmount
        End Get
        Set(ByVal Value As String)
            strOtherAmount = Value
        End Set
    End Property
    'Second to die
    Private strSecond As String = ""
    Public Property Second() As String
        Get
            Return strSecond
        End Get
        Set(ByVal Value As String)
            strSecond = Value
        End Set
    End Property

    'Gets called when Life is checked
    Private Sub ckLife_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckLife.CheckedChanged
        If ckLife.Checked Then
            Life = "Yes"
        Else
            Life = "No"
        End If
    End Sub

    'Flips the Disability section on or off
    Private Sub FlipDisability(ByVal blnEnabled As Boolean)
        lblDisWho.Enabled = blnEnabled
        txtDisWho.Enabled = blnEnabled
        lblDisAmount.Enabled = blnEnabled
        cboDisAmount.Enabled = blnEnabled

        ' Disabling clears the section so no stale provider or amount is kept. Resetting to index
        ' 0 also updates DisabilityAmount through SelectedIndexChanged.
        If Not blnEnabled Then
            txtDisWho.Text = ""
            ' Index 0 exists only after the list has been loaded, so an empty combo is left alone.
            If cboDisAmount.Items.Count > 0 Then
                cboDisAmount.SelectedIndex = 0
            End If
        End If
    End Sub

    'Gets called when Disability is checked
    Private Sub ckDisability_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckDisability.CheckedChanged
        If ckDisability.Checked Then
            Disability = "Yes"
            FlipDisability(True)
        Else
            Disability = "No"
            FlipDisability(False)
        End If
    End Sub

    'Gets called when Long Term is checked
    Private Sub ckLongTerm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckLongTerm.CheckedChanged
        If ckLongTerm.Checked Then
            LongTerm = "Yes"
        Else
            LongTerm = "No"
        End If
    End Sub

    'Flips the Other section on or off
    Private Sub FlipOther(ByVal blnEnabled As Boolean)
        lblOtherWho.Enabled = blnEnabled
        txtOtherWho.Enabled = blnEnabled
        lblOtherAmount.Enabled = blnEnabled
        cboOtherAmount.Enabled = blnEnabled

        If Not blnEnabled Then
            txtOtherWho.Text = ""
            If cboOtherAmount.Items.Count > 0 Then
                cboOtherAmount.SelectedIndex = 0
            End If
        End If
    End Sub

    'Gets called when Other is checked
    Private Sub ckOther_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckOther.CheckedChanged
        If ckOther.Checked Then
            Other = "Yes"
            FlipOther(True)
        Else
            Other = "No"
            FlipOther(False)
        End If
    End Sub

    'Gets called when Second to die is checked
    Private Sub ckSecond_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSecond.CheckedChanged
        If ckSecond.Checked Then
            Second = "Yes"
        Else
            Second = "No"
        End If
    End Sub

    'Gets called when the disability amount combo box is changed
    Private Sub cboDisAmount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDisAmount.SelectedIndexChanged
        ' This runs only when the selection changes. Text typed into the editable combo never
        ' reaches DisabilityAmount, but RetrieveXMLObject reads the Text directly.
        DisabilityAmount = cboDisAmount.Text
    End Sub

    'Gets called when the other combo box is changed
    Private Sub cboOtherAmount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOtherAmount.SelectedIndexChanged
        OtherAmount = cboOtherAmount.Text
    End Sub

    'Loads a Combobox with appropriate values
    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As ComboBox, ByVal strLookup As String)
        ' Clearing first lets the list be reloaded without duplicating items. If loading fails,
        ' the list stays empty.
        cboLoader.Items.Clear() 'erase the listbox
        Dim intForCounter As Integer

        Try
            Dim dsTypeList As New DataSet
            ' The schema and the data both come from the same file under the XML folder beside the
            ' executable. Items are read from the first column of its "Type" table.
            Dim strFilePath As String = Application.StartupPath & "\XML\" & strResourceName
            dsTypeList.ReadXmlSchema(strFilePath)
            Dim xmlType As New Xml.XmlDataDocument(dsTypeList)
            xmlType.Load(strFilePath)

            Dim dtTypeList As DataTable = xmlType.DataSet.Tables("Type")
            'add the items to the listbox
            cboLoader.BeginUpdate()
            For intForCounter = 0 To dtTypeList.Rows.Count - 1
                cboLoader.Items.Add(dtTypeList.Rows(intForCounter).Item(0).ToString.Trim)
            Next
            cboLoader.EndUpdate()
        Catch ex As Exception
            ' Any load failure, including a missing file or table, is reported here and not
            ' rethrown.
            MessageBox.Show(strResourceName & " - " & ex.ToString)
        End Try

        If strLookup <> "" Then
            'Now find the right one and select it.
            For intForCounter = 0 To cboLoader.Items.Count - 1
                ' This is an exact, case-sensitive match against the trimmed item text.
                If strLookup = cboLoader.Items.Item(intForCounter).ToString Then
                    cboLoader.SelectedIndex = intForCounter
                    Exit For
                End If
            Next
        End If
    End Sub

    'Populate Discount List
    Public Sub GetDiscountList(ByVal strDiscount As String)
        ' This fills the disability amount combo. Both amount combos load the same file.
        LoadComboBox("Approximate.xml", cboDisAmount, strDiscount)
    End Sub

    'Populate Other Amount List
    Public Sub GetOtherAmountList(ByVal strOtherAmount As String)
        LoadComboBox("Approximate.xml", cboOtherAmount, strOtherAmount)
    End Sub

    'Retrieve an XMLObject containing data from all fields
    Public Function RetrieveXMLObject() As ArrayList
        RetrieveXMLObject = New ArrayList
        Dim objXMLObject As XMLTypes.cXMLObject
        ' Every non-label control must have a Tag, because the Tag becomes the item's key. Items
        ' come out in Controls order.
        For Each objTextBox As Control In grbInsurance.Controls
            If TypeOf objTextBox Is Label Then 'Do nothing for Labels.

            ElseIf TypeOf objTextBox Is CheckBox Then
                objXMLObject = New XMLTypes.cXMLObject
                Dim chkControl As CheckBox = objTextBox
                With objXMLObject
                    .CtrlTagName = chkControl.Tag.ToString
                    ' Checkboxes are stored as "True" or "False" so RetrieveArrayList can convert
                    ' them back.
                    .ElementData = chkControl.Checked.ToString
                End With
                RetrieveXMLObject.Add(objXMLObject)
            Else
                objXMLObject = New XMLTypes.cXMLObject
                With objXMLObject
                    .CtrlTagName = objTextBox.Tag.ToString
                    .ElementData = objTextBox.Text.ToString
                    'Now do some processing for special cases
                    'For Combo Boxes, skip anything that looks like a Please Select item.
                    If .ElementData = "-- Select One --" Then
                        ' A combo left on its placeholder item is stored as empty.
                        .ElementData = ""
                    End If
                End With
                RetrieveXMLObject.Add(objXMLObject)
            End If
        Next
    End Function

    Function ClearControls()
        For Each objTextBox As Control In grbInsurance.Controls
            If TypeOf objTextBox Is Label Then 'Do nothing for Labels.
                'skip this one
            ElseIf TypeOf objTextBox Is CheckBox Then
                Dim chkControl As CheckBox = objTextBox
                ' Unchecking raises CheckedChanged, which disables and clears the dependent
                ' section.
                chkControl.Checked = False
            ElseIf TypeOf objTextBox Is ComboBox Then
                'make sure to set the combo boxes to their default values
                Dim cmbControl As ComboBox = objTextBox
                If cmbControl.Items.Count > 0 Then
                    cmbControl.SelectedIndex = 0
                End If
            Else
                'textboxes
                objTextBox.Text = ""
            End If
        Next
        ' This marks the panel as needing a new RetrieveArrayList.
        AlreadyLoaded = False
    End Function

    'Step through the arraylist as a lookup table and match
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        ' Nothing leaves the controls and AlreadyLoaded untouched.
        If DataList Is Nothing Then 'Trap for bad data
            Exit Sub
        End If
        For Each objTextBox As Control In grbInsurance.Controls
            'Now look in the array list for the data
            For Each objXMLObject As XMLTypes.cXMLObject In DataList
                If objTextBox.Tag = objXMLObject.CtrlTagName Then
                    If TypeOf objTextBox Is CheckBox Then
                        Dim chkControl As CheckBox = objTextBox
                        ' Setting Checked raises CheckedChanged. When the box changes to False,
                        ' that clears the section's text box and amount. Those controls come
                        ' earlier in the loop, so any values already loaded for an unchecked
                        ' section are wiped. The string converts to Boolean here, so it must be
                        ' "True" or "False", as RetrieveXMLObject writes it.
                        chkControl.Checked = objXMLObject.ElementData
                    ElseIf TypeOf objTextBox Is ComboBox Then
                        'Process the combo box control
                        FindComboMatch(objTextBox, objXMLObject.ElementData)
                    Else
                        'normal text box logic
                        objTextBox.Text = objXMLObject.ElementData
                    End If
                    ' The first item whose tag matches wins, and later duplicates for the same
                    ' control are ignored.
                    Exit For
                End If
            Next
        Next
        ' This is set even when the list is empty, but not when it is Nothing.
        AlreadyLoaded = True
    End Sub

    'Given a combo box and a value to match, find it
    Private Sub FindComboMatch(ByVal cboControl As ComboBox, ByVal strLookupValue As String)
        Dim i As Integer = 0
        ' Each SelectedIndex assignment raises SelectedIndexChanged, so the amount property
        ' follows every item tried until the match is found.
        For i = 0 To cboControl.Items.Count - 1
            cboControl.SelectedIndex = i
            If cboControl.Text = strLookupValue Then
                Exit Sub
            End If
        Next
        'if we got here with no value to match, set to the 0 index
        If strLookupValue = "" Then
            If cboControl.Items.Count > 0 Then
                cboControl.SelectedIndex = 0
            End If
        Else
            cboControl.SelectedIndex = -1
            cboControl.Text = strLookupValue
        End If
    End Sub

End Class
