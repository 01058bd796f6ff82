' Shows a group of yes/no check boxes (employee, related, officer) and a relative-name text box,
' and moves their values to and from lists of cXMLObject. Each check box's CheckedChanged handler
' stores "Yes" or "No" in a property. When a box is checked, FlipCheckedFlag unchecks the other
' boxes in the group, so at most one stays checked. RetrieveXMLObject reads the group's controls
' out by Tag, RetrieveArrayList writes them back, and ClearControls resets them. AlreadyLoaded
' records which of the last two ran.
Option Explicit On 

Imports XMLTypes

Partial Public Class Related

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Set True by RetrieveArrayList and False by ClearControls; nothing else in this class reads
    ''' it.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' These three hold "Yes" or "No" once their check box has changed, and stay empty until then.
    ''' </summary>
    Private strEmployee As String = ""
    Private strRelated As String = ""
    Private strOfficer As String = ""

#Region " Public Properties "

    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property


    Public Property Employee() As String
        Get
            Return strEmployee
        End Get
        Set(ByVal Value As String)
            strEmployee = Value
        End Set
    End Property


    Public Property Related() As String
        Get
            Return strRelated
        End Get
        Set(ByVal Value As String)
            strRelated = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other properties, this one has no backing field and reads or writes the text box
    ''' directly.
    ''' </summary>
    Public Property RelativeName() As String
        Get
            Return txtRelative.Text
        End Get
        Set(ByVal Value As String)
            txtRelative.Text = Value
        End Set
    End Property


    Public Property Officer() As String
        Get
            Return strOfficer
        End Get
        Set(ByVal Value As String)
            strOfficer = Value
        End Set
    End Property

#End Region

#Region " Event Handlers "

    Private Sub ckEmployeeYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckEmployeeYes.CheckedChanged
        If ckEmployeeYes.Checked Then
            Me.Employee = "Yes"
            FlipCheckedFlag(CType(sender, CheckBox))
        Else
            Me.Employee = "No"
        End If
    End Sub

    Private Sub FlipRelative(ByVal blnEnabled As Boolean)
        txtRelative.Enabled = blnEnabled
        lblName.Enabled = blnEnabled
    End Sub


    ''' <summary>
    ''' Only this box enables the relative-name text box and its label; unchecking it disables them
    ''' again.
    ''' </summary>
    Private Sub ckRelatedYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckRelatedYes.CheckedChanged
        If ckRelatedYes.Checked Then
            Me.Related = "Yes"
            FlipRelative(True)
            FlipCheckedFlag(CType(sender, CheckBox))
        Else
            Me.Related = "No"
            FlipRelative(False)
        End If
    End Sub

    Private Sub ckOfficer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckOfficer.CheckedChanged
        If ckOfficer.Checked Then
            Me.Officer = "Yes"
            FlipCheckedFlag(CType(sender, CheckBox))
        Else
            Me.Officer = "No"
        End If
    End Sub

#End Region

    ' Subroutine to clear other CheckBoxes in Control
    Private Sub FlipCheckedFlag(ByVal CheckBoxControl As CheckBox)

        Dim ctrlTemp As Control
        ' Find and uncheck other CheckBoxes' Checked property
        For Each ctrlTemp In grbRelated.Controls
            ' Setting Checked to False here raises the other boxes' CheckedChanged handlers, so
            ' their properties become "No", and unchecking ckRelatedYes also disables the text
            ' box.
            If TypeOf ctrlTemp Is CheckBox Then
                With CType(ctrlTemp, CheckBox)
                    If .Name <> CheckBoxControl.Name Then
                        .Checked = False
                    End If
                End With
            Else
                If TypeOf ctrlTemp Is TextBox Then
                    ' Checking the employee or officer box wipes any relative name already typed.
                    If CheckBoxControl.Name <> "ckRelatedYes" Then
                        ctrlTemp.Text = ""
                    End If
                End If
            End If
        Next

    End Sub

#Region " XMLObject Implementation "

    ''' <summary>
    ''' Returns one cXMLObject for each non-label control in the group, keyed by its Tag, so every
    ''' such control needs a Tag set. A check box gives "True" or "False", and any other control
    ''' gives its Text.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList

        Dim aryObjects As New ArrayList()
        For Each ctrlTemp As Control In grbRelated.Controls

            If TypeOf ctrlTemp Is Label Then
            ElseIf TypeOf ctrlTemp Is CheckBox Then
                Dim chkBox As New cXMLObject()
                Dim chkCheckBox As CheckBox = CType(ctrlTemp, CheckBox)

                With chkBox

                    .CtrlTagName = chkCheckBox.Tag.ToString()
                    .ElementData = chkCheckBox.Checked.ToString()

                End With
                aryObjects.Add(chkBox)

            Else

                Dim myXMLObject As New cXMLObject()

                With myXMLObject

                    .CtrlTagName = ctrlTemp.Tag.ToString()
                    .ElementData = ctrlTemp.Text.ToString()

                End With
                aryObjects.Add(myXMLObject)

            End If

        Next ctrlTemp

        Return aryObjects

    End Function

    ' Clear Search Controls
    Public Function ClearControls()

        ' Always returns Nothing. Unchecking the boxes fires their handlers, which set each
        ' property to "No".
        ClearControls = Nothing

        For Each ctrlTemp As Control In grbRelated.Controls

            If TypeOf ctrlTemp Is Label Then
            ElseIf TypeOf ctrlTemp Is CheckBox Then
                Dim C As CheckBox = CType(ctrlTemp, CheckBox)
                C.Checked = False

            Else
                ctrlTemp.Text = ""

            End If

        Next ctrlTemp

        Me.AlreadyLoaded = False

    End Function

    ' Open Clients Info 
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)

        ' A Nothing list returns early and leaves AlreadyLoaded unchanged.
        If DataList Is Nothing Then Exit Sub


        For Each ctrlTemp As Control In grbRelated.Controls

            ' Exit For only leaves this inner loop, so the first entry whose name matches the
            ' control's Tag wins, and later duplicates are ignored.
            For Each objXMLObject As cXMLObject In DataList

                If ctrlTemp.Tag = objXMLObject.CtrlTagName Then
                    If TypeOf ctrlTemp Is CheckBox Then
                        Dim chkItem As CheckBox = CType(ctrlTemp, CheckBox)
                        ' Converts the "True"/"False" text that RetrieveXMLObject writes. Checking
                        ' a box here runs FlipCheckedFlag. If the text box comes earlier in the
                        ' collection and the employee or officer box is checked later, the
                        ' relative name just loaded is cleared.
                        chkItem.Checked = CType(objXMLObject.ElementData, Boolean)
                    Else
                        ctrlTemp.Text = objXMLObject.ElementData
                    End If
                    Exit For

                End If

            Next

        Next
        ' Set even when no entry matched any control.
        Me.AlreadyLoaded = True
    End Sub

#End Region

End Class
