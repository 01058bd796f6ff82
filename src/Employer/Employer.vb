' Drives a group box of employer-affiliation check boxes and text fields, and moves their values
' to and from lists of cXMLObject. Each check box handler writes "Yes" or "No" into a backing
' string, enables or disables that section's fields, and unchecks the other boxes so that only one
' stays ticked (ckBroker is exempt). RetrieveXMLObject packs each control's Tag and value into a
' list. RetrieveArrayList restores controls from such a list by matching Tags, and ClearControls
' resets them. AlreadyLoaded is set true by a load and false by a clear.
Option Explicit On 

Imports XMLTypes
Public Class Employer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Variables"

    ''' <summary>
    ''' Set true by RetrieveArrayList and false by ClearControls.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    ''' <summary>
    ''' These strings hold "Yes" or "No" as last written by the check box handlers, and stay ""
    ''' until a handler has run.
    ''' </summary>
    Private strNASD As String = ""
    Private strExchange As String = ""
    Private strMember As String = ""
    Private strInsurance As String = ""
    Private strBank As String = ""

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
    Public Property NASD() As String
        Get
            Return strNASD
        End Get
        Set(ByVal Value As String)
            strNASD = Value
        End Set
    End Property
    Public Property Exchange() As String
        Get
            Return strExchange
        End Get
        Set(ByVal Value As String)
            strExchange = Value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the Yes/No properties, this and the other name, position and company properties have
    ''' no backing field; they read and write the text box directly.
    ''' </summary>
    Public Property ExchangeName() As String
        Get
            Return Me.txtExchange.Text
        End Get
        Set(ByVal Value As String)
            Me.txtExchange.Text = Value
        End Set
    End Property
    Public Property Member() As String
        Get
            Return strMember
        End Get
        Set(ByVal Value As String)
            strMember = Value
        End Set
    End Property
    Public Property MemberName() As String
        Get
            Return Me.txtMember.Text
        End Get
        Set(ByVal Value As String)
            Me.txtMember.Text = Value
        End Set
    End Property
    Public Property Insurance() As String
        Get
            Return strInsurance
        End Get
        Set(ByVal Value As String)
            strInsurance = Value
        End Set
    End Property
    Public Property InsurancePosition() As String
        Get
            Return txtInsPosition.Text
        End Get
        Set(ByVal Value As String)
            txtInsPosition.Text = Value
        End Set
    End Property
    Public Property InsuranceCompany() As String
        Get
            Return txtInsCompany.Text
        End Get
        Set(ByVal Value As String)
            txtInsCompany.Text = Value
        End Set
    End Property
    Public Property Bank() As String
        Get
            Return strBank
        End Get
        Set(ByVal Value As String)
            strBank = Value
        End Set
    End Property
    Public Property BankPosition() As String
        Get
            Return txtBankPos.Text
        End Get
        Set(ByVal Value As String)
            txtBankPos.Text = Value
        End Set
    End Property
    Public Property BankCompany() As String
        Get
            Return txtBankCo.Text
        End Get
        Set(ByVal Value As String)
            txtBankCo.Text = Value
        End Set
    End Property
#End Region
#Region "NASD Radio Button CheckChange"
    ''' <summary>
    ''' The NASD box has no text fields of its own, so its handler only records the answer and
    ''' clears the other boxes.
    ''' </summary>
    Private Sub ckNASDYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckNASDYes.CheckedChanged
        If Me.ckNASDYes.Checked Then
            Me.NASD = "Yes"
            ' Only the checked branch calls FlipCheckedFlag. Unchecking the other boxes runs their
            ' Else branches, which set "No" and disable their fields without starting another
            ' round of unchecking.
            FlipCheckedFlag(CType(sender, CheckBox))
        Else
            Me.NASD = "No"
        End If
    End Sub
#End Region
#Region "Exchange Radio Button Flip Methods"
    Private Sub FlipExchange(ByVal blnEnabled As Boolean)
        Me.txtExchange.Enabled = blnEnabled
    End Sub


    Private Sub ckExchange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckExchange.CheckedChanged
        If Me.ckExchange.Checked Then
            Me.Exchange = "Yes"
            FlipExchange(True)
            FlipCheckedFlag(CType(sender, CheckBox))
        Else
            Me.Exchange = "No"
            FlipExchange(False)
        End If
    End Sub
#End Region

#Region "Member Radio Button Flip Methods"
    Private Sub FlipMember(ByVal blnEnabled As Boolean)
        Me.txtMember.Enabled = blnEnabled
    End Sub


    Private Sub ckMember_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMember.CheckedChanged
        If Me.ckMember.Checked Then
            Me.Member = "Yes"
            FlipMember(True)
            FlipCheckedFlag(CType(sender, CheckBox))
        Else
            Me.Member = "No"
            FlipMember(False)
        End If
    End Sub
#End Region

#Region "Insurance Radio Button Flip Methods"
    ''' <summary>
    ''' The labels are toggled along with the text boxes so that the whole section greys out
    ''' together.
    ''' </summary>
    Private Sub FlipInsurance(ByVal blnEnabled As Boolean)
        Me.lblInsPos.Enabled = blnEnabled
        Me.txtInsPosition.Enabled = blnEnabled
        Me.lblInsCo.Enabled = blnEnabled
        Me.txtInsCompany.Enabled = blnEnabled
    End Sub

    Private Sub ckInsurance_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckInsurance.CheckedChanged
        If Me.ckInsurance.Checked Then
            Me.Insurance = "Yes"
            FlipInsurance(True)
            FlipCheckedFlag(CType(sender, CheckBox))
        Else
            Me.Insurance = "No"
            FlipInsurance(False)
        End If
    End Sub
#End Region

#Region "Bank Radio Button Flip Methods"
    Private Sub FlipBank(ByVal blnEnabled As Boolean)
        Me.lblBankPos.Enabled = blnEnabled
        Me.txtBankPos.Enabled = blnEnabled
        Me.lblBankco.Enabled = blnEnabled
        Me.txtBankCo.Enabled = blnEnabled
    End Sub

    Private Sub ckBank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckBank.CheckedChanged
        If Me.ckBank.Checked Then
            Me.Bank = "Yes"
            FlipBank(True)
            FlipCheckedFlag(CType(sender, CheckBox))
        Else
            Me.Bank = "No"
            FlipBank(False)
        End If
    End Sub
#End Region
#Region "Flip flag Method"
    ''' <summary>
    ''' Boxes are compared by Name, and ckBroker is skipped so it can stay ticked beside any other
    ''' box. For example, ticking ckBank while ckMember is ticked sets ckMember.Checked to False,
    ''' and ckMember's handler then sets Member to "No" and disables txtMember.
    ''' </summary>
    Private Sub FlipCheckedFlag(ByVal CheckBoxControl As CheckBox)
        For Each ctrl As Control In Me.grbEmployer.Controls
            If TypeOf (ctrl) Is CheckBox Then
                If ctrl.Name = "ckBroker" Then Continue For
                Dim ckBox As CheckBox = CType(ctrl, CheckBox)
                If ckBox.Name = CheckBoxControl.Name Then
                    'Do nothing. I'm current Control!
                Else
                    'Flip al others to false.
                    ckBox.Checked = False
                End If
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Entries follow the order of grbEmployer.Controls. Each non-label control is expected to
    ''' carry a Tag, because Tag.ToString is called on it.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        Dim EmployerList As New ArrayList
        For Each ctrl As Control In Me.grbEmployer.Controls
            If TypeOf (ctrl) Is Label Then
                'Do nothing.	. We don't need the labels.

            ElseIf TypeOf (ctrl) Is CheckBox Then
                Dim Element As New cXMLObject
                Dim ckBox As CheckBox = CType(ctrl, CheckBox)
                With Element
                    .CtrlTagName = ckBox.Tag.ToString
                    ' Boolean.ToString gives "True" or "False", which RetrieveArrayList turns back
                    ' into a Boolean with CType.
                    .ElementData = ckBox.Checked.ToString
                End With
                EmployerList.Add(Element)

            Else
                Dim Element As New cXMLObject
                With Element
                    .CtrlTagName = ctrl.Tag.ToString
                    .ElementData = ctrl.Text.ToString
                End With
                EmployerList.Add(Element)
            End If
        Next
        Return (EmployerList)
    End Function
    ''' <summary>
    ''' Clearing a box raises CheckedChanged only if the box was ticked. A box that was already
    ''' clear keeps its earlier backing string, which may still be "" if it was never touched.
    ''' </summary>
    Function ClearControls()

        'Clear Scope Controls
        For Each ctrl As Control In Me.grbEmployer.Controls
            If TypeOf (ctrl) Is Label Then
                'Do nothing. This is the label of the Control we are using.

            ElseIf TypeOf (ctrl) Is CheckBox Then
                Dim ckBox As CheckBox
                ckBox = CType(ctrl, CheckBox)
                ckBox.Checked = False
            Else
                ctrl.Text = ""
            End If
        Next
        Me.AlreadyLoaded = False
    End Function
    ''' <summary>
    ''' Controls that have no matching entry keep their current value.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then
            Exit Sub
        End If

        'Set controls on data from the DataLst
        For Each ctrl As Control In Me.grbEmployer.Controls
            ' The search stops at the first entry whose CtrlTagName equals the control's Tag, so
            ' any later duplicate entries are ignored.
            For Each Element As cXMLObject In DataList
                If ctrl.Tag = Element.CtrlTagName Then
                    If TypeOf (ctrl) Is CheckBox Then
                        Dim ckBox As CheckBox
                        ckBox = CType(ctrl, CheckBox)
                        ' Ticking a box here runs its handler, which unchecks the other boxes. If
                        ' the list marks two boxes True, the one later in control order wins,
                        ' because ticking it unchecks the one set earlier.
                        ckBox.Checked = CType(Element.ElementData, Boolean)
                    Else
                        ctrl.Text = Element.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        ' The flag is set even when the list matched no control at all.
        Me.AlreadyLoaded = True

    End Sub

End Class
