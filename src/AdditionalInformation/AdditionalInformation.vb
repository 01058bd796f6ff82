''' <summary>
''' A user control that gathers a tax ID with its type, a date of birth and a country of
''' citizenship, and passes them to and from lists of XMLTypes.cXMLObject tag/value pairs.
''' RetrieveXMLObject walks the group box's child controls to build that list. RetrieveArrayList
''' writes a list back into the controls, matching the date and country by each control's Tag and
''' the tax fields by the fixed names "TaxNumber" and "TaxType". ClearControls puts every field back
''' to its default. The AlreadyLoaded flag is set by loading and cleared by clearing, so callers can
''' tell whether data has been put into the control.
''' </summary>
Public Class AdditionalInformation
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Backs AlreadyLoaded. It starts False, RetrieveArrayList sets it True and ClearControls sets
    ''' it False.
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
    ''' SSNValue and SSNTaxIDType read and write the SSN child control directly, with no conversion
    ''' or placeholder handling.
    ''' </summary>
    Public Property SSNValue() As String
        Get
            Return SSN.SSNTaxID
        End Get
        Set(ByVal value As String)
            SSN.SSNTaxID = value
        End Set
    End Property
    Public Property SSNTaxIDType() As String
        Get
            Return SSN.TaxIDType
        End Get
        Set(ByVal value As String)
            SSN.TaxIDType = value
        End Set
    End Property
    ''' <summary>
    ''' This refers to the Setter and Getter for the date of birth 
    ''' public property.  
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
    ''' Holds the same text form that ClearControls writes as its default, "US - United States".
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
    ''' This its used to initialize the values of the StateCountry user
    ''' control.
    ''' </summary>
    Public Sub GetStateCountryControl(ByVal strState As String, _
                                                ByVal blnState As Boolean)
        ' The label and font are set before the list is filled on the next line. The meaning of
        ' the flags passed to GetStateCountryList lies inside StateCountry.
        With StateCountry1
            .Combo = 296
            .FontBold = True
            .LabelText = "Country of Citizenship :"
        End With
        StateCountry1.GetStateCountryList(strState, blnState, False, True)
    End Sub
    ''' <summary>
    ''' This sets the User Control.
    ''' </summary>
    Public Sub SetDatePicker()
        With Me.PickDate
            .LabelFontBold = True
            .DatePickerFontBold = False
            .LabelText = "Date of Birth :"
        End With
    End Sub
    ''' <summary>
    ''' This initializes the properties of the SSN User Control.
    ''' </summary>
    Public Sub GetSSNTypeList(ByVal strSSNType As String)
        SSN.GetSSNTypeList(strSSNType)
    End Sub
    Public Function RetrieveXMLObject() As ArrayList
        Dim alData As New ArrayList
        Dim objSSN As XMLTypes.cXMLObject

        ' Labels are skipped, and entries come out in the group box's control order. The SSN
        ' control yields two entries, TaxNumber and then TaxType.
        For Each ctrl As Control In Me.grbAdditionalInformation.Controls
            'Trap all Controls on form
            If TypeOf ctrl Is System.Windows.Forms.Label Then
            ElseIf TypeOf ctrl Is SSN.SSN Then

                objSSN = New XMLTypes.cXMLObject()
                With objSSN
                    .CtrlTagName = "TaxNumber"
                    .ElementData = SSN.SSNTaxID
                    ' An unselected value shows the placeholder, so it is stored as an empty
                    ' string instead. The date entry gets no such mapping.
                    If .ElementData = "-- Select One --" Then
                        .ElementData = ""
                    End If
                End With
                alData.Add(objSSN)

                Dim objSSNType As New XMLTypes.cXMLObject
                With objSSNType
                    .CtrlTagName = "TaxType"
                    .ElementData = SSN.TaxIDType
                    If .ElementData = "-- Select One --" Then
                        .ElementData = ""
                    End If
                End With
                alData.Add(objSSNType)
            ElseIf TypeOf ctrl Is StateCountry.StateCountry Then
                Dim objCountry As New XMLTypes.cXMLObject()
                With objCountry
                    ' The country and date entries take their tag name from the control's Tag, so
                    ' the Tag must be set or ToString fails. RetrieveArrayList matches on the same
                    ' Tag.
                    .CtrlTagName = ctrl.Tag.ToString
                    .ElementData = Me.StateCountry1.StateCountry
                    If .ElementData = "-- Select One --" Then
                        .ElementData = ""
                    End If
                End With
                alData.Add(objCountry)
            ElseIf TypeOf ctrl Is PickDate.PickDate Then
                Dim objXMLObject As New XMLTypes.cXMLObject()
                With objXMLObject
                    .CtrlTagName = ctrl.Tag.ToString
                    .ElementData = Me.PickDate.DatePicked
                End With
                alData.Add(objXMLObject)
            End If
        Next

        Return alData
    End Function
    Public Function ClearControls()
        For Each ctrlField As Control In Me.grbAdditionalInformation.Controls
            If TypeOf ctrlField Is System.Windows.Forms.Label Then
            ElseIf TypeOf ctrlField Is SSN.SSN Then
                ' Clears the number, sets RunMatch before the type as RetrieveArrayList also does,
                ' then puts the type back to the placeholder.
                With Me.SSN
                    .SSNTaxID = ""
                    .RunMatch = True
                    .TaxIDType = "-- Select One --"
                End With
            ElseIf TypeOf ctrlField Is StateCountry.StateCountry Then
                Dim stcCountry As StateCountry.StateCountry
                stcCountry = CType(ctrlField, StateCountry.StateCountry)
                With stcCountry
                    .StateCountry = "US - United States"
                End With
            ElseIf TypeOf ctrlField Is PickDate.PickDate Then
                Dim dtpicker As PickDate.PickDate
                dtpicker = CType(ctrlField, PickDate.PickDate)
                With dtpicker
                    .DatePicked = ""
                End With
            End If

        Next
        ' Marks the control as empty so the next load is not skipped by callers checking
        ' AlreadyLoaded.
        AlreadyLoaded = False

    End Function
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        Dim ctrlField As Control
        Dim objXmlObject As XMLTypes.cXMLObject

        ' A Nothing list leaves the controls and AlreadyLoaded unchanged.
        If DataList Is Nothing Then Exit Sub


        ' For each control, only the first pair whose CtrlTagName equals the control's Tag is
        ' used, because Exit For stops the inner loop. This pass fills only the date and country
        ' controls; the SSN fields are handled by the second pass.
        For Each ctrlField In Me.grbAdditionalInformation.Controls
            For Each objXmlObject In DataList
                'Trap all Controls on form
                If ctrlField.Tag = objXmlObject.CtrlTagName Then
                    If TypeOf ctrlField Is PickDate.PickDate Then
                        Dim objPickDate As PickDate.PickDate
                        objPickDate = CType(ctrlField, PickDate.PickDate)
                        objPickDate.DatePicked = objXmlObject.ElementData
                    ElseIf TypeOf ctrlField Is StateCountry.StateCountry Then
                        Dim ctlStateCountry As StateCountry.StateCountry
                        ctlStateCountry = CType(ctrlField, StateCountry.StateCountry)
                        ctlStateCountry.RunMatch = True
                        ctlStateCountry.StateCountry = objXmlObject.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        ' Here every matching pair is applied, so a later duplicate wins. For example, TaxType "A"
        ' followed by TaxType "B" leaves "B".
        For Each objXmlObject In DataList
            Select Case objXmlObject.CtrlTagName
                Case "TaxType"
                    ' RunMatch is set before TaxIDType is assigned, the same order used for the
                    ' country control above.
                    SSN.RunMatch = True
                    SSN.TaxIDType = objXmlObject.ElementData
                Case "TaxNumber"
                    SSN.SSNTaxID = objXmlObject.ElementData
            End Select
        Next
        ' Set True even when no pair matched any field.
        AlreadyLoaded = True
    End Sub
End Class
