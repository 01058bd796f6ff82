' Backs an address entry user control whose text boxes and two state/country child controls are
' the only storage, so every property reads or writes a control directly. Leaving the zip box with
' a five-character numeric value looks up the city and state and fills them in. RetrieveXMLObject,
' RetrieveArrayList and ClearControls each walk the controls of grbAddress and skip labels. The
' first two pair each control with a cXMLObject by its Tag, so saving and reloading works only
' when every non-label control has a distinct Tag.
Imports XMLTypes.cXMLObject
Imports StateCountry
Imports ZipLookup.ZipLookup
Partial Public Class Address

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Set to True by RetrieveArrayList and back to False by ClearControls; callers may also set it
    ''' through AlreadyLoaded.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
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
    Public Property AddressLine1() As String
        Get
            Return txtAddress1.Text
        End Get
        Set(ByVal Value As String)
            txtAddress1.Text = Value
        End Set
    End Property
    Public Property AddressLine2() As String
        Get
            Return txtAddress2.Text
        End Get
        Set(ByVal Value As String)
            txtAddress2.Text = Value
        End Set
    End Property
    Public Property Apt() As String
        Get
            Return txtApt.Text
        End Get
        Set(ByVal Value As String)
            txtApt.Text = Value
        End Set
    End Property

    Public Property Zip() As String
        Get
            Return txtZip.Text
        End Get
        Set(ByVal Value As String)
            txtZip.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Residence is the country-of-residence control StateCountry2, while StateCountry below is
    ''' StateCountry1.
    ''' </summary>
    Public Property Residence() As String
        'Set Country Of Residence
        Get
            Return StateCountry2.StateCountry
        End Get
        Set(ByVal Value As String)
            StateCountry2.StateCountry = Value
        End Set
    End Property
    Public Property StateCountry() As String
        'Set State or Country 
        Get
            Return StateCountry1.StateCountry
        End Get
        Set(ByVal Value As String)
            StateCountry1.StateCountry = Value

        End Set
    End Property
    ''' <summary>
    ''' Runs when focus leaves the zip box. Input such as "1234" or "12-34" exits early. If ZipList
    ''' returns False, city and state are left as they are.
    ''' </summary>
    Private Sub GetCityState(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtZip.Leave
        'Try to look up city and state if not entered.
        If Not IsNumeric(txtZip.Text) Then Exit Sub
        If txtZip.Text.Length <> 5 Then Exit Sub

        Dim zl As New ZipLookup.ZipLookup
        With zl
            If .ZipList(txtZip.Text.ToString) Then
                txtCity.Text = .City
                ' RunMatch is set to True before every StateCountry assignment in this class,
                ' including those in ClearControls and RetrieveArrayList.
                StateCountry1.RunMatch = True
                StateCountry1.StateCountry = .State
            End If
        End With

    End Sub

    Private Sub txtZip_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtZip.LostFocus
        ' Writes the box's text back through the Zip property, which stores it in the same box.
        Zip = txtZip.Text
    End Sub
    Public Sub GetStateCountryControl(ByVal strState As String, ByVal blnState As Boolean)
        'Set up the address state/country control 
        With StateCountry1
            .FontBold = True
            ' The third argument is True for the state control here and False for the country
            ' control in GetCountryList.
            .GetStateCountryList(strState, blnState, True, True)
        End With
    End Sub
    Public Sub GetCountryList(ByVal strCountry As String, ByVal blnState As Boolean)
        'Set up the address country control
        With StateCountry2
            .FontBold = True
            .Combo = 296
            .LabelText = "Country of Residence :"
            .GetStateCountryList(strCountry, blnState, False, True)
        End With
    End Sub
    ''' <summary>
    ''' Builds one cXMLObject per non-label control, in grbAddress.Controls order. Each control must
    ''' have a Tag, because Tag.ToString fails on Nothing.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        'Return address information
        Dim ct As System.Windows.Forms.Control
        Dim scCtrl As StateCountry.StateCountry
        Dim aXML As New ArrayList
        Dim [cobj] As XMLTypes.cXMLObject
        For Each ct In grbAddress.Controls
            If Not TypeOf ct Is Label Then
                If TypeOf ct Is StateCountry.StateCountry Then
                    [cobj] = New XMLTypes.cXMLObject
                    scCtrl = CType(ct, StateCountry.StateCountry)
                    With [cobj]
                        .CtrlTagName = ct.Tag.ToString
                        .ElementData = scCtrl.StateCountry
                        ' An unselected list is saved as an empty string rather than as the
                        ' placeholder text.
                        If .ElementData = "-- Select One --" Then .ElementData = ""
                    End With
                    aXML.Add([cobj])
                Else
                    [cobj] = New XMLTypes.cXMLObject
                    With [cobj]
                        .CtrlTagName = ct.Tag.ToString
                        .ElementData = ct.Text.ToString
                    End With
                    aXML.Add([cobj])
                End If
            End If
        Next
        Return aXML
    End Function

    ''' <summary>
    ''' Resets StateCountry1 to the placeholder, any other state/country control to "US - United
    ''' States", and every other non-label control to empty text.
    ''' </summary>
    Public Function ClearControls()
        'Clear Address user control
        Dim ct As System.Windows.Forms.Control
        Dim stCntry As StateCountry.StateCountry
        For Each ct In grbAddress.Controls
            If Not TypeOf ct Is Label Then
                If TypeOf ct Is StateCountry.StateCountry Then
                    stCntry = CType(ct, StateCountry.StateCountry)
                    stCntry.RunMatch = True
                    If stCntry.Name = "StateCountry1" Then
                        stCntry.StateCountry = "-- Select One --"
                    Else
                        stCntry.StateCountry = "US - United States"
                    End If
                Else
                    ct.Text = ""
                End If
            End If
        Next
        AlreadyLoaded = False
    End Function
    ''' <summary>
    ''' For each control, uses the first DataList entry whose CtrlTagName equals its Tag. Later
    ''' entries with the same name are ignored, and controls with no match keep their current
    ''' values.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        'Load the address controls with the array passed
        If DataList Is Nothing Then
            ' A Nothing list changes nothing, not even AlreadyLoaded. An empty list still sets
            ' AlreadyLoaded to True.
            Exit Sub
        Else
            Dim ct As System.Windows.Forms.Control
            For Each ct In grbAddress.Controls
                Dim xmlObject As XMLTypes.cXMLObject
                For Each xmlObject In DataList
                    ' Tag is an Object, so this compares it with the string by loose runtime
                    ' comparison rather than by reference.
                    If ct.Tag = xmlObject.CtrlTagName Then
                        If TypeOf ct Is StateCountry.StateCountry Then
                            Dim stCntry As StateCountry.StateCountry = CType(ct, StateCountry.StateCountry)
                            stCntry.RunMatch = True
                            stCntry.StateCountry = xmlObject.ElementData
                        Else
                            ct.Text = xmlObject.ElementData
                        End If
                        Exit For
                    End If
                Next
            Next
            AlreadyLoaded = True
        End If
    End Sub
End Class
