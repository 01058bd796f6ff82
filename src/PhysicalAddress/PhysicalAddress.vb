' A user control that edits one postal address: two street lines, city, zip and a state/country
' picker. It moves the address to and from lists of cXMLObject tag/value pairs. RetrieveXMLObject
' reads the non-label children of the group box into such a list, keyed by each control's Tag.
' RetrieveArrayList writes a list back by matching tags, and ClearControls blanks the fields.
' Those last two set AlreadyLoaded to True and False. Leaving the zip box fills the city and state
' from a lookup.
Imports XMLTypes
Imports StateCountry
Imports ZipLookup
Partial Public Class PhysicalAddress
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Set True by RetrieveArrayList and False by ClearControls; nothing in this class reads it.
    ''' </summary>
    Dim blnAlreadyLoaded As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Property AlreadyLoaded() As Boolean
        Get
            Return (blnAlreadyLoaded)
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property

    Public Property State() As String
        Get
            Return (StateCountry1.StateCountry)
        End Get
        Set(ByVal Value As String)
            StateCountry1.StateCountry = Value
        End Set
    End Property

    Public Property FirstStreet() As String
        Get
            Return (txtStreet1.Text)
        End Get
        Set(ByVal Value As String)
            txtStreet1.Text = Value
        End Set
    End Property

    Public Property SecondStreet() As String
        Get
            Return (txtStreet2.Text)
        End Get
        Set(ByVal Value As String)
            txtStreet2.Text = Value
        End Set
    End Property

    Public Property City() As String
        Get
            Return (txtCity.Text)
        End Get
        Set(ByVal Value As String)
            txtCity.Text = Value
        End Set
    End Property

    Public Property Zip() As String
        Get
            Return (txtZip.Text)
        End Get
        Set(ByVal Value As String)
            txtZip.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The bold font is set before the list is filled.
    ''' </summary>
    Public Sub GetStateCountryControl(ByVal strState As String, ByVal blnState As Boolean)
        StateCountry1.FontBold = True
        Call StateCountry1.GetStateCountryList(strState, blnState, True, True)
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the zip box. Text that is not numeric exits at once, and numeric text
    ''' of any length other than five does nothing, so "1234" is ignored while "12345" is looked up.
    ''' </summary>
    Private Sub GetCityState(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZip.Leave
        Dim z As ZipLookup.ZipLookup
        Dim strState As String
        If Not IsNumeric(txtZip.Text) Then
            Exit Sub
        End If
        If txtZip.Text.Length = 5 Then
            z = New ZipLookup.ZipLookup()
            With z
                If .ZipList(txtZip.Text.ToString()) Then
                    txtCity.Text = .City
                    ' RunMatch is set before assigning StateCountry, the same order used in
                    ' ClearControls and RetrieveArrayList.
                    StateCountry1.RunMatch = True
                    strState = .State
                    StateCountry1.StateCountry = strState
                End If
            End With
        End If
    End Sub

    Public Function RetrieveXMLObject() As ArrayList

        Dim objParam As cXMLObject

        Dim Control As Control

        Dim StateCountry As StateCountry.StateCountry
        Dim DataList As New ArrayList


        ' Tag.ToString is called on every non-label child, so each of them needs a Tag set.
        For Each Control In grbPhysicalAddress.Controls
            If TypeOf Control Is Label Then
            ElseIf TypeOf Control Is StateCountry.StateCountry Then
                objParam = New cXMLObject

                StateCountry = CType(Control, StateCountry.StateCountry)
                With objParam
                    .CtrlTagName = StateCountry.Tag.ToString
                    .ElementData = StateCountry.StateCountry
                    ' The placeholder shown when nothing is chosen is stored as an empty string,
                    ' so an unselected picker yields "".
                    If (.ElementData = "-- Select One --") Then
                        .ElementData = ""
                    End If
                End With

                DataList.Add(objParam)
            Else
                objParam = New cXMLObject
                With objParam
                    .CtrlTagName = Control.Tag.ToString
                    .ElementData = Control.Text.ToString
                End With
                DataList.Add(objParam)
            End If
        Next

        Return (DataList)

    End Function

    Public Function ClearControls()
        Dim Control As Control
        Dim StateCountry As StateCountry.StateCountry

        For Each Control In grbPhysicalAddress.Controls
            If TypeOf Control Is Label Then
            ElseIf TypeOf Control Is StateCountry.StateCountry Then
                StateCountry = CType(Control, StateCountry.StateCountry)
                StateCountry.RunMatch = True
                ' This is the same placeholder text that RetrieveXMLObject maps back to "".
                StateCountry.StateCountry = "-- Select One --"
            Else
                Control.Text = ""
            End If
        Next

        AlreadyLoaded = False
    End Function

    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        Dim Control As Control
        Dim objParam As cXMLObject

        ' With no list, the fields and AlreadyLoaded are left as they are.
        If DataList Is Nothing Then Exit Sub

        Dim StateCountry As StateCountry.StateCountry

        For Each Control In grbPhysicalAddress.Controls
            ' Only the first entry whose tag matches is applied. A control with no matching entry
            ' keeps its current text. Labels are not skipped here, so a label with a matching Tag
            ' would get the value as its text.
            For Each objParam In DataList
                If Control.Tag = objParam.CtrlTagName Then
                    If TypeOf Control Is StateCountry.StateCountry Then
                        StateCountry = CType(Control, StateCountry.StateCountry)
                        StateCountry.RunMatch = True
                        StateCountry.StateCountry = objParam.ElementData
                    Else
                        Control.Text = objParam.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        ' Set even when no tag matched.
        AlreadyLoaded = True
    End Sub
End Class
