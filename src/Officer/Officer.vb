' A designer-built control holds an officer check box and a names text box in a group box.
' Checking the box sets OfficerStatus to "Yes" and enables the names field; unchecking sets "No",
' disables the field and empties it. RetrieveXMLObject turns the group's controls into tag and
' value pairs, and RetrieveArrayList writes such pairs back. ClearControls resets the controls,
' and the AlreadyLoaded flag records which of these two ran last.
Option Explicit On 

Imports System.Collections
Public Class Officer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Set True by RetrieveArrayList and False by ClearControls; nothing else in this class changes
    ''' it.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    Private strOfficer As String = ""

    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property

    Public Property OfficerStatus() As String
        Get
            Return strOfficer
        End Get
        Set(ByVal Value As String)
            strOfficer = Value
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
    ''' Disabling also empties the names, so a "No" answer carries no leftover names into
    ''' RetrieveXMLObject.
    ''' </summary>
    Private Sub FlipOfficer(ByVal blnEnabled As Boolean)
        lblNames.Enabled = blnEnabled
        txtNames.Enabled = blnEnabled
        If blnEnabled = False Then
            txtNames.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' This also runs when RetrieveArrayList or ClearControls change Checked, so loading or
    ''' clearing updates the status and the names field too.
    ''' </summary>
    Private Sub chkOfficerYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOfficerYes.CheckedChanged
        If chkOfficerYes.Checked = True Then
            OfficerStatus = "Yes"
            FlipOfficer(True)
        Else
            OfficerStatus = "No"
            FlipOfficer(False)
        End If
    End Sub

    Public Function RetrieveXMLObject() As ArrayList
        Dim aryXMLObject As New ArrayList
        ' Labels are skipped, and every other control in the group needs a Tag, which becomes the
        ' element name.
        For Each ctl As Control In grbOfficer.Controls
            If TypeOf ctl Is System.Windows.Forms.Label Then
            ElseIf TypeOf ctl Is CheckBox Then
                Dim xmlO As New XMLTypes.cXMLObject
                With CType(ctl, CheckBox)
                    xmlO.CtrlTagName = ctl.Tag.ToString
                    xmlO.ElementData = .Checked.ToString
                End With
                aryXMLObject.Add(xmlO)
            Else
                Dim xmlO As New XMLTypes.cXMLObject
                With xmlO
                    .CtrlTagName = ctl.Tag.ToString
                    .ElementData = ctl.Text.ToString
                End With
                aryXMLObject.Add(xmlO)
            End If
        Next
        Return aryXMLObject
    End Function

    Public Function ClearControls()
        For Each ctl As Control In grbOfficer.Controls
            If TypeOf ctl Is System.Windows.Forms.Label Then
            ElseIf TypeOf ctl Is CheckBox Then
                With CType(ctl, CheckBox)
                    .Checked = False
                End With
            Else
                ctl.Text = ""
            End If
        Next
        AlreadyLoaded = False
    End Function

    ''' <summary>
    ''' Each control takes the first entry whose name equals its Tag, and later duplicates are
    ''' ignored. Check box data must convert to Boolean, such as the "True" that RetrieveXMLObject
    ''' writes.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then Exit Sub
        For Each ctl As Control In grbOfficer.Controls
            For Each xmlO As XMLTypes.cXMLObject In DataList
                If (ctl.Tag = xmlO.CtrlTagName) Then
                    If TypeOf ctl Is CheckBox Then
                        Dim ctlCheckBox As CheckBox = CType(ctl, CheckBox)
                        ctlCheckBox.Checked = CType(xmlO.ElementData, Boolean)
                    Else
                        ctl.Text = xmlO.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        ' The flag is set even when no entry matched any control.
        AlreadyLoaded = True
    End Sub

End Class
