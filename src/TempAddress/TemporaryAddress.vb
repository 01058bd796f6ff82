' A panel for editing a temporary address. It exposes its text boxes, state/country control and
' two date pickers as string properties, and tracks a 1099 flag and a frequency through control
' events. A frequency combo box is filled from an XML file under the startup folder, and city and
' state are filled in from a five-digit zip when the zip box loses focus. RetrieveXMLObject,
' ClearControls and RetrieveArrayList each walk the controls of grbTempAddress, using each
' control's Tag as the key that pairs it with a stored value. RetrieveArrayList sets AlreadyLoaded
' to True and ClearControls sets it back to False.
Imports System.Xml

Public Class TemporaryAddress

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Private Variables
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' Holds "Yes" or "No" from the ck1099 handler, and stays "" until the checkbox first changes.
    ''' </summary>
    Private str1099 As String = ""
    ''' <summary>
    ''' Follows cboFrequency's text on selection changes, and stays "" until the first change.
    ''' </summary>
    Private strFrequency As String = ""

#Region " Properties "

    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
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

    Public Property BeginDate() As String
        Get
            Return BeginPickDate.DatePicked
        End Get
        Set(ByVal Value As String)
            BeginPickDate.DatePicked = Value
        End Set
    End Property

    Public Property EndDate() As String
        Get
            Return EndPickDate.DatePicked
        End Get
        Set(ByVal Value As String)
            EndPickDate.DatePicked = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this property directly does not change the cboFrequency selection, so the two can
    ''' differ.
    ''' </summary>
    Public Property Frequency() As String
        Get
            Return strFrequency
        End Get
        Set(ByVal Value As String)
            strFrequency = Value
        End Set
    End Property

    ''' <summary>
    ''' Like Frequency, assigning this does not touch ck1099, so the stored text and the checkbox
    ''' state can differ.
    ''' </summary>
    Public Property Ten99() As String
        Get
            Return str1099
        End Get
        Set(ByVal Value As String)
            str1099 = Value
        End Set
    End Property

#End Region

#Region " Control Events "

    Private Sub ck1099_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ck1099.CheckedChanged
        'When the user has indicated that they want to send 1099's to this address then set the property to 'Yes'
        If ck1099.Checked Then
            Me.Ten99 = "Yes"
        Else
            Me.Ten99 = "No"
        End If
    End Sub

    ''' <summary>
    ''' Text is read after the change, so it is the newly selected item's text. FindComboMatch steps
    ''' through indices, so this fires for every item it passes.
    ''' </summary>
    Private Sub cboFrequency_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFrequency.SelectedIndexChanged
        'Sets the property value to the combo box selection
        Me.Frequency = cboFrequency.Text
    End Sub

#End Region

#Region " Functions and Subs "

    ''' <summary>
    ''' Clears the combo and adds the trimmed first column of each row in the file's "Type" table.
    ''' Any failure, such as a missing file or no "Type" table, is shown in a message box and leaves
    ''' the combo empty or partly filled. It then selects the first item exactly equal to strLookup;
    ''' with no match the selection is left unchanged.
    ''' </summary>
    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As System.Windows.Forms.ComboBox, ByVal strLookup As String)
        'Input: (1) Xml Document Name, (2) Combo Box Control to Populate, (3) Return Record

        cboLoader.Items.Clear()

        Try
            Dim dsData As New DataSet
            ' For example, "Frequency.xml" resolves to StartupPath\XML\Frequency.xml.
            Dim strPath As String = System.Windows.Forms.Application.StartupPath & "\XML\" & strResourceName
            ' The schema is read first so the DataSet already has its tables when the
            ' XmlDataDocument is bound to it; loading the same file then fills their rows.
            dsData.ReadXmlSchema(strPath)
            Dim xmlDoc As New XmlDataDocument(dsData)
            xmlDoc.Load(strPath)
            Dim TypeTable As DataTable = xmlDoc.DataSet.Tables("Type")

            Dim I As Integer
            cboLoader.BeginUpdate()
            For I = 0 To TypeTable.Rows.Count - 1
                cboLoader.Items.Add(TypeTable.Rows(I).Item(0).ToString.Trim)
            Next
            cboLoader.EndUpdate()
        Catch exp As Exception
            MessageBox.Show(strResourceName & " - " & exp.ToString)
        End Try

        'Makes a match
        If strLookup <> "" Then
            Dim I As Integer
            For I = 0 To cboLoader.Items.Count - 1
                If strLookup = cboLoader.Items(I).ToString Then
                    cboLoader.SelectedIndex = I
                    Exit For
                End If
            Next
        End If

    End Sub

    Public Sub GetFrequencyList(ByVal strFrequency As String)
        'Load the combo box with Frequencytypes
        Call LoadComboBox("Frequency.xml", cboFrequency, strFrequency)
    End Sub

    ''' <summary>
    ''' Forwards the state value and flag to the StateCountry control, then bolds its font.
    ''' </summary>
    Public Sub GetStateCountryControl(ByVal strState As String, ByVal blnState As Boolean)
        'State and Country Control
        With StateCountry1
            .GetStateCountryList(strState, blnState, True, True)
            .FontBold = True
        End With
    End Sub

    Public Sub SetDatePicker()
        'Sets the Date Picker control
        With BeginPickDate
            .LabelFontBold = True
            .DatePickerFontBold = False
            .LabelText = "Begin Date :"
        End With
        With EndPickDate
            .LabelFontBold = True
            .DatePickerFontBold = False
            .LabelText = "End Date :"
        End With
    End Sub

    ''' <summary>
    ''' Only a numeric five-character entry is looked up: "02134" passes, while "2134" or
    ''' "02134-1234" exit early.
    ''' </summary>
    Private Sub GetCityState(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZip.Leave
        'Given the user enters a five digit zip code it attempts to find the city and state based on that code.

        If IsNumeric(txtZip.Text) = False Then Exit Sub
        If txtZip.Text.Length <> 5 Then Exit Sub

        Dim State1 As New ZipLookup.ZipLookup
        With State1
            If .ZipList(txtZip.Text.ToString) Then
                txtCity.Text = .City
                ' RunMatch is set before StateCountry is assigned, the same order used in
                ' ClearControls and RetrieveArrayList.
                StateCountry1.RunMatch = True
                StateCountry1.StateCountry = .State
            End If
        End With

    End Sub

#End Region

#Region " Public Functions and Subs "

    ''' <summary>
    ''' Builds one cXMLObject per non-label control in the group, in the group's Controls order.
    ''' Each non-label control needs a Tag, since calling ToString on a Nothing Tag throws a
    ''' NullReferenceException.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        'Gathers the data from the Controls and passes back in the form of an XMLObject ArrayList

        'object for return
        Dim DataList As New ArrayList

        For Each ctrlControl As Control In grbTempAddress.Controls
            If TypeOf ctrlControl Is Label Then
                'do nothing
            ElseIf TypeOf ctrlControl Is CheckBox Then
                Dim CKXMLObject As New XMLTypes.cXMLObject
                Dim ckControl As CheckBox = ctrlControl
                With CKXMLObject
                    .CtrlTagName = ckControl.Tag.ToString
                    ' Checked.ToString gives "True" or "False", which CBool in RetrieveArrayList
                    ' turns back into a Boolean.
                    .ElementData = ckControl.Checked.ToString
                End With
                DataList.Add(CKXMLObject)

            ElseIf TypeOf ctrlControl Is StateCountry.StateCountry Then
                Dim SCXMLObject As New XMLTypes.cXMLObject
                Dim SCControl As StateCountry.StateCountry = ctrlControl
                With SCXMLObject
                    .CtrlTagName = SCControl.Tag.ToString
                    .ElementData = SCControl.StateCountry
                    ' The placeholder entry is saved as "" so an unselected state is stored as
                    ' empty.
                    If .ElementData = "-- Select One --" Then .ElementData = ""
                End With
                DataList.Add(SCXMLObject)

            ElseIf TypeOf ctrlControl Is PickDate.PickDate Then
                Dim PickXMLObject As New XMLTypes.cXMLObject
                Dim PickControl As PickDate.PickDate = ctrlControl
                With PickXMLObject
                    .CtrlTagName = ctrlControl.Tag.ToString
                    .ElementData = PickControl.DatePicked
                End With
                DataList.Add(PickXMLObject)

            Else
                Dim CtrlXMLObject As New XMLTypes.cXMLObject
                With CtrlXMLObject
                    .CtrlTagName = ctrlControl.Tag.ToString
                    .ElementData = ctrlControl.Text.ToString
                    If .ElementData = "-- Select One --" Then .ElementData = ""
                End With
                DataList.Add(CtrlXMLObject)
            End If

        Next

        Return DataList

    End Function

    ''' <summary>
    ''' Combo boxes are reset to their first item rather than blanked, and the StateCountry control
    ''' is reset to the placeholder text.
    ''' </summary>
    Public Function ClearControls()
        'This functions iterates the Controls and clears the data

        For Each ctrlControl As Control In Me.grbTempAddress.Controls
            If TypeOf ctrlControl Is Label Then
                'do nothing
            ElseIf TypeOf ctrlControl Is PickDate.PickDate Then
                Dim PickDateControl As PickDate.PickDate = ctrlControl
                PickDateControl.DatePicked = ""
            ElseIf TypeOf ctrlControl Is StateCountry.StateCountry Then
                Dim StateCountryControl As StateCountry.StateCountry = ctrlControl
                StateCountryControl.RunMatch = True
                StateCountryControl.StateCountry = "-- Select One --"
            ElseIf TypeOf ctrlControl Is CheckBox Then
                Dim ckControl As CheckBox = ctrlControl
                ckControl.Checked = False
            ElseIf TypeOf ctrlControl Is ComboBox Then
                Dim cboControl As ComboBox = ctrlControl
                ' An empty combo box is left as it is.
                If cboControl.Items.Count > 0 Then cboControl.SelectedIndex = 0
            Else
                'Set the text to an empty string value
                ctrlControl.Text = ""
            End If
        Next

        Me.AlreadyLoaded = False

    End Function

    ''' <summary>
    ''' For each control, finds the first list entry whose CtrlTagName equals the Tag and applies
    ''' it. Later entries with the same tag are ignored, and controls with no matching entry keep
    ''' their current values. A Nothing list returns without changing AlreadyLoaded.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        'This Sub receives the DataList and inserts the values of the Controls.

        If DataList Is Nothing Then Exit Sub

        'Declare
        Dim XMLObjects As XMLTypes.cXMLObject

        For Each ctrlControl As Control In grbTempAddress.Controls
            For Each XMLObjects In DataList

                If ctrlControl.Tag = XMLObjects.CtrlTagName Then

                    If TypeOf ctrlControl Is CheckBox Then
                        Dim ck As CheckBox = ctrlControl
                        ' "True" and "False" convert, but any other text, such as "", makes CBool
                        ' throw an InvalidCastException.
                        ck.Checked = CBool(XMLObjects.ElementData)
                    ElseIf TypeOf ctrlControl Is PickDate.PickDate Then
                        Dim dtpControl As PickDate.PickDate = ctrlControl
                        dtpControl.DatePicked = XMLObjects.ElementData
                    ElseIf TypeOf ctrlControl Is StateCountry.StateCountry Then
                        Dim SCcontrol As StateCountry.StateCountry = ctrlControl
                        SCcontrol.RunMatch = True
                        SCcontrol.StateCountry = XMLObjects.ElementData
                    ElseIf TypeOf ctrlControl Is ComboBox Then
                        ' The ComboBox branch comes before the generic branch, so a stored value
                        ' is matched against the list items instead of just being written as text.
                        Call FindComboMatch(ctrlControl, XMLObjects.ElementData)
                    Else
                        ctrlControl.Text = XMLObjects.ElementData
                    End If

                    ' Stops scanning the list once this control has its value.
                    Exit For

                End If

            Next
        Next

        Me.AlreadyLoaded = True

    End Sub

    ''' <summary>
    ''' Selects each index in turn and stops at the first item whose text equals the lookup; for
    ''' items "Monthly" and "Weekly" with lookup "Weekly", it stops at index 1. With no match, an
    ''' empty lookup selects the first item. Any other lookup clears the selection and writes the
    ''' value as the box's text.
    ''' </summary>
    Private Sub FindComboMatch(ByVal cboControl As ComboBox, ByVal strLookupValue As String)
        'Finds the matching combo box value based on the strLookupValue parameter

        Dim i As Integer = 0
        With cboControl
            For i = 0 To cboControl.Items.Count - 1
                ' Each assignment raises SelectedIndexChanged, so any handler on the combo runs
                ' once for every item passed.
                .SelectedIndex = i
                If .Text = strLookupValue Then
                    Exit Sub
                End If
            Next

            'Else set the first item in the combobox to display
            If strLookupValue = "" Then
                If .Items.Count > 0 Then .SelectedIndex = 0
            Else
                .SelectedIndex = -1
                .Text = strLookupValue
            End If
        End With

    End Sub

#End Region

End Class
