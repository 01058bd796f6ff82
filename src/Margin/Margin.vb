''' <summary>
''' Holds a margin Yes/No choice in a checkbox and moves it to and from lists of XMLTypes.cXMLObject
''' entries keyed by the checkbox Tag. RetrieveXMLObject writes the checked state out,
''' RetrieveArrayList restores it and sets AlreadyLoaded, and ClearControls unchecks the group and
''' clears that flag. Each change of the checkbox rewrites MarginConst, so loading and clearing can
''' update it too.
''' </summary>
Public Class Margin

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Internal Variables "
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' Stays empty until the checkbox first changes state, then holds "Yes" or "No".
    ''' </summary>
    Private strMargin As String = ""
#End Region

#Region " Properties "

    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property

    Public Property MarginConst() As String
        Get
            Return strMargin
        End Get
        Set(ByVal Value As String)
            strMargin = Value
        End Set
    End Property

#End Region

#Region " General Subs & Functions "
    Private Sub ckMarginYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarginYes.CheckedChanged
        If ckMarginYes.Checked Then
            Me.MarginConst = "Yes"
        Else
            Me.MarginConst = "No"
        End If
    End Sub

    Public Function RetrieveXMLObject() As ArrayList
        Dim objXMLObject As New XMLTypes.cXMLObject
        Dim arrXMLADV As New ArrayList
        With objXMLObject
            .CtrlTagName = ckMarginYes.Tag.ToString
            ' Boolean.ToString gives "True" or "False", which CBool in RetrieveArrayList parses
            ' back.
            .ElementData = ckMarginYes.Checked.ToString
        End With
        arrXMLADV.Add(objXMLObject)
        Return arrXMLADV
    End Function

    Public Function ClearControls()
        Dim objctl As Control
        For Each objctl In Me.grpMargin.Controls
            If TypeOf (objctl) Is Label Then
                Continue For
            Else
                ' Every control in the group that is not a Label is cast to CheckBox. Unchecking a
                ' checked box raises CheckedChanged, so MarginConst becomes "No".
                CType(objctl, CheckBox).Checked = False
            End If
        Next
        Me.AlreadyLoaded = False
    End Function

    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        Dim objctl As Control
        Dim objxmlobj As XMLTypes.cXMLObject
        If DataList Is Nothing Then Exit Sub

        For Each objctl In Me.grpMargin.Controls
            For Each objxmlobj In DataList
                ' The first entry whose CtrlTagName matches the control's Tag wins. Controls with
                ' no matching entry keep their current state.
                If objctl.Tag = objxmlobj.CtrlTagName Then
                    CType(objctl, CheckBox).Checked = CBool(objxmlobj.ElementData)
                    Exit For
                End If
            Next
        Next
        ' This is set even when no entry matched.
        Me.AlreadyLoaded = True
    End Sub


#End Region

End Class
