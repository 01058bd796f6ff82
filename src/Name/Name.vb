''' <summary>
''' A holder's name: first name, middle initial, last name and suffix. The primary, the spouse and
''' the joint holders each have one.
''' </summary>
Public Class Name

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private blnAlreadyLoaded As Boolean = False
    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property
    Public Property FirstName() As String
        Get
            Return txtFirstName.Text
        End Get
        Set(ByVal Value As String)
            txtFirstName.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Saved under the tag MiddleInitial, the name the data file uses.
    ''' </summary>
    Public Property MiddleName() As String
        Get
            Return txtMiddleInitial.Text
        End Get
        Set(ByVal Value As String)
            txtMiddleInitial.Text = Value
        End Set
    End Property
    Public Property LastName() As String
        Get
            Return txtLastName.Text
        End Get
        Set(ByVal Value As String)
            txtLastName.Text = Value
        End Set
    End Property
    Public Property Suffix() As String
        Get
            Return txtSuffix.Text
        End Get
        Set(ByVal Value As String)
            txtSuffix.Text = Value
        End Set
    End Property

    'Retrieve an XMLObject containing data from all fields
    Public Function RetrieveXMLObject() As ArrayList
        RetrieveXMLObject = New ArrayList
        Dim objXMLObject As XMLTypes.cXMLObject
        For Each objTextBox As Control In grbName.Controls
            If TypeOf objTextBox Is Label Then 'Do nothing for Labels.
            Else
                objXMLObject = New XMLTypes.cXMLObject
                With objXMLObject
                    .CtrlTagName = objTextBox.Tag.ToString
                    .ElementData = objTextBox.Text
                End With
                RetrieveXMLObject.Add(objXMLObject)
            End If
        Next
    End Function

    Public Sub ClearControls()
        For Each objTextBox As Control In grbName.Controls
            If Not TypeOf objTextBox Is Label Then
                objTextBox.Text = ""
            End If
        Next
        AlreadyLoaded = False
    End Sub

    'Step through the arraylist as a lookup table and match
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then 'Trap for bad data
            Exit Sub
        End If
        ' The list also holds tags this control does not show (citizenship, tax number and
        ' others); they match no Tag here and are ignored.
        For Each objTextBox As Control In grbName.Controls
            For Each objXMLObject As XMLTypes.cXMLObject In DataList
                If objTextBox.Tag = objXMLObject.CtrlTagName Then
                    objTextBox.Text = objXMLObject.ElementData
                    Exit For
                End If
            Next
        Next
        AlreadyLoaded = True
    End Sub

End Class
