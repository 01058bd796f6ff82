' A user control that copies the controls in its group box to and from lists of cXMLObject
' tag/value pairs, keyed by each control's Tag. RetrieveXMLObject reads each non-label control
' into a pair. RetrieveArrayList writes matching pairs back and sets AlreadyLoaded, while
' ClearControls blanks the controls and resets that flag. Checking the Yes box sets Options to
' "Yes" and enables the level fields; unchecking sets "No" and disables them.
Imports XMLTypes
Public Class Options
    Inherits System.Windows.Forms.UserControl

#Region "Properties"
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' Enables or disables the level label and its text box together, so they always share one
    ''' state.
    ''' </summary>
    Private Sub FlipOptionLevel(ByVal blnEnabled As Boolean)
        lblLevel.Enabled = blnEnabled
        txtLevel.Enabled = blnEnabled
    End Sub
    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property
    Private strOptions As String = ""
    Public Property Options() As String
        Get
            Return strOptions
        End Get
        Set(ByVal Value As String)
            strOptions = Value
        End Set
    End Property
    Public Property Level() As String
        Get
            Return txtLevel.Text
        End Get
        Set(ByVal Value As String)
            txtLevel.Text = Value
        End Set
    End Property
#End Region

#Region "Controls"
    Private Sub ckOptionsYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckOptionsYes.CheckedChanged
        If ckOptionsYes.Checked = True Then
            ' Setting Checked from code, as RetrieveArrayList and ClearControls do, also raises
            ' this event, so loading or clearing data updates Options and the level fields too.
            Me.Options = "Yes"
            Me.FlipOptionLevel(True)
        Else
            Me.Options = "No"
            Me.FlipOptionLevel(False)
        End If
    End Sub
#End Region

#Region "Handle Control Data"
    Public Function RetrieveXMLObject() As ArrayList

        Dim ctrl As System.Windows.Forms.Control
        Dim ardata As ArrayList
        ardata = New ArrayList()
        For Each ctrl In Me.grbOptions.Controls
            If TypeOf ctrl Is Label Then
                'Do Nothing, Label is not required
            Else
                ' A checkbox is stored as Boolean.ToString, "True" or "False", which CBool in
                ' RetrieveArrayList reads back.
                If TypeOf ctrl Is CheckBox Then
                    Dim el As New XMLTypes.cXMLObject
                    Dim chk As CheckBox = CType(ctrl, CheckBox)
                    With el
                        ' Each non-label control in the group needs a Tag, since its ToString
                        ' becomes the pair's key.
                        .CtrlTagName = chk.Tag.ToString()
                        .ElementData = chk.Checked.ToString()
                    End With
                    ardata.Add(el)
                Else
                    Dim el As New XMLTypes.cXMLObject
                    With el
                        .CtrlTagName = ctrl.Tag.ToString()
                        .ElementData = ctrl.Text.ToString()
                    End With
                    ardata.Add(el)
                End If
            End If
        Next
        Return ardata
    End Function
    Public Function ClearControls()
        Dim ctrl As System.Windows.Forms.Control
        For Each ctrl In Me.grbOptions.Controls
            If TypeOf ctrl Is Label Then
                'Do Nothing, Label is not required
            ElseIf TypeOf ctrl Is CheckBox Then
                Dim chkod As CheckBox = CType(ctrl, CheckBox)
                chkod.Checked = False
            Else
                ctrl.Text = ""
            End If
        Next
        ' Clearing marks the control as not loaded, so callers can tell that data must be loaded
        ' again.
        Me.AlreadyLoaded = False
    End Function
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        ' A Nothing list leaves the controls and AlreadyLoaded unchanged.
        If DataList Is Nothing Then
            Exit Sub
        End If
        Dim objData As XMLTypes.cXMLObject
        For Each ctrl As System.Windows.Forms.Control In Me.grbOptions.Controls
            For Each objData In DataList
                ' Only the first pair with a matching key is applied because of Exit For. If the
                ' list holds two pairs keyed "x", the later one is ignored.
                If ctrl.Tag = objData.CtrlTagName Then
                    If TypeOf ctrl Is CheckBox Then
                        Dim chk As CheckBox = CType(ctrl, CheckBox)
                        ' ElementData for a checkbox must be text that CBool accepts, such as
                        ' "True".
                        chk.Checked = CBool(objData.ElementData)
                    Else
                        ctrl.Text = objData.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        ' This is set even when no key matched any control.
        Me.AlreadyLoaded = True
    End Sub
#End Region

End Class
