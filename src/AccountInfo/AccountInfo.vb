' A form or control for entering account details, built from combo boxes, check boxes, text boxes
' and the SSN member inside grbAccountDetail. The Get...List methods fill each combo from an XML
' file under the startup folder. Selection and check events copy values into the private string
' fields and enable or disable dependent controls. RetrieveXMLObject turns the group's controls
' into tag/value buffers, and RetrieveArrayList writes such buffers back by matching each
' control's Tag. Combos must be filled before RetrieveArrayList runs, or FindComboMatch finds
' nothing to select.
Imports System.Xml

Public Class AccountInfo

	'Account Tab Query and Load Declarations
	Private blnAlreadyLoaded As Boolean = False
	''' <summary>
	''' These fields are written only by the event handlers below or by their property setters.
	''' Setting a property does not change the control, and a W8 field stays empty until its check
	''' box changes at least once.
	''' </summary>
	Private strAccountType As String = ""
	Private strManaged As String = ""
	Private strResidency As String = ""
	Private strAcquired As String = ""
	Private strW8BEN As String = ""
	Private strW8ECI As String = ""
	Private strW8EXP As String = ""
	Private strW8IMY As String = ""
	Private strBusiness As String = ""

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub


#Region " Properties "

	Public Property AlreadyLoaded() As Boolean
		Get
			Return blnAlreadyLoaded
		End Get
		Set(ByVal Value As Boolean)
			blnAlreadyLoaded = Value
		End Set
	End Property

	''' <summary>
	''' Reads and writes go straight through to the SSN member, with no value held here.
	''' </summary>
	Public Property SSNValue() As String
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


	''' <summary>
	''' Properties like this one read and write the text box directly, unlike the string-field
	''' properties, which lag behind the controls until an event fires.
	''' </summary>
	Public Property Account() As String
		Get
			Return txtAccountNumber.Text
		End Get
		Set(ByVal Value As String)
			txtAccountNumber.Text = Value
		End Set
	End Property

	Public Property AccountType() As String
		Get
			Return strAccountType
		End Get
		Set(ByVal Value As String)
			strAccountType = Value
		End Set
	End Property

	Public Property Managed() As String
		Get
			Return strManaged
		End Get
		Set(ByVal Value As String)
			strManaged = Value
		End Set
	End Property

	''' <summary>
	''' Backed by txtManaged, which ckManagedYes enables only while it is checked.
	''' </summary>
	Public Property Plan() As String
		Get
			Return txtManaged.Text
		End Get
		Set(ByVal Value As String)
			txtManaged.Text = Value
		End Set
	End Property

	Public Property InitTrans() As String
		Get
			Return txtInitialTrans.Text
		End Get
		Set(ByVal Value As String)
			txtInitialTrans.Text = Value
		End Set
	End Property

	Public Property RepNumber() As String
		Get
			Return txtRep.Text
		End Get
		Set(ByVal Value As String)
			txtRep.Text = Value
		End Set
	End Property

	Public Property Residency() As String
		Get
			Return strResidency
		End Get
		Set(ByVal Value As String)
			strResidency = Value
		End Set
	End Property

	Public Property Acquired() As String
		Get
			Return strAcquired
		End Get
		Set(ByVal Value As String)
			strAcquired = Value
		End Set
	End Property

	Public Property AcquiredName() As String
		Get
			Return txtAcquired.Text
		End Get
		Set(ByVal Value As String)
			txtAcquired.Text = Value
		End Set
	End Property

	Public Property W8BEN() As String
		Get
			Return strW8BEN
		End Get
		Set(ByVal Value As String)
			strW8BEN = Value
		End Set
	End Property

	Public Property W8ECI() As String
		Get
			Return strW8ECI
		End Get
		Set(ByVal Value As String)
			strW8ECI = Value
		End Set
	End Property

	Public Property W8EXP() As String
		Get
			Return strW8EXP
		End Get
		Set(ByVal Value As String)
			strW8EXP = Value
		End Set
	End Property

	Public Property W8IMY() As String
		Get
			Return strW8IMY
		End Get
		Set(ByVal Value As String)
			strW8IMY = Value
		End Set
	End Property

	Public Property BusinessType() As String
		Get
			Return strBusiness
		End Get
		Set(ByVal Value As String)
			strBusiness = Value
		End Set
	End Property

#End Region

	''' <summary>
	''' The Flip helpers only toggle Enabled and never clear values, so a disabled control keeps its
	''' text and is still serialized by RetrieveXMLObject.
	''' </summary>
	Private Sub FlipManaged(ByVal blnEnabled As Boolean)
		txtManaged.Enabled = blnEnabled
	End Sub

	Private Sub FlipBusinessType(ByVal blnEnabled As Boolean)
		lblBusiness.Enabled = blnEnabled
		cboBusinessType.Enabled = blnEnabled
	End Sub

	Private Sub FlipAcquired(ByVal blnEnabled As Boolean)
		lblName.Enabled = blnEnabled
		txtAcquired.Enabled = blnEnabled
	End Sub

	Private Sub FlipW8(ByVal blnEnabled As Boolean)
		ckW8BEN.Enabled = blnEnabled
		ckW8EXP.Enabled = blnEnabled
		ckW8ECI.Enabled = blnEnabled
		ckW8IMY.Enabled = blnEnabled
	End Sub

	''' <summary>
	''' For example, choosing "LLC" enables the business type pair, while any other type disables it
	''' but leaves cboBusinessType and strBusiness as they were.
	''' </summary>
	Private Sub cboAccountTypes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccountTypes.SelectedIndexChanged
		strAccountType = cboAccountTypes.Text

		Select Case strAccountType
			Case "Sole Proprietorship", "Corporation", "LLC"
				FlipBusinessType(True)
			Case Else
				FlipBusinessType(False)
		End Select

	End Sub

	Private Sub ckManagedYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckManagedYes.CheckedChanged
		If ckManagedYes.Checked Then
			strManaged = "Yes"
			FlipManaged(True)
		Else
			strManaged = "No"
			FlipManaged(False)
		End If
	End Sub

	''' <summary>
	''' Index 0 and "U.S. Citizen" both disable the W8 boxes without unchecking them, so earlier W8
	''' values survive.
	''' </summary>
	Private Sub cboResidency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboResidency.SelectedIndexChanged
		strResidency = cboResidency.Text

		If cboResidency.SelectedIndex = 0 Then
			FlipW8(False)
		ElseIf cboResidency.Text = "U.S. Citizen" Then
			'Currently doing nothing since it's US Citizen.
			FlipW8(False)
		Else
			FlipW8(True)
		End If

	End Sub

	''' <summary>
	''' "Current Client", "Referral" and "Other" all enable the name box; every other value disables
	''' it.
	''' </summary>
	Private Sub cboAcquired_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAcquired.SelectedIndexChanged
		Acquired = cboAcquired.Text

		Select Case cboAcquired.Text
			Case "Current Client", "Referral"
				FlipAcquired(True)
			Case "Other"
				FlipAcquired(True)
			Case Else
				FlipAcquired(False)
		End Select

	End Sub

	''' <summary>
	''' The W8 handlers store "Yes"/"No", whereas RetrieveXMLObject reads the check box itself and
	''' writes "True"/"False".
	''' </summary>
	Private Sub ckW8BEN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckW8BEN.CheckedChanged
		If ckW8BEN.Checked = True Then
			W8BEN = "Yes"
		Else
			W8BEN = "No"
		End If

	End Sub

	Private Sub ckW8EXP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckW8EXP.CheckedChanged
		If ckW8EXP.Checked = True Then
			W8EXP = "Yes"
		Else
			W8EXP = "No"
		End If

	End Sub

	Private Sub ckW8ECI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckW8ECI.CheckedChanged
		If ckW8ECI.Checked = True Then
			W8ECI = "Yes"
		Else
			W8ECI = "No"
		End If

	End Sub

	Private Sub ckW8IMY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckW8IMY.CheckedChanged
		If ckW8IMY.Checked = True Then
			W8IMY = "Yes"
		Else
			W8IMY = "No"
		End If

	End Sub

	Private Sub cboBusinessType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBusinessType.SelectedIndexChanged
		BusinessType = cboBusinessType.Text

	End Sub

	''' <summary>
	''' Upper-cases the rep number once the user leaves the box.
	''' </summary>
	Private Sub txtRep_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRep.LostFocus
		txtRep.Text = txtRep.Text.ToUpper
	End Sub


	''' <summary>
	''' Fills cboLoader from the first column of table "Type" in the named XML file, trimming each
	''' value. Any exception shows a message box, and the method then goes on to the default step
	''' with whatever items were loaded. The default is the first item whose text equals strLookup
	''' exactly. Setting SelectedIndex raises SelectedIndexChanged, so the matching handler updates
	''' its field and enable state.
	''' </summary>
	Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As ComboBox, ByVal strLookup As String)

		Dim dtType As DataTable
		Dim myDataSet As DataSet
		Dim myXmlDocument As XmlDataDocument

		Dim intCount As Integer
		Dim intMax As Integer
		Dim xmlResourcePath As String
		Dim ex As Exception

		' Clearing first makes a repeated call replace the list rather than append to it.
		cboLoader.Items.Clear()

		'****************************************
		'READ  DATA FROM XML
		'****************************************

		Try
			myDataSet = New DataSet
			' For example, "AccountTypes.xml" resolves to StartupPath\XML\AccountTypes.xml.
			xmlResourcePath = Application.StartupPath & "\XML\" & strResourceName

			'Add the schema and xml file.  
			myDataSet.ReadXmlSchema(xmlResourcePath)
			myXmlDocument = New XmlDataDocument(myDataSet)
			myXmlDocument.Load(xmlResourcePath)

			'Create a table object with data from the file
			dtType = myXmlDocument.DataSet.Tables("Type")
			' Suspends repainting while rows are added one by one; EndUpdate below resumes it.
			cboLoader.BeginUpdate()

			For intCount = 0 To (dtType.Rows.Count - 1)
				cboLoader.Items.Add(dtType.Rows(intCount).Item(0).ToString.Trim)
			Next

			cboLoader.EndUpdate()

		Catch ex
			MessageBox.Show(strResourceName & " - " & ex.ToString)
		End Try


		'Load PROVIDED DEFAULT
		If Not strLookup = "" Then
			' An empty strLookup skips this search and leaves nothing selected after the Clear.
			For intCount = 0 To (cboLoader.Items.Count - 1)
				If strLookup = cboLoader.Items(intCount).ToString Then
					cboLoader.SelectedIndex = intCount
					Exit For
				End If
			Next
		End If


	End Sub

	''' <summary>
	''' Each public loader ties one XML file to one combo and passes the caller's value through as
	''' the preselection.
	''' </summary>
	Public Sub GetAccountTypeList(ByVal strAccountType As String)
		LoadComboBox("AccountTypes.xml", cboAccountTypes, strAccountType)

	End Sub

	Public Sub GetBusinessCodeList(ByVal strBusinessCode As String)
		LoadComboBox("BusinessCodes.xml", cboBusinessType, strBusinessCode)

	End Sub

	Public Sub GetSSNTypeList(ByVal strSSNType As String)
		SSN.GetSSNTypeList(strSSNType)

	End Sub


	Public Sub GetAcquiredList(ByVal strAccountAcquired As String)
		LoadComboBox("Acquired.xml", cboAcquired, strAccountAcquired)

	End Sub

	Public Sub GetResidencyList(ByVal strResidency As String)
		LoadComboBox("Residency.xml", cboResidency, strResidency)

	End Sub


	''' <summary>
	''' Visits only the direct children of grbAccountDetail, in collection order, and skips labels.
	''' The SSN member yields two entries, TaxNumber then TaxType, with "-- Select One --" stored as
	''' "". Check boxes yield Checked as "True"/"False", and every other control, combos included,
	''' yields its Text. Any other child needs a non-null Tag, because Tag.ToString is called on it.
	''' </summary>
	Public Function RetrieveXMLObject() As ArrayList
		'****************************************
		'LOADs CONTROLS INTO AN COBJECT BUFFER.
		'****************************************

		Dim oControl As Control
		Dim alObject As New ArrayList
		Dim oBuffer As XMLTypes.cXMLObject

		Dim oBufferSSN, oBufferSSNType As XMLTypes.cXMLObject
		Dim oCheckBox As CheckBox
		Dim oCheckBufferA As XMLTypes.cXMLObject

		For Each oControl In grbAccountDetail.Controls

			If TypeOf oControl Is Label Then
				'Do Nothing
			ElseIf TypeOf oControl Is SSN.SSN Then
				oBufferSSN = New XMLTypes.cXMLObject
				With oBufferSSN
					.CtrlTagName = "TaxNumber"
					.ElementData = SSN.SSNTaxID
					If .ElementData = "-- Select One --" Then
						.ElementData = ""
					End If
				End With
				alObject.Add(oBufferSSN)
				oBufferSSNType = New XMLTypes.cXMLObject
				With oBufferSSNType
					.CtrlTagName = "TaxType"
					.ElementData = SSN.TaxIDType
					If .ElementData = "-- Select One --" Then
						.ElementData = ""
					End If

					alObject.Add(oBufferSSNType)
				End With

			ElseIf TypeOf oControl Is CheckBox Then
				oCheckBufferA = New XMLTypes.cXMLObject
				oCheckBox = CType(oControl, CheckBox)
				With oCheckBufferA
					.CtrlTagName = oControl.Tag.ToString
					.ElementData = oCheckBox.Checked.ToString
				End With
				alObject.Add(oCheckBufferA)

			Else
				oBuffer = New XMLTypes.cXMLObject
				With oBuffer
					.CtrlTagName = oControl.Tag.ToString
					.ElementData = oControl.Text.ToString
				End With
				alObject.Add(oBuffer)
			End If
		Next

		Return alObject

	End Function


	''' <summary>
	''' Combos go to index 0 and check boxes to False, which raises their change events, so the
	''' string fields and enable states follow. AlreadyLoaded is reset at the end.
	''' </summary>
	Public Function ClearControls()
		'****************************************
		'CLEAR ALL CONTROLS ON THE FORM
		'****************************************

		Dim oControl As Control
		Dim oCheckBox As CheckBox
		Dim oComboBox As ComboBox

		For Each oControl In grbAccountDetail.Controls
			If TypeOf oControl Is Label Then
				'Do Nothing
			ElseIf TypeOf oControl Is SSN.SSN Then
				With SSN
					.SSNTaxID = ""
					' RunMatch is set before TaxIDType, the same order RetrieveArrayList uses.
					.RunMatch = True
					.TaxIDType = "-- Select One --"
				End With

			ElseIf TypeOf oControl Is CheckBox Then
				oCheckBox = CType(oControl, CheckBox)
				oCheckBox.Checked = False
			ElseIf TypeOf oControl Is ComboBox Then
				oComboBox = CType(oControl, ComboBox)
				' An empty combo is left alone, because setting index 0 on it would throw.
				If oComboBox.Items.Count > 0 Then
					oComboBox.SelectedIndex = 0
				End If
			Else
				oControl.Text = ""
			End If
		Next

		AlreadyLoaded = False

	End Function


	''' <summary>
	''' Writes a list like the one RetrieveXMLObject builds back into the controls. A Nothing list
	''' leaves everything unchanged, AlreadyLoaded included. Each item must be a cXMLObject, or the
	''' For Each conversion fails.
	''' </summary>
	Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
		'****************************************
		'LOAD CONTROLS BY REF FROM XML LOADED OBJECT.
		'****************************************

		If DataList Is Nothing Then
			Exit Sub
		End If
		Dim oControl As Control
		Dim oCheckBox As CheckBox
		Dim oXMLObject, oXMLObjectA As XMLTypes.cXMLObject
		Dim strTag As String

		'****************************************
		'LOAD OBJECTS BY TAG NAME
		'****************************************

		For Each oControl In grbAccountDetail.Controls
			For Each oXMLObject In DataList
				' The first entry whose tag matches a control wins, and later duplicates for the
				' same tag are ignored.
				If oControl.Tag = oXMLObject.CtrlTagName Then
					If TypeOf oControl Is CheckBox Then
						oCheckBox = CType(oControl, CheckBox)
						' CBool accepts "True"/"False" as written by RetrieveXMLObject; other text
						' such as "Yes" would throw.
						oCheckBox.Checked = CBool(oXMLObject.ElementData)
					ElseIf TypeOf oControl Is ComboBox Then
						FindComboMatch(CType(oControl, ComboBox), oXMLObject.ElementData)
					Else
						oControl.Text = oXMLObject.ElementData
					End If
					Exit For
				End If
			Next
		Next

		'****************************************
		'LOAD TAX TYPE AND SSN FOR SSN-CONTROL
		'****************************************

		For Each oXMLObjectA In DataList
			strTag = oXMLObjectA.CtrlTagName
			Select Case strTag
				Case "TaxType"
					SSN.RunMatch = True
					SSN.TaxIDType = oXMLObjectA.ElementData
				Case "TaxNumber"
					SSN.SSNTaxID = oXMLObjectA.ElementData
			End Select
		Next
		AlreadyLoaded = True

	End Sub


	''' <summary>
	''' Setting SelectedIndex on each item in turn raises SelectedIndexChanged for every item passed
	''' over, not just the one found. A match stops the loop with intCount at that index; otherwise
	''' the For leaves intCount equal to Items.Count. For example, items {"A","B","C"} with lookup
	''' "Z" visit 0, 1 and 2, end with intCount 3, and fall back to index 0.
	''' </summary>
	Private Sub FindComboMatch(ByVal cboControl As ComboBox, ByVal strLookupValue As String)
		'****************************************
		'FINDS A MATCH STRING IN COMBOBOX.  IF NO OBJECT
		'CAN BE FOUND, IT SUPPLIES "BLANK" SELECTION.  USED WHEN
		'RETRIEVING DATABASE INFO.
		'****************************************
		Dim intCount As Integer = 0

		For intCount = 0 To (cboControl.Items.Count - 1)
			cboControl.SelectedIndex = intCount
			If cboControl.Text = strLookupValue Then
				Exit For
			End If
		Next

		' An empty lookup also forces index 0, even if some item matched "". A combo with no items
		' is left untouched.
		If cboControl.Items.Count > 0 AndAlso (strLookupValue = "" OrElse intCount = cboControl.Items.Count) Then
			'Load a Default Blank Value
			cboControl.SelectedIndex = 0
		End If

	End Sub


End Class
