' A user control that keeps a list of brokerage accounts at other institutions in a ListView, one
' row per institution with eight columns: name, approximate value, then six Yes/No flags. The user
' fills a text box, a combo box loaded from an XML file and six check boxes; Add appends a row,
' while double-clicking a row copies it into those inputs and stores it in lviEditing so that Edit
' and Remove act on it. ButtonState switches between add mode and edit mode, and ClearFields
' resets the inputs after each action. RetrieveXMLObject turns one row into tag/value objects
' named after the column headers, and RetrieveArrayList rebuilds rows from lists of such objects
' and sets AlreadyLoaded.
Imports System.Xml

Public Class OtherBrokerage
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Set to True by RetrieveArrayList after it adds rows, and back to False by ClearControls;
    ''' callers may also set it through AlreadyLoaded.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' Row last loaded by a double-click. Edit and Remove change or delete this row, not whatever
    ''' is currently selected, and it is never cleared after those actions.
    ''' </summary>
    Private lviEditing As ListViewItem

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "Property procedures"

    Public Property AlreadyLoaded() As Boolean
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
        Get
            Return blnAlreadyLoaded
        End Get
    End Property
#End Region

#Region "Class Properties"

    ''' <summary>
    ''' Default indexer, so callers can write control(i) for the name in row i. Each accessor in
    ''' this region reads one column by fixed position, in the order btnAdd_Click writes them; an
    ''' index outside 0 to GetItemCount - 1 throws from the ListView.
    ''' </summary>
    Default Public ReadOnly Property Institution(ByVal intListItem As Integer) As String
        Get
            Return lsvOtherBrokerage.Items(intListItem).SubItems(0).Text
        End Get
    End Property

    Public ReadOnly Property AccountValue(ByVal intListItem As Integer) As String
        Get
            Return lsvOtherBrokerage.Items(intListItem).SubItems(1).Text
        End Get
    End Property

    Public ReadOnly Property Stocks(ByVal intListItem As Integer) As String
        Get
            Return lsvOtherBrokerage.Items(intListItem).SubItems(2).Text
        End Get
    End Property

    Public ReadOnly Property Bonds(ByVal intListItem As Integer) As String
        Get
            Return lsvOtherBrokerage.Items(intListItem).SubItems(3).Text
        End Get
    End Property

    Public ReadOnly Property MutualFunds(ByVal intListItem As Integer) As String
        Get
            Return lsvOtherBrokerage.Items(intListItem).SubItems(4).Text
        End Get
    End Property

    Public ReadOnly Property Margin(ByVal intListItem As Integer) As String
        Get
            Return lsvOtherBrokerage.Items(intListItem).SubItems(5).Text
        End Get
    End Property

    Public ReadOnly Property Checkwriting(ByVal intListItem As Integer) As String
        Get
            Return lsvOtherBrokerage.Items(intListItem).SubItems(6).Text
        End Get
    End Property

    ''' <summary>
    ''' Column 7 holds the state of ckDebitCardYes, as written by btnAdd_Click and btnEdit_Click.
    ''' </summary>
    Public ReadOnly Property Other(ByVal intListItem As Integer) As String
        Get
            Return lsvOtherBrokerage.Items(intListItem).SubItems(7).Text
        End Get
    End Property
#End Region

#Region "Public Methods"
    Public Function GetItemCount() As Integer
        Return lsvOtherBrokerage.Items.Count
    End Function

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Reads the named file from the XML folder under the startup path and adds the trimmed first
    ''' field of each row of table "Type" to cboLoader. Any error is shown in a message box and
    ''' keeps the items added so far. Afterwards the first item whose text equals strLookup exactly
    ''' is selected; an empty lookup or no match leaves the selection as it was.
    ''' </summary>
    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As ComboBox, ByVal strLookup As String)
        cboLoader.Items.Clear()

        'Create new DataSet to hold information
        Dim SchemaSet As DataSet
        Dim intCounter As Integer
        Dim XMLData As DataTable
        Try
            SchemaSet = New DataSet()

            Dim strPath As String = Application.StartupPath & "\XML\" & strResourceName

            ' The schema must be loaded before the XmlDataDocument is built on the DataSet,
            ' because only elements that match schema tables are loaded into it; without a "Type"
            ' table, Tables("Type") is Nothing and the row loop fails into the Catch.
            SchemaSet.ReadXmlSchema(strPath)
            'Create new XmlDataDocument object based on the DataSet
            Dim XmlReader As New XmlDataDocument(SchemaSet)

            'Load XML data
            XmlReader.Load(strPath)

            'Get table from dataset (DataTables contains information about the records in the table (column information))
            XMLData = XmlReader.DataSet.Tables("Type")

            'Starts loading the information in the combobox
            cboLoader.BeginUpdate()

            For intCounter = 0 To XMLData.Rows.Count - 1
                cboLoader.Items.Add(XMLData.Rows(intCounter).Item(0).ToString.Trim)
            Next

            cboLoader.EndUpdate()
        Catch ex As Exception
            MessageBox.Show(strResourceName & " - " & ex.ToString)
        End Try

        'Select proper item (if any)
        If strLookup <> "" Then
            For intCounter = 0 To cboLoader.Items.Count - 1
                If strLookup = cboLoader.Items(intCounter).ToString Then
                    cboLoader.SelectedIndex = intCounter
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Public entry point that fills the approximate-value combo and preselects strValue when it is
    ''' one of the loaded items.
    ''' </summary>
    Public Sub GetApproximateList(ByVal strValue As String)
        LoadComboBox("Approximate.xml", cboApproximateValue, strValue)
    End Sub

    ''' <summary>
    ''' Reads SelectedItems(0), so it relies on the double-click having selected a row. It copies
    ''' that row into the inputs, keeps it in lviEditing and switches to edit mode.
    ''' </summary>
    Private Sub lsvOtherBrokerage_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvOtherBrokerage.DoubleClick
        Dim lviSelected As ListViewItem
        Dim cboTmp As ComboBox
        Dim intCounter As Integer

        lviSelected = lsvOtherBrokerage.SelectedItems(0)
        lviEditing = lviSelected

        txtInstitutionName.Text = lviSelected.Text.ToString

        intCounter = 0
        cboTmp = cboApproximateValue
        ' Walks the selection forward until the text matches. With no match, the stored text is
        ' shown as it is.
        For intCounter = 0 To cboTmp.Items.Count - 1
            cboTmp.SelectedIndex = intCounter
            If cboTmp.Text = lviSelected.SubItems(1).Text Then Exit For
        Next
        ' Example: a stored value of "" with items present selects the first item. A stored value
        ' "X" that is not in the list leaves the loop on the last item; the texts differ, so the
        ' selection is cleared and "X" is typed in as free text. If the list is empty, the stored
        ' value is shown as text unless it is "".
        If lviSelected.SubItems(1).Text = "" AndAlso cboTmp.Items.Count > 0 Then
            cboTmp.SelectedIndex = 0
        ElseIf cboTmp.Text <> lviSelected.SubItems(1).Text Then
            cboTmp.SelectedIndex = -1
            cboTmp.Text = lviSelected.SubItems(1).Text
        End If

        ' Check boxes are set to match the selected row.
        ckStockYes.Checked = (lviSelected.SubItems(2).Text = "Yes")

        ckBondsYes.Checked = (lviSelected.SubItems(3).Text = "Yes")

        ckMutualFundsYes.Checked = (lviSelected.SubItems(4).Text = "Yes")

        ckMarginYes.Checked = (lviSelected.SubItems(5).Text = "Yes")

        ckCheckWritingyes.Checked = (lviSelected.SubItems(6).Text = "Yes")

        ' Column 7 is shown in the debit card check box, matching how Add and Edit write it.
        ckDebitCardYes.Checked = (lviSelected.SubItems(7).Text = "Yes")

        lviSelected = Nothing

        ' Edit and Remove become enabled and Add is disabled until one of them completes.
        ButtonState(True)
    End Sub

    ''' <summary>
    ''' Appends a row at the end. intPosition is the new row's index, and it is also passed as the
    ''' image index of Items.Add(text, imageIndex). Sub-items are appended in column order: value,
    ''' then the six flags as "Yes" or "No". The accessors, btnEdit_Click and RetrieveXMLObject all
    ''' depend on this order. An empty name still produces a row.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim intPosition As Integer

        intPosition = lsvOtherBrokerage.Items.Count
        lsvOtherBrokerage.Items.Add(txtInstitutionName.Text, intPosition)
        lsvOtherBrokerage.Items(intPosition).SubItems.Add(cboApproximateValue.Text)

        If ckStockYes.Checked Then
            lsvOtherBrokerage.Items(intPosition).SubItems.Add("Yes")
        Else
            lsvOtherBrokerage.Items(intPosition).SubItems.Add("No")
        End If

        If ckBondsYes.Checked Then
            lsvOtherBrokerage.Items(intPosition).SubItems.Add("Yes")
        Else
            lsvOtherBrokerage.Items(intPosition).SubItems.Add("No")
        End If

        If ckMutualFundsYes.Checked Then
            lsvOtherBrokerage.Items(intPosition).SubItems.Add("Yes")
        Else
            lsvOtherBrokerage.Items(intPosition).SubItems.Add("No")
        End If

        If ckMarginYes.Checked Then
            lsvOtherBrokerage.Items(intPosition).SubItems.Add("Yes")
        Else
            lsvOtherBrokerage.Items(intPosition).SubItems.Add("No")
        End If

        If ckCheckWritingyes.Checked Then
            lsvOtherBrokerage.Items(intPosition).SubItems.Add("Yes")
        Else
            lsvOtherBrokerage.Items(intPosition).SubItems.Add("No")
        End If

        If ckDebitCardYes.Checked Then
            lsvOtherBrokerage.Items(intPosition).SubItems.Add("Yes")
        Else
            lsvOtherBrokerage.Items(intPosition).SubItems.Add("No")
        End If

        ClearFields()

        ButtonState(False)
    End Sub

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim intPosition As Integer

        ' The guard only requires some row to be selected, but the row removed is lviEditing,
        ' found by its current Index, which is the last double-clicked row.
        If lsvOtherBrokerage.SelectedItems.Count = 0 Then Exit Sub

        intPosition = lviEditing.Index()
        lsvOtherBrokerage.Items(intPosition).Remove()

        ClearFields()

        ButtonState(False)
    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim lviUpdated As ListViewItem

        ' As in Remove, a selection is required, yet the row changed is lviEditing and not the
        ' current selection.
        If lsvOtherBrokerage.SelectedItems.Count = 0 Then Exit Sub

        lviUpdated = lviEditing

        ' The double-clicked row is updated in place, using the same column order as btnAdd_Click.
        lviUpdated.Text = txtInstitutionName.Text
        lviUpdated.SubItems(1).Text = cboApproximateValue.Text

        If ckStockYes.Checked Then
            lviUpdated.SubItems(2).Text = "Yes"
        Else
            lviUpdated.SubItems(2).Text = "No"
        End If

        If ckBondsYes.Checked Then
            lviUpdated.SubItems(3).Text = "Yes"
        Else
            lviUpdated.SubItems(3).Text = "No"
        End If

        If ckMutualFundsYes.Checked Then
            lviUpdated.SubItems(4).Text = "Yes"
        Else
            lviUpdated.SubItems(4).Text = "No"
        End If

        If ckMarginYes.Checked Then
            lviUpdated.SubItems(5).Text = "Yes"
        Else
            lviUpdated.SubItems(5).Text = "No"
        End If

        If ckCheckWritingyes.Checked Then
            lviUpdated.SubItems(6).Text = "Yes"
        Else
            lviUpdated.SubItems(6).Text = "No"
        End If

        If ckDebitCardYes.Checked Then
            lviUpdated.SubItems(7).Text = "Yes"
        Else
            lviUpdated.SubItems(7).Text = "No"
        End If

        lviUpdated = Nothing

        ClearFields()
        ButtonState(False)
    End Sub

    ''' <summary>
    ''' Resets only controls placed directly in grbOtherBrokerage: text boxes are emptied, combos
    ''' with items go to their first item, and check boxes are unchecked. Controls nested in another
    ''' container inside the group box are not reached.
    ''' </summary>
    Private Sub ClearFields()
        Dim ctrlActive As Control
        Dim cboTmp As ComboBox
        Dim ckTmp As CheckBox

        For Each ctrlActive In grbOtherBrokerage.Controls
            If TypeOf (ctrlActive) Is TextBox Then
                ctrlActive.Text = ""
            ElseIf TypeOf (ctrlActive) Is ComboBox Then
                cboTmp = ctrlActive
                If cboTmp.Items.Count > 0 Then
                    cboTmp.SelectedIndex = 0
                End If
            ElseIf TypeOf (ctrlActive) Is CheckBox Then
                ckTmp = ctrlActive
                ckTmp.Checked = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' True means edit mode, with Edit and Remove enabled and Add disabled; False means the
    ''' reverse.
    ''' </summary>
    Private Sub ButtonState(ByVal blnState As Boolean)
        btnEdit.Enabled = blnState
        btnRemove.Enabled = blnState
        btnAdd.Enabled = Not (blnState)
    End Sub

    ''' <summary>
    ''' Builds one cXMLObject per ListView column for the given row. The tag is the header text with
    ''' spaces removed, so a header "Mutual Funds" gives "MutualFunds". The "InstitutionName" and
    ''' "Value" tags carry the cell text, and every other column becomes True only when its cell is
    ''' exactly "Yes". These tags must match the names RetrieveArrayList searches for, so renaming a
    ''' header changes what can be read back.
    ''' </summary>
    Public Function RetrieveXMLObject(ByVal intListViewItem As Integer) As ArrayList
        Dim arrGenerated As New ArrayList
        Dim cXMLData As XMLTypes.cXMLObject
        Dim intCounter As Integer

        For intCounter = 0 To lsvOtherBrokerage.Columns.Count - 1
            cXMLData = New XMLTypes.cXMLObject
            With cXMLData
                .CtrlTagName = lsvOtherBrokerage.Columns(intCounter).Text.ToString.Replace(" ", "").Trim
                Select Case .CtrlTagName
                    Case "InstitutionName", "Value"
                        .ElementData = lsvOtherBrokerage.Items(intListViewItem).SubItems(intCounter).Text
                    Case Else
                        If lsvOtherBrokerage.Items(intListViewItem).SubItems(intCounter).Text = "Yes" Then
                            .ElementData = True
                        Else
                            .ElementData = False
                        End If
                End Select
            End With
            arrGenerated.Add(cXMLData)
        Next

        Return arrGenerated
    End Function

    ''' <summary>
    ''' Empties the rows and marks the control as not loaded; the input fields are left alone, and
    ''' the function returns Nothing.
    ''' </summary>
    Public Function ClearControls()
        lsvOtherBrokerage.Items.Clear()
        AlreadyLoaded = False
    End Function

    ''' <summary>
    ''' A Nothing list is ignored and leaves AlreadyLoaded unchanged. Each element of DataList is an
    ''' ArrayList of cXMLObject holding one row. Existing rows are not removed, and rows are
    ''' addressed from index 0, so ClearControls should come first; otherwise sub-items are appended
    ''' to rows already present.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then

        Else
            Dim DT As ArrayList
            Dim XMLElement As XMLTypes.cXMLObject

            Dim intRecord As Integer = 0
            Dim intColumnCount As Integer = 0

            For Each DT In DataList
                'Loop for number of columns
                'Loop through XML tags until correct one is found
                'Check to see whether text or boolean
                For intRecord = 0 To 7
                    ' For each column position 0 to 7, scans the row's elements for that
                    ' position's tag and stops at the first match, so sub-items are added in
                    ' column order whatever order the elements arrive in. A missing tag adds
                    ' nothing and shifts later values left; without "Bonds", for example, the
                    ' mutual funds value lands in column 3.
                    For Each XMLElement In DT
                        Select Case intRecord
                            Case 0
                                If XMLElement.CtrlTagName = "InstitutionName" Then
                                    ' As in btnAdd_Click, the row number is also used as the image
                                    ' index.
                                    lsvOtherBrokerage.Items.Add(XMLElement.ElementData, intColumnCount)
                                    Exit For
                                End If
                            Case 1
                                If XMLElement.CtrlTagName = "Value" Then
                                    lsvOtherBrokerage.Items(intColumnCount).SubItems.Add(XMLElement.ElementData)
                                    Exit For
                                End If
                            Case 2
                                If XMLElement.CtrlTagName = "Stocks" Then
                                    ' CBool accepts the Boolean produced by RetrieveXMLObject, as
                                    ' well as numbers and the strings "True" and "False"; other
                                    ' text such as "Yes" throws.
                                    If CBool(XMLElement.ElementData) Then
                                        lsvOtherBrokerage.Items(intColumnCount).SubItems.Add("Yes")
                                    Else
                                        lsvOtherBrokerage.Items(intColumnCount).SubItems.Add("No")
                                    End If
                                    Exit For
                                End If
                            Case 3
                                If XMLElement.CtrlTagName = "Bonds" Then
                                    If CBool(XMLElement.ElementData) Then
                                        lsvOtherBrokerage.Items(intColumnCount).SubItems.Add("Yes")
                                    Else
                                        lsvOtherBrokerage.Items(intColumnCount).SubItems.Add("No")
                                    End If
                                    Exit For
                                End If
                            Case 4
                                If XMLElement.CtrlTagName = "MutualFunds" Then
                                    If CBool(XMLElement.ElementData) Then
                                        lsvOtherBrokerage.Items(intColumnCount).SubItems.Add("Yes")
                                    Else
                                        lsvOtherBrokerage.Items(intColumnCount).SubItems.Add("No")
                                    End If
                                    Exit For
                                End If
                            Case 5
                                If XMLElement.CtrlTagName = "Margin" Then
                                    If CBool(XMLElement.ElementData) Then
                                        lsvOtherBrokerage.Items(intColumnCount).SubItems.Add("Yes")
                                    Else
                                        lsvOtherBrokerage.Items(intColumnCount).SubItems.Add("No")
                                    End If
                                    Exit For
                                End If
                            Case 6
                                If XMLElement.CtrlTagName = "CheckWriting" Then
                                    If CBool(XMLElement.ElementData) Then
                                        lsvOtherBrokerage.Items(intColumnCount).SubItems.Add("Yes")
                                    Else
                                        lsvOtherBrokerage.Items(intColumnCount).SubItems.Add("No")
                                    End If
                                    Exit For
                                End If
                            Case 7
                                If XMLElement.CtrlTagName = "DebitCard" Then
                                    If CBool(XMLElement.ElementData) Then
                                        lsvOtherBrokerage.Items(intColumnCount).SubItems.Add("Yes")
                                    Else
                                        lsvOtherBrokerage.Items(intColumnCount).SubItems.Add("No")
                                    End If
                                    Exit For
                                End If
                        End Select
                    Next
                Next

                ' intColumnCount is the index of the row being built, advanced once for each entry
                ' in DataList.
                intColumnCount += 1
            Next
            ' Set only after every entry has been added, so a failure partway through leaves
            ' AlreadyLoaded as it was.
            AlreadyLoaded = True
        End If

    End Sub

#End Region

End Class
