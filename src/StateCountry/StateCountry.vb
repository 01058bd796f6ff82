' Shows a label beside a combo box that lists states, countries or both, read from XML files, and
' keeps the chosen text in the StateCountry property. GetStateCountryList fills the list and can
' preselect an entry, and each selection change writes the item's text into the property. When
' RunMatch is on, assigning the property walks the list to select the matching entry, while
' blnMatchingState keeps the selection event quiet. Set Combo before LabelText, because LabelText
' sizes the whole control from the combo's current width.
#Region " Imports "

Imports System
Imports System.Xml
Imports System.Data

#End Region

Public Class StateCountry
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region " Declarations "

    ''' <summary>
    ''' Holds the text of the last selected item, or whatever value was last assigned.
    ''' </summary>
    Private strStateCountry As String = ""
    Private strTempStateCountry As String = ""
    ''' <summary>
    ''' True while MatchingListValue moves the selection, so the change handler does not write each
    ''' visited item back into the property.
    ''' </summary>
    Private blnMatchingState As Boolean = False
    ''' <summary>
    ''' MatchingListValue sets this to tell the StateCountry setter to restore the previous value.
    ''' </summary>
    Private blnItFailed As Boolean = False
    Private blnRunMatch As Boolean = False

#End Region

#Region " Control Properties "

    ''' <summary>
    ''' Pixel widths suited to the Combo property.
    ''' </summary>
    Public Enum ComboWidth
        Country = 296
        State = 160
        StateCountry = 184
    End Enum

    Public Property RunMatch() As Boolean
        Get
            Return blnRunMatch
        End Get
        Set(ByVal Value As Boolean)
            blnRunMatch = Value
        End Set
    End Property

    Public Property StateCountry() As String
        Get
            Return strStateCountry
        End Get
        Set(ByVal Value As String)
            ' Kept so that a failed match can undo the assignment.
            Dim strPrevious As String = strStateCountry
            strTempStateCountry = strStateCountry
            strStateCountry = Value
            If RunMatch Then
                blnItFailed = False
                Call MatchingListValue()
                If blnItFailed Then strStateCountry = strPrevious
            End If
        End Set
    End Property

    Public WriteOnly Property Combo() As Integer
        Set(ByVal Value As Integer)
            cboStateCountry.Width = Value
        End Set
    End Property

    Public WriteOnly Property LabelText() As String
        Set(ByVal Value As String)
            With lblStateCountry
                .Text = Value
                .AutoSize = True
                ' AutoSize is turned on only to measure the text, and the measured width is then
                ' fixed.
                Dim lblWidth As Integer = .Width
                .AutoSize = False
                .Width = lblWidth
                .Left = 0
                .Top = 0
                cboStateCountry.Left = .Width
                cboStateCountry.Top = 0
                cboStateCountry.Height = 21
                Me.Width = .Width + cboStateCountry.Width
            End With
        End Set
    End Property

    Public WriteOnly Property FontBold() As Boolean
        Set(ByVal Value As Boolean)
            ' A False value is ignored, so this property cannot make a bold label regular again.
            If Not Value Then Exit Property
            Dim f As New System.Drawing.Font(lblStateCountry.Font, System.Drawing.FontStyle.Bold)
            lblStateCountry.Font = f
        End Set
    End Property

#End Region

#Region " Combo Events "

    Private Sub cboStateCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStateCountry.SelectedIndexChanged
        ' Ignored during a match, so only user or LookUp selections update the property.
        If Not blnMatchingState Then
            StateCountry = cboStateCountry.Text
        End If
    End Sub

#End Region

#Region " Match Combo Index To Property Value "

    ''' <summary>
    ''' A two-character value is treated as a code and matches the first item whose text begins with
    ''' it: "AB" matches "AB xyz", which then becomes the property value. An item beginning with
    ''' "US" is matched but flagged as failed, so the setter keeps the previous value. Longer values
    ''' need an exact match, and RunMatch stays on after an exact match.
    ''' </summary>
    Private Sub MatchingListValue()
        Dim strValue As String = StateCountry
        ' With a null value, matching is switched off and the selection is left unchanged.
        If strValue Is Nothing Then
            RunMatch = False
            Exit Sub
        End If
        blnMatchingState = True
        Try
            Dim intCurrentIndex As Integer = cboStateCountry.SelectedIndex
            Dim intLCV As Integer = 0
            For intLCV = 0 To cboStateCountry.Items.Count - 1
                With cboStateCountry
                    .SelectedIndex = intLCV
                    If strValue.Length = 2 Then                                                                 ' Should be evaluating for states first
                        Dim strMatch As String = .Text.Substring(0, 2)
                        If strMatch = strValue Then
                            If strMatch = "US" Then blnItFailed = True
                            ' Turned off before the nested assignment, so the setter does not
                            ' start another match.
                            RunMatch = False
                            StateCountry = .Text
                            Exit For
                        End If
                    Else
                        If .Text = strValue Then
                            Exit For
                        End If
                    End If
                End With
            Next
            blnMatchingState = False
            ' The counter equals Count only when the loop ends without Exit For, which includes an
            ' empty list; in that case the old selection comes back and matching stops.
            If intLCV = cboStateCountry.Items.Count Then
                RunMatch = False
                cboStateCountry.SelectedIndex = intCurrentIndex
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

#End Region

#Region " Load And Match By Key "

    Private Sub LoadComboBox(ByVal strResourceName As String, ByVal cboLoader As ComboBox)
        Try
            Dim intCount As Integer
            Dim dtbLoader As DataTable
            Dim ds As New DataSet
            Dim xdd As XmlDataDocument
            ' The same file supplies both the schema and the data.
            Dim strFile As String = Application.StartupPath & "\XML\" & strResourceName
            ds.ReadXmlSchema(strFile)
            xdd = New XmlDataDocument(ds)
            xdd.Load(strFile)
            ' Only the first column of the "Type" table is used, with its text trimmed.
            dtbLoader = xdd.DataSet.Tables("Type")
            With cboLoader
                .BeginUpdate()
                For intCount = 0 To dtbLoader.Rows.Count - 1
                    .Items.Add(dtbLoader.Rows(intCount).Item(0).ToString.Trim) 'First cell in the row
                Next
                .EndUpdate()
            End With
        Catch ex As Exception
            ' The error is shown and swallowed, and any items already added stay in the list.
            MessageBox.Show(strResourceName & " - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the first item equal to strValue at or after intStartPos, and no match leaves the
    ''' selection unchanged. Selecting raises SelectedIndexChanged, which updates StateCountry.
    ''' </summary>
    Private Sub LookUp(ByVal strValue As String, ByVal cboLoader As ComboBox, ByVal intStartPos As Integer)
        Dim intLCV As Integer
        For intLCV = intStartPos To cboLoader.Items.Count - 1
            If strValue = cboLoader.Items.Item(intLCV).ToString Then
                cboLoader.SelectedIndex = intLCV
                Exit For
            End If
        Next
    End Sub

    Public Sub GetStateCountryList(ByVal strState As String, ByVal blnState As Boolean, ByVal blnLoadState As Boolean, _
                                       ByVal blnLoadCountry As Boolean)
        ' Each call rebuilds the list, and states, when loaded, always come before countries.
        cboStateCountry.Items.Clear()
        If blnLoadState Then
            LoadComboBox("states.xml", cboStateCountry)
            If blnState Then
                LookUp(strState, cboStateCountry, 0)
            End If
        End If
        If blnLoadCountry Then
            Dim intCountryStart As Integer = cboStateCountry.Items.Count
            LoadComboBox("country.xml", cboStateCountry)
            If Not blnState Then 'If Not state was passed in then try to look for the country
                ' The search starts where the countries begin, after any states loaded
                ' ahead of them.
                LookUp(strState, cboStateCountry, intCountryStart)
            End If
        End If
    End Sub

#End Region

End Class
