' Lets the user record a bank's name, which services it offers and a free-text description of
' other services, all inside the grbBank group box. Each checkbox handler copies the box's state
' into a matching "Yes"/"No" string property, while BankName and describe read and write their
' text boxes directly. RetrieveXMLObject turns the group box's non-label controls into cXMLObject
' entries keyed by each control's Tag. RetrieveArrayList puts such a list back by matching those
' Tags, and ClearControls resets the controls. AlreadyLoaded is set to True by a load and to False
' by a clear.
Imports XMLTypes

Partial Public Class Bank
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Nothing in this class reads this flag; only RetrieveArrayList and ClearControls write it.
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

    Public Property BankName() As String
        Get
            Return Me.txtName.Text
        End Get
        Set(ByVal Value As String)
            Me.txtName.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' These start empty rather than "No", so each one holds "Yes" or "No" only after its checkbox
    ''' has changed state. Setting a checkbox to the value it already has raises no CheckedChanged
    ''' event and leaves the string as it was.
    ''' </summary>
    Private strChecking As String = ""
    Private strMoneyMarket As String = ""
    Private strOnline As String = ""
    Private strTrust As String = ""
    Private strSavings As String = ""
    Private strCDs As String = ""
    Private strOther As String = ""

    Public Property Checking() As String
        Get
            Return strChecking
        End Get
        Set(ByVal Value As String)
            strChecking = Value
        End Set
    End Property

    Public Property MoneyMarket() As String
        Get
            Return strMoneyMarket
        End Get
        Set(ByVal Value As String)
            strMoneyMarket = Value
        End Set
    End Property

    Public Property Online() As String
        Get
            Return strOnline
        End Get
        Set(ByVal Value As String)
            strOnline = Value
        End Set
    End Property

    Public Property Trust() As String
        Get
            Return strTrust
        End Get
        Set(ByVal Value As String)
            strTrust = Value
        End Set
    End Property

    Public Property Savings() As String
        Get
            Return strSavings
        End Get
        Set(ByVal Value As String)
            strSavings = Value
        End Set
    End Property

    Public Property CDs() As String
        Get
            Return strCDs
        End Get
        Set(ByVal Value As String)
            strCDs = Value
        End Set
    End Property

    Public Property Other() As String
        Get
            Return strOther
        End Get
        Set(ByVal Value As String)
            strOther = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter and setter work on txtOther directly. ckOther's handler enables that box when
    ''' ckOther is checked and disables it when ckOther is cleared.
    ''' </summary>
    Public Property describe() As String
        Get
            Return txtOther.Text
        End Get
        Set(ByVal Value As String)
            txtOther.Text = Value
        End Set
    End Property

    Private Sub ckChecking_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckChecking.CheckedChanged
        If Me.ckChecking.Checked Then
            Me.Checking = "Yes"
        Else
            Me.Checking = "No"
        End If
    End Sub

    Private Sub ckMoneyMarket_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMoneyMarket.CheckedChanged
        If Me.ckMoneyMarket.Checked Then
            Me.MoneyMarket = "Yes"
        Else
            Me.MoneyMarket = "No"
        End If
    End Sub

    Private Sub ckCDs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCDs.CheckedChanged
        If Me.ckCDs.Checked Then
            Me.CDs = "Yes"
        Else
            Me.CDs = "No"
        End If
    End Sub

    Private Sub FlipOther(ByVal blnEnabled As Boolean)
        Me.txtOther.Enabled = blnEnabled
    End Sub

    Private Sub ckOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckOther.CheckedChanged
        If Me.ckOther.Checked Then
            Me.Other = "Yes"
            FlipOther(True)
        Else
            Me.Other = "No"
            FlipOther(False)
        End If
    End Sub

    Private Sub ckTrustServices_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTrustServices.CheckedChanged
        If Me.ckTrustServices.Checked Then
            Me.Trust = "Yes"
        Else
            Me.Trust = "No"
        End If
    End Sub

    Private Sub ckSavings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSavings.CheckedChanged
        If Me.ckSavings.Checked Then
            Me.Savings = "Yes"
        Else
            Me.Savings = "No"
        End If
    End Sub

    Private Sub ckOnlineBanking_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckOnlineBanking.CheckedChanged
        If Me.ckOnlineBanking.Checked Then
            Me.Online = "Yes"
        Else
            Me.Online = "No"
        End If
    End Sub

    ''' <summary>
    ''' Builds one entry per non-label control, in the order of grbBank.Controls. Every such control
    ''' must have a Tag, because Tag.ToString is called with no null check.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        Dim nextControl As Control
        Dim aXMLObject As New ArrayList()

        For Each nextControl In Me.grbBank.Controls
            If TypeOf (nextControl) Is Label Then
                'do nothing
            ElseIf TypeOf (nextControl) Is CheckBox Then
                Dim cXMLObject1 As New cXMLObject
                Dim ck As CheckBox = CType(nextControl, CheckBox)
                With cXMLObject1
                    .CtrlTagName = ck.Tag.ToString
                    ' This stores Checked.ToString, which is "True" or "False", not the "Yes"/"No"
                    ' text kept in the properties. RetrieveArrayList relies on that form when it
                    ' converts the value back to Boolean.
                    .ElementData = ck.Checked.ToString
                End With
                aXMLObject.Add(cXMLObject1)
            Else
                Dim cXMLObject1 As New cXMLObject
                With cXMLObject1
                    ' Controls other than checkboxes, such as the name and description text boxes,
                    ' contribute their Text.
                    .CtrlTagName = nextControl.Tag.ToString
                    .ElementData = nextControl.Text.ToString
                End With
                aXMLObject.Add(cXMLObject1)
            End If
        Next
        Return aXMLObject
    End Function


    ''' <summary>
    ''' Unchecking a box raises its CheckedChanged handler. A box that was checked therefore sets
    ''' its property to "No", and clearing ckOther also disables txtOther.
    ''' </summary>
    Public Function ClearControls()
        Dim nextControl As Control

        For Each nextControl In Me.grbBank.Controls
            If TypeOf (nextControl) Is Label Then
                'do nothing
            ElseIf TypeOf (nextControl) Is CheckBox Then
                Dim ck As CheckBox = CType(nextControl, CheckBox)
                ck.Checked = False
            Else
                nextControl.Text = ""
            End If
        Next
        Me.AlreadyLoaded = False
    End Function


    ''' <summary>
    ''' For each control, the inner loop scans DataList for the first entry whose CtrlTagName equals
    ''' the control's Tag. Exit For stops at that match, so later entries with the same tag are
    ''' ignored. Controls with no matching entry keep their current values. When DataList is
    ''' Nothing, the method returns before setting AlreadyLoaded.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        Dim nextControl As Control
        Dim nextLoopObject As cXMLObject
        If DataList Is Nothing Then
            Exit Sub
        End If

        For Each nextControl In Me.grbBank.Controls

            For Each nextLoopObject In DataList

                ' Unlike the other two loops, this one does not skip labels, so a label whose Tag
                ' matches an entry gets its text replaced.
                If nextControl.Tag = nextLoopObject.CtrlTagName Then
                    If TypeOf (nextControl) Is CheckBox Then
                        Dim ck As CheckBox = CType(nextControl, CheckBox)
                        ' The conversion accepts strings like "True" or "False", as written by
                        ' RetrieveXMLObject, and throws on text it cannot read as a Boolean.
                        ' Changing Checked here raises the box's handler, which refreshes the
                        ' matching "Yes"/"No" property.
                        ck.Checked = CType(nextLoopObject.ElementData, Boolean)
                    Else
                        nextControl.Text = nextLoopObject.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        Me.AlreadyLoaded = True
    End Sub


End Class
