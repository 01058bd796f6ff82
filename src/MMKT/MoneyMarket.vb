' Moves money market fund fields between the direct child controls of the grbMMKT group box and
' lists of cXMLObject tag/value pairs. RetrieveXMLObject reads each non-label control's Tag with
' its text, or a checkbox's checked state, into a list. RetrieveArrayList writes such a list back
' by matching tags and sets AlreadyLoaded. ClearControls blanks the controls and resets that flag.
' Sweep is held apart from the controls and changes only through its property or ckSweepYes.
Imports System.Data.SqlClient
Imports XMLTypes

Public Class MoneyMarket

    ''' <summary>
    ''' Set True by RetrieveArrayList and False by ClearControls.
    ''' </summary>
    Dim blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' Empty until set through Sweep or by ckSweepYes changing, after which it holds "Yes" or "No".
    ''' </summary>
    Dim strSweep As String = ""

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property

    Public Property Symbol() As String
        Get
            Symbol = txtSymbol.Text
        End Get
        Set(ByVal Value As String)
            txtSymbol.Text = Value
        End Set
    End Property

    Public Property FundName() As String
        Get
            FundName = txtName.Text
        End Get
        Set(ByVal Value As String)
            txtName.Text = Value
        End Set
    End Property

    Public Property Sweep() As String
        Get
            Sweep = strSweep
        End Get
        Set(ByVal Value As String)
            strSweep = Value
        End Set
    End Property

    Private Sub ckSweepYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSweepYes.CheckedChanged
        If ckSweepYes.Checked = True Then
            Sweep = "Yes"
        Else
            Sweep = "No"
        End If
    End Sub
    Public Function RetrieveXMLObject() As ArrayList
        Dim objList As New ArrayList
        Dim ctl As Control
        ' Only direct children are visited, and each non-label child needs a non-null Tag because
        ' Tag.ToString is called on it.
        For Each ctl In grbMMKT.Controls
            If TypeOf ctl Is Label Then
            ElseIf TypeOf ctl Is CheckBox Then
                Dim dataobj As New cXMLObject
                Dim ck As CheckBox = ctl
                With dataobj
                    .CtrlTagName = ck.Tag.ToString
                    ' Checked.ToString yields "True" or "False", which CBool in RetrieveArrayList
                    ' turns back into a Boolean.
                    .ElementData = ck.Checked.ToString
                End With
                objList.Add(dataobj)
            Else
                Dim dataobj As New cXMLObject
                With dataobj
                    .CtrlTagName = ctl.Tag.ToString
                    .ElementData = ctl.Text.ToString
                End With
                objList.Add(dataobj)
            End If
        Next
        Return objList
    End Function
    Public Function ClearControls()
        Dim ctl As Control
        For Each ctl In grbMMKT.Controls
            If TypeOf ctl Is Label Then
                'do nothing
            ElseIf TypeOf ctl Is CheckBox Then
                Dim ck As CheckBox = ctl
                ck.Checked = False
            Else
                ' Any other control, such as a text box, is blanked.
                ctl.Text = ""
            End If

        Next
        AlreadyLoaded = False
    End Function
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then Exit Sub
        Dim ctl As Control
        For Each ctl In grbMMKT.Controls
            For Each dataobj As cXMLObject In DataList
                ' The first entry whose tag matches wins, and Exit For leaves only the inner loop
                ' so the next control is still matched; unmatched controls keep their current
                ' values.
                If ctl.Tag = dataobj.CtrlTagName Then
                    If TypeOf ctl Is CheckBox Then
                        Dim ck As CheckBox = ctl
                        ck.Checked = CBool(dataobj.ElementData)
                    Else
                        ctl.Text = dataobj.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        ' Set even when no tag matched.
        AlreadyLoaded = True
    End Sub
End Class
