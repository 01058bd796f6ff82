''' <summary>
''' Captures an optional third-party name behind a checkbox, and moves the values in its group box
''' to and from a list of tag/data objects. Checking the box sets Checked to "Yes" and enables the
''' name field. Unchecking it sets "No", disables the field and blanks the name. RetrieveXMLObject
''' turns each non-label control into a cXMLObject keyed by the control's Tag. RetrieveArrayList
''' writes such a list back by matching tags and sets AlreadyLoaded, which ClearControls resets.
''' </summary>
Public Class ThirdParty
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Set True by RetrieveArrayList and False by ClearControls; nothing else in this class reads
    ''' it.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' Holds "Yes" or "No" once the checkbox has changed, and stays empty until then.
    ''' </summary>
    Private strThird As String = ""
    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property
    Public Property Checked() As String
        Get
            Return strThird
        End Get
        Set(ByVal Value As String)
            strThird = Value
        End Set
    End Property

    Public Property PartyName() As String
        Get
            Return Me.txtName.Text
        End Get
        Set(ByVal Value As String)
            Me.txtName.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Disabling also empties the name, so an unchecked box never leaves an old name in the
    ''' gathered data.
    ''' </summary>
    Private Sub FlipEnabled(ByVal blnEnabled As Boolean)
        Me.lblName.Enabled = blnEnabled
        Me.txtName.Enabled = blnEnabled
        If Not blnEnabled Then
            Me.txtName.Text = ""
        End If
    End Sub
    Private Sub ckThird_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckThird.CheckedChanged
        If Me.ckThird.Checked Then
            Checked = "Yes"
            FlipEnabled(True)
        Else
            Checked = "No"
            FlipEnabled(False)
        End If
    End Sub

    Public Function RetrieveXMLObject() As ArrayList
        Dim DataList As New ArrayList
        ' Labels are skipped, and every other control needs a Tag, since ToString on Nothing
        ' throws. A checkbox is stored as the text "True" or "False".
        For Each ctrl As Control In Me.grbThirdParty.Controls
            If TypeOf ctrl Is Label Then

            ElseIf TypeOf ctrl Is CheckBox Then
                Dim objectCheck As New XMLTypes.cXMLObject
                Dim RealCheckBox As CheckBox = CType(ctrl, CheckBox)
                With objectCheck
                    .CtrlTagName = RealCheckBox.Tag.ToString
                    .ElementData = RealCheckBox.Checked.ToString
                End With
                DataList.Add(objectCheck)
            Else
                Dim TextObject As New XMLTypes.cXMLObject
                With TextObject
                    .CtrlTagName = ctrl.Tag.ToString
                    .ElementData = ctrl.Text.ToString
                End With
                DataList.Add(TextObject)
            End If
        Next
        Return DataList
    End Function
    Public Function ClearControls()
        For Each ctrl As Control In Me.grbThirdParty.Controls
            If TypeOf ctrl Is Label Then

            ElseIf TypeOf ctrl Is CheckBox Then
                Dim RealCheckBox As CheckBox = CType(ctrl, CheckBox)
                ' Unchecking raises CheckedChanged, which sets Checked to "No" and blanks and
                ' disables the name field.
                RealCheckBox.Checked = False
            Else
                ctrl.Text = ""
            End If
        Next
        Me.AlreadyLoaded = False
    End Function
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then
            Exit Sub
        End If
        ' For each control, the first list entry with a matching tag wins and any later duplicates
        ' are ignored. Checkbox data must convert to Boolean, for example "True".
        For Each ctrl As Control In grbThirdParty.Controls
            For Each dataobj As XMLTypes.cXMLObject In DataList
                If ctrl.Tag = dataobj.CtrlTagName Then
                    If TypeOf ctrl Is CheckBox Then
                        Dim RealCheckBox As CheckBox = CType(ctrl, CheckBox)
                        RealCheckBox.Checked = CType(dataobj.ElementData, Boolean)
                    Else
                        ctrl.Text = dataobj.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        ' Set even when no tag matched any control.
        Me.AlreadyLoaded = True
    End Sub

End Class
