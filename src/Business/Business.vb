' Holds a business-ownership entry panel whose inputs sit in the grbBusiness group. Checkbox
' handlers turn each check state into a "Yes" or "No" string property and enable or disable the
' dependent inputs. RetrieveXMLObject packs every non-label control's Tag and value into
' cXMLObject items. RetrieveArrayList writes such items back by matching Tags and sets
' AlreadyLoaded, while ClearControls blanks the group and clears that flag.
Option Explicit On
Imports System.Xml

Public Class Business

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region "Public Properties"
    ''' <summary>
    ''' Set to True only by RetrieveArrayList and back to False by ClearControls, so it shows
    ''' whether saved data has been loaded into the controls.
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

    ''' <summary>
    ''' Owner, Succession, KeyPerson and Benefit stay empty strings until their checkbox first
    ''' changes state, after which they hold "Yes" or "No".
    ''' </summary>
    Private strOwner As String = ""
    Public Property Owner() As String
        Get
            Return strOwner
        End Get
        Set(ByVal Value As String)
            strOwner = Value
        End Set
    End Property

    ''' <summary>
    ''' The text-backed properties read and write the textboxes directly, so they always reflect
    ''' what the user sees and keep no separate copy.
    ''' </summary>
    Public Property BusinessName() As String
        Get
            Return txtName.Text
        End Get
        Set(ByVal Value As String)
            txtName.Text = Value
        End Set
    End Property

    Public Property BusinessType() As String
        Get
            Return txtType.Text
        End Get
        Set(ByVal Value As String)
            txtType.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept as raw text; nothing here checks that it is numeric or within 0 to 100.
    ''' </summary>
    Public Property PercentOwner() As String
        Get
            Return txtPercentOwner.Text
        End Get
        Set(ByVal Value As String)
            txtPercentOwner.Text = Value
        End Set
    End Property

    Private strSuccession As String = ""
    Public Property Succession() As String
        Get
            Return strSuccession
        End Get
        Set(ByVal Value As String)
            strSuccession = Value
        End Set
    End Property

    Private strKeyPerson As String = ""
    Public Property KeyPerson() As String
        Get
            Return strKeyPerson
        End Get
        Set(ByVal Value As String)
            strKeyPerson = Value
        End Set
    End Property

    Private strBenefit As String = ""
    Public Property Benefit() As String
        Get
            Return strBenefit
        End Get
        Set(ByVal Value As String)
            strBenefit = Value
        End Set
    End Property

    Public Property Employees() As String
        Get
            Return txtNumEmployees.Text
        End Get
        Set(ByVal Value As String)
            txtNumEmployees.Text = Value
        End Set
    End Property
#End Region

#Region "Event Handlers"
    ''' <summary>
    ''' Unchecking disables the group and unchecks the other checkboxes, and any that were checked
    ''' then fire their own handlers, which set their properties to "No".
    ''' </summary>
    Private Sub chkPartnerOwner_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPartnerOwner.CheckedChanged
        If chkPartnerOwner.Checked = True Then
            Owner = "Yes"
            FlipEnabled(True)
        Else
            Owner = "No"
            FlipEnabled(False)
        End If
    End Sub

    Private Sub ckSuccessionYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSuccessionYes.CheckedChanged
        If ckSuccessionYes.Checked = True Then
            Succession = "Yes"
        Else
            Succession = "No"
        End If
    End Sub

    Private Sub ckKeyYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckKeyYes.CheckedChanged
        If ckKeyYes.Checked = True Then
            KeyPerson = "Yes"
        Else
            KeyPerson = "No"
        End If
    End Sub

    ''' <summary>
    ''' Touches only the employee count inputs, and disabling them also erases the count so a hidden
    ''' value is not kept.
    ''' </summary>
    Private Sub FlipBenefit(ByVal blnEnabled As Boolean)
        lblEmployees.Enabled = blnEnabled
        txtNumEmployees.Enabled = blnEnabled
        If blnEnabled = False Then
            txtNumEmployees.Text = ""
        End If
    End Sub

    Private Sub ckBenefitYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckBenefitYes.CheckedChanged
        If ckBenefitYes.Checked = True Then
            Benefit = "Yes"
            FlipBenefit(True)
        Else
            Benefit = "No"
            FlipBenefit(False)
        End If
    End Sub

    ''' <summary>
    ''' The partner label and checkbox are skipped so the user can always re-enable the group. The
    ''' employee inputs are skipped because FlipBenefit alone governs them, based on ckBenefitYes.
    ''' </summary>
    Private Sub FlipEnabled(ByVal blnEnabled As Boolean)
        Dim ctl As Control
        For Each ctl In Me.grbBusiness.Controls
            Select Case ctl.Name
                Case "lblPartner", "chkPartnerOwner", "lblEmployees", "txtNumEmployees"
                Case Else
                    ctl.Enabled = blnEnabled
            End Select
        Next
        ' Unchecking ckBenefitYes here raises its handler, which calls FlipBenefit(False) and
        ' clears the employee count.
        If blnEnabled = False Then
            For Each ctl In Me.grbBusiness.Controls
                If TypeOf ctl Is CheckBox Then
                    Select Case ctl.Name
                        Case "chkPartnerOwner"
                        Case Else
                            Dim ckbox As CheckBox
                            ckbox = ctl
                            ckbox.Checked = False
                    End Select
                End If
            Next
        End If
    End Sub

#End Region

#Region "XML Business Objects"
    ''' <summary>
    ''' Labels are skipped. Checkboxes store Boolean.ToString ("True" or "False") and every other
    ''' control stores its Text, each keyed by the control's Tag.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        Dim datalist As New ArrayList
        Dim ctl As Control
        For Each ctl In Me.grbBusiness.Controls
            If TypeOf ctl Is Label Then
            ElseIf TypeOf ctl Is CheckBox Then
                Dim dataitem As New XMLTypes.cXMLObject
                Dim ckbox As CheckBox = ctl
                With dataitem
                    ' Tag.ToString requires every non-label control in the group to have a Tag
                    ' set.
                    .CtrlTagName = ckbox.Tag.ToString
                    .ElementData = ckbox.Checked.ToString
                End With
                datalist.Add(dataitem)
            Else
                Dim dataitem As New XMLTypes.cXMLObject
                With dataitem
                    .CtrlTagName = ctl.Tag.ToString
                    .ElementData = ctl.Text.ToString
                End With
                datalist.Add(dataitem)
            End If
        Next
        Return datalist
    End Function

    ''' <summary>
    ''' Unchecking chkPartnerOwner here, if it was checked, runs FlipEnabled(False) through its
    ''' handler and disables the group's other inputs.
    ''' </summary>
    Public Function ClearControls()
        Dim ctl As Control
        For Each ctl In Me.grbBusiness.Controls
            If TypeOf ctl Is Label Then
            ElseIf TypeOf ctl Is RadioButton Then
                Dim rbutton As RadioButton = ctl
                rbutton.Checked = False
            ElseIf TypeOf ctl Is CheckBox Then
                Dim ckbox As CheckBox = ctl
                ckbox.Checked = False
            Else
                ctl.Text = ""
            End If
        Next
        AlreadyLoaded = False
    End Function

    ''' <summary>
    ''' For each control, the first item whose CtrlTagName equals its Tag wins, and controls with no
    ''' matching item keep their current value. Loading in collection order can fire handlers:
    ''' setting chkPartnerOwner from True to False unchecks the other checkboxes and disables the
    ''' inputs.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then
            Exit Sub
        End If
        Dim obj As XMLTypes.cXMLObject
        Dim ctl As Control
        For Each ctl In Me.grbBusiness.Controls
            For Each obj In DataList
                If ctl.Tag = obj.CtrlTagName Then
                    If TypeOf ctl Is CheckBox Then
                        Dim cbobj As CheckBox = ctl
                        ' CBool accepts the "True" and "False" text written by RetrieveXMLObject,
                        ' but other text raises an InvalidCastException.
                        cbobj.Checked = CBool(obj.ElementData)
                    ElseIf TypeOf ctl Is RadioButton Then
                        Dim rbobj As RadioButton = ctl
                        rbobj.Checked = CBool(obj.ElementData)
                    Else
                        ctl.Text = obj.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        ' The flag is set even when the list is empty or nothing matched.
        Me.AlreadyLoaded = True
    End Sub
#End Region


End Class
