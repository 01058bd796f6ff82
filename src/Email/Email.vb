' User control that moves the text of the email group box's input controls to and from lists of
' tag/data objects. RetrieveXMLObject packs each non-label control's Tag and Text into a
' cXMLObject, and RetrieveArrayList writes the data back by matching each control's Tag to a
' CtrlTagName. AlreadyLoaded is set true after RetrieveArrayList fills the controls and false
' after ClearControls empties them.
Partial Public Class Email
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Records whether RetrieveArrayList has filled the controls since the last ClearControls.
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

    'Email Address
    Public Property PrimaryEmail() As String
        Set(ByVal Value As String)
            Me.txtPrimary.Text = Value
        End Set
        Get
            Return Me.txtPrimary.Text
        End Get
    End Property

    Public Property SecondaryEmail() As String
        Set(ByVal Value As String)
            Me.txtSecondary.Text = Value
        End Set
        Get
            Return Me.txtSecondary.Text
        End Get
    End Property

    Public Function RetrieveXMLObject() As ArrayList
        Dim dataList As ArrayList = New ArrayList
        Dim oControl As Control
        ' Labels are skipped, so the list holds only input controls, in the group box's control
        ' order.
        For Each oControl In Me.grbEmailAddress.Controls
            If TypeOf oControl Is Label Then
            Else
                Dim oXMLObject As XMLTypes.cXMLObject = New XMLTypes.cXMLObject
                With oXMLObject
                    .CtrlTagName = oControl.Tag.ToString()
                    .ElementData = oControl.Text.ToString()
                End With
                dataList.Add(oXMLObject)
            End If
        Next
        Return dataList
    End Function

    Public Function ClearControls()
        Dim oControl As Control
        For Each oControl In Me.grbEmailAddress.Controls
            If TypeOf oControl Is Label Then
            Else
                oControl.Text = ""
            End If
        Next
        AlreadyLoaded = False
    End Function

    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        ' With no list, the controls and AlreadyLoaded keep their current values.
        If DataList Is Nothing Then
            Exit Sub
        End If
        Dim oControl As Control
        For Each oControl In Me.grbEmailAddress.Controls
            Dim oXMLObject As XMLTypes.cXMLObject
            ' The first object with a matching tag wins, and a control with no match keeps its
            ' text. Labels are not skipped here, so a label with a matching Tag is filled as well.
            For Each oXMLObject In DataList
                If oControl.Tag = oXMLObject.CtrlTagName Then
                    oControl.Text = oXMLObject.ElementData
                    Exit For
                End If
            Next oXMLObject
        Next
        AlreadyLoaded = True
    End Sub

End Class
