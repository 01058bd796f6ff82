' Holds a broker-discretion section of a form: a group box whose checkboxes record whether the
' broker was used and why, plus a text box for an other reason. Checkbox events mirror each box
' into a "Yes"/"No" string property. They enable the reason boxes only while the broker box is
' checked, and keep the reason boxes mutually exclusive. RetrieveXMLObject turns the group's
' controls into cXMLObject pairs keyed by each control's Tag, and RetrieveArrayList writes such a
' list back by matching tags. AlreadyLoaded becomes True after RetrieveArrayList and False after
' ClearControls.
Imports XMLTypes

Partial Public Class BrokerDiscretion
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region "Declared variables"
    ''' <summary>
    ''' Set by RetrieveArrayList and ClearControls; callers can also set it through AlreadyLoaded.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' These four strings stay empty until their checkbox first changes, then hold "Yes" or "No".
    ''' </summary>
    Private strBroker As String = ""
    Private strPreference As String = ""
    Private strTravels As String = ""
    Private strOther As String = ""
#End Region
#Region "Properties"
    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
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
    ''' Unlike the other string properties, OtherName reads and writes the text box directly rather
    ''' than a field.
    ''' </summary>
    Public Property OtherName() As String
        Get
            Return txtOther.Text
        End Get
        Set(ByVal Value As String)
            txtOther.Text = Value
        End Set
    End Property
    Public Property Travels() As String
        Get
            Return strTravels
        End Get
        Set(ByVal Value As String)
            strTravels = Value
        End Set
    End Property
    Public Property Preference() As String
        Get
            Return strPreference
        End Get
        Set(ByVal Value As String)
            strPreference = Value
        End Set
    End Property
    Public Property Broker() As String
        Get
            Return strBroker
        End Get
        Set(ByVal Value As String)
            strBroker = Value
        End Set
    End Property
#End Region
#Region "Private Function"
    ''' <summary>
    ''' Disabling also wipes the text, so an other reason is not kept once the Other box is cleared.
    ''' </summary>
    Private Sub FlipOther(ByVal blnEnabled As Boolean)
        txtOther.Enabled = blnEnabled
        If Not blnEnabled Then txtOther.Text = ""
    End Sub
    Private Sub ckOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckOther.CheckedChanged
        ' Checking Other sets Other to "Yes", enables the text box and unchecks Travels and
        ' Preference. Unchecking sets "No", then disables and empties the text box.
        If ckOther.Checked Then
            Other = "Yes"
            FlipOther(True)
            FlipCheckedFlag(sender)
        Else
            Other = "No"
            FlipOther(False)
        End If
    End Sub
    Private Sub ckTravels_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTravels.CheckedChanged
        If ckTravels.Checked Then
            Travels = "Yes"
            FlipCheckedFlag(sender)
        Else
            Travels = "No"
        End If
    End Sub

    Private Sub ckPreference_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPreference.CheckedChanged
        If ckPreference.Checked Then
            Preference = "Yes"
            FlipCheckedFlag(sender)
        Else
            Preference = "No"
        End If
    End Sub
    ''' <summary>
    ''' Unchecks every checkbox in grbBroker except ckBroker and the one passed in, so at most one
    ''' reason stays checked. Each uncheck fires that box's own handler, which sets its property to
    ''' "No" and, for ckOther, clears txtOther. Boxes are told apart by Name, not by reference.
    ''' </summary>
    Private Sub FlipCheckedFlag(ByVal CheckBoxControl As System.Windows.Forms.CheckBox)
        For Each ctl As Windows.Forms.Control In Me.grbBroker.Controls
            If TypeOf ctl Is CheckBox Then
                If ctl.Name <> "ckBroker" Then
                    Dim chkNew As System.Windows.Forms.CheckBox
                    chkNew = DirectCast(ctl, CheckBox)
                    If chkNew.Name <> CheckBoxControl.Name Then
                        chkNew.Checked = False
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' The reason label and boxes are usable only while ckBroker is checked; disabling them does
    ''' not uncheck them.
    ''' </summary>
    Private Sub FlipReason(ByVal blnEnabled As Boolean)
        Me.lblReason.Enabled = blnEnabled
        Me.ckPreference.Enabled = blnEnabled
        Me.ckTravels.Enabled = blnEnabled
        Me.ckOther.Enabled = blnEnabled
    End Sub
    Private Sub ckBroker_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckBroker.CheckedChanged
        If ckBroker.Checked Then
            Broker = "Yes"
            FlipReason(True)
        Else
            Broker = "No"
            FlipReason(False)
        End If
    End Sub
#End Region
#Region "Retrieve of database Object from Controls..."
    ''' <summary>
    ''' Labels are skipped, and every other control in grbBroker becomes one entry keyed by its Tag,
    ''' so each of those controls needs a Tag set. A checkbox yields "True" or "False", and any
    ''' other control yields its Text. Entries follow the order of the Controls collection.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        Dim DataList As New ArrayList
        For Each ctl As Windows.Forms.Control In Me.grbBroker.Controls
            If TypeOf ctl Is System.Windows.Forms.Label Then
            ElseIf TypeOf ctl Is System.Windows.Forms.CheckBox Then
                Dim _cXMLObject As New cXMLObject
                Dim chkNew As System.Windows.Forms.CheckBox
                chkNew = DirectCast(ctl, CheckBox)
                With _cXMLObject
                    .CtrlTagName = chkNew.Tag.ToString()
                    .ElementData = chkNew.Checked.ToString()
                End With
                DataList.Add(_cXMLObject)
            Else
                Dim _cXMLObject As New cXMLObject
                With _cXMLObject
                    .CtrlTagName = ctl.Tag.ToString()
                    .ElementData = ctl.Text.ToString()
                End With
                DataList.Add(_cXMLObject)
            End If
        Next

        Return DataList
    End Function
#End Region
#Region "Clear control"
    ''' <summary>
    ''' Unchecking each box runs its handler, so the four string properties become "No", the reason
    ''' boxes are disabled and txtOther is emptied. Other non-label controls get empty text.
    ''' </summary>
    Public Function ClearControls()
        For Each ctl As Windows.Forms.Control In Me.grbBroker.Controls
            If TypeOf ctl Is System.Windows.Forms.Label Then
            ElseIf TypeOf ctl Is System.Windows.Forms.CheckBox Then
                Dim chkNew As System.Windows.Forms.CheckBox
                chkNew = DirectCast(ctl, CheckBox)
                chkNew.Checked = False
            Else
                ctl.Text = ""
            End If
        Next
        Me.AlreadyLoaded = False
    End Function
#End Region

    ''' <summary>
    ''' For each control, the first list entry whose CtrlTagName equals the control's Tag is
    ''' applied, and controls with no match keep their values. Checkbox data goes through CBool, so
    ''' the "True"/"False" strings from RetrieveXMLObject round-trip. Setting Checked fires the
    ''' handlers, so the properties and enabled states follow the loaded values.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then Exit Sub
        For Each ctl As Windows.Forms.Control In Me.grbBroker.Controls
            For Each data As cXMLObject In DataList
                If ctl.Tag = data.CtrlTagName Then
                    If TypeOf ctl Is System.Windows.Forms.CheckBox Then
                        Dim chkNew As System.Windows.Forms.CheckBox
                        chkNew = DirectCast(ctl, CheckBox)
                        chkNew.Checked = CBool(data.ElementData)
                    Else
                        ctl.Text = data.ElementData
                    End If
                    ' Leaves only the inner loop, so a later list entry with the same tag is
                    ' ignored for this control.
                    Exit For
                End If
            Next
        Next
        Me.AlreadyLoaded = True
    End Sub
End Class
