' Backs a designer-built partial class that records whether someone has a will, living will,
' living trust and power of attorney, plus the contact details of the power-of-attorney holder.
' The checkbox handlers store "Yes" or "No" in private fields, and the POA box also enables or
' disables the other controls in grbWill. The contact properties read and write the child controls
' directly. RetrieveXMLObject turns each control in grbWill into a cXMLObject keyed by its Tag,
' RetrieveArrayList loads such a list back by Tag, and ClearControls resets the controls; these
' last two set AlreadyLoaded.
Imports XMLTypes
Partial Public Class Will

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
	End Sub

	''' <summary>
	''' Set True by RetrieveArrayList and False by ClearControls; this class never reads it
	''' otherwise.
	''' </summary>
	Private blnAlreadyLoaded As Boolean = False
	''' <summary>
	''' These four fields hold "Yes" or "No" and are written only through the CheckedChanged
	''' handlers, so each stays "" until its checkbox changes state.
	''' </summary>
	Private strWill As String = ""
	Private strLivingWill As String = ""
	Private strLivingTrust As String = ""
	Private strPOA As String = ""


	Public Property AlreadyLoaded() As Boolean
		Get
			Return blnAlreadyLoaded
		End Get
		Set(ByVal Value As Boolean)
			blnAlreadyLoaded = Value
		End Set
	End Property
	Public Property Will() As String
		Get
			Return strWill
		End Get
		Set(ByVal Value As String)
			strWill = Value
		End Set
	End Property
	Public Property LivingWill() As String
		Get
			Return strLivingWill
		End Get
		Set(ByVal Value As String)
			strLivingWill = Value
		End Set
	End Property
	Public Property LivingTrust() As String
		Get
			Return strLivingTrust
		End Get
		Set(ByVal Value As String)
			strLivingTrust = Value
		End Set
	End Property
	Public Property POA() As String
		Get
			Return strPOA
		End Get
		Set(ByVal Value As String)
			strPOA = Value
		End Set
	End Property
	''' <summary>
	''' These properties have no backing fields, so their values live only in the child controls.
	''' </summary>
	Public Property POAName() As String
		Get
			Return txtName.Text
		End Get
		Set(ByVal Value As String)
			txtName.Text = Value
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
       Public Property zip() As String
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
       ''' <summary>
       ''' Unlike GetCityState, ClearControls and RetrieveArrayList, this setter assigns
       ''' StateCountry without setting RunMatch first.
       ''' </summary>
       Public Property State() As String
           Get
               Return StateCountry1.StateCountry
           End Get
           Set(ByVal Value As String)
               StateCountry1.StateCountry = Value
           End Set
       End Property

       Public Property Phone() As String
           Get
               Return Telephone1.PhoneNumber
           End Get
           Set(ByVal Value As String)
               Telephone1.PhoneNumber = Value
           End Set
       End Property
	Private Sub ckHasWillYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckHasWillYes.CheckedChanged
		If ckHasWillYes.Checked = True Then
			Will = "Yes"
		Else
			Will = "No"
		End If
	End Sub
	Private Sub ckHasLivingWillYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckHasLivingWillYes.CheckedChanged
		If ckHasLivingWillYes.Checked = True Then
			LivingWill = "Yes"
		Else
			LivingWill = "No"
		End If
	End Sub
	Private Sub ckLivingTrustYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckLivingTrustYes.CheckedChanged
		If ckLivingTrustYes.Checked = True Then
			LivingTrust = "Yes"
		Else
			LivingTrust = "No"
		End If
	End Sub
	''' <summary>
	''' Besides storing POA, this toggles the contact controls so they can be edited only while POA
	''' is checked.
	''' </summary>
	Private Sub ckPOAYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPOAYes.CheckedChanged
		If ckPOAYes.Checked = True Then
			POA = "Yes"
			FlipEnabled(True)
		Else
			POA = "No"
			FlipEnabled(False)
		End If
	End Sub
	''' <summary>
	''' Checkboxes are skipped so the user can still toggle them, but every other control in
	''' grbWill, labels included, takes the new Enabled value.
	''' </summary>
	Private Sub FlipEnabled(ByVal blnEnabled As Boolean)
		Dim varControl As System.Windows.Forms.Control
		For Each varControl In grbWill.Controls
			If TypeOf varControl Is System.Windows.Forms.CheckBox Then
			Else
				varControl.Enabled = blnEnabled
			End If
		Next
	End Sub
	''' <summary>
	''' strState and blnState go straight to GetStateCountryList, which loads the list after the
	''' width and label are set.
	''' </summary>
	Public Sub GetStateCountryControl(ByVal strState As String, ByVal blnState As Boolean)
		With StateCountry1
			.Combo = 160
			.LabelText = "State :"
			.GetStateCountryList(strState, blnState, True, True)
			.Left = 28
		End With
	End Sub
	Public Sub SetLabel()
		With Telephone1
			.FontBold = False
			.LabelText = "Phone :"
		End With
	End Sub
	''' <summary>
	''' Runs when the zip box loses focus; only five-character numeric text gets a lookup, so
	''' "12345" proceeds while "1234" or "12a45" exits with no change.
	''' </summary>
	Private Sub GetCityState(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZip.Leave
		If Not IsNumeric(txtZip.Text) Then
			Exit Sub
		End If
		If txtZip.Text.Length <> 5 Then
			Exit Sub
		End If
		Dim z As New ZipLookup.ZipLookup
		With z
			If .ZipList(txtZip.Text.ToString) = True Then
				txtCity.Text = .City
				' RunMatch is set before the state is assigned, as in the other places that set
				' StateCountry in this class.
				StateCountry1.RunMatch = True
				StateCountry1.StateCountry = .State
			End If
		End With

       End Sub
	''' <summary>
	''' Labels are skipped and every other control in grbWill yields one entry, in Controls order.
	''' Each such control needs a Tag, since Tag.ToString on a missing Tag throws.
	''' </summary>
	Public Function RetrieveXMLObject() As ArrayList
		Dim DataList As New ArrayList
		Dim varControl As System.Windows.Forms.Control
		For Each varControl In grbWill.Controls
			If TypeOf varControl Is System.Windows.Forms.Label Then
			ElseIf TypeOf varControl Is System.Windows.Forms.CheckBox Then
				Dim xmlData As New cXMLObject
				Dim chkBox As System.Windows.Forms.CheckBox = CType(varControl, System.Windows.Forms.CheckBox)
				With xmlData
					.CtrlTagName = chkBox.Tag.ToString
					' Boolean.ToString gives "True" or "False", which RetrieveArrayList converts
					' back with CType.
					.ElementData = chkBox.Checked.ToString
				End With
				DataList.Add(xmlData)
			ElseIf TypeOf varControl Is StateCountry.StateCountry Then
				Dim xmlData As New cXMLObject
				Dim ctrlStateCountry As StateCountry.StateCountry = CType(varControl, StateCountry.StateCountry)
				With xmlData
					.CtrlTagName = ctrlStateCountry.Tag.ToString
					.ElementData = ctrlStateCountry.StateCountry
					' The placeholder entry is saved as "" so it is not stored as data;
					' ClearControls puts the placeholder back.
					If .ElementData = "-- Select One --" Then
						.ElementData = ""
					End If
				End With
				DataList.Add(xmlData)
			ElseIf TypeOf varControl Is Telephone.Telephone Then
				Dim xmlData As New cXMLObject
				Dim ctrlTelephone As Telephone.Telephone = CType(varControl, Telephone.Telephone)
				With xmlData
					.CtrlTagName = ctrlTelephone.Tag.ToString
					.ElementData = ctrlTelephone.PhoneNumber
				End With
				DataList.Add(xmlData)
			Else
				Dim xmlData As New cXMLObject
				With xmlData
					.CtrlTagName = varControl.Tag.ToString
					.ElementData = varControl.Text.ToString
				End With
				DataList.Add(xmlData)
			End If
		Next
		Return DataList
	End Function
	''' <summary>
	''' Unchecking a checked box fires its CheckedChanged handler, which sets the matching field to
	''' "No" and, for POA, disables the contact controls. A box that is already unchecked fires
	''' nothing, so its field keeps its old value.
	''' </summary>
	Public Function ClearControls()
		Dim varControl As System.Windows.Forms.Control
		For Each varControl In grbWill.Controls
			If TypeOf varControl Is System.Windows.Forms.Label Then
			ElseIf TypeOf varControl Is Telephone.Telephone Then
				Dim txtPhone As Telephone.Telephone = CType(varControl, Telephone.Telephone)
				txtPhone.PhoneNumber = ""
			ElseIf TypeOf varControl Is StateCountry.StateCountry Then
				Dim ctrlStateCountry As StateCountry.StateCountry = CType(varControl, StateCountry.StateCountry)
				With ctrlStateCountry
					.RunMatch = True
					.StateCountry = "-- Select One --"
				End With
               ElseIf TypeOf varControl Is System.Windows.Forms.CheckBox Then
                   Dim chkBox As System.Windows.Forms.CheckBox = CType(varControl, System.Windows.Forms.CheckBox)
                   With chkBox
                       .Checked = False
                   End With
               Else
                   varControl.Text = ""
               End If
           Next
           AlreadyLoaded = False
       End Function
	''' <summary>
	''' A Nothing list exits early and leaves AlreadyLoaded unchanged. For each control, the inner
	''' loop takes the first entry whose CtrlTagName equals the Tag and then stops, so with
	''' duplicate tags the earliest entry wins. Controls with no matching entry keep their current
	''' values. Labels are not excluded here, so a label with a matching Tag gets its Text replaced.
	''' </summary>
	Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
		If DataList Is Nothing Then
			Exit Sub
		End If
		Dim varControl As System.Windows.Forms.Control
		For Each varControl In grbWill.Controls
			For Each XMLData As cXMLObject In DataList
				If varControl.Tag = XMLData.CtrlTagName Then
					If TypeOf varControl Is System.Windows.Forms.CheckBox Then
						Dim chkBox As System.Windows.Forms.CheckBox = CType(varControl, System.Windows.Forms.CheckBox)
						' Setting Checked raises CheckedChanged when the value changes, which
						' refills the Yes/No fields and the POA enabled state. Text other than a
						' Boolean form such as "True" makes this conversion throw.
						chkBox.Checked = CType(XMLData.ElementData, Boolean)
					ElseIf TypeOf varControl Is Telephone.Telephone Then
						Dim ctrlTelephone As Telephone.Telephone = CType(varControl, Telephone.Telephone)
						ctrlTelephone.PhoneNumber = XMLData.ElementData
					ElseIf TypeOf varControl Is StateCountry.StateCountry Then
						Dim ctrlStateCountry As StateCountry.StateCountry = CType(varControl, StateCountry.StateCountry)
						ctrlStateCountry.RunMatch = True
						ctrlStateCountry.StateCountry = XMLData.ElementData
                       Else
                           varControl.Text = XMLData.ElementData
                       End If
                       Exit For
				End If
			Next
		Next
           ' Set even when no entry matched any control.
           AlreadyLoaded = True
	End Sub
End Class
