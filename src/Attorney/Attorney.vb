' A panel of controls inside the grbAttorney group box that captures an attorney's name, company,
' address, state and phone, plus three Yes/No check boxes. Ticking ckAttorneyYes enables the other
' controls; unticking it disables and empties them. The check box handlers keep the Attorney,
' Contact and Share strings in step with their boxes. Leaving the zip box fills in city and state
' from a lookup. RetrieveXMLObject turns the group's controls into a list of cXMLObject entries
' keyed by each control's Tag, RetrieveArrayList writes such a list back and sets AlreadyLoaded,
' and ClearControls empties the controls and resets that flag.
Partial Public Class Attorney

    ''' <summary>
    ''' Set to True by RetrieveArrayList and to False by ClearControls, so callers can tell whether
    ''' saved data has been loaded.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' Holds "Yes" or "No" only after ckAttorneyYes has changed at least once; until then it stays
    ''' "". strContact and strShare behave the same way with their own boxes.
    ''' </summary>
    Private strAttorney As String = ""
    Private strContact As String = ""
    Private strShare As String = ""

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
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

    Public WriteOnly Property GroupHeading() As String
        Set(ByVal Value As String)
            grbAttorney.Text = Value
        End Set
    End Property

    Public WriteOnly Property CheckBoxHeading() As String
        Set(ByVal Value As String)
            ckAttorneyYes.Text = Value
        End Set
    End Property

    Public Property Attorney() As String
        Get
            Return strAttorney
        End Get
        Set(ByVal Value As String)
            strAttorney = Value
        End Set
    End Property
    Public Property AttorneyName() As String
        Get
            Return txtName.Text
        End Get
        Set(ByVal Value As String)
            txtName.Text = Value
        End Set
    End Property
    Public Property Contact() As String
        Get
            Return strContact
        End Get
        Set(ByVal Value As String)
            strContact = Value
        End Set
    End Property
    Public Property Share() As String
        Get
            Return strShare
        End Get
        Set(ByVal Value As String)
            strShare = Value
        End Set
    End Property

    Public Property Company() As String
        Get
            Return txtCompany.Text
        End Get
        Set(ByVal Value As String)
            txtCompany.Text = Value
        End Set
    End Property

    Public Property Address1() As String
        Get
            Return txtAddress1.Text
        End Get
        Set(ByVal Value As String)
            txtAddress1.Text = Value
        End Set
    End Property

    Public Property Address2() As String
        Get
            Return txtAddress2.Text
        End Get
        Set(ByVal Value As String)
            txtAddress2.Text = Value
        End Set
    End Property

    Public Property Zip() As String
        Get
            Return txtZip.Text
        End Get
        Set(ByVal Value As String)
            txtZip.Text = Value
        End Set
    End Property

    Public Property City() As String
        Get
            Return txtCity.Text
        End Get
        Set(ByVal Value As String)
            txtCity.Text = Value
        End Set
    End Property

    Public Property State() As String
        Get
            Return StateCountry1.StateCountry
        End Get
        Set(ByVal Value As String)
            StateCountry1.StateCountry = Value
        End Set
    End Property

    Public Property Phone() As String
        Get
            Return Telephone.PhoneNumber
        End Get
        Set(ByVal Value As String)
            Telephone.PhoneNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' Skips the master check box and its label by name, so the user can always tick the box again.
    ''' When disabling, it also empties each control: a check box is unticked, the phone is blanked,
    ''' the state returns to its "-- Select One --" entry, and any other non-label control has its
    ''' text cleared. Labels keep their text. Unticking a box fires its CheckedChanged handler, so a
    ''' box wired to the handlers below also sets its field to "No".
    ''' </summary>
    Private Sub FlipControls(ByVal blnEnabled As Boolean)

        Dim ctl As Control
        Dim ckbox As CheckBox
        For Each ctl In grbAttorney.Controls
            If ctl.Name = "ckAttorneyYes" Or ctl.Name = "lblAttorney" Then
            Else
                ctl.Enabled = blnEnabled
                If blnEnabled = False Then
                    If TypeOf ctl Is Label Then
                    ElseIf TypeOf ctl Is CheckBox Then
                        ckbox = ctl
                        ckbox.Checked = False
                    ElseIf TypeOf ctl Is Telephone.Telephone Then
                        Telephone.PhoneNumber = ""
                    ElseIf TypeOf ctl Is StateCountry.StateCountry Then
                        With StateCountry1
                            .RunMatch = True
                            .StateCountry = "-- Select One --"
                        End With
                    Else
                        ctl.Text = ""
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each change of the master box both records the answer and enables or disables and empties
    ''' the rest of the group.
    ''' </summary>
    Private Sub ckAttorneyYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAttorneyYes.CheckedChanged
        If ckAttorneyYes.Checked Then
            Attorney = "Yes"
            FlipControls(True)
        Else
            Attorney = "No"
            FlipControls(False)
        End If
    End Sub

    Private Sub ckContactYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckContactYes.CheckedChanged
        If ckContactYes.Checked Then
            Contact = "Yes"
        Else
            Contact = "No"
        End If
    End Sub

    Private Sub ckShareYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckShareYes.CheckedChanged
        If ckShareYes.Checked Then
            Share = "Yes"
        Else
            Share = "No"
        End If
    End Sub

    ''' <summary>
    ''' Passes the state value and flag straight to the StateCountry control, with its other two
    ''' arguments set to True.
    ''' </summary>
    Public Sub GetStateCountryControl(ByVal strState As String, _
    ByVal blnState As Boolean)
        StateCountry1.GetStateCountryList(strState, blnState, True, True)
    End Sub

    Public Sub SetPhone()
        With Telephone
            .LabelText = "Phone :"
            .FontBold = False
        End With
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the zip box. A value such as "12345" passes both checks and is looked
    ''' up; "1234" is skipped for its length and "12-345" is skipped because it is not numeric. City
    ''' and state change only when ZipList returns True, so a failed lookup leaves the user's
    ''' entries as they were.
    ''' </summary>
    Private Sub GetCityState(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZip.Leave

        If Not IsNumeric(txtZip.Text) Then
            Exit Sub
        End If

        If txtZip.Text.Length = 5 Then
            Dim ZipLook As New ZipLookup.ZipLookup
            With ZipLook
                If .ZipList(txtZip.Text.ToString) Then
                    txtCity.Text = .City
                    ' RunMatch is set to True before StateCountry is assigned, and every place in
                    ' this class that sets the state does the same.
                    StateCountry1.RunMatch = True
                    StateCountry1.StateCountry = .State
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Builds one entry per non-label control, in the order the controls appear in
    ''' grbAttorney.Controls. Each such control must therefore have a Tag that is not Nothing,
    ''' because its ToString is called to get the key.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList

        Dim ctl As Control
        Dim objData As ArrayList = New ArrayList()
        Dim ck As CheckBox
        Dim stateCtl As StateCountry.StateCountry
        Dim tele As Telephone.Telephone
        Dim objChckbox, objText, objStateCountry, objTelephone As XMLTypes.cXMLObject

        For Each ctl In grbAttorney.Controls
            If TypeOf ctl Is Label Then
            ElseIf TypeOf ctl Is CheckBox Then
                objChckbox = New XMLTypes.cXMLObject
                ck = ctl
                With objChckbox
                    .CtrlTagName = ck.Tag.ToString
                    ' Boolean.ToString stores the state as "True" or "False", and
                    ' RetrieveArrayList turns that text back into a Boolean.
                    .ElementData = ck.Checked.ToString
                End With
                objData.Add(objChckbox)
            ElseIf TypeOf ctl Is StateCountry.StateCountry Then
                objStateCountry = New XMLTypes.cXMLObject
                stateCtl = ctl
                With objStateCountry
                    .CtrlTagName = ctl.Tag.ToString()
                    .ElementData = stateCtl.StateCountry
                    ' The placeholder is saved as "", so an unselected state is not stored as
                    ' though it were a real value.
                    If .ElementData = "-- Select One --" Then
                        .ElementData = ""
                    End If
                End With
                objData.Add(objStateCountry)
            ElseIf TypeOf ctl Is Telephone.Telephone Then
                objTelephone = New XMLTypes.cXMLObject
                tele = ctl
                With objTelephone
                    .CtrlTagName = ctl.Tag.ToString
                    .ElementData = tele.PhoneNumber
                End With
                objData.Add(objTelephone)
            Else
                objText = New XMLTypes.cXMLObject
                With objText
                    .CtrlTagName = ctl.Tag.ToString
                    .ElementData = ctl.Text.ToString
                End With
                objData.Add(objText)
            End If
        Next ctl

        Return objData
    End Function

    ''' <summary>
    ''' Empties the controls in the same ways FlipControls does, but it does not disable them and it
    ''' skips no control by name. It then marks the panel as not loaded.
    ''' </summary>
    Public Function ClearControls()
        Dim ctl As Control
        Dim tele As Telephone.Telephone
        Dim stateCtl As StateCountry.StateCountry
        Dim chkbx As CheckBox
        For Each ctl In grbAttorney.Controls
            If TypeOf ctl Is Label Then
            ElseIf TypeOf ctl Is Telephone.Telephone Then
                tele = ctl
                tele.PhoneNumber = ""
            ElseIf TypeOf ctl Is StateCountry.StateCountry Then
                stateCtl = ctl
                stateCtl.RunMatch = True
                stateCtl.StateCountry = "-- Select One --"
            ElseIf TypeOf ctl Is CheckBox Then
                chkbx = ctl
                chkbx.Checked = False
            Else
                ctl.Text = ""
            End If
        Next
        AlreadyLoaded = False
    End Function

    ''' <summary>
    ''' For each control, it scans the list and applies the first entry whose CtrlTagName equals the
    ''' control's Tag. Exit For leaves only the inner loop, so the outer loop carries on to the next
    ''' control. A control with no matching entry keeps its current value. A DataList of Nothing
    ''' returns at once and leaves AlreadyLoaded unchanged.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)

        If DataList Is Nothing Then Exit Sub
        Dim ctl As Control
        Dim data As XMLTypes.cXMLObject
        Dim stateCtl As StateCountry.StateCountry
        Dim tele As Telephone.Telephone
        Dim chkBx As CheckBox
        For Each ctl In grbAttorney.Controls
            For Each data In DataList
                If ctl.Tag = data.CtrlTagName Then
                    If TypeOf ctl Is CheckBox Then
                        chkBx = ctl
                        ' The "True" or "False" text is converted to Boolean on assignment. If the
                        ' value changes, this fires the box's handler, so loading ckAttorneyYes
                        ' also enables the group, or disables and empties it.
                        chkBx.Checked = data.ElementData
                    ElseIf TypeOf ctl Is Telephone.Telephone Then
                        tele = ctl
                        tele.PhoneNumber = data.ElementData
                    ElseIf TypeOf ctl Is StateCountry.StateCountry Then
                        stateCtl = ctl
                        stateCtl.RunMatch = True
                        ' A state saved as "" is written back as "" rather than as the "-- Select
                        ' One --" placeholder.
                        stateCtl.StateCountry = data.ElementData
                    Else
                        ctl.Text = data.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        AlreadyLoaded = True
    End Sub
End Class
