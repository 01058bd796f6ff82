Imports System.Xml

Partial Public Class SSN

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Holds the Type of Tax ID
    Private strTaxIDType As String
    'Temporary holds value when failed
    Private strTempTaxID As String = ""
    'Set when item fails
    Private blnItFailed As Boolean = False
    Private blnMatchingTaxID As Boolean = False 'In process of matching to tax type
    Private blnRunMatch As Boolean = False
    'Runs the Match test
    Public Property RunMatch() As Boolean
        Get
            Return blnRunMatch
        End Get
        Set(ByVal Value As Boolean)
            blnRunMatch = Value
        End Set
    End Property

    'Sets the font to bold
    Public WriteOnly Property FontBold() As Boolean
        Set(ByVal Value As Boolean)
            ' Only False changes the label; True leaves the bold font set by the designer.
            If Value = False Then
                Dim objFont1 As Font = New Font(lblTaxIDSSN.Font, FontStyle.Regular)
                lblTaxIDSSN.Font = objFont1
            End If
        End Set
    End Property

    'Returns the Tax Number
    Public Property SSNTaxID() As String
        Get
            Return txtSSNValue.Text
        End Get
        Set(ByVal Value As String)
            txtSSNValue.Text = Value
        End Set
    End Property

    'Returns/Sets the type of Tax ID
    Public Property TaxIDType() As String
        Get
            Return strTaxIDType
        End Get
        Set(ByVal Value As String)
            strTempTaxID = strTaxIDType
            strTaxIDType = Value
            If RunMatch = True Then
                blnItFailed = False
                Call MatchingListValue()
                'Value was not found so reset it.
                If blnItFailed = True Then strTaxIDType = strTempTaxID
            End If
        End Set
    End Property

    'Changes the value
    Private Sub cboSSNTaxID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSSNTaxID.SelectedIndexChanged
        ' Selecting items inside MatchingListValue raises this event; the flag keeps those
        ' selections from setting TaxIDType again and recursing.
        If blnMatchingTaxID = False Then TaxIDType = cboSSNTaxID.Text()
    End Sub

    'Checks that the value exists for the list
    Private Sub MatchingListValue()
        Dim strTaxType As String = TaxIDType 'Holds items in the list
        Dim lngList As Integer 'Looping var
        Dim lngListIndex As Integer 'Item Path
        blnMatchingTaxID = True 'Id Process is running
        Try
            lngListIndex = cboSSNTaxID.SelectedIndex
            lngList = 0
            With cboSSNTaxID
                For lngList = 0 To cboSSNTaxID.Items.Count - 1
                    ' Each item is selected in turn so .Text can be compared; on a match the combo
                    ' stays on that item.
                    .SelectedIndex() = lngList
                    If .Text = strTaxType Then
                        ' The check runs once, and later sets of TaxIDType skip it until RunMatch
                        ' is set True again.
                        RunMatch = False
                        blnMatchingTaxID = False
                        Exit For
                    End If
                Next
                'if the value where not the same then use the sorce value
                'value is wrong so reset
                If lngList = cboSSNTaxID.Items.Count Then
                    blnItFailed = True
                    cboSSNTaxID.SelectedIndex = lngListIndex
                End If
            End With
        Catch EX1 As Exception
            MessageBox.Show(EX1.ToString)
        End Try
        ' Found, missed or failed, the match is over, so the user's own choices count again.
        blnMatchingTaxID = False
    End Sub

    ' Loads datasets into combo box.
    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As System.Windows.Forms.ComboBox, _
            ByVal strLookup As String)
        Dim intCounter As Integer
        Dim objTable As DataTable
        Dim objset As DataSet
        Dim objXmlDoc As XmlDataDocument
        Dim strPath As String

        ' Clear the contents of the combo box.
        cboLoader.Items.Clear()
        ' If loading fails, the list stays empty, because the designer items were cleared above.
        Try
            objset = New DataSet
            ' The file is read from the XML folder under the application's startup folder.
            strPath = Application.StartupPath() & "\XML\" & strResourceName
            ' The schema must define a "Type" table; if it does not, the table lookup fails and
            ' the error is shown.
            objset.ReadXmlSchema(strPath)
            objXmlDoc = New XmlDataDocument(objset)
            ' No resolver, so loading the file never fetches external DTDs or entities.
            objXmlDoc.XmlResolver = Nothing
            objXmlDoc.Load(strPath)

            ' Retrieve Type data.
            objTable = objXmlDoc.DataSet.Tables("Type")
            ' Disable drawing of combo box.
            cboLoader.BeginUpdate()

            ' Loop through data rows of Type table.
            For intCounter = 0 To objTable.Rows.Count - 1
                ' Store content in ComboBox.
                cboLoader.Items.Add(objTable.Rows(intCounter).Item(0).ToString().Trim)
            Next
            ' Enable drawing of combo box.
            cboLoader.EndUpdate()
        Catch ex As Exception
            MessageBox.Show(strResourceName + " - " + ex.ToString())
        End Try

        ' The match is exact and case-sensitive, with no selection if nothing matches. Selecting
        ' an item raises SelectedIndexChanged, which sets TaxIDType.
        If strLookup <> "" Then
            For intCounter = 0 To cboLoader.Items.Count - 1
                If strLookup = cboLoader.Items(intCounter).ToString Then
                    cboLoader.SelectedIndex = intCounter
                    Exit For
                End If
            Next
        End If


    End Sub

    'Fills the list 
    Public Sub GetSSNTypeList(ByVal strSSNType As String)
        Call LoadComboBox("TaxType.xml", Me.cboSSNTaxID, strSSNType)
    End Sub
   
End Class
