' A user control whose seven text boxes are exposed as string properties, and whose group box
' children are moved to and from an ArrayList of cXMLObject pairs, each holding a control's Tag
' and its Text. RetrieveXMLObject builds such a list from the children, RetrieveArrayList writes a
' list back by matching Tag, and ClearControls empties them. The AlreadyLoaded flag is set True by
' loading a list and False by clearing, so callers can tell whether the controls hold loaded data.
Partial Public Class Registration
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Backing field for AlreadyLoaded; it changes only through that property and the load and
    ''' clear methods.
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

    Public Property Line1() As String
        Get
            Return txtLine1.Text
        End Get
        Set(ByVal Value As String)
            txtLine1.Text = Value
        End Set
    End Property

    Public Property Line2() As String
        Get
            Return txtLine2.Text
        End Get
        Set(ByVal Value As String)
            txtLine2.Text = Value
        End Set
    End Property

    Public Property Line3() As String
        Get
            Return txtLine3.Text
        End Get
        Set(ByVal Value As String)
            txtLine3.Text = Value
        End Set
    End Property

    Public Property Line4() As String
        Get
            Return txtLine4.Text
        End Get
        Set(ByVal Value As String)
            txtLine4.Text = Value
        End Set
    End Property

    Public Property Line5() As String
        Get
            Return txtLine5.Text
        End Get
        Set(ByVal Value As String)
            txtLine5.Text = Value
        End Set
    End Property

    Public Property Line6() As String
        Get
            Return txtLine6.Text
        End Get
        Set(ByVal Value As String)
            txtLine6.Text = Value
        End Set
    End Property

    Public Property TitleLines() As String
        Get
            Return txtTitleLines.Text
        End Get
        Set(ByVal Value As String)
            txtTitleLines.Text = Value
        End Set
    End Property

    Public Function RetrieveXMLObject() As ArrayList
        Dim ctlCtrl As Control

        Dim XMLObject As XMLTypes.cXMLObject
        Dim RegistrationList As New ArrayList
        ' The list follows the order of grbRegistration.Controls, so two text boxes and one label
        ' give a list of two objects.
        For Each ctlCtrl In grbRegistration.Controls
            ' Labels hold captions rather than entered data, so they are left out of the list.
            If TypeOf ctlCtrl Is Label Then
            Else
                XMLObject = New XMLTypes.cXMLObject
                With XMLObject
                    .CtrlTagName = ctlCtrl.Tag.ToString
                    .ElementData = ctlCtrl.Text.ToString
                End With
                RegistrationList.Add(XMLObject)
            End If
        Next
        Return RegistrationList
    End Function

    Public Function ClearControls()
        Dim ctlCtrl As Control

        For Each ctlCtrl In grbRegistration.Controls
            ' Labels keep their captions; every other child of the group box is emptied.
            If TypeOf ctlCtrl Is Label Then
            Else
                ctlCtrl.Text = ""
            End If
        Next

        AlreadyLoaded = False
    End Function

    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        Dim ctlCtrl As Control
        Dim ListObject As XMLTypes.cXMLObject

        ' With no list, the controls and AlreadyLoaded are left as they were.
        If DataList Is Nothing Then
            Exit Sub
        End If

        For Each ctlCtrl In grbRegistration.Controls
            For Each ListObject In DataList
                ' The first entry whose CtrlTagName equals the control's Tag wins, and later
                ' entries with the same tag are ignored. A control with no matching entry keeps
                ' its current text.
                If ctlCtrl.Tag = ListObject.CtrlTagName Then
                    ctlCtrl.Text = ListObject.ElementData
                    Exit For
                End If
            Next
        Next

        ' Set True even if no entry matched any control.
        AlreadyLoaded = True

    End Sub

End Class
