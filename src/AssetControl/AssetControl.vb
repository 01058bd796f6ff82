''' <summary>
''' A user control for one asset class: a checkbox, a location text box, an amount combo box and an
''' "Other" text box. Ticking the checkbox sets Checked to "Yes" and enables the entry fields, while
''' unticking sets "No", disables them and blanks them. GetAmountList fills the combo from an XML
''' file under the startup folder. RetrieveXMLObject turns each non-label child control into a
''' tagged record keyed by the checkbox text, and RetrieveArrayList writes such records back onto
''' controls whose Tag matches. Amount follows the combo only through its selection-change handler.
''' </summary>
Public Class AssetControl

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Set True only by RetrieveArrayList and False only by ClearControls; nothing in this class
    ''' reads it.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    Private strAmount As String = ""
    ''' <summary>
    ''' The checkbox handler writes only "Yes" or "No" here; the initial "No" matches an unticked
    ''' box.
    ''' </summary>
    Private strChecked As String = "No"

    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property
    Public Property Checked() As String
        Get
            Return Me.strChecked

        End Get
        Set(ByVal Value As String)
            strChecked = Value
        End Set
    End Property

    Public WriteOnly Property FontBold() As Boolean
        Set(ByVal Value As Boolean)
            ' Each font is rebuilt from the current one, so family and size are kept and only the
            ' style changes; txtOther is left alone.
            txtWhere.Font = New Drawing.Font(txtWhere.Font, If(Value, FontStyle.Bold, FontStyle.Regular))
            cboAmount.Font = New Drawing.Font(cboAmount.Font, If(Value, FontStyle.Bold, FontStyle.Regular))
        End Set
    End Property

    Public WriteOnly Property OtherVisible() As Boolean
        Set(ByVal Value As Boolean)
            txtOther.Visible = Value
            ' Showing or hiding the Other box also forces its font back to regular, whatever
            ' FontBold last set.
            txtOther.Font = New Drawing.Font(txtOther.Font, FontStyle.Regular)
        End Set
    End Property

    Public WriteOnly Property LabelName() As String
        Set(ByVal Value As String)
            ckAssetClass.Text = Value
        End Set
    End Property

    Public Property Where() As String
        Get
            Return txtWhere.Text
        End Get
        Set(ByVal Value As String)
            txtWhere.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Not read from cboAmount: it holds the combo text captured when the selection last changed,
    ''' so text typed into the combo without a selection change does not reach it.
    ''' </summary>
    Public Property Amount() As String
        Get
            Return strAmount
        End Get
        Set(ByVal Value As String)
            strAmount = Value
        End Set
    End Property

    Private Sub cboAmount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAmount.SelectedIndexChanged
        Me.Amount() = cboAmount.Text
    End Sub

    Private Sub FlipAssets(ByVal blnEnabled As Boolean)
        lblWhere.Enabled = blnEnabled
        txtWhere.Enabled = blnEnabled
        lblAmount.Enabled = blnEnabled
        cboAmount.Enabled = blnEnabled
        ' The Other box is enabled only when the label is exactly "Other", but it is blanked below
        ' for any label.
        If ckAssetClass.Text = "Other" Then txtOther.Enabled = blnEnabled
        If Not (blnEnabled) Then
            txtWhere.Text = ""
            ' Moving to index 0 fires SelectedIndexChanged, so Amount becomes the first item's
            ' text; if index 0 was already selected, no event fires and Amount is unchanged.
            If cboAmount.Items.Count > 0 Then cboAmount.SelectedIndex = 0
            txtOther.Text = ""
        End If
    End Sub

    Private Sub ckAssetClass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckAssetClass.CheckedChanged
        If ckAssetClass.Checked Then
            Me.Checked() = "Yes"
            FlipAssets(True)
        Else
            Me.Checked() = "No"
            FlipAssets(False)
        End If
    End Sub

    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As System.Windows.Forms.ComboBox, ByVal strLookup As String)
        cboLoader.Items.Clear()
        Try
            Dim dsResources As New DataSet
            Dim dtResources As DataTable
            ' The same file is read first as a schema, so the DataSet has tables, then as data
            ' through an XmlDataDocument bound to that DataSet.
            Dim strDataPath As String = Application.StartupPath & "\XML\" & strResourceName
            Dim myXML As System.Xml.XmlDataDocument
            dsResources.ReadXmlSchema(strDataPath)
            myXML = New System.Xml.XmlDataDocument(dsResources)
            myXML.Load(strDataPath)

            ' Only the "Type" table and its first column are used. If the table is absent, the
            ' loop throws and the Catch below handles it.
            dtResources = myXML.DataSet.Tables("Type")

            With cboLoader
                .BeginUpdate()
                Dim intRow As Integer
                For intRow = 0 To dtResources.Rows.Count - 1
                    .Items.Add(dtResources.Rows(intRow).Item(0).ToString.Trim)
                Next
                .EndUpdate()
            End With
        Catch Ex As Exception
            ' On any failure the combo stays empty or partly filled, and the lookup below still
            ' runs.
            MessageBox.Show(strResourceName & " - " & Ex.ToString)
        End Try
        ' Selects the first item whose text equals strLookup exactly, including case; with no
        ' match or an empty lookup, nothing is selected.
        If strLookup <> "" Then
            Dim intRow As Integer
            For intRow = 0 To cboLoader.Items.Count - 1
                If strLookup = cboLoader.Items(intRow).ToString Then
                    cboLoader.SelectedIndex = intRow
                    Exit For
                End If
            Next
        End If
    End Sub

    Public Sub GetAmountList(ByVal strAmount As String)
        LoadComboBox("Approximate.xml", cboAmount, strAmount)
    End Sub
    Public Function RetrieveXMLObject() As ArrayList
        Dim gsoControlbox As New ArrayList
        Dim ctl As Windows.Forms.Control

        ' The key is the checkbox label without spaces, e.g. "Real Estate" becomes "RealEstate",
        ' and it is stored on every record.
        Dim strKey As String = ckAssetClass.Text.Replace(" ", "")
        For Each ctl In Controls
            ' Labels are skipped. Every other control, the combo included, yields one record named
            ' by its Tag, so each needs a Tag or ToString throws.
            If TypeOf ctl Is Windows.Forms.Label Then
            ElseIf TypeOf ctl Is Windows.Forms.CheckBox Then
                Dim objCheck As New XMLTypes.cXMLObject
                Dim chk As CheckBox = ctl
                With objCheck
                    .CtrlTagName = chk.Tag.ToString
                    .AttrData = strKey
                    .ElementData = chk.Checked.ToString
                End With
                gsoControlbox.Add(objCheck)
            Else
                Dim objText As New XMLTypes.cXMLObject
                With objText
                    .CtrlTagName = ctl.Tag.ToString
                    .AttrData = strKey
                    .ElementData = ctl.Text.ToString
                    ' The prompt text is saved as empty, which FindComboMatch turns back into the
                    ' first item.
                    If .ElementData = "-- Select One --" Then .ElementData = ""
                End With
                gsoControlbox.Add(objText)
            End If
        Next

        Return gsoControlbox
    End Function
    ''' <summary>
    ''' Unticking the checkbox fires CheckedChanged only if it was ticked; that disables and blanks
    ''' the fields as well.
    ''' </summary>
    Public Function ClearControls()
        Dim ctl As Windows.Forms.Control
        For Each ctl In Controls
            If TypeOf ctl Is Windows.Forms.Label Then
            ElseIf TypeOf ctl Is Windows.Forms.CheckBox Then
                Dim chk As CheckBox = ctl
                chk.Checked = False
            ElseIf TypeOf ctl Is Windows.Forms.ComboBox Then
                Dim cbo As ComboBox = ctl
                If cbo.Items.Count > 0 Then cbo.SelectedIndex = 0
            Else
                ctl.Text = ""
            End If
        Next
        AlreadyLoaded = False
    End Function

    Private Sub FindComboMatch(ByVal cboControl As System.Windows.Forms.ComboBox, ByVal strLookupValue As String)
        Dim intRowCount As Integer = 0
        For intRowCount = 0 To cboControl.Items.Count - 1
            ' Each candidate is selected in turn, so SelectedIndexChanged fires and Amount follows
            ' every step. A non-empty value with no match is shown as it was saved.
            cboControl.SelectedIndex = intRowCount
            If cboControl.Text = strLookupValue Then
                Exit Sub
            End If
        Next
        If strLookupValue = "" Then
            If cboControl.Items.Count > 0 Then cboControl.SelectedIndex = 0
        Else
            ' Clearing the selection first lets the saved text stand in the combo as free text.
            cboControl.SelectedIndex = -1
            cboControl.Text = strLookupValue
        End If
    End Sub

    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then Exit Sub
        Dim ctl As Windows.Forms.Control
        For Each ctl In Controls
            For Each DataValue As XMLTypes.cXMLObject In DataList
                ' Each control takes the first record with a matching Tag. Unmatched records are
                ' ignored, and controls without a match keep their values.
                If ctl.Tag = DataValue.CtrlTagName Then
                    If TypeOf ctl Is Windows.Forms.CheckBox Then
                        Dim chk As CheckBox = ctl
                        ' CBool reads text such as "True" from Checked.ToString. This fires
                        ' CheckedChanged, so if the checkbox is restored to unticked after the
                        ' other fields, the handler blanks them again.
                        chk.Checked = CBool(DataValue.ElementData)
                    ElseIf TypeOf ctl Is Windows.Forms.ComboBox Then
                        FindComboMatch(ctl, DataValue.ElementData)
                    Else
                        ctl.Text = DataValue.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        AlreadyLoaded = True
    End Sub

End Class
