Option Strict On

Imports System.Xml
Imports System.IO
Imports System.Resources


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form



#Region "Form Events"

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Load the XML information here

        'Place the wait cursor to inform the user that data is loading
        Cursor.Current = Cursors.WaitCursor
        RetrieveFileNames()

        DisableAllTabs()
        ErrorLog.Source = "Contact Tracker"

        'Set the file object to see if a file exists
        Dim objInfo As System.IO.FileInfo = New System.IO.FileInfo(strFileLocation & strFileName)

        If objInfo.Exists Then
            ' An empty data file is treated the same as a missing one, so no queue is read.
            If objInfo.Length > 0 Then

                Call OpenXMLQueue()
                Call DeserializeQueue()

            End If

        End If
        ' The outermost tab control is the starting level for later navigation.
        objGlobalTabControl = tbcContacts
        tbcContacts.SelectedIndex = 0

        If strAccountNumber.Length > 0 Then
            tbcContacts.SelectedTab = tbpAccountDetail
            PaintAccountDetail()
            LoadXMLData(strAccountNumber)
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub tbcContacts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbcContacts.Click

        ' Clicking the tab that is already active neither saves nor navigates.
        If strActiveTab = tbcContacts.SelectedTab.Name Then
            Exit Sub
        End If

        Dim objTabpage As TabPage

        For Each objTabpage In tbcContacts.TabPages
            'The code below makes the assumption that you are checking for the tabpage control
            If objTabpage.Name = strActiveTab Then
                ' As with Move Next, leaving the account detail tab records the account number
                ' first, so that the page can be saved.
                If objTabpage.Name = "tbpAccountDetail" Then SetAccountNumber(objTabpage)
                'You should save the data here.
                If strAccountNumber.Length > 0 Then
                    SaveTabData(objTabpage)
                End If

                ' ManageTabs runs only when leaving tbpAccountDetail with blnModifyRecord False;
                ' every other page exits the loop right after its save.
                If Not (blnModifyRecord = False And objTabpage.Name = "tbpAccountDetail") Then
                    Exit For
                End If

                ManageTabs(objTabpage)

                Exit For
            End If
        Next

        ' strActiveTab is updated only after the save, so SaveTabData receives the page being
        ' left, not the one selected.
        strActiveTab = tbcContacts.SelectedTab.Name
        objGlobalTabControl = CType(sender, TabControl)

    End Sub

#End Region

#Region "Form Subs"

    Private Sub CheckForNextLevel(ByVal objTabPag As TabPage)

        'Check to see if the page has a tab control on the next level
        '********************************
        ' Next Use GlobalTabControl
        ' To loop thru the collection of tab pages
        '********************************
        For Each objcontrol As Control In objTabPag.Controls

            If TypeOf objcontrol Is TabControl Then
                objGlobalTabControl = CType(objcontrol, TabControl)
                NavigateTabs(objGlobalTabControl)

                ' Only the first nested TabControl on the page is navigated.
                Exit Sub
            End If

        Next

    End Sub

    Private Function CheckForTabControl(ByVal objTabPage As TabPage) As Boolean

        For Each objcontrol As Control In objTabPage.Controls
            If TypeOf objcontrol Is TabControl Then

                'Ok, we found a tabcontrol so lets determine which index to use
                'In the selection of the new tabpage
                Dim objTabControl As TabControl = CType(objcontrol, TabControl)

                ' Entering a nested tab set backwards starts on its last page; otherwise it starts
                ' on its first.
                If intFactor < 0 Then
                    objTabControl.SelectedIndex = objTabControl.TabCount - 1
                Else
                    objTabControl.SelectedIndex = 0
                End If

                Return True

            End If
        Next
        Return False

    End Function

    Private Sub NavigateTabs(ByVal objTabControl As TabControl)

        'This procedure assumes that the global variable is set with the tabcontrol

        Dim intLast As Integer = objTabControl.TabCount - 1
        Dim intFirst As Integer = 0

        If intFactor < 0 Then
            ' Stepping back from the first page, or forward from the last, moves to the enclosing
            ' tab control instead of wrapping.
            If objTabControl.SelectedIndex = intFirst Then

                'Check to see if we can go to the next level tab control
                GetNextTabControl(objTabControl)
                Exit Sub

            End If
            'This else we wish to account for the last page in the collection
        Else
            If objTabControl.SelectedIndex = intLast Then

                'Check to see if we can go to the next level tab control
                GetNextTabControl(objTabControl)
                Exit Sub

            End If
        End If


        Dim intStart As Integer = objTabControl.SelectedIndex

        ' intFactor sets direction and step size: negative moves back, positive moves forward. For
        ' example, index 2 with intFactor 1 becomes 3.
        objTabControl.SelectedIndex += intFactor

        ' Disabled pages are skipped. A disabled page at either end puts back the page moved from
        ' and hands navigation up to the parent tab set.
        While objTabControl.SelectedTab.Enabled = False

            If objTabControl.SelectedIndex = intFirst Or objTabControl.SelectedIndex = intLast Then

                objTabControl.SelectedIndex = intStart

                'Check to see if we can go to the next level tab control
                GetNextTabControl(objTabControl)
                Exit While
            End If

            objTabControl.SelectedIndex += intFactor

        End While


    End Sub

    Private Sub GetNextTabControl(ByVal objControl As Control)

        'In this instance ObjControl passed in should be a tab control
        'Then we get the parent control
        'If the parent control is a Tab page then
        'the parent of that tab page is the next level tab control

        Dim objParentControl As Control = GetParentControl(objControl)

        ' Only a tab control hosted on a TabPage has a parent level, so navigation stops at the
        ' outermost tab set.
        If TypeOf objParentControl Is TabPage Then
            objGlobalTabControl = CType(GetParentControl(objParentControl), TabControl)

            NavigateTabs(objGlobalTabControl)
            Exit Sub
        End If

    End Sub

    Private Function GetParentControl(ByVal objControl As Control) As Control

        Dim objParentControl As Control
        objParentControl = objControl.Parent
        Return objParentControl

    End Function

#End Region

End Class
