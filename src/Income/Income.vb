''' <summary>
''' A holder's income, liquid assets and net worth, each picked from the amount list.
''' </summary>
Public Class Income

    ' The program's list of amount ranges, which the income figures share with the other sections.
    Private Const strAmountList As String = "Approximate.xml"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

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
    ''' <summary>
    ''' Income, LiquidAsset and NetWorth follow their combo's selection. Setting one does not
    ''' change the combo.
    ''' </summary>
    Private strIncome As String = ""
    Public Property Income() As String
        Get
            Return strIncome
        End Get
        Set(ByVal Value As String)
            strIncome = Value
        End Set
    End Property
    Private strLiquidAsset As String = ""
    Public Property LiquidAsset() As String
        Get
            Return strLiquidAsset
        End Get
        Set(ByVal Value As String)
            strLiquidAsset = Value
        End Set
    End Property
    Private strNetWorth As String = ""
    Public Property NetWorth() As String
        Get
            Return strNetWorth
        End Get
        Set(ByVal Value As String)
            strNetWorth = Value
        End Set
    End Property

    Private Sub cboIncome_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIncome.SelectedIndexChanged
        Income = cboIncome.Text
    End Sub

    Private Sub cboLiquidAssets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLiquidAssets.SelectedIndexChanged
        LiquidAsset = cboLiquidAssets.Text
    End Sub

    Private Sub cboNetWorth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNetWorth.SelectedIndexChanged
        NetWorth = cboNetWorth.Text
    End Sub

    'Loads a Combobox with appropriate values
    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As ComboBox, ByVal strLookup As String)
        cboLoader.Items.Clear() 'erase the listbox
        Dim intForCounter As Integer

        Try
            Dim dsTypeList As New DataSet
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
            MessageBox.Show(strResourceName & " - " & ex.ToString)
        End Try

        If strLookup <> "" Then
            'Now find the right one and select it.
            For intForCounter = 0 To cboLoader.Items.Count - 1
                If strLookup = cboLoader.Items.Item(intForCounter).ToString Then
                    cboLoader.SelectedIndex = intForCounter
                    Exit For
                End If
            Next
        End If
    End Sub

    Public Sub GetIncomeList(ByVal strLookup As String)
        LoadComboBox(strAmountList, cboIncome, strLookup)
    End Sub

    Public Sub GetLiquidAssetsList(ByVal strLookup As String)
        LoadComboBox(strAmountList, cboLiquidAssets, strLookup)
    End Sub

    Public Sub GetNetWorthList(ByVal strLookup As String)
        LoadComboBox(strAmountList, cboNetWorth, strLookup)
    End Sub

    'Retrieve an XMLObject containing data from all fields
    Public Function RetrieveXMLObject() As ArrayList
        RetrieveXMLObject = New ArrayList
        Dim objXMLObject As XMLTypes.cXMLObject
        For Each objComboBox As Control In grbIncome.Controls
            If TypeOf objComboBox Is Label Then 'Do nothing for Labels.
            Else
                objXMLObject = New XMLTypes.cXMLObject
                With objXMLObject
                    .CtrlTagName = objComboBox.Tag.ToString
                    .ElementData = objComboBox.Text
                    ' A combo left on its placeholder item is stored as empty.
                    If .ElementData = "-- Select One --" Then
                        .ElementData = ""
                    End If
                End With
                RetrieveXMLObject.Add(objXMLObject)
            End If
        Next
    End Function

    Public Sub ClearControls()
        For Each objComboBox As Control In grbIncome.Controls
            If TypeOf objComboBox Is ComboBox Then
                Dim cmbControl As ComboBox = objComboBox
                If cmbControl.Items.Count > 0 Then
                    cmbControl.SelectedIndex = 0
                End If
            End If
        Next
        AlreadyLoaded = False
    End Sub

    'Step through the arraylist as a lookup table and match
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then 'Trap for bad data
            Exit Sub
        End If
        For Each objComboBox As Control In grbIncome.Controls
            For Each objXMLObject As XMLTypes.cXMLObject In DataList
                If objComboBox.Tag = objXMLObject.CtrlTagName Then
                    FindComboMatch(objComboBox, objXMLObject.ElementData)
                    Exit For
                End If
            Next
        Next
        AlreadyLoaded = True
    End Sub

    'Given a combo box and a value to match, find it
    Private Sub FindComboMatch(ByVal cboControl As ComboBox, ByVal strLookupValue As String)
        ' A list that failed to load has nothing to select.
        If cboControl.Items.Count = 0 Then Exit Sub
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
            cboControl.SelectedIndex = -1
            cboControl.Text = strLookupValue
        End If
    End Sub

End Class
