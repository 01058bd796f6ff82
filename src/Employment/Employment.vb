''' <summary>
''' Shows an employment section whose fields live in the grbEmployment group box, and keeps them
''' consistent with whichever status radio button is checked. The status handlers record a status
''' string, enable or disable the related fields, and call FlipEmploymentValues so that fields the
''' new status does not use are blanked. RetrieveXMLObject turns each non-label control in the group
''' into a tag and value pair. RetrieveArrayList writes such pairs back by matching tags and then
''' sets AlreadyLoaded, while ClearControls resets every field and clears the flag.
''' GetOccupationList must fill the occupation combo from its XML file before a saved occupation can
''' be matched against its items.
''' </summary>
Public Class Employment
    ''' <summary>
    ''' Set True by RetrieveArrayList and False by ClearControls; nothing else in the class reads
    ''' it.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' Written by the status handlers as "Employed", "Retired", "Unemployed" or "Other", and only
    ''' when a button becomes checked. Unchecking a button, including through ClearControls, leaves
    ''' the last value in place.
    ''' </summary>
    Private strEmployment As String = ""
    ''' <summary>
    ''' Follows cboOccupation only through its SelectedIndexChanged handler. It can therefore differ
    ''' from the combo's visible text when that text is set without the selected index changing.
    ''' </summary>
    Private strOccupation As String = ""

    ''' <summary>
    ''' InitializeComponent must run before any property is used, because most properties read and
    ''' write designer-created controls directly.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Properties "

    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this only stores the string and checks no radio button, so it can disagree with the
    ''' displayed status until a handler overwrites it.
    ''' </summary>
    Public Property Employment() As String
        Get
            Return strEmployment
        End Get
        Set(ByVal Value As String)
            strEmployment = Value
        End Set
    End Property

    ''' <summary>
    ''' This property and the address, zip, city, previous and describe properties hold no copy of
    ''' their values. They read and write the text boxes directly, so ClearControls and
    ''' FlipEmploymentValues change what they return.
    ''' </summary>
    Public Property Employer() As String
        Get
            Return txtEmployer.Text
        End Get
        Set(ByVal Value As String)
            txtEmployer.Text = Value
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

    ''' <summary>
    ''' Passes straight through to StateCountry1, so a cleared control returns the "-- Select One
    ''' --" placeholder rather than an empty string.
    ''' </summary>
    Public Property EmploymentStateCountry() As String
        Get
            Return StateCountry1.StateCountry
        End Get
        Set(ByVal Value As String)
            StateCountry1.StateCountry = Value
        End Set
    End Property

    Public Property Phone() As String
        Get
            Return Telephone1.PhoneNumber
        End Get
        Set(ByVal Value As String)
            Telephone1.PhoneNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this does not move the combo's selection; GetOccupationList does that.
    ''' </summary>
    Public Property Occupation() As String
        Get
            Return strOccupation
        End Get
        Set(ByVal Value As String)
            strOccupation = Value
        End Set
    End Property

    Public Property Previous() As String
        Get
            Return txtPrevious.Text
        End Get
        Set(ByVal Value As String)
            txtPrevious.Text = Value
        End Set
    End Property

    Public Property Describe() As String
        Get
            Return txtDescribe.Text
        End Get
        Set(ByVal Value As String)
            txtDescribe.Text = Value
        End Set
    End Property

#End Region

#Region " Control Private Methods "

    Private Sub cboOccupation_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOccupation.SelectedIndexChanged
        Occupation = cboOccupation.Text
    End Sub

    ''' <summary>
    ''' Blanks, for the chosen status, the fields that status does not use, visiting only the direct
    ''' children of grbEmployment. Example for optRetired: txtPrevious keeps its text, while
    ''' txtDescribe, txtEmployer and the other text boxes are cleared, combos go to index 0, the
    ''' phone is blanked and the state is set to its placeholder. For optCurrentlyEmployed only
    ''' txtPrevious and txtDescribe are cleared.
    ''' </summary>
    Private Sub FlipEmploymentValues(ByVal RadioControl As System.Windows.Forms.RadioButton)

        'Use this subroutine to "Null" the values of the up-level controls. This will prevent
        '"left-over" data from being saved as the XMLObject at the child records.
        Dim ctrl As Control
        Dim cbo As System.Windows.Forms.ComboBox
        Dim telPhone As Telephone.Telephone
        Dim state As StateCountry.StateCountry
        For Each ctrl In Me.grbEmployment.Controls
            If TypeOf ctrl Is System.Windows.Forms.TextBox Then
                Select Case ctrl.Name
                    Case "txtPrevious"
                        If RadioControl.Name = "optRetired" Then Exit Select
                        ctrl.Text = ""
                    Case "txtDescribe"
                        If RadioControl.Name = "optOther" Then Exit Select
                        ctrl.Text = ""
                    ' This branch covers every text box other than the previous and describe
                    ' boxes, which are the fields of the currently employed status.
                    Case Else
                        'Do not null the value
                        If RadioControl.Name = "optCurrentlyEmployed" Then Exit Select
                        ctrl.Text = ""
                End Select
            ElseIf TypeOf ctrl Is System.Windows.Forms.ComboBox Then
                'Do not null the value
                If RadioControl.Name <> "optCurrentlyEmployed" Then
                    cbo = DirectCast(ctrl, System.Windows.Forms.ComboBox)
                    ' The guard avoids an out-of-range index on an empty list. Selecting index 0
                    ' on cboOccupation also raises its SelectedIndexChanged, so Occupation follows
                    ' it.
                    If cbo.Items.Count > 0 Then cbo.SelectedIndex = 0
                End If
            ElseIf TypeOf ctrl Is Telephone.Telephone Then
                'Do not null the value
                If RadioControl.Name <> "optCurrentlyEmployed" Then
                    telPhone = DirectCast(ctrl, Telephone.Telephone)
                    telPhone.PhoneNumber = ""
                End If
            ElseIf TypeOf ctrl Is StateCountry.StateCountry Then
                'Do not null the value
                If RadioControl.Name <> "optCurrentlyEmployed" Then
                    state = DirectCast(ctrl, StateCountry.StateCountry)
                    ' This placeholder must match the string RetrieveXMLObject turns into an empty
                    ' value.
                    state.StateCountry = "-- Select One --"
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' In a radio group, switching raises CheckedChanged on both the old and the new button.
    ''' Leaving this status therefore runs the Else branch and disables the employer fields,
    ''' whichever button is chosen next.
    ''' </summary>
    Private Sub optCurrentlyEmployed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCurrentlyEmployed.CheckedChanged
        If optCurrentlyEmployed.Checked Then
            Employment = "Employed"
            ' enable all employment fields
            FlipEnabled(True)
            FlipEmploymentValues(DirectCast(sender, System.Windows.Forms.RadioButton))
        Else
            ' disable all employment fields
            FlipEnabled(False)
        End If
    End Sub

    ''' <summary>
    ''' Unchecking only disables txtPrevious; its text is blanked later by the FlipEmploymentValues
    ''' call of the newly checked status.
    ''' </summary>
    Private Sub optRetired_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRetired.CheckedChanged
        If optRetired.Checked Then
            Employment = "Retired"
            lblPrevious.Enabled = True
            txtPrevious.Enabled = True
            Me.FlipEmploymentValues(DirectCast(sender, System.Windows.Forms.RadioButton))
        Else
            lblPrevious.Enabled = False
            txtPrevious.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' No Else branch is needed because this status has no fields of its own to enable or disable.
    ''' </summary>
    Private Sub optUnemployed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optUnemployed.CheckedChanged
        If optUnemployed.Checked Then
            Employment = "Unemployed"
            Me.FlipEmploymentValues(DirectCast(sender, System.Windows.Forms.RadioButton))
        End If
    End Sub

    Private Sub optOther_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOther.CheckedChanged
        If optOther.Checked Then
            Employment = "Other"
            lblOther.Enabled = True
            txtDescribe.Enabled = True
            Me.FlipEmploymentValues(DirectCast(sender, System.Windows.Forms.RadioButton))
        Else
            lblOther.Enabled = False
            txtDescribe.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Covers only the currently employed fields. txtPrevious and txtDescribe are toggled by their
    ''' own status handlers.
    ''' </summary>
    Private Sub FlipEnabled(ByVal blnEnabled As Boolean)

        lblEmployer.Enabled = blnEnabled
        txtEmployer.Enabled = blnEnabled
        lblAddress.Enabled = blnEnabled
        txtAddress1.Enabled = blnEnabled
        txtAddress2.Enabled = blnEnabled
        lblCity.Enabled = blnEnabled
        txtCity.Enabled = blnEnabled
        lblZip.Enabled = blnEnabled
        txtZip.Enabled = blnEnabled
        StateCountry1.Enabled = blnEnabled
        Telephone1.Enabled = blnEnabled
        lblOccupation.Enabled = blnEnabled
        cboOccupation.Enabled = blnEnabled

    End Sub

#End Region

#Region " Control Public Methods "

    ''' <summary>
    ''' Reads the schema and then the data from the same file in the XML folder under the
    ''' application's startup path. It appends the trimmed first column of each row of the "Type"
    ''' table. It does not clear the combo first, so callers must do that. Any exception is reported
    ''' in a message box and swallowed.
    ''' </summary>
    Private Sub LoadComboBox(ByVal strResourceName As String, _
        ByVal cboLoader As System.Windows.Forms.ComboBox)

        Try
            'Get the data set based on XSD
            Dim X As Integer, stPath As String
            Dim ds As New DataSet, dt As DataTable, xd As Xml.XmlDataDocument
            stPath = System.Windows.Forms.Application.StartupPath & "\XML\" & strResourceName
            ds.ReadXmlSchema(stPath)
            xd = New Xml.XmlDataDocument(ds)
            xd.Load(stPath)
            dt = xd.DataSet.Tables("Type")
            cboLoader.BeginUpdate()
            For X = 0 To dt.Rows.Count - 1
                cboLoader.Items.Add(dt.Rows(X).Item(0).ToString.Trim)
            Next
            cboLoader.EndUpdate()
        Catch ex As Exception
            MessageBox.Show(strResourceName & " - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the first item from intStartPos onward whose text equals strValue exactly, case
    ''' included. Example: with items "Clerk" and "Nurse", strValue "Nurse" selects index 1. With no
    ''' match the selection is left as it was, which is no selection right after GetOccupationList
    ''' clears the list.
    ''' </summary>
    Private Sub LookUp(ByVal strValue As String, ByVal cboLoader As System.Windows.Forms.ComboBox, _
        ByVal intStartPos As Integer)
        Dim x As Integer
        For x = intStartPos To cboLoader.Items.Count - 1
            If strValue = cboLoader.Items.Item(x).ToString Then
                cboLoader.SelectedIndex = x
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clearing first keeps repeated calls from duplicating the loaded items.
    ''' </summary>
    Public Sub GetOccupationList(ByVal strOccupation As String)
        Me.cboOccupation.Items.Clear()
        Me.LoadComboBox("Occupation.xml", cboOccupation)
        LookUp(strOccupation, cboOccupation, 0)
    End Sub

    Public Sub GetStateCountryControl(ByVal strState As String, ByVal blnState As Boolean)
        'Load the control that is associated with this control
        StateCountry1.GetStateCountryList(strState, blnState, True, True)
    End Sub

    Public Sub SetPhone()
        With Telephone1
            .LabelText = "Telephone :"
            .FontBold = False
        End With
    End Sub

#End Region

#Region " Data Methods "

    ''' <summary>
    ''' Adds one entry per non-label control in grbEmployment, in the order of the Controls
    ''' collection, keyed by each control's Tag. Radio buttons store "True" or "False". Combos fall
    ''' to the last branch and store their Text.
    ''' </summary>
    Public Function RetrieveXMLObject() As System.Collections.ArrayList
        'Instantiate the arry to return
        Dim DataList As New System.Collections.ArrayList()
        Dim objCtrl As Control
        'Loop thru the controls to find controls to save
        For Each objCtrl In Me.grbEmployment.Controls

            If TypeOf objCtrl Is System.Windows.Forms.Label Then
                ' Do nothing
            ElseIf TypeOf objCtrl Is System.Windows.Forms.RadioButton Then
                Dim objCtrlAdd As New XMLTypes.cXMLObject
                Dim opt As System.Windows.Forms.RadioButton = DirectCast(objCtrl, System.Windows.Forms.RadioButton)
                With objCtrlAdd
                    .CtrlTagName = opt.Tag.ToString
                    .ElementData = opt.Checked.ToString
                End With
                DataList.Add(objCtrlAdd)
            ElseIf TypeOf objCtrl Is StateCountry.StateCountry Then
                Dim objCtrlAdd As New XMLTypes.cXMLObject
                Dim state As StateCountry.StateCountry = DirectCast(objCtrl, StateCountry.StateCountry)
                With objCtrlAdd
                    .CtrlTagName = state.Tag.ToString
                    .ElementData = state.StateCountry
                    ' The unselected placeholder is saved as empty. On restore, RetrieveArrayList
                    ' then passes "" rather than the placeholder to StateCountry.
                    If .ElementData = "-- Select One --" Then .ElementData = ""
                End With
                DataList.Add(objCtrlAdd)
            ElseIf TypeOf objCtrl Is Telephone.Telephone Then
                Dim objCtrlAdd As New XMLTypes.cXMLObject
                Dim telPhone As Telephone.Telephone = DirectCast(objCtrl, Telephone.Telephone)
                With objCtrlAdd
                    .CtrlTagName = telPhone.Tag.ToString
                    .ElementData = telPhone.PhoneNumber
                End With
                DataList.Add(objCtrlAdd)
            Else
                'Otherwise (Text box, combo box, etc)
                Dim objCtrlAdd As New XMLTypes.cXMLObject
                With objCtrlAdd
                    .CtrlTagName = objCtrl.Tag.ToString
                    .ElementData = objCtrl.Text.ToString
                    If .ElementData = "-- Select One --" Then .ElementData = ""
                End With
                DataList.Add(objCtrlAdd)
            End If

        Next
        Return DataList
    End Function

    ''' <summary>
    ''' Runs when focus leaves txtZip and only for five-character numeric text: "12345" is looked
    ''' up, while "1234" or "ABCDE" return at once. City and state are changed only when ZipList
    ''' reports a hit.
    ''' </summary>
    Private Sub GetCityState(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZip.Leave
        If Not IsNumeric(txtZip.Text) Then Exit Sub
        If txtZip.Text.Length <> 5 Then Exit Sub
        Dim zipSearch As New ZipLookup.ZipLookup
        With zipSearch
            If .ZipList(txtZip.Text.ToString) Then
                Me.txtCity.Text = .City
                ' RunMatch is set before StateCountry, the same order used in ClearControls and
                ' RetrieveArrayList.
                Me.StateCountry1.RunMatch = True
                Me.StateCountry1.StateCountry = .State
            End If
        End With

    End Sub

    ''' <summary>
    ''' Unchecking the radio buttons raises their CheckedChanged Else branches, which disable the
    ''' dependent fields but leave Employment unchanged. Resetting cboOccupation to index 0 updates
    ''' Occupation through its handler.
    ''' </summary>
    Public Function ClearControls()
        Dim ctrl As Control
        For Each ctrl In Me.grbEmployment.Controls
            If TypeOf ctrl Is System.Windows.Forms.Label Then
                ' Do nothing
            ElseIf TypeOf ctrl Is Telephone.Telephone Then
                With DirectCast(ctrl, Telephone.Telephone)
                    .PhoneNumber = ""
                End With
            ElseIf TypeOf ctrl Is System.Windows.Forms.RadioButton Then
                With DirectCast(ctrl, System.Windows.Forms.RadioButton)
                    .Checked = False
                End With
            ElseIf TypeOf ctrl Is StateCountry.StateCountry Then
                With DirectCast(ctrl, StateCountry.StateCountry)
                    .RunMatch = True
                    .StateCountry = "-- Select One --"
                End With
            ElseIf TypeOf ctrl Is System.Windows.Forms.CheckBox Then
                With DirectCast(ctrl, System.Windows.Forms.CheckBox)
                    .Checked = False
                End With
            ElseIf TypeOf ctrl Is System.Windows.Forms.ComboBox Then
                Dim cb As System.Windows.Forms.ComboBox
                cb = DirectCast(ctrl, System.Windows.Forms.ComboBox)
                If cb.Items.Count > 0 Then
                    cb.SelectedIndex = 0
                End If
            Else
                'Otherwise
                ctrl.Text = ""
            End If
        Next
        Me.AlreadyLoaded = False
    End Function

    ''' <summary>
    ''' For each control, takes the first entry whose tag matches. Controls with no matching entry
    ''' keep their current values, and entries with no matching control are ignored. A Nothing list
    ''' returns before AlreadyLoaded is touched.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As System.Collections.ArrayList)

        If DataList Is Nothing Then Exit Sub

        Dim objCtrl As Control
        Dim objCtrlRetrieve As XMLTypes.cXMLObject
        'Loop thru the controls to find controls to retrieve
        For Each objCtrl In Me.grbEmployment.Controls

            For Each objCtrlRetrieve In DataList

                'This following test is perhaps the central to this entire method.
                'When we retrieved this object saved earlier, we saved only the Tag
                'and Value, not the type. If we retrieve based solely on types, we
                'do not know necessarily that we get the correct value in the right
                'control. For example, we might have a textbox every bit as worthy
                'as a combo box. By testing first for a 'tag' value matching, we
                'ensure that the correct value is passed to the correct object.
                'Furthermore, we exit the For...Loop on the first match, thereby
                'improving performance.

                If objCtrl.Tag = objCtrlRetrieve.CtrlTagName Then

                    ' Setting a radio button checked raises its CheckedChanged, which runs
                    ' FlipEmploymentValues. Values restored earlier in this loop for fields that
                    ' status does not keep are blanked again, so the order of
                    ' grbEmployment.Controls matters.
                    If TypeOf objCtrl Is System.Windows.Forms.RadioButton Then
                        'Some array list objects will not have all controls
                        Dim objRead As System.Windows.Forms.RadioButton
                        objRead = DirectCast(objCtrl, System.Windows.Forms.RadioButton)
                        ' Expects the "True" or "False" text that RetrieveXMLObject stored.
                        objRead.Checked = CBool(objCtrlRetrieve.ElementData) 'This will convert "true|false" to boolean
                    ElseIf TypeOf objCtrl Is Telephone.Telephone Then
                        Dim objRead As Telephone.Telephone
                        objRead = DirectCast(objCtrl, Telephone.Telephone)
                        objRead.PhoneNumber = objCtrlRetrieve.ElementData
                    ElseIf TypeOf objCtrl Is StateCountry.StateCountry Then
                        Dim objRead As StateCountry.StateCountry
                        objRead = DirectCast(objCtrl, StateCountry.StateCountry)
                        objRead.RunMatch = True
                        objRead.StateCountry = objCtrlRetrieve.ElementData
                    ElseIf TypeOf objCtrl Is System.Windows.Forms.ComboBox Then
                        FindComboMatch(DirectCast(objCtrl, System.Windows.Forms.ComboBox), objCtrlRetrieve.ElementData)
                    Else 'text box, etc..
                        objCtrl.Text = objCtrlRetrieve.ElementData
                    End If

                    'Match found, exit loop
                    Exit For

                End If

            Next

        Next
        ' Set even when no tag matched, so it records that a restore ran rather than that any
        ' values were found.
        Me.AlreadyLoaded = True
    End Sub

    ''' <summary>
    ''' Finds the item by selecting each index in turn and comparing the combo's Text. Example: with
    ''' items "A", "B" and "C" and lookup "B", indexes 0 and then 1 are selected before the method
    ''' returns. Each step raises SelectedIndexChanged, so Occupation ends at the matched item.
    ''' </summary>
    Private Sub FindComboMatch( _
            ByVal cboControl As System.Windows.Forms.ComboBox, ByVal strLookupValue As String)
        Dim idx As Integer
        For idx = 0 To cboControl.Items.Count - 1
            cboControl.SelectedIndex = idx
            If cboControl.Text = strLookupValue Then
                Exit Sub
            End If
        Next
        ' An empty value falls back to the first item, the same item FlipEmploymentValues and
        ' ClearControls select. A value not in the list is shown as it was saved.
        If strLookupValue = "" Then
            If cboControl.Items.Count > 0 Then cboControl.SelectedIndex = 0
        Else
            ' The selection is cleared before Text is assigned, so the displayed text is not tied
            ' to any list item.
            cboControl.SelectedIndex = -1
            cboControl.Text = strLookupValue
        End If
    End Sub

#End Region

End Class
