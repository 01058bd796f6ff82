' A user control that asks whether a future lump sum is expected and, if so, its source and
' amount. Ticking the yes box records "Yes" in LumpSum and enables the source and amount fields;
' unticking records "No", disables them and blanks them. RetrieveXMLObject and RetrieveArrayList
' move values between the group box's controls and cXMLObject name/value pairs, matching each
' control by its Tag. ClearControls resets the controls and sets AlreadyLoaded to False, while
' RetrieveArrayList sets it to True after loading.
Partial Public Class FutureIncome
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property
    Public Property LumpSum() As String
        Get
            Return strLumpSum
        End Get
        Set(ByVal Value As String)
            strLumpSum = Value
        End Set
    End Property
    Public Property Source() As String
        Get
            Return txtSource.Text
        End Get
        Set(ByVal Value As String)
            txtSource.Text = Value
        End Set
    End Property
    Public Property Amount() As String
        Get
            Return txtAmount.Text
        End Get
        Set(ByVal Value As String)
            txtAmount.Text = Value
        End Set
    End Property

    Private blnAlreadyLoaded As Boolean = False
    Private strLumpSum As String = ""

    ''' <summary>
    ''' This also runs when ClearControls or RetrieveArrayList change the box's Checked value, so
    ''' LumpSum and the fields' enabled state follow loaded or cleared data.
    ''' </summary>
    Private Sub ckFutureIncomeYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFutureIncomeYes.CheckedChanged
        If ckFutureIncomeYes.Checked Then
            LumpSum = "Yes"
            FlipEnabled(True)
        Else
            LumpSum = "No"
            FlipEnabled(False)
        End If
    End Sub

    Private Sub FlipEnabled(ByVal blnEnabled As Boolean)
        lblFutureSource.Enabled = blnEnabled
        txtSource.Enabled = blnEnabled
        lblFutureAmount.Enabled = blnEnabled
        txtAmount.Enabled = blnEnabled
        ' Blanking only on disable means fields that can't be edited carry no leftover text into
        ' RetrieveXMLObject.
        If blnEnabled = False Then
            txtSource.Text = ""
            txtAmount.Text = ""
        End If
    End Sub


    Public Function RetrieveXMLObject() As ArrayList

        Dim arReturnData As New ArrayList

        For Each ctrl As Control In Me.grbIncome.Controls

            If TypeOf (ctrl) Is Label Then

            ElseIf TypeOf (ctrl) Is CheckBox Then

                Dim xmlElement As New XMLTypes.cXMLObject
                Dim cxb As CheckBox

                cxb = ctrl
                With xmlElement
                    ' Every non-label control in the group box needs a Tag, because the Tag
                    ' becomes the element name that RetrieveArrayList matches on.
                    .CtrlTagName = cxb.Tag.ToString
                    ' Boolean.ToString gives "True" or "False", which CBool reads back when
                    ' loading.
                    .ElementData = cxb.Checked.ToString
                End With
                arReturnData.Add(xmlElement)
            Else

                Dim xmlElement As New XMLTypes.cXMLObject
                With xmlElement
                    .CtrlTagName = ctrl.Tag.ToString
                    .ElementData = ctrl.Text.ToString
                End With
                arReturnData.Add(xmlElement)
            End If
        Next

        Return arReturnData

    End Function

    Public Function ClearControls()
        For Each ctrl As Control In Me.grbIncome.Controls

            If TypeOf (ctrl) Is Label Then

            ElseIf TypeOf (ctrl) Is CheckBox Then
                Dim rb As CheckBox
                rb = ctrl
                rb.Checked = False
            Else
                ' Labels are skipped, so their captions survive a clear.
                ctrl.Text = ""
            End If
        Next
        Me.AlreadyLoaded = False
    End Function

    ''' <summary>
    ''' DataList holds inner lists of cXMLObject. Inner lists are applied in order, so if two of
    ''' them both carry a matching element for the same control, the later one's value is the one
    ''' left.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        Dim EmployeeList As ArrayList
        If DataList Is Nothing Then Exit Sub
        For Each EmployeeList In DataList
            For Each ctrl As Control In Me.grbIncome.Controls
                For Each xmlElement As XMLTypes.cXMLObject In EmployeeList
                    If ctrl.Tag = xmlElement.CtrlTagName Then
                        If TypeOf (ctrl) Is CheckBox Then
                            Dim cb As CheckBox
                            cb = ctrl
                            cb.Checked = CBool(xmlElement.ElementData)
                        Else
                            ctrl.Text = xmlElement.ElementData
                        End If
                        ' Only the first element with a matching name in an inner list is applied
                        ' to the control.
                        Exit For
                    End If
                Next

            Next


        Next
        Me.AlreadyLoaded = True
    End Sub
End Class
