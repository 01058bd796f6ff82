' Keeps an editable list of entries in lsvDuplicate, each with a name, two address lines, ZIP,
' city, state or country, and three Yes/No flags (Confirm, Statement, Proxy). The editors inside
' grbDuplicates feed new rows through btnAdd. A double-click loads a row back into the editors and
' switches the buttons to edit mode, so btnEdit and btnRemove act on that row through lsiEditing.
' RetrieveXMLObject turns one row into a list of cXMLObject values, and RetrieveArrayList rebuilds
' rows from such lists. Leaving the ZIP box fills in the city and state from a lookup.
Imports XMLTypes

Public Class DuplicateCopy

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

#Region " SHIP DATA in XMLObject Format "

    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' The row last loaded by a double-click, which btnEdit and btnRemove change. It stays Nothing
    ''' until the first double-click.
    ''' </summary>
    Private lsiEditing As ListViewItem

    Public Property AlreadyLoaded() As Boolean
        Get
            ' Within this class the flag is written only by RetrieveArrayList (True) and
            ' ClearControls (False), and never read.
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property

#End Region

#Region " Control Properties "
    ' ************************************************************************
    ' 	Control Name			:	SHIPNames
    ' 	Control Properties		:	Duplicate Names Array
    ' 	Use						:	To Pass The Values Of A Duplicate Name
    ' 	Example					:	Getting the name of a listview item located at 0
    ' 								SHIPNames(0)
    ' *************************************************************************
    Default Public ReadOnly Property SHIPName(ByVal intListItem As Integer) As String
        Get
            ' Sub item 0 is the item's own text, so this returns the name column. intListItem must
            ' be from 0 to GetItemCount() - 1.
            Return lsvDuplicate.Items.Item(intListItem).SubItems(0).Text
        End Get
    End Property
    ''' <summary>
    ''' The indexed getters follow the fixed column layout built by btnAdd and RetrieveArrayList: 1
    ''' Address1, 2 Address2, 3 Zip, 4 City, 5 State, 6 Confirm, 7 Statement, 8 Proxy.
    ''' </summary>
    Public ReadOnly Property Address1(ByVal intListItem As Integer) As String
        Get
            Return lsvDuplicate.Items.Item(intListItem).SubItems(1).Text
        End Get
    End Property
    Public ReadOnly Property Address2(ByVal intListItem As Integer) As String
        Get
            Return lsvDuplicate.Items.Item(intListItem).SubItems(2).Text
        End Get
    End Property
    Public ReadOnly Property Zip(ByVal intListItem As Integer) As String
        Get
            Return lsvDuplicate.Items.Item(intListItem).SubItems(3).Text
        End Get
    End Property
    Public ReadOnly Property City(ByVal intListItem As Integer) As String
        Get
            Return lsvDuplicate.Items.Item(intListItem).SubItems(4).Text
        End Get
    End Property
    Public ReadOnly Property State(ByVal intListItem As Integer) As String
        Get
            Return lsvDuplicate.Items.Item(intListItem).SubItems(5).Text
        End Get
    End Property
    Public ReadOnly Property Confirm(ByVal intListItem As Integer) As String
        Get
            ' The three flag getters return the stored text "Yes" or "No", not a Boolean. Only
            ' RetrieveXMLObject converts them.
            Return lsvDuplicate.Items.Item(intListItem).SubItems(6).Text
        End Get
    End Property
    Public ReadOnly Property Statement(ByVal intListItem As Integer) As String
        Get
            Return lsvDuplicate.Items.Item(intListItem).SubItems(7).Text
        End Get
    End Property
    Public ReadOnly Property Proxy(ByVal intListItem As Integer) As String
        Get
            Return lsvDuplicate.Items.Item(intListItem).SubItems(8).Text
        End Get
    End Property
#End Region

    Public Function GetItemCount() As Integer
        ' This is the upper bound (exclusive) for the row index taken by the indexed properties
        ' and RetrieveXMLObject.
        Return lsvDuplicate.Items.Count
    End Function
    ' ********************************************************************************
    ' 	Name			:	GetStateCountryControl
    ' 	Use				:	To Find The Index Value For CB
    ' 	Calling Form	:	Used During Data Input Form Load
    ' 	Passed Values	:	strState = Value Of The State To Be Found In The Collection
    '                           blnState = Indicates To Include The Entered Values As A Search
    ' 	Returned Values :	NONE
    ' ********************************************************************************
    Public Sub GetStateCountryControl(ByVal strState As String, ByVal blnState As Boolean)
        ' Bolds the state/country control and passes strState and blnState through to its list
        ' builder, with the two remaining options fixed at True.
        With StateCountry1
            .FontBold = True
            .GetStateCountryList(strState, blnState, True, True)
        End With
    End Sub

#Region " User Defined Methods "

    Private Sub GetCityState(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZip.Leave
        ' The lookup runs only for numeric text exactly five characters long. For example "12345"
        ' is looked up, while "1234" or "ABCDE" leave the city and state untouched.
        If Not IsNumeric(txtZip.Text) Then Exit Sub
        If txtZip.Text.Length <> 5 Then Exit Sub

        ' Find The City And State Values
        Dim objZipLook As New ZipLookup.ZipLookup
        With objZipLook

            ' The city and state are filled only when the lookup reports a match. Otherwise the
            ' editors keep what the user typed.
            If .ZipList(txtZip.Text.ToString) Then

                txtCity.Text = .City
                ' RunMatch is set before each assignment to StateCountry, here as in the
                ' double-click handler and ClearFields.
                StateCountry1.RunMatch = True
                StateCountry1.StateCountry = .State

            End If

        End With
    End Sub

    ''' <summary>
    ''' Returns one cXMLObject per column of the given row, in column order. The tag names come from
    ''' the column headers, so renaming a header changes the tag written out.
    ''' </summary>
    Public Function RetrieveXMLObject(ByVal intListViewItem As Integer) As ArrayList

        Dim XMLDataList As New ArrayList
        Dim X As Integer

        For X = 0 To lsvDuplicate.Columns.Count - 1

            Dim XMLData As New cXMLObject

            With XMLData
                ' Spaces are removed from the header text, so a header such as "Zip Code" would
                ' yield the tag "ZipCode". RetrieveArrayList only recognises Name, Addr1, Addr2,
                ' ZipCode, City, StateCountry, Confirm, Statement and Proxy.
                .CtrlTagName = lsvDuplicate.Columns(X).Text.ToString.Replace(" ", "").Trim

                If .CtrlTagName = "Confirm" Or .CtrlTagName = "Statement" Or .CtrlTagName = "Proxy" Then

                    ' The flag columns become Booleans: exactly "Yes" gives True, and any other
                    ' text, such as "No", gives False.
                    If lsvDuplicate.Items(intListViewItem).SubItems(X).Text = "Yes" Then .ElementData = True Else .ElementData = False
                Else

                    .ElementData = lsvDuplicate.Items(intListViewItem).SubItems(X).Text


                End If

            End With

            XMLDataList.Add(XMLData)
        Next
        Return XMLDataList
    End Function

    Private Sub lsvDuplicate_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvDuplicate.DoubleClick
        ' Needs a selected row, which the double-click on an item provides. The row is kept so
        ' that later Edit and Remove clicks act on the same item.
        lsiEditing = lsvDuplicate.SelectedItems(0)
        With lsiEditing

            txtFirst.Text = .Text.ToString
            txtAddress1.Text = .SubItems(1).Text
            txtAddress2.Text = .SubItems(2).Text
            txtZip.Text = .SubItems(3).Text
            txtCity.Text = .SubItems(4).Text
            StateCountry1.RunMatch = True
            StateCountry1.StateCountry = .SubItems(5).Text
            ' A box is checked only when the cell text is exactly "Yes".
            ckConfirm.Checked = (.SubItems(6).Text = "Yes")
            ckStatement.Checked = (.SubItems(7).Text = "Yes")
            ckProxy.Checked = (.SubItems(8).Text = "Yes")

        End With
        ' Enters edit mode: Edit and Remove are enabled and Add is disabled until the row is saved
        ' or removed.
        ButtonState(True)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        ' ItemCount is the count before the add. The second argument of Items.Add is an image
        ' index, and the new row is appended at the end, so it is found again at Items(ItemCount).
        Dim ItemCount As Integer = lsvDuplicate.Items.Count
        ' Add The First Item Into The List
        lsvDuplicate.Items.Add(txtFirst.Text, ItemCount)
        ' Add The Additional Values As SubItems
        lsvDuplicate.Items(ItemCount).SubItems.Add(txtAddress1.Text)
        lsvDuplicate.Items(ItemCount).SubItems.Add(txtAddress2.Text)
        lsvDuplicate.Items(ItemCount).SubItems.Add(txtZip.Text)
        lsvDuplicate.Items(ItemCount).SubItems.Add(txtCity.Text)
        lsvDuplicate.Items(ItemCount).SubItems.Add(StateCountry1.StateCountry)

        ' Flags are stored as the text "Yes" or "No", which the double-click handler and
        ' RetrieveXMLObject read back.
        If ckConfirm.Checked = True Then
            lsvDuplicate.Items(ItemCount).SubItems.Add("Yes")
        Else
            lsvDuplicate.Items(ItemCount).SubItems.Add("No")
        End If
        If ckStatement.Checked = True Then
            lsvDuplicate.Items(ItemCount).SubItems.Add("Yes")
        Else
            lsvDuplicate.Items(ItemCount).SubItems.Add("No")
        End If
        If ckProxy.Checked = True Then
            lsvDuplicate.Items(ItemCount).SubItems.Add("Yes")
        Else
            lsvDuplicate.Items(ItemCount).SubItems.Add("No")
        End If

        ' Empties the editors and returns to add mode, so the next click adds a new row rather
        ' than editing one.
        ClearFields()
        ButtonState(False)

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click

        If lsvDuplicate.SelectedItems.Count = 0 Then Exit Sub
        ' The row loaded by the double-click is removed.
        Dim Index As Integer = lsiEditing.Index
        lsvDuplicate.Items(Index).Remove()
        ' After removal the editors are emptied and Add is re-enabled, as after Add and Edit.
        ClearFields()
        ButtonState(False)

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If lsvDuplicate.SelectedItems.Count = 0 Then Exit Sub
        ' Writes the editors back into the double-clicked row in place; sub items 1 to 8 must
        ' already exist, as btnAdd and RetrieveArrayList create them.
        With lsiEditing
            .Text = txtFirst.Text
            .SubItems(1).Text = txtAddress1.Text
            .SubItems(2).Text = txtAddress2.Text
            .SubItems(3).Text = txtZip.Text
            .SubItems(4).Text = txtCity.Text
            .SubItems(5).Text = StateCountry1.StateCountry
            ' The same "Yes"/"No" encoding as btnAdd, so that RetrieveXMLObject keeps converting
            ' these cells correctly.
            If ckConfirm.Checked = True Then
                .SubItems(6).Text = "Yes"
            Else
                .SubItems(6).Text = "No"
            End If
            If ckStatement.Checked = True Then
                .SubItems(7).Text = "Yes"
            Else
                .SubItems(7).Text = "No"
            End If
            If ckProxy.Checked = True Then
                .SubItems(8).Text = "Yes"
            Else
                .SubItems(8).Text = "No"
            End If

        End With
        ClearFields()
        ButtonState(False)
    End Sub

    Private Sub ClearFields()
        Dim ctlControl As System.Windows.Forms.Control
        Dim ckCheck As System.Windows.Forms.CheckBox
        ' Only the direct children of grbDuplicates are reset. Controls placed elsewhere on the
        ' form keep their values.
        For Each ctlControl In grbDuplicates.Controls
            If TypeOf ctlControl Is System.Windows.Forms.TextBox Then
                ctlControl.Text = ""
            ElseIf TypeOf ctlControl Is System.Windows.Forms.CheckBox Then
                ckCheck = ctlControl
                ckCheck.Checked = False
            ElseIf TypeOf ctlControl Is StateCountry.StateCountry Then
                ' Any StateCountry control found in the group resets StateCountry1 to its
                ' placeholder entry.
                StateCountry1.RunMatch = True
                StateCountry1.StateCountry = "-- Select One --"
            End If
        Next
    End Sub

    ''' <summary>
    ''' True means edit mode (Edit and Remove on, Add off), and False means add mode (the reverse).
    ''' </summary>
    Private Sub ButtonState(ByVal blnState As Boolean)
        btnEdit.Enabled = blnState
        btnRemove.Enabled = blnState
        btnAdd.Enabled = Not blnState

    End Sub

    Public Function ClearControls()
        ' Empties the list and clears the loaded flag, so that RetrieveArrayList can start again
        ' from row 0.
        lsvDuplicate.Items.Clear()
        AlreadyLoaded = False

    End Function

    ''' <summary>
    ''' DataList holds one ArrayList of cXMLObject per row. Because ItemCount starts at 0 and is
    ''' used as a row index, the list is expected to be empty on entry, for example after
    ''' ClearControls.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        Dim Row As ArrayList
        Dim XMLData As cXMLObject
        Dim X As Integer = 0
        Dim ItemCount As Integer = 0

        If DataList Is Nothing Then Exit Sub

        ' Retrieve Row By Row (Using Arraylist)
        For Each Row In DataList

            ' Each row is scanned once per column position 0 to 8, so the order of the entries
            ' inside a row does not matter. The sub items are always added in the fixed column
            ' order.
            X = 0
            ' Retrieve Each Value In Column Collection (Using Arraylist)
            While X <= 8

                ' The first entry whose tag matches the current position is used, and Exit For
                ' leaves only this scan. A tag with no entry adds no cell, so each row needs a
                ' "Name" entry before its sub items can be added.
                For Each XMLData In Row
                    ' Get The Data
                    Select Case X
                        Case Is = 0
                            If XMLData.CtrlTagName = "Name" Then
                                ' Add The First Item Into The List
                                lsvDuplicate.Items.Add(XMLData.ElementData, ItemCount)
                                Exit For
                            End If
                        Case Is = 1
                            If XMLData.CtrlTagName = "Addr1" Then
                                ' Add The Additional Values As SubItems
                                lsvDuplicate.Items(ItemCount).SubItems.Add(XMLData.ElementData)
                                Exit For
                            End If
                        Case Is = 2
                            If XMLData.CtrlTagName = "Addr2" Then
                                ' Add The Additional Values As SubItems
                                lsvDuplicate.Items(ItemCount).SubItems.Add(XMLData.ElementData)
                                Exit For
                            End If
                        Case Is = 3
                            If XMLData.CtrlTagName = "ZipCode" Then
                                ' Add The Additional Values As SubItems
                                lsvDuplicate.Items(ItemCount).SubItems.Add(XMLData.ElementData)
                                Exit For
                            End If
                        Case Is = 4
                            If XMLData.CtrlTagName = "City" Then
                                ' Add The Additional Values As SubItems
                                lsvDuplicate.Items(ItemCount).SubItems.Add(XMLData.ElementData)
                                Exit For
                            End If
                        Case Is = 5
                            If XMLData.CtrlTagName = "StateCountry" Then
                                ' Add The Additional Values As SubItems
                                lsvDuplicate.Items(ItemCount).SubItems.Add(XMLData.ElementData)
                                Exit For
                            End If
                        Case Is = 6
                            If XMLData.CtrlTagName = "Confirm" Then
                                ' Add The Additional Values As SubItems
                                If XMLData.ElementData = True Then
                                    lsvDuplicate.Items(ItemCount).SubItems.Add("Yes")
                                Else
                                    lsvDuplicate.Items(ItemCount).SubItems.Add("No")
                                End If
                                Exit For
                            End If
                        Case Is = 7
                            If XMLData.CtrlTagName = "Statement" Then
                                ' Add The Additional Values As SubItems
                                If XMLData.ElementData = True Then
                                    lsvDuplicate.Items(ItemCount).SubItems.Add("Yes")
                                Else
                                    lsvDuplicate.Items(ItemCount).SubItems.Add("No")
                                End If
                                Exit For
                            End If
                        Case Else
                            ' Case Else covers position 8, the last column, so it matches only the
                            ' Proxy tag.
                            If XMLData.CtrlTagName = "Proxy" Then
                                ' Add The Additional Values As SubItems
                                If XMLData.ElementData = True Then
                                    lsvDuplicate.Items(ItemCount).SubItems.Add("Yes")
                                Else
                                    lsvDuplicate.Items(ItemCount).SubItems.Add("No")
                                End If
                                Exit For
                            End If
                    End Select
                Next
                X += 1
            End While
            ' Moves to the next row index. This stays in step with the list only while every row
            ' has added its "Name" item.
            ItemCount += 1
        Next
        ' Set once all rows have been added, including when DataList is empty. It is not set when
        ' DataList is Nothing.
        AlreadyLoaded = True
    End Sub
#End Region


End Class
