' A user control pairs a check box with a time-frame combo box and an "Other" text box, and saves
' and restores its state as XMLTypes.cXMLObject lists. Checking the box stores its caption in
' Investment and enables the time-frame controls, while unchecking clears Investment, disables
' them and resets them. GetTimeFrameList fills the combo from an XML file in the startup folder's
' XML directory. RetrieveXMLObject writes each non-label child control out under its Tag, and
' RetrieveArrayList matches stored items back to controls by that Tag. AlreadyLoaded is set True
' after a restore and False after ClearControls.
Imports System.Xml
Imports XMLTypes

Partial Public Class Investment

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Set True by RetrieveArrayList and False by ClearControls; nothing in this class reads it.
    ''' </summary>
    Dim blnAlreadyLoaded As Boolean = False
    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property

    ''' <summary>
    ''' Each new Font copies the control's current font with only the style replaced, so False sets
    ''' Regular and drops any italic or underline as well.
    ''' </summary>
    Public WriteOnly Property FontBold() As Boolean
        Set(ByVal Value As Boolean)
            Dim fsStyle As FontStyle = FontStyle.Regular
            If Value Then fsStyle = FontStyle.Bold
            lblTimeFrame.Font = New Font(lblTimeFrame.Font, fsStyle)
            cboTimeFrame.Font = New Font(cboTimeFrame.Font, fsStyle)
            txtOther.Font = New Font(txtOther.Font, fsStyle)
        End Set
    End Property

    Public WriteOnly Property OtherVisible() As Boolean
        Set(ByVal Value As Boolean)
            txtOther.Visible = Value
        End Set
    End Property

    Public WriteOnly Property LabelName() As String
        Set(ByVal Value As String)
            ckInvestment.Text = Value
        End Set
    End Property

    Dim strInvestment As String
    Public Property Investment() As String
        Get
            Return strInvestment
        End Get
        Set(ByVal Value As String)
            strInvestment = Value
        End Set
    End Property

    Dim strTimeFrame As String
    Public Property TimeFrame() As String
        Get
            Return strTimeFrame
        End Get
        Set(ByVal Value As String)
            strTimeFrame = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike Investment and TimeFrame there is no backing field; the value lives only in txtOther.
    ''' </summary>
    Public Property Other() As String
        Get
            Return txtOther.Text
        End Get
        Set(ByVal Value As String)
            txtOther.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The text box is toggled only when the caption is exactly "Other". Disabling also blanks it
    ''' and selects item 0, which raises SelectedIndexChanged and so resets TimeFrame to the first
    ''' item's text.
    ''' </summary>
    Private Sub FlipEnabled(ByVal blnEnabled As Boolean)
        lblTimeFrame.Enabled = blnEnabled
        cboTimeFrame.Enabled = blnEnabled
        If ckInvestment.Text = "Other" Then
            txtOther.Enabled = blnEnabled
        End If
        If blnEnabled = False Then
            txtOther.Text = ""
            If cboTimeFrame.Items.Count > 0 Then
                cboTimeFrame.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps Investment in step with the box: the caption when checked, an empty string when
    ''' unchecked.
    ''' </summary>
    Private Sub ckInvestment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckInvestment.CheckedChanged
        If ckInvestment.Checked = True Then
            Investment = ckInvestment.Text
            FlipEnabled(True)
        Else
            Investment = ""
            FlipEnabled(False)
        End If
    End Sub

    Private Sub cboTimeFrame_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTimeFrame.SelectedIndexChanged
        TimeFrame = cboTimeFrame.Text
    End Sub

#Region " Combobox procedures and functions "

#Region " Load ComboBox "
    ''' <summary>
    ''' The schema is read first so the DataSet has its tables before the same file is loaded
    ''' through an XmlDataDocument bound to it. The trimmed first column of every row in the "Type"
    ''' table becomes an item. Any failure, such as a missing file or table, only shows a message
    ''' box, and the lookup below still runs on whatever items were added.
    ''' </summary>
    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As ComboBox, ByVal strLookup As String)
        cboLoader.Items.Clear()
        Dim intCtr As Integer
        Try
            Dim dsData As New DataSet
            Dim strFile As String = Application.StartupPath & "\XML\" & strResourceName
            dsData.ReadXmlSchema(strFile)
            Dim xmldData As New XmlDataDocument(dsData)
            ' With no resolver, the load does not fetch external resources such as DTDs.
            xmldData.XmlResolver = Nothing
            xmldData.Load(strFile)
            Dim dttData As DataTable = xmldData.DataSet.Tables("Type")
            'manipulate the datatable
            cboLoader.BeginUpdate()
            For intCtr = 0 To dttData.Rows.Count - 1
                cboLoader.Items.Add(dttData.Rows(intCtr)(0).ToString.Trim)
            Next intCtr
            cboLoader.EndUpdate()
        Catch exc As Exception
            MessageBox.Show(strResourceName & " - " & exc.ToString)
        End Try
        ' Matching is exact and case-sensitive; if nothing matches, the selection is left as it
        ' was.
        If strLookup <> "" Then
            For intCtr = 0 To cboLoader.Items.Count - 1
                If strLookup = cboLoader.Items(intCtr).ToString Then
                    cboLoader.SelectedIndex = intCtr
                    Exit For
                End If
            Next intCtr
        End If
    End Sub
#End Region

#End Region

    Public Sub GetTimeFrameList(ByVal strTimeFrame As String, ByVal strFile As String)
        LoadComboBox(strFile, cboTimeFrame, strTimeFrame)
    End Sub

#Region " XML Process "
    ''' <summary>
    ''' Produces one object per non-label child. Every such control needs a Tag, because
    ''' Tag.ToString is called on it. AttrData is the caption with spaces removed, so "Mutual Fund"
    ''' becomes "MutualFund". Check boxes store "True" or "False", and other controls store their
    ''' text with the "-- Select One --" placeholder saved as empty.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        Dim listReturn As New ArrayList
        Dim ftcItem As Control
        Dim strName As String = ckInvestment.Text.Replace(" ", "")
        For Each ftcItem In Me.Controls
            If TypeOf ftcItem Is Label Then
            ElseIf TypeOf ftcItem Is CheckBox Then
                Dim objXMLObject As New XMLTypes.cXMLObject
                Dim ckRecord As CheckBox
                ckRecord = ftcItem

                With objXMLObject
                    .CtrlTagName = ckRecord.Tag.ToString
                    .AttrData = strName
                    .ElementData = ckRecord.Checked.ToString
                End With

                listReturn.Add(objXMLObject)
            Else
                Dim objXMLObject As New XMLTypes.cXMLObject
                With objXMLObject
                    .CtrlTagName = ftcItem.Tag.ToString
                    .AttrData = strName
                    .ElementData = ftcItem.Text.ToString
                    If .ElementData = "-- Select One --" Then
                        .ElementData = ""
                    End If
                End With

                listReturn.Add(objXMLObject)
            End If
        Next

        Return listReturn
    End Function

    ''' <summary>
    ''' Unchecking the check box here also raises CheckedChanged, which clears Investment and
    ''' disables the dependent controls.
    ''' </summary>
    Public Function ClearControls()
        Dim ctlObject As Control
        For Each ctlObject In Me.Controls
            If TypeOf ctlObject Is Label Then
            ElseIf TypeOf ctlObject Is CheckBox Then
                Dim ckRecord As CheckBox
                ckRecord = ctlObject
                With ckRecord
                    .Checked = False
                End With
            ElseIf TypeOf ctlObject Is ComboBox Then
                Dim cboRecord As ComboBox
                cboRecord = ctlObject
                With cboRecord
                    If .Items.Count > 0 Then
                        .SelectedIndex = 0
                    End If
                End With
            Else
                ctlObject.Text = ""
            End If
        Next

        AlreadyLoaded = False
    End Function

    ''' <summary>
    ''' For each control, the first item whose CtrlTagName equals its Tag is applied, and controls
    ''' with no match keep their state. Check box data must convert with CBool. Setting Checked can
    ''' raise CheckedChanged, and an uncheck blanks txtOther, so the result depends on the order of
    ''' Me.Controls.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)

        If DataList Is Nothing Then Exit Sub

        Dim ctlObject As Control
        For Each ctlObject In Me.Controls
            For Each XmlItem As XMLTypes.cXMLObject In DataList
                If ctlObject.Tag = XmlItem.CtrlTagName Then
                    If TypeOf ctlObject Is CheckBox Then
                        Dim ckRecord As CheckBox
                        ckRecord = ctlObject
                        With ckRecord
                            .Checked = CBool(XmlItem.ElementData)
                        End With
                    ElseIf TypeOf ctlObject Is ComboBox Then
                        FindComboMatch(ctlObject, XmlItem.ElementData)
                    Else
                        ctlObject.Text = XmlItem.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        AlreadyLoaded = True
    End Sub
#End Region

    ''' <summary>
    ''' Steps SelectedIndex through each item and compares Text, so every step raises
    ''' SelectedIndexChanged and updates TimeFrame. An empty value falls back to item 0. Any other
    ''' value that matches no item clears the selection and is written as the combo's text.
    ''' </summary>
    Private Sub FindComboMatch(ByVal cboControl As ComboBox, ByVal strLookupValue As String)
        Dim intCtr As Integer = 0
        With cboControl
            For intCtr = 0 To .Items.Count - 1
                .SelectedIndex = intCtr
                If .Text = strLookupValue Then
                    Exit Sub
                End If
            Next
            If strLookupValue = "" Then
                If .Items.Count > 0 Then .SelectedIndex = 0
            Else
                .SelectedIndex = -1
                .Text = strLookupValue
            End If
        End With
    End Sub

End Class
