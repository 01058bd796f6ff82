' Collects home, work, fax and mobile numbers and a work extension in a group box of child
' controls. The properties read and write the Telephone controls and the extension text box
' directly. RetrieveXMLObject and RetrieveArrayList convert between those child controls and lists
' of cXMLObject pairs, matching each control's Tag to CtrlTagName. AlreadyLoaded becomes True
' after a list is loaded and False after ClearControls, so callers can tell whether the fields
' hold loaded data.
Option Explicit On 

Imports XMLTypes

Public Class Phone

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Backing flag for AlreadyLoaded; only RetrieveArrayList sets it True and only ClearControls
    ''' sets it False.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False

#Region " Property Region "

    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property

    Public Property HomePhone() As String
        Get
            Return HomeTelephone.PhoneNumber
        End Get
        Set(Value As String)
            HomeTelephone.PhoneNumber = Value
        End Set
    End Property

    Public Property WorkPhone() As String
        Get
            Return WorkTelephone.PhoneNumber
        End Get
        Set(Value As String)
            WorkTelephone.PhoneNumber = Value
        End Set
    End Property

    Public Property Extension() As String
        Get
            Return txtWorkExtension.Text
        End Get
        Set(Value As String)
            txtWorkExtension.Text = Value
        End Set
    End Property

    Public Property FaxNumber() As String
        Get
            Return FaxTelephone.PhoneNumber
        End Get
        Set(Value As String)
            FaxTelephone.PhoneNumber = Value
        End Set
    End Property

    Public Property MobilePhone() As String
        Get
            Return MobileTelephone.PhoneNumber
        End Get
        Set(Value As String)
            MobileTelephone.PhoneNumber = Value
        End Set
    End Property

#End Region


#Region " Public Utility Methods Region "

    ''' <summary>
    ''' The constructor does not set these captions, so a caller must call this to label the four
    ''' Telephone controls.
    ''' </summary>
    Public Sub SetLabelText()
        HomeTelephone.LabelText = "Home Phone :"
        WorkTelephone.LabelText = "Work Phone :"
        MobileTelephone.LabelText = "Mobile Phone :"
        FaxTelephone.LabelText = "Fax Number :"
    End Sub

    ''' <summary>
    ''' This procedure is used to retrieve the phone number fields as an array list
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        Dim data As XMLTypes.cXMLObject
        Dim ArrayObject As ArrayList = New ArrayList

        ' Each non-label child adds one entry, in the order of the Controls collection. Every such
        ' child needs a Tag, because Tag.ToString is called on it.
        For Each varCtrl As Control In Me.grbContactInformation.Controls
            If TypeOf varCtrl Is Label Then
                'Just ignore the labels
            ElseIf TypeOf varCtrl Is Telephone.Telephone Then
                Dim telephoneCtrl As Telephone.Telephone = CType(varCtrl, Telephone.Telephone)
                data = New XMLTypes.cXMLObject
                With data
                    .CtrlTagName = varCtrl.Tag.ToString
                    .ElementData = telephoneCtrl.PhoneNumber
                End With
                ArrayObject.Add(data)
            Else
                ' Any other child, such as the extension text box, is saved from its Text.
                data = New XMLTypes.cXMLObject
                With data
                    .CtrlTagName = varCtrl.Tag.ToString
                    .ElementData = varCtrl.Text.ToString
                End With
                ArrayObject.Add(data)
            End If
        Next varCtrl
        Return ArrayObject
    End Function

    ''' <summary>
    ''' Clears all the fields 
    ''' </summary>
    Public Function ClearControls()
        For Each varCtrl As Control In grbContactInformation.Controls
            If TypeOf varCtrl Is System.Windows.Forms.Label Then
                'Dont clear the Labels
            ElseIf TypeOf varCtrl Is Telephone.Telephone Then
                Dim transctrl As Telephone.Telephone
                transctrl = CType(varCtrl, Telephone.Telephone)
                ' Telephone controls are cleared through PhoneNumber, the same value the
                ' properties and RetrieveXMLObject use.
                transctrl.PhoneNumber = ""
            Else
                varCtrl.Text = ""
            End If
        Next
        Me.AlreadyLoaded = False
    End Function

    ''' <summary>
    ''' Other locations pass in a collection that contains the fillable
    ''' phone number fields. This function will parse through the
    ''' collection and fill out the corresponding control
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        Dim xmlobj As XMLTypes.cXMLObject
        ' With no list, the fields and AlreadyLoaded are left as they were.
        If DataList Is Nothing Then Exit Sub
        'Parse the Array
        For Each ctrl As Control In Me.grbContactInformation.Controls
            ' For each control, the first entry whose CtrlTagName matches its Tag is used, and
            ' Exit For leaves only this inner loop. With two entries tagged for the same control,
            ' only the first is applied. A control with no matching entry keeps its current value.
            For Each xmlobj In DataList
                If ctrl.Tag = xmlobj.CtrlTagName Then
                    If TypeOf ctrl Is Telephone.Telephone Then
                        Dim telephoneCtrl As Telephone.Telephone = CType(ctrl, Telephone.Telephone)
                        telephoneCtrl.PhoneNumber = xmlobj.ElementData
                        Exit For
                    Else
                        ctrl.Text = xmlobj.ElementData
                        Exit For
                    End If

                End If
            Next
        Next ctrl
        ' This is set even if no entry matched any control.
        AlreadyLoaded = True
    End Sub

#End Region
End Class
