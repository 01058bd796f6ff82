' Shows a single withholdings checkbox and moves its state to and from XMLTypes objects.
' RetrieveArrayList loads the state from cXMLObject entries matched by control Tag and sets
' AlreadyLoaded. RetrieveXMLObject writes the state back out in the same form. ClearControls
' unchecks the box and resets AlreadyLoaded, while the change handler keeps the Withholdings
' string in step with the checkbox.
Option Explicit On 

Imports XMLTypes

Partial Public Class Withholdings
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    '******* Data for database interaction
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' Stays empty until the checkbox's Checked value first changes, then holds "Yes" or "No".
    ''' </summary>
    Private strWithholdings As String = ""

    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal blnValue As Boolean)
            blnAlreadyLoaded = blnValue
        End Set
    End Property

    Public Property Withholdings() As String
        Get
            Withholdings = strWithholdings
        End Get

        Set(ByVal Value As String)
            strWithholdings = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs on every change of Checked, including changes made by ClearControls and
    ''' RetrieveArrayList.
    ''' </summary>
    Private Sub ckWithholdingsYes_CheckedChanged(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles ckWithholdingsYes.CheckedChanged

        If ckWithholdingsYes.Checked = True Then
            Withholdings = "Yes"
        Else
            Withholdings = "No"
        End If

    End Sub

    ''' <summary>
    ''' Returns one entry keyed by the checkbox Tag, and Checked.ToString gives "True" or "False",
    ''' which RetrieveArrayList converts back to Boolean.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList

        Dim xmlObject As New cXMLObject
        Dim xmlObjectList As New ArrayList
        Dim ctrl As Control

        With xmlObject

            .CtrlTagName = ckWithholdingsYes.Tag.ToString
            .ElementData = ckWithholdingsYes.Checked.ToString

        End With

        xmlObjectList.Add(xmlObject)

        Return xmlObjectList

    End Function

    Public Function ClearControls()

        Dim ctrl As Control

        ' Labels are skipped, and every other control in the group is cast to CheckBox.
        For Each ctrl In grpWithholdings.Controls
            Select Case True
                Case TypeOf ctrl Is Label
                Case Else
                    CType(ctrl, CheckBox).Checked = False
            End Select
        Next

        AlreadyLoaded = False

    End Function

    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then Exit Sub

        For Each ctrl As Control In Me.grpWithholdings.Controls

            ' Exit For leaves only this inner loop, so each control takes the value of the first
            ' entry whose tag matches.
            For Each xmlObject As XMLTypes.cXMLObject In DataList

                If ctrl.Tag = xmlObject.CtrlTagName Then

                    CType(ctrl, CheckBox).Checked = CType(xmlObject.ElementData, Boolean)
                    Exit For

                End If

            Next

        Next

        ' Set even when no entry matched any control.
        AlreadyLoaded = True

    End Sub

End Class
