' A Windows Forms class that collects account instruction choices: five drop-downs filled from XML
' files in an XML folder under the application's startup path, and two yes/no check boxes. Change
' handlers copy each control's text or checked state into the string properties. RetrieveXMLObject
' turns the controls in the account-instructions group box into a list of cXMLObject entries keyed
' by each control's Tag, and RetrieveArrayList writes such a list back onto the controls and sets
' AlreadyLoaded. ClearControls resets the same controls and clears AlreadyLoaded. The Get...List
' loaders should run before RetrieveArrayList, because combo matching searches the items already
' loaded.
Option Explicit On

Imports System.Xml
Imports XMLTypes

Public Class Instructions

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Global Variables"
    ''' <summary>
    ''' Set true by RetrieveArrayList and false by ClearControls; nothing in this class reads it.
    ''' </summary>
    Dim blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' These backing strings start empty and change only through the change handlers or the
    ''' setters, so a control never changed leaves its property at "".
    ''' </summary>
    Dim strStock As String = ""
    Dim strCash As String = ""
    Dim strDividend As String = ""
    Dim strReinvest As String = ""
    Dim strStyle As String = ""
    Dim strPrincipal As String = ""
    Dim str1099 As String = ""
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
    Public Property Stock() As String
        Get
            Return strStock
        End Get
        Set(ByVal Value As String)
            strStock = Value
        End Set
    End Property
    Public Property Cash() As String
        Get
            Return strCash
        End Get
        Set(ByVal Value As String)
            strCash = Value
        End Set
    End Property
    Public Property Dividend() As String
        Get
            Return strDividend
        End Get
        Set(ByVal Value As String)
            strDividend = Value
        End Set
    End Property
    Public Property Reinvest() As String
        Get
            Return strReinvest
        End Get
        Set(ByVal Value As String)
            strReinvest = Value
        End Set
    End Property
    Public Property Style() As String
        Get
            Return strStyle
        End Get
        Set(ByVal Value As String)
            strStyle = Value
        End Set
    End Property
    Public Property Principal() As String
        Get
            Return strPrincipal
        End Get
        Set(ByVal Value As String)
            strPrincipal = Value
        End Set
    End Property
    Public Property Ten99() As String
        Get
            Return str1099
        End Get
        Set(ByVal Value As String)
            str1099 = Value
        End Set
    End Property
#End Region

#Region "Checking Event Handlers"
    Private Sub cboStockInstructions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStockInstructions.SelectedIndexChanged
        Stock = cboStockInstructions.Text
    End Sub
    Private Sub cboCashInstructions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCashInstructions.SelectedIndexChanged
        Cash = cboCashInstructions.Text
    End Sub
    Private Sub cboDividendInstructions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDividendInstructions.SelectedIndexChanged
        Dividend = cboDividendInstructions.Text
    End Sub
    Private Sub cboReinvestmentInstructions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboReinvestmentInstructions.SelectedIndexChanged
        Reinvest = cboReinvestmentInstructions.Text
    End Sub
    Private Sub cboInvestmentStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInvestmentStyle.SelectedIndexChanged
        Style = cboInvestmentStyle.Text
    End Sub
    ''' <summary>
    ''' Principal stays "" until the check box first changes state; after that it is always "Yes" or
    ''' "No".
    ''' </summary>
    Private Sub ckPrincipalPaymentsYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPrincipalPaymentsYes.CheckedChanged
        If ckPrincipalPaymentsYes.Checked Then
            Principal = "Yes"
        Else
            Principal = "No"
        End If
    End Sub
    Private Sub ckGet1099Yes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckGet1099Yes.CheckedChanged
        If ckGet1099Yes.Checked Then
            Ten99 = "Yes"
        Else
            Ten99 = "No"
        End If
    End Sub
#End Region

#Region "Control Loading and Population Functions"
    ''' <summary>
    ''' The same file is read twice, first for its schema and then for its data, so it must define a
    ''' table named Type; the trimmed first column of each Type row becomes one item. If a lookup
    ''' value is given, the first item that equals it exactly is selected; with no match the
    ''' selection is left as it is.
    ''' </summary>
    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As ComboBox, ByVal strLookup As String)
        Dim iRow As Integer
        Dim dtInstructions As DataTable
        Dim dsInstructions As DataSet
        Dim xmlInstructionsDocument As XmlDataDocument
        Dim strPath As String
        Dim ex As Exception
        ' Clearing first keeps repeated calls from stacking duplicate items. EndUpdate sits in
        ' Finally so that drawing resumes even when reading fails.
        cboLoader.Items.Clear()
        cboLoader.BeginUpdate()
        Try
            dsInstructions = New DataSet
            strPath = Application.StartupPath & "\XML\" & strResourceName
            dsInstructions.ReadXmlSchema(strPath)
            xmlInstructionsDocument = New XmlDataDocument(dsInstructions)
            xmlInstructionsDocument.Load(strPath)
            ' If no Type table exists this is Nothing, and reading Rows throws; the Catch below
            ' reports it with the file name.
            dtInstructions = xmlInstructionsDocument.DataSet.Tables.Item("Type")
            For iRow = 0 To dtInstructions.Rows.Count - 1
                cboLoader.Items.Add(dtInstructions.Rows(iRow).Item(0).ToString.Trim)
            Next
        Catch ex
            ' On any error the user sees the message box and the combo keeps whatever items were
            ' added before the failure.
            MessageBox.Show(strResourceName & " - " & ex.ToString)
        Finally
            cboLoader.EndUpdate()
        End Try
        If strLookup <> "" Then
            For iRow = 0 To cboLoader.Items.Count - 1
                ' Items were stored trimmed, so a lookup value with leading or trailing spaces
                ' never matches.
                If strLookup = cboLoader.Items.Item(iRow).ToString Then
                    cboLoader.SelectedIndex = iRow
                    Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Each wrapper pairs one XML file with one combo box and passes along the value to pre-select.
    ''' </summary>
    Public Sub GetStockInstructionList(ByVal strStockInstructions As String)
        LoadComboBox("StockInstructions.xml", Me.cboStockInstructions, strStockInstructions)
    End Sub
    Public Sub GetCashInstructionsList(ByVal strCashInstructions As String)
        LoadComboBox("CashInstructions.xml", Me.cboCashInstructions, strCashInstructions)
    End Sub
    Public Sub GetDividendInstructionsList(ByVal strDividendInstructions As String)
        LoadComboBox("DivInstructions.xml", Me.cboDividendInstructions, strDividendInstructions)
    End Sub
    Public Sub GetReinvestmentInstructionsList(ByVal strReinvestmentInstructions As String)
        LoadComboBox("Reinvestment.xml", Me.cboReinvestmentInstructions, strReinvestmentInstructions)
    End Sub
    Public Sub GetInvestmentStyleList(ByVal strInvestmentStyle As String)
        LoadComboBox("Investment.xml", Me.cboInvestmentStyle, strInvestmentStyle)
    End Sub
#End Region

#Region "Arraylist Retrieval Function"
    ''' <summary>
    ''' Only direct children of the group box are visited, in the order of its Controls collection,
    ''' and each one except labels must have a non-null Tag. Check boxes store Checked as "True" or
    ''' "False", which RetrieveArrayList turns back with CBool. All other controls store their Text,
    ''' with the "-- Select One --" placeholder stored as "".
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        Dim xmlCtrl As Control
        Dim xmlCheckBox As CheckBox
        Dim aryList As New ArrayList
        Dim xmlDataObject As cXMLObject
        For Each xmlCtrl In grbAccountInstructions.Controls
            If TypeOf (xmlCtrl) Is System.Windows.Forms.Label Then
                '  explicit pass--no label control data
            ElseIf TypeOf (xmlCtrl) Is System.Windows.Forms.CheckBox Then
                ' A fresh object per control is needed because the list holds references, and
                ' reusing one object would leave every entry holding the last control's data.
                xmlDataObject = New cXMLObject  'reset data holding datatype
                xmlCheckBox = CType(xmlCtrl, CheckBox)
                With xmlDataObject
                    .CtrlTagName = xmlCtrl.Tag.ToString
                    .ElementData = xmlCheckBox.Checked.ToString
                End With
                aryList.Add(xmlDataObject)
            Else
                xmlDataObject = New cXMLObject  'reset data holding datatype
                With xmlDataObject
                    .CtrlTagName = xmlCtrl.Tag.ToString
                    .ElementData = xmlCtrl.Text.ToString
                    If .ElementData = "-- Select One --" Then .ElementData = ""
                End With
                aryList.Add(xmlDataObject)
            End If
        Next
        Return (aryList)
    End Function
#End Region

#Region "Clear Control"
    ''' <summary>
    ''' Combo boxes go back to their first item rather than to no selection, and a combo with no
    ''' items is left as it is. Setting SelectedIndex raises SelectedIndexChanged, so the matching
    ''' property follows. Unchecking a box that was checked raises CheckedChanged, which sets its
    ''' property to "No".
    ''' </summary>
    Public Function ClearControls()
        Dim ctrlControl As Control
        Dim ctrlCheck As CheckBox
        Dim ctrlCombo As ComboBox
        For Each ctrlControl In grbAccountInstructions.Controls
            If TypeOf (ctrlControl) Is System.Windows.Forms.Label Then
                ' explicit pass--no control data setting
            ElseIf TypeOf (ctrlControl) Is System.Windows.Forms.CheckBox Then
                ctrlCheck = CType(ctrlControl, CheckBox)
                ctrlCheck.Checked = False
            ElseIf TypeOf (ctrlControl) Is System.Windows.Forms.ComboBox Then
                ctrlCombo = CType(ctrlControl, ComboBox)
                If ctrlCombo.Items.Count > 0 Then ctrlCombo.SelectedIndex = 0
            Else
                ctrlControl.Text = ""
            End If
        Next ctrlControl
        AlreadyLoaded = False
    End Function
#End Region

#Region "Arraylist Population Function"
    ''' <summary>
    ''' For each control, the first entry whose CtrlTagName equals the control's Tag is applied, and
    ''' the inner loop then stops. Controls without an entry keep their current values, and entries
    ''' that match no control are ignored. Labels are not skipped here, so a label with a matching
    ''' Tag gets its Text replaced.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        Dim xmlCtrl As Control
        Dim xmlData As cXMLObject
        Dim xmlCheckBox As System.Windows.Forms.CheckBox

        If DataList Is Nothing Then Return

        For Each xmlCtrl In grbAccountInstructions.Controls
            For Each xmlData In DataList
                If xmlCtrl.Tag = xmlData.CtrlTagName Then
                    If TypeOf (xmlCtrl) Is System.Windows.Forms.CheckBox Then
                        xmlCheckBox = CType(xmlCtrl, CheckBox)
                        ' The saved data must be a string that CBool accepts, such as the "True"
                        ' or "False" written by RetrieveXMLObject.
                        xmlCheckBox.Checked = CBool(xmlData.ElementData)
                    ElseIf TypeOf (xmlCtrl) Is System.Windows.Forms.ComboBox Then
                        FindComboMatch(CType(xmlCtrl, ComboBox), xmlData.ElementData)
                    Else
                        xmlCtrl.Text = xmlData.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        AlreadyLoaded = True
    End Sub
    Private Sub FindComboMatch(ByVal cboControl As ComboBox, ByVal strLookupValue As String)
        Dim iBoxCounter As Integer = 0
        ' Each index is selected in turn, so SelectedIndexChanged fires for every item tried. If
        ' nothing matches, a non-empty lookup value is shown as it was saved.
        For iBoxCounter = 0 To cboControl.Items.Count - 1
            ' Example: with items "-- Select One --", "A" and "B" and the lookup "B", indexes 0, 1
            ' and 2 are selected in turn, and the loop exits at 2.
            cboControl.SelectedIndex = iBoxCounter
            If cboControl.Text = strLookupValue Then Exit Sub
        Next
        ' An empty saved value, which is what RetrieveXMLObject stores for the placeholder, falls
        ' back to the first item, as ClearControls does.
        If strLookupValue = "" Then
            If cboControl.Items.Count > 0 Then cboControl.SelectedIndex = 0
        Else
            cboControl.SelectedIndex = -1
            cboControl.Text = strLookupValue
        End If
    End Sub
#End Region

End Class
