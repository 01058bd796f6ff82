' A group of checkboxes whose states are kept as "Yes"/"No" strings: checking the plan box sets
' Plan to "Yes" and enables the copy box, unchecking sets "No" and disables it, while the copy box
' sets Copy. RetrieveXMLObject saves each checkbox as a tag/value pair, RetrieveArrayList restores
' boxes by matching those tags, and ClearControls unchecks them all. AlreadyLoaded is set after a
' restore and reset by a clear.
Imports XMLTypes

Partial Public Class FinancialPlans

    Private blnAlreadyLoaded As Boolean = False
    Private strPlan As String = ""
    Private strCopy As String = ""

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property

    Public Property Plan() As String
        Get
            Return strPlan
        End Get
        Set(ByVal Value As String)
            strPlan = Value
        End Set
    End Property

    Public Property Copy() As String
        Get
            Return strCopy
        End Get
        Set(ByVal Value As String)
            strCopy = Value
        End Set
    End Property

    ''' <summary>
    ''' Disabling the copy box leaves it checked, so Copy keeps its last value.
    ''' </summary>
    Private Sub FlipPlan(ByVal blnEnabled As Boolean)
        ckCopyYes.Enabled = blnEnabled
    End Sub

    Private Sub ckPlanYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckPlanYes.CheckedChanged
        If ckPlanYes.Checked = True Then
            Plan = "Yes"
            FlipPlan(True)
        Else
            Plan = "No"
            FlipPlan(False)
        End If
    End Sub

    Private Sub ckCopyYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCopyYes.CheckedChanged
        If ckCopyYes.Checked = True Then
            Copy = "Yes"
        Else
            Copy = "No"
        End If
    End Sub

    Public Function RetrieveXMLObject() As ArrayList
        Dim DataList As New ArrayList
        Dim X As Windows.Forms.Control
        Dim Ctrl As Windows.Forms.CheckBox
        Dim XMLObj As XMLTypes.cXMLObject

        For Each X In grbFinancialPlans.Controls
            If TypeOf X Is Label Then
                ' Do Nothing
            ElseIf TypeOf X Is CheckBox Then
                XMLObj = New XMLTypes.cXMLObject
                Ctrl = DirectCast(X, CheckBox)
                With XMLObj
                    ' Every checkbox in the group needs a Tag, since Tag.ToString on a missing Tag
                    ' throws.
                    .CtrlTagName = Ctrl.Tag.ToString
                    ' Boolean.ToString yields "True" or "False", which CBool in RetrieveArrayList
                    ' reads back.
                    .ElementData = Ctrl.Checked.ToString
                End With
                DataList.Add(XMLObj)
            End If
        Next

        Return DataList
    End Function

    Public Function ClearControls()
        Dim X As Windows.Forms.Control
        Dim Ctrl As Windows.Forms.CheckBox

        For Each X In grbFinancialPlans.Controls
            If TypeOf X Is Label Then
                ' Do Nothing
            ElseIf TypeOf X Is CheckBox Then
                Ctrl = DirectCast(X, CheckBox)
                ' CheckedChanged fires only for boxes that were checked, so Plan and Copy fall
                ' back to "No" only in that case.
                Ctrl.Checked = False
            End If
        Next
        AlreadyLoaded = False
    End Function

    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        Dim item As XMLTypes.cXMLObject
        Dim X As Windows.Forms.Control
        Dim Ctrl As System.Windows.Forms.CheckBox

        If DataList Is Nothing Then Exit Sub

        For Each X In grbFinancialPlans.Controls
            For Each item In DataList
                ' The first item with a matching tag wins; Exit For leaves only the inner loop,
                ' and controls with no match keep their state.
                If X.Tag = item.CtrlTagName Then
                    Ctrl = CType(X, System.Windows.Forms.CheckBox)
                    ' This raises CheckedChanged, so Plan, Copy and the copy box's enabled state
                    ' follow the restored values.
                    Ctrl.Checked = CBool(item.ElementData)
                    Exit For
                End If
            Next
        Next
        AlreadyLoaded = True
    End Sub

End Class
