' Keeps a set of yes/no transaction-type choices that the user makes with checkboxes inside the
' grbTrans group box. Each checkbox's CheckedChanged handler writes "Yes" or "No" into a matching
' string property. RetrieveXMLObject exports every non-label control in grbTrans as a cXMLObject
' that pairs the control's Tag with its checked state. RetrieveArrayList restores those states by
' matching Tags, and ClearControls unchecks every box. AlreadyLoaded becomes True after a restore
' and False after a clear, but nothing in this file reads it.
Imports XMLTypes

Partial Public Class TrustTransactions

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Set to True only by RetrieveArrayList and to False only by ClearControls.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False

    Public Property AlreadyLoaded() As Boolean
        Get
            Return Me.blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            Me.blnAlreadyLoaded = Value
        End Set
    End Property

#Region "  Data Members "

    ''' <summary>
    ''' Each field starts as "" until its checkbox handler first runs, so an untouched box reads as
    ''' "" rather than "No". The public setters below store any string and do not update the
    ''' checkboxes.
    ''' </summary>
    Private strCorporateEquity As String = ""
    Private strCorporateDebt As String = ""
    Private strGovernmentSecurity As String = ""
    Private strSecurityOptions As String = ""
    Private strCommodityFutures As String = ""
    Private strPhysicalCommodities As String = ""
    Private strAgencySecurities As String = ""
    Private strMunicipalSecurities As String = ""
    Private strMarginTransactions As String = ""
    Private strShortSelling As String = ""
    Private strCommodityOptions As String = ""

    Public Property CorporateEquity() As String
        Get
            Return Me.strCorporateEquity
        End Get
        Set(ByVal Value As String)
            strCorporateEquity = Value
        End Set
    End Property

    Public Property CorporateDebt() As String
        Get
            Return Me.strCorporateDebt
        End Get
        Set(ByVal Value As String)
            strCorporateDebt = Value
        End Set
    End Property

    Public Property GovernmentSecurities() As String
        Get
            Return Me.strGovernmentSecurity
        End Get
        Set(ByVal Value As String)
            strGovernmentSecurity = Value
        End Set
    End Property

    Public Property SecurityOptions() As String
        Get
            Return Me.strSecurityOptions
        End Get
        Set(ByVal Value As String)
            strSecurityOptions = Value
        End Set
    End Property

    Public Property CommodityFutures() As String
        Get
            Return Me.strCommodityFutures
        End Get
        Set(ByVal Value As String)
            strCommodityFutures = Value
        End Set
    End Property

    Public Property PhysicalCommodities() As String
        Get
            Return Me.strPhysicalCommodities
        End Get
        Set(ByVal Value As String)
            strPhysicalCommodities = Value
        End Set
    End Property

    Public Property AgencySecurities() As String
        Get
            Return Me.strAgencySecurities
        End Get
        Set(ByVal Value As String)
            strAgencySecurities = Value
        End Set
    End Property

    Public Property MunicipalSecurities() As String
        Get
            Return Me.strMunicipalSecurities
        End Get
        Set(ByVal Value As String)
            strMunicipalSecurities = Value
        End Set
    End Property

    Public Property MarginTransactions() As String
        Get
            Return Me.strMarginTransactions
        End Get
        Set(ByVal Value As String)
            strMarginTransactions = Value
        End Set
    End Property

    Public Property ShortSelling() As String
        Get
            Return Me.strShortSelling
        End Get
        Set(ByVal Value As String)
            strShortSelling = Value
        End Set
    End Property

    Public Property CommodityOptions() As String
        Get
            Return Me.strCommodityOptions
        End Get
        Set(ByVal Value As String)
            strCommodityOptions = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The same pattern repeats for each checkbox below. CheckedChanged fires on user clicks and
    ''' also when code changes Checked, such as ClearControls or RetrieveArrayList. It does not fire
    ''' when Checked is set to the value it already has.
    ''' </summary>
    Private Sub ckCorpEquity_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCorpEquity.CheckedChanged
        If Me.ckCorpEquity.Checked = True Then
            Me.CorporateEquity = "Yes"
        Else
            Me.CorporateEquity = "No"
        End If
    End Sub

    Private Sub ckCorpDebt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCorpDebt.CheckedChanged
        If Me.ckCorpDebt.Checked = True Then
            Me.CorporateDebt = "Yes"
        Else
            Me.CorporateDebt = "No"
        End If
    End Sub

    Private Sub ckGovt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckGovt.CheckedChanged
        If Me.ckGovt.Checked = True Then
            Me.GovernmentSecurities = "Yes"
        Else
            Me.GovernmentSecurities = "No"
        End If
    End Sub

    Private Sub ckAgency_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAgency.CheckedChanged
        If Me.ckAgency.Checked = True Then
            Me.AgencySecurities = "Yes"
        Else
            Me.AgencySecurities = "No"
        End If
    End Sub

    Private Sub ckMuni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckMuni.CheckedChanged
        If Me.ckMuni.Checked = True Then
            Me.MunicipalSecurities = "Yes"
        Else
            Me.MunicipalSecurities = "No"
        End If
    End Sub

    Private Sub ckPhysComm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckPhysComm.CheckedChanged
        If Me.ckPhysComm.Checked = True Then
            Me.PhysicalCommodities = "Yes"
        Else
            Me.PhysicalCommodities = "No"
        End If
    End Sub

    Private Sub ckCommOptions_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCommOptions.CheckedChanged
        If Me.ckCommOptions.Checked = True Then
            Me.CommodityOptions = "Yes"
        Else
            Me.CommodityOptions = "No"
        End If
    End Sub

    Private Sub ckCommodity_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCommodity.CheckedChanged
        If Me.ckCommodity.Checked = True Then
            Me.CommodityFutures = "Yes"
        Else
            Me.CommodityFutures = "No"
        End If
    End Sub

    Private Sub ckMargin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckMargin.CheckedChanged
        If Me.ckMargin.Checked = True Then
            Me.MarginTransactions = "Yes"
        Else
            Me.MarginTransactions = "No"
        End If
    End Sub

    Private Sub ckShortSell_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckShortSell.CheckedChanged
        If Me.ckShortSell.Checked = True Then
            Me.ShortSelling = "Yes"
        Else
            Me.ShortSelling = "No"
        End If
    End Sub

    Private Sub ckSecOptions_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSecOptions.CheckedChanged
        If Me.ckSecOptions.Checked = True Then
            Me.SecurityOptions = "Yes"
        Else
            Me.SecurityOptions = "No"
        End If
    End Sub

    ''' <summary>
    ''' The output follows the order of grbTrans.Controls. Every control that is not a Label is cast
    ''' to CheckBox, so any other control type placed in the group box makes CType throw
    ''' InvalidCastException.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        Dim arrlX As New ArrayList
        For Each cControl As Control In Me.grbTrans.Controls
            If TypeOf (cControl) Is Label Then
                ' Nothing       
            Else
                Dim cXML As New cXMLObject
                Dim chk As CheckBox
                chk = CType(cControl, System.Windows.Forms.CheckBox)
                With cXML
                    ' Each checkbox needs a Tag, because calling ToString on a missing Tag throws
                    ' NullReferenceException.
                    .CtrlTagName = chk.Tag.ToString()
                    ' Boolean.ToString gives "True" or "False" here, not the "Yes"/"No" text held
                    ' in the properties.
                    .ElementData = chk.Checked.ToString()
                End With
                arrlX.Add(cXML)
            End If
        Next
        Return arrlX
    End Function

    ''' <summary>
    ''' Unchecking raises CheckedChanged only for boxes that were checked, which turns their
    ''' properties to "No". Boxes that were never checked keep "" in their properties.
    ''' </summary>
    Public Function ClearControls()
        Dim cControl As Control
        For Each cControl In grbTrans.Controls
            If TypeOf (cControl) Is Label Then
                'do nothing  
            Else
                Dim ckBox As CheckBox
                ckBox = CType(cControl, CheckBox)
                ckBox.Checked = False
            End If
        Next
        Me.AlreadyLoaded = False
    End Function

    ''' <summary>
    ''' A Nothing list returns at once and leaves AlreadyLoaded unchanged. For each control, the
    ''' list is scanned until the first entry whose CtrlTagName equals the control's Tag. Later
    ''' entries with the same name are ignored, and controls with no match keep their current state.
    ''' Labels are compared too, so a Label whose Tag matched an entry would fail the CheckBox cast.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then Exit Sub
        Dim cControl As Control
        Dim cXML As XMLTypes.cXMLObject
        For Each cControl In grbTrans.Controls
            For Each cXML In DataList
                ' Tag is an Object, so this compares an Object with a String through late-bound
                ' equality.
                If cControl.Tag = cXML.CtrlTagName Then
                    Dim cChk As CheckBox
                    cChk = CType(cControl, CheckBox)
                    ' The string ElementData is converted to Boolean by VB conversion rules.
                    ' "True" and "False" from RetrieveXMLObject round-trip correctly, but text
                    ' that cannot convert throws InvalidCastException. For example, an entry with
                    ' ElementData "True" checks a box that was unchecked, which fires its handler
                    ' and sets the property to "Yes".
                    cChk.Checked = cXML.ElementData
                    ' This exits only the inner loop over DataList, and the outer loop moves on to
                    ' the next control.
                    Exit For
                End If
            Next
        Next
        ' Set even when no Tag matched any entry.
        Me.AlreadyLoaded = True
    End Sub

End Class
