''' <summary>
''' A user control that saves and restores the fields of its grbPublicSecurities group box as a list
''' of XMLTypes.cXMLObject entries keyed by each control's Tag. RetrieveXMLObject builds that list,
''' RetrieveArrayList writes a list back onto the controls and sets AlreadyLoaded, and ClearControls
''' empties the controls and resets AlreadyLoaded. The ckTenPercentYes checkbox drives Security
''' ("Yes" or "No") and whether the names box can be edited, and it also reacts when those methods
''' change its Checked value.
''' </summary>
Public Class PublicSecurities
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Set to True by RetrieveArrayList and to False by ClearControls.
    ''' </summary>
    Dim blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' Stays empty until ckTenPercentYes first changes state.
    ''' </summary>
    Dim strSecurity As String = ""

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

    Public Property Security() As String
        Get
            Return strSecurity
        End Get
        Set(ByVal Value As String)
            strSecurity = Value
        End Set
    End Property

    Public Property Names() As String
        Get
            Return txtNames.Text
        End Get
        Set(ByVal Value As String)
            txtNames.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Disabling also empties txtNames, so typed names do not outlive unchecking the box.
    ''' </summary>
    Private Sub FlipCompany(ByVal blnEnabled As Boolean)

        lblNames.Enabled = blnEnabled
        txtNames.Enabled = blnEnabled
        If blnEnabled = False Then
            txtNames.Text = ""
        End If

    End Sub

    Private Sub ckTenPercentYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTenPercentYes.CheckedChanged

        If ckTenPercentYes.Checked Then
            Me.Security = "Yes"
            FlipCompany(True)
        Else
            Me.Security = "No"
            FlipCompany(False)
        End If

    End Sub
    Public Function RetrieveXMLObject() As ArrayList

        'This is to store the controls on the screen
        Dim DataList As New ArrayList
        Dim ctrl As Control
        Dim objXMLObject As XMLTypes.cXMLObject

        Dim objXMLObjectDivider As XMLTypes.cXMLObject

        ' Labels are skipped. A checkbox is stored as "True" or "False", and any other control
        ' stores its Text. Every non-label control needs a Tag, or Tag.ToString throws.
        For Each ctrl In grbPublicSecurities.Controls

            If TypeOf ctrl Is Label Then
            ElseIf TypeOf ctrl Is CheckBox Then
                objXMLObject = New XMLTypes.cXMLObject

                Dim chkBox As CheckBox
                chkBox = CType(ctrl, CheckBox)

                With objXMLObject
                    .CtrlTagName = chkBox.Tag.ToString
                    .ElementData = chkBox.Checked.ToString
                End With

                DataList.Add(objXMLObject)
            Else
                objXMLObjectDivider = New XMLTypes.cXMLObject

                With objXMLObjectDivider
                    .CtrlTagName = ctrl.Tag.ToString
                    .ElementData = ctrl.Text.ToString
                End With

                DataList.Add(objXMLObjectDivider)
            End If
        Next

        Return DataList

    End Function
    Public Function ClearControls()

        Dim ctrl As Control
        Dim chkBox As CheckBox

        For Each ctrl In grbPublicSecurities.Controls

            If TypeOf ctrl Is Label Then
            ElseIf TypeOf ctrl Is CheckBox Then
                chkBox = CType(ctrl, CheckBox)
                ' Unchecking a checked ckTenPercentYes fires its handler, so Security becomes "No"
                ' and txtNames is cleared and disabled.
                chkBox.Checked = False
            Else
                ctrl.Text = ""
            End If
        Next

        AlreadyLoaded = False

    End Function
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)

        'Put the information back on the screen
        Dim ctrl As Control
        Dim objXMLObject As XMLTypes.cXMLObject

        ' A Nothing list leaves the controls and AlreadyLoaded unchanged.
        If DataList Is Nothing Then

        Else
            For Each ctrl In grbPublicSecurities.Controls
                ' The first entry whose tag matches wins, and later duplicates are ignored.
                ' Controls with no matching entry keep their current value.
                For Each objXMLObject In DataList
                    If ctrl.Tag = objXMLObject.CtrlTagName Then
                        If TypeOf ctrl Is CheckBox Then
                            'Must cast the checkbox, because by default, it is a control,
                            'and its checked property is not accessible by default
                            Dim chkBox As CheckBox
                            chkBox = CType(ctrl, CheckBox)
                            ' The "True" or "False" strings from RetrieveXMLObject convert back,
                            ' but other text throws InvalidCastException. A changed value runs the
                            ' checkbox handler, which updates Security and txtNames.
                            chkBox.Checked = CType(objXMLObject.ElementData, Boolean)
                        Else
                            ctrl.Text = objXMLObject.ElementData
                        End If

                        Exit For
                    End If
                Next
            Next

            AlreadyLoaded = True
        End If

    End Sub

End Class
