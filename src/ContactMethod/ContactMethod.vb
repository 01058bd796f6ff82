' Presents a choice of contact method (mail, phone or email) in a group box and keeps the chosen
' method, email address, location and best time in private string fields as the user changes radio
' buttons and combo boxes. Each of the three combo boxes is filled from an XML file in the
' application's XML folder, with an optional value preselected. Controls in the group box are
' round-tripped through ArrayLists of cXMLObject keyed by each control's Tag: RetrieveXMLObject
' reads them out, RetrieveArrayList writes them back and sets AlreadyLoaded, and ClearControls
' resets them and clears that flag. Checking the phone or email option enables that option's
' controls, and unchecking it disables them and resets their selections.
Imports System.Xml
Imports XMLTypes

Public Class ContactMethod

    ''' <summary>
    ''' Set True by RetrieveArrayList after data has been applied and back to False by
    ''' ClearControls.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' Holds "Mail", "Phone" or "Email" as assigned by the radio handlers; unchecking an option
    ''' does not clear it.
    ''' </summary>
    Private strMethod As String = ""
    Private strAddress As String = ""
    Private strLocation As String = ""
    Private strBestTime As String = ""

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
    Public Property Method() As String
        Get
            Return strMethod
        End Get
        Set(ByVal Value As String)
            strMethod = Value
        End Set
    End Property
    Public Property Address() As String
        Get
            Return strAddress
        End Get
        Set(ByVal Value As String)
            strAddress = Value
        End Set
    End Property
    Public Property PreferredLocation() As String
        Get
            Return strLocation
        End Get
        Set(ByVal Value As String)
            strLocation = Value
        End Set
    End Property
    ''' <summary>
    ''' Backed by strBestTime, so this returns the best-time combo text, not the location.
    ''' </summary>
    Public Property Contact() As String
        Get
            Return strBestTime
        End Get
        Set(ByVal Value As String)
            strBestTime = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the checkbox directly, so FlipEmailMethod(False) unchecking it changes this
    ''' value too.
    ''' </summary>
    Public Property EmailInfo() As Boolean
        Get
            Return ckEmailInformationYes.Checked
        End Get
        Set(ByVal Value As Boolean)
            ckEmailInformationYes.Checked = Value
        End Set
    End Property

    ''' <summary>
    ''' Mail has no controls of its own, so this only records the method.
    ''' </summary>
    Private Sub optPreferredMethodMail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPreferredMethodMail.CheckedChanged
        If Me.optPreferredMethodMail.Checked Then
            Me.Method = "Mail"
        End If
    End Sub

    ''' <summary>
    ''' When disabling, each combo is reset to its first item. The Items.Count guard avoids setting
    ''' index 0 on an empty list. Setting SelectedIndex raises SelectedIndexChanged, so
    ''' PreferredLocation and Contact also take the first item's text.
    ''' </summary>
    Private Sub FlipPhoneMethod(ByVal blnEnabled As Boolean)
        Me.lblBestTime.Enabled = blnEnabled
        Me.cboBestTime.Enabled = blnEnabled
        Me.lblLocationPreference.Enabled = blnEnabled
        Me.cboLocationPreference.Enabled = blnEnabled
        If Not blnEnabled Then
            If Me.cboBestTime.Items.Count > 0 Then
                Me.cboBestTime.SelectedIndex = 0
            End If
            If Me.cboLocationPreference.Items.Count > 0 Then
                Me.cboLocationPreference.SelectedIndex = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as FlipPhoneMethod; disabling also unchecks the email-information box and
    ''' resets Address through the combo's change event.
    ''' </summary>
    Private Sub FlipEmailMethod(ByVal blnEnabled As Boolean)
        Me.lblPreferredEmail.Enabled = blnEnabled
        Me.cboPreferredAddress.Enabled = blnEnabled
        Me.ckEmailInformationYes.Enabled = blnEnabled
        If Not blnEnabled Then
            If Me.cboPreferredAddress.Items.Count > 0 Then
                Me.cboPreferredAddress.SelectedIndex = 0
            End If
            Me.ckEmailInformationYes.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Both branches are needed because CheckedChanged also fires on the button losing its check.
    ''' Switching from Phone to Email disables the phone controls here while the Email handler
    ''' enables its own.
    ''' </summary>
    Private Sub optPreferredMethodPhone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPreferredMethodPhone.CheckedChanged
        If Me.optPreferredMethodPhone.Checked Then
            Me.Method = "Phone"
            Me.FlipPhoneMethod(True)
        Else
            Me.FlipPhoneMethod(False)
        End If
    End Sub

    Private Sub optPreferredMethodEmail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPreferredMethodEmail.CheckedChanged
        If Me.optPreferredMethodEmail.Checked Then
            Me.Method = "Email"
            Me.FlipEmailMethod(True)
        Else
            Me.FlipEmailMethod(False)
        End If
    End Sub

    ''' <summary>
    ''' Also runs whenever code sets SelectedIndex, as in FlipEmailMethod, ClearControls and
    ''' FindComboMatch, so Address follows those resets.
    ''' </summary>
    Private Sub cboPreferredAddress_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPreferredAddress.SelectedIndexChanged
        Me.Address = Me.cboPreferredAddress.Text
    End Sub

    Private Sub cboLocationPreference_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLocationPreference.SelectedIndexChanged
        Me.PreferredLocation = Me.cboLocationPreference.Text
    End Sub

    Private Sub cboBestTime_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBestTime.SelectedIndexChanged
        Me.Contact = Me.cboBestTime.Text
    End Sub
    ''' <summary>
    ''' Fills the combo with the trimmed first column of each row in the "Type" table, then selects
    ''' the item exactly equal to strLookup. The comparison is case-sensitive, and no match leaves
    ''' no selection. On any error the message box shows the file name and exception. The list may
    ''' then be empty or partial, and the lookup still runs.
    ''' </summary>
    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As ComboBox, ByVal strLookup As String)
        Dim intControlIndex As Integer

        cboLoader.Items.Clear()

        Try
            Dim ds As New DataSet
            Dim dTable As DataTable
            Dim fName As String

            'this is to resource the name of the xml type file with.xsd   
            fName = Application.StartupPath & "\XML\" & strResourceName
            ' The same file supplies the schema and the data. The schema must be read before the
            ' XmlDataDocument is built on the dataset, so that Load fills its tables.
            ds.ReadXmlSchema(fName)

            Dim xAccountTypeXML As XmlDataDocument
            xAccountTypeXML = New XmlDataDocument(ds)
            xAccountTypeXML.Load(fName)

            ' set the rows to every row in Type.xsd
            dTable = xAccountTypeXML.DataSet.Tables("Type")

            ' BeginUpdate and EndUpdate suppress redrawing while items are added one by one.
            cboLoader.BeginUpdate()

            For intControlIndex = 0 To dTable.Rows.Count - 1
                cboLoader.Items.Add(dTable.Rows(intControlIndex)(0).ToString.Trim)
            Next
            cboLoader.EndUpdate()
        Catch Ex As Exception
            MessageBox.Show(strResourceName & " - " & Ex.ToString)
        End Try

        ' An empty lookup skips the search and leaves the combo with no selection.
        If strLookup <> "" Then
            'find match and move to that value
            For intControlIndex = 0 To cboLoader.Items.Count - 1
                If strLookup = cboLoader.Items(intControlIndex).ToString Then
                    cboLoader.SelectedIndex = intControlIndex
                    Exit For
                End If
            Next
        End If

    End Sub
    'this is access by the Form to set default list values for the contact method windows.
    Public Sub GetLocationList(ByVal strLocation As String)
        LoadComboBox("LocationPreference.xml", Me.cboLocationPreference, strLocation)
    End Sub
    Public Sub GetAddressList(ByVal strAddress As String)
        LoadComboBox("EmailPreference.xml", Me.cboPreferredAddress, strAddress)
    End Sub
    Public Sub GetBestContactList(ByVal strBestTime As String)
        LoadComboBox("TimeToContact.xml", Me.cboBestTime, strBestTime)
    End Sub

    ''' <summary>
    ''' Labels are skipped. Check boxes and radio buttons store Checked as "True" or "False", and
    ''' every other control stores its Text. Every other control in the group box needs a Tag,
    ''' because its Tag.ToString is read. Items follow the order of the Controls collection.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        Dim data As New ArrayList
        Dim etlCtrl As Control

        For Each etlCtrl In grbContactMethod.Controls
            If TypeOf etlCtrl Is Label Then
            ElseIf TypeOf etlCtrl Is CheckBox Then
                ' cast this control as a checkbox so we can access the named Checked property
                Dim cbCtrl As CheckBox
                Dim xData As cXMLObject = New cXMLObject

                cbCtrl = CType(etlCtrl, CheckBox)
                With xData
                    .CtrlTagName = cbCtrl.Tag.ToString
                    .ElementData = cbCtrl.Checked.ToString
                End With
                data.Add(xData)
            ElseIf TypeOf etlCtrl Is RadioButton Then
                Dim radioCtrl As RadioButton
                Dim xData As cXMLObject = New cXMLObject

                radioCtrl = CType(etlCtrl, RadioButton)
                With xData
                    .CtrlTagName = radioCtrl.Tag.ToString
                    .ElementData = radioCtrl.Checked.ToString
                End With
                data.Add(xData)
            Else
                Dim xControlObject As cXMLObject = New cXMLObject

                With xControlObject
                    .CtrlTagName = etlCtrl.Tag.ToString
                    .ElementData = etlCtrl.Text.ToString
                End With
                data.Add(xControlObject)
            End If
        Next

        Return data

    End Function

    ''' <summary>
    ''' Unchecking radios fires their CheckedChanged handlers, which disable the phone and email
    ''' controls. Setting a combo to index 0 fires its change event, so the private fields follow
    ''' the reset values.
    ''' </summary>
    Public Function ClearControls()
        Dim etlCtrl As Control

        For Each etlCtrl In Me.grbContactMethod.Controls
            If TypeOf etlCtrl Is Label Then
            ElseIf TypeOf etlCtrl Is CheckBox Then
                Dim c As CheckBox
                c = CType(etlCtrl, CheckBox)
                c.Checked = False
            ElseIf TypeOf etlCtrl Is RadioButton Then
                Dim r As RadioButton
                r = CType(etlCtrl, RadioButton)
                r.Checked = False
            ElseIf TypeOf etlCtrl Is ComboBox Then
                Dim cb As ComboBox
                cb = CType(etlCtrl, ComboBox)
                If cb.Items.Count > 0 Then
                    cb.SelectedIndex = 0
                End If
            Else
                ' has a tag name to match with data we will retrieve
                etlCtrl.Text = ""
            End If
        Next

        Me.AlreadyLoaded = False
    End Function
    ''' <summary>
    ''' For each control, the first entry whose CtrlTagName equals its Tag is applied, and Exit For
    ''' ends only the inner loop. Entries with no matching control are ignored. A Nothing list
    ''' leaves AlreadyLoaded unchanged.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        ' find the control who's Tag value matches the CtrlTagName in xml data object
        Dim data As cXMLObject
        Dim etlCtrl As Control

        If DataList Is Nothing Then
            Exit Sub
        Else

            For Each etlCtrl In grbContactMethod.Controls
                For Each data In DataList
                    If etlCtrl.Tag = data.CtrlTagName Then
                        ' since the control is found, we need to find what TYPE of control is it (Checkbox or regular control) then set.
                        If TypeOf etlCtrl Is CheckBox Then
                            Dim c As CheckBox
                            c = CType(etlCtrl, CheckBox)
                            ' ElementData such as "True" is converted to Boolean implicitly.
                            c.Checked = data.ElementData
                        ElseIf TypeOf etlCtrl Is RadioButton Then
                            ' for Radio button turn it on when the element data is true
                            If data.ElementData Then
                                Dim r As RadioButton
                                r = CType(etlCtrl, RadioButton)
                                r.Checked = data.ElementData
                            End If
                        ElseIf TypeOf etlCtrl Is ComboBox Then
                            FindComboMatch(CType(etlCtrl, ComboBox), data.ElementData)
                        Else
                            etlCtrl.Text = data.ElementData
                        End If
                        Exit For
                    End If
                Next
            Next

            Me.AlreadyLoaded = True
        End If
    End Sub
    ''' <summary>
    ''' Steps SelectedIndex through the items until Text equals the value, so each step raises
    ''' SelectedIndexChanged. For example, with items "Morning" and "Evening" and lookup "Evening",
    ''' it selects index 0, then index 1, and exits.
    ''' </summary>
    Private Sub FindComboMatch(ByVal cboControl As ComboBox, ByVal strLookupValue As String)
        Dim lngItem As Integer = 0
        For lngItem = 0 To cboControl.Items.Count - 1
            cboControl.SelectedIndex = lngItem
            If cboControl.Text = strLookupValue Then
                Exit Sub
            End If
        Next
        ' Reaching here means nothing matched and the last item is selected. An empty value falls
        ' back to the first item. Any other value clears the selection and is placed in Text.
        If strLookupValue = "" Then
            If cboControl.Items.Count > 0 Then cboControl.SelectedIndex = 0
        Else
            cboControl.SelectedIndex = -1
            cboControl.Text = strLookupValue
        End If
    End Sub

End Class
