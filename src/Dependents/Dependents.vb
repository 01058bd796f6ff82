' A user control that keeps a list of dependents in a list view and lets the user add, edit and
' remove rows through text boxes, two option buttons and a date picker. Double-clicking a row
' copies it into the fields and remembers it, and Edit or Remove then act on that remembered row.
' Each row is laid out as first name, middle, last, suffix, a male Yes/No flag, a female Yes/No
' flag and date of birth, and the column-index accessors, the XML export and the XML load all
' depend on that order. RetrieveArrayList fills the list from cXMLObject rows, and
' RetrieveXMLObject turns one row back into such objects.
Imports XMLTypes

Public Class Dependents
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Set True once RetrieveArrayList has loaded data and reset by ClearControls.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' Row last double-clicked; stays Nothing until the first double-click and is not cleared after
    ''' Edit or Remove.
    ''' </summary>
    Private lsiEditing As ListViewItem

#Region " Public Properties"
    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get

        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property

    ''' <summary>
    ''' Default, so control(i) yields the first name; SubItems(0) is the item's own text.
    ''' </summary>
    Default Public ReadOnly Property FirstName(ByVal intListItem As Integer) As String
        Get
            Return lsvDependents.Items(intListItem).SubItems(0).Text
        End Get
    End Property
    Public ReadOnly Property MiddleName(ByVal intListItem As Integer) As String
        Get
            Return lsvDependents.Items(intListItem).SubItems(1).Text
        End Get
    End Property
    Public ReadOnly Property LastName(ByVal intListItem As Integer) As String
        Get
            Return lsvDependents.Items(intListItem).SubItems(2).Text
        End Get
    End Property
    Public ReadOnly Property Suffix(ByVal intListItem As Integer) As String
        Get
            Return lsvDependents.Items(intListItem).SubItems(3).Text
        End Get
    End Property
    ''' <summary>
    ''' Reads column 4, which holds the male Yes/No flag written by Add and Edit.
    ''' </summary>
    Public ReadOnly Property Gender(ByVal intListItem As Integer) As String
        Get
            Return lsvDependents.Items(intListItem).SubItems(4).Text
        End Get
    End Property
    Public ReadOnly Property DOB(ByVal intListItem As Integer) As String
        Get
            ' Column 6 is used because column 5 holds the female flag.
            Return lsvDependents.Items(intListItem).SubItems(6).Text
        End Get
    End Property
    Public Function GetItemCount() As Integer
        Return lsvDependents.Items.Count
    End Function
#End Region
#Region " Public Function "
    Public Sub SetDatePicker()
        With PickDate
            .DatePickerFontBold = False
            .LabelText = "Date of Birth :"
        End With
    End Sub
    Private Sub lsvDependents_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvDependents.DoubleClick
        Dim lsiDependents As ListViewItem

        ' Remembering the row lets Edit write back to it and Remove find its current index.
        lsiDependents = lsvDependents.SelectedItems(0)
        lsiEditing = lsiDependents
        With lsiDependents
            txtFirstname.Text = .Text.ToString
            txtMiddleName.Text = .SubItems(1).Text
            txtLastname.Text = .SubItems(2).Text
            txtSuffix.Text = .SubItems(3).Text

            ' Option buttons are only set on "Yes", so a previous choice stays unless ClearFields
            ' has reset it.
            If .SubItems(4).Text = "Yes" Then
                optMale.Checked = True
            End If

            If .SubItems(5).Text = "Yes" Then
                optFemale.Checked = True
            End If

            PickDate.DatePicked = .SubItems(6).Text
        End With
        ' Switches to edit mode: Edit and Remove become usable and Add is disabled.
        ButtonState(True)
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim intCount As Integer

        intCount = lsvDependents.Items.Count
        ' The second argument is the image index; because Add appends, the new row also sits at
        ' index intCount, e.g. with 3 rows it becomes item 3, which the following lines address.
        lsvDependents.Items.Add(txtFirstname.Text, intCount)
        ' Sub-items must be appended in column order, since every accessor and the XML export read
        ' them by position.
        lsvDependents.Items(intCount).SubItems.Add(txtMiddleName.Text) 'Middle Name
        lsvDependents.Items(intCount).SubItems.Add(txtLastname.Text) 'Last Name
        lsvDependents.Items(intCount).SubItems.Add(txtSuffix.Text) 'Suffix
        If optMale.Checked Then 'Gender - Male
            lsvDependents.Items(intCount).SubItems.Add("Yes")
        Else
            lsvDependents.Items(intCount).SubItems.Add("No")
        End If

        If optFemale.Checked Then 'Gender - Female
            lsvDependents.Items(intCount).SubItems.Add("Yes")
        Else
            lsvDependents.Items(intCount).SubItems.Add("No")
        End If
        lsvDependents.Items(intCount).SubItems.Add(PickDate.DatePicked) 'Date of Birth

        ClearFields()
        ButtonState(False)
    End Sub
    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim intCount As Integer

        ' The index is read at click time, so it stays correct even if earlier rows were removed
        ' since the double-click.
        intCount = lsiEditing.Index
        lsvDependents.Items(intCount).Remove()

        ClearFields()
        ButtonState(False)
    End Sub
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim lsiDependents As ListViewItem

        ' Writes back to the row that was double-clicked.
        lsiDependents = lsiEditing
        With lsiDependents
            .Text = txtFirstname.Text 'First Name
            .SubItems(1).Text = txtMiddleName.Text
            .SubItems(2).Text = txtLastname.Text 'Last Name
            .SubItems(3).Text = txtSuffix.Text
            If optMale.Checked Then 'Gender - Male
                .SubItems(4).Text = "Yes"
            Else
                .SubItems(4).Text = "No"
            End If

            If optFemale.Checked Then 'Gender - Female
                .SubItems(5).Text = "Yes"
            Else
                .SubItems(5).Text = "No"
            End If
            .SubItems(6).Text = PickDate.DatePicked 'Date of Birth
        End With

        ClearFields()
        ButtonState(False)
    End Sub
    Private Sub ClearFields()
        Dim fldControl As Control
        Dim optControl As RadioButton

        ' txtDependents is skipped so the dependent count survives clearing the entry fields.
        For Each fldControl In Me.grbDependents.Controls
            If fldControl.Name = "txtDependents" Then
            Else
                If TypeOf fldControl Is TextBox Then 'Details
                    fldControl.Text = ""
                ElseIf TypeOf fldControl Is RadioButton Then
                    optControl = fldControl
                    ' Resets to Male checked and every other option unchecked, the same state a
                    ' new entry starts from.
                    If optControl.Name = "optMale" Then
                        optControl.Checked = True
                    Else
                        optControl.Checked = False
                    End If
                ElseIf TypeOf fldControl Is PickDate.PickDate Then
                    Me.PickDate.DatePicked = ""
                End If
            End If
        Next
    End Sub
    Private Sub ButtonState(ByVal blnState As Boolean)
        btnEdit.Enabled = blnState
        btnEdit.Visible = blnState
        btnRemove.Enabled = blnState
        btnAdd.Enabled = Not blnState
    End Sub

    ''' <summary>
    ''' Returns a one-item list carrying the dependent count under the text box's Tag as the element
    ''' name.
    ''' </summary>
    Public Function RetrieveXMLDependents() As ArrayList
        Dim colActual As New ArrayList
        Dim clsXMLObject As New XMLTypes.cXMLObject

        With clsXMLObject
            .CtrlTagName = txtDependents.Tag.ToString
            .ElementData = txtDependents.Text
        End With
        colActual.Add(clsXMLObject)
        Return colActual
    End Function
    Public Function RetrieveXMLObject(ByVal intListViewItem As Integer) As ArrayList
        Dim i, ub1 As Integer
        Dim colRows As New ArrayList
        Dim clsXMLObject As XMLTypes.cXMLObject

        With lsvDependents
            ' One object is produced per column header, so the row needs at least as many
            ' sub-items as there are columns.
            ub1 = .Columns.Count - 1
            For i = 0 To ub1
                clsXMLObject = New XMLTypes.cXMLObject
                With clsXMLObject
                    ' Element names come from header text with spaces removed, e.g. a header "Last
                    ' Name" becomes "LastName", the name RetrieveArrayList matches on.
                    .CtrlTagName = lsvDependents.Columns(i).Text.ToString.Replace(" ", "").Trim
                    ' Flag columns are exported as "True" or "False"; any text other than "Yes",
                    ' including "" from a load, becomes "False".
                    If .CtrlTagName = "Male" Or .CtrlTagName = "Female" Then
                        If lsvDependents.Items(intListViewItem).SubItems(i).Text = "Yes" Then
                            .ElementData = CType(True, String)
                        Else
                            .ElementData = CType(False, String)
                        End If
                    Else
                        .ElementData = lsvDependents.Items(intListViewItem).SubItems(i).Text
                    End If
                End With
                colRows.Add(clsXMLObject)
            Next
            Return colRows
        End With
    End Function
    Public Function ClearControls()
        txtDependents.Text = ""
        ' Emptying the list matters because RetrieveArrayList addresses new rows by a counter
        ' starting at 0, which only lines up with an empty list.
        lsvDependents.Items.Clear()
        AlreadyLoaded = False
    End Function

    ''' <summary>
    ''' DataList holds one ArrayList of cXMLObject per dependent; Nothing or an empty list leaves
    ''' the control untouched.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        Dim chkArrayList As ArrayList
        Dim clsXMLObject As XMLTypes.cXMLObject
        Dim intCount, intCounter As Integer

        If DataList Is Nothing Then
            Exit Sub
        Else
            If DataList.Count = 0 Then
                Exit Sub
            End If

            intCount = 0
            intCounter = 0
            'Load up listview
            For Each chkArrayList In DataList
                ' The outer count picks which column to look for, so sub-items are added in column
                ' order whatever order the objects arrive in; count 0 matches nothing and exits at
                ' once.
                For intCount = 0 To 7
                    For Each clsXMLObject In chkArrayList
                        Select Case intCount
                            Case 1 'lsvDependents - FirstName
                                If clsXMLObject.CtrlTagName = "FirstName" Then
                                    ' The row is created only when a FirstName object is found;
                                    ' later steps index it by intCounter, so a row without
                                    ' FirstName leaves no item for them to add to.
                                    lsvDependents.Items.Add(clsXMLObject.ElementData, intCounter)
                                    Exit For
                                End If
                            Case 2 'lsvDependents - MiddleName
                                If clsXMLObject.CtrlTagName = "MiddleName" Then
                                    lsvDependents.Items(intCounter).SubItems.Add(clsXMLObject.ElementData)
                                    Exit For
                                End If
                            Case 3 'lsvDependents - LastName
                                If clsXMLObject.CtrlTagName = "LastName" Then
                                    ' If a tag is absent from a row, no sub-item is added and the
                                    ' later values shift one column to the left.
                                    lsvDependents.Items(intCounter).SubItems.Add(clsXMLObject.ElementData)
                                    Exit For
                                End If
                            Case 4 'lsvDependents - Suffix
                                If clsXMLObject.CtrlTagName = "Suffix" Then
                                    lsvDependents.Items(intCounter).SubItems.Add(clsXMLObject.ElementData)
                                    Exit For
                                End If
                            Case 5 'lsvDependents - Male
                                If clsXMLObject.CtrlTagName = "Male" Then
                                    ' The stored text is converted to Boolean, e.g. "True" shows
                                    ' "Yes" while "False" shows an empty cell rather than "No".
                                    If CType(clsXMLObject.ElementData, Boolean) Then
                                        lsvDependents.Items(intCounter).SubItems.Add("Yes")
                                    Else
                                        lsvDependents.Items(intCounter).SubItems.Add("")
                                    End If
                                    Exit For
                                End If
                            Case 6 'lsvDependents - Female
                                If clsXMLObject.CtrlTagName = "Female" Then
                                    If CType(clsXMLObject.ElementData, Boolean) Then
                                        lsvDependents.Items(intCounter).SubItems.Add("Yes")
                                    Else
                                        lsvDependents.Items(intCounter).SubItems.Add("")
                                    End If
                                    Exit For
                                End If
                            Case 7 'lsvDependents - DateOfBirth
                                If clsXMLObject.CtrlTagName = "DateOfBirth" Then
                                    lsvDependents.Items(intCounter).SubItems.Add(clsXMLObject.ElementData)
                                    Exit For
                                End If
                            Case Else
                                Exit For
                        End Select
                    Next
                Next
                intCounter += 1
            Next
            ' After the loop chkArrayList still refers to the last row, so the dependent count is
            ' only picked up if it is carried in the last list of DataList.
            For Each clsXMLObject In chkArrayList
                If clsXMLObject.CtrlTagName = txtDependents.Tag.ToString Then 'Dependents - NumericalTextBox
                    txtDependents.Text = clsXMLObject.ElementData
                End If
            Next

            AlreadyLoaded = True
        End If
    End Sub
#End Region

    Private Sub Dependents_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts in add mode with Edit hidden and Remove disabled until a row is double-clicked.
        ButtonState(False)
    End Sub
End Class
