''' <summary>
''' The check-writing page: the checking and shipping addresses, print on check, margin, years at
''' address and employer, and the mothers' maiden names. There is one for the whole account.
''' </summary>
Public Class Checking

    ''' <summary>
    ''' Every property below reads or writes a designer control directly, so none of them has a
    ''' value until InitializeComponent has run here.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' RetrieveArrayList sets this to True at its end and ClearControls sets it to False. This
    ''' class never reads it, so what it means is up to callers.
    ''' </summary>
    Private blnAlreadyLoaded As Boolean = False
    Public Property AlreadyLoaded() As Boolean
        Get
            Return blnAlreadyLoaded
        End Get
        Set(ByVal Value As Boolean)
            blnAlreadyLoaded = Value
        End Set
    End Property
    ''' <summary>
    ''' The account address properties pass straight through to their text boxes with no trimming or
    ''' checks. Setting AcctZip in code raises no Leave event, so GetCityState does not fill city
    ''' and state.
    ''' </summary>
    Public Property AcctPrimary() As String
        Get
            Return txtAcctPrimary.Text
        End Get
        Set(ByVal Value As String)
            txtAcctPrimary.Text = Value
        End Set
    End Property
    Public Property AcctSecondary() As String
        Get
            Return txtAcctSecondary.Text
        End Get
        Set(ByVal Value As String)
            txtAcctSecondary.Text = Value
        End Set
    End Property
    Public Property AcctAddress() As String
        Get
            Return txtAcctAddress.Text
        End Get
        Set(ByVal Value As String)
            txtAcctAddress.Text = Value
        End Set
    End Property
    Public Property AcctZip() As String
        Get
            Return txtAcctZip.Text
        End Get
        Set(ByVal Value As String)
            txtAcctZip.Text = Value
        End Set
    End Property
    Public Property AcctCity() As String
        Get
            Return txtAcctCity.Text
        End Get
        Set(ByVal Value As String)
            txtAcctCity.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' The shipping properties follow the same pass-through rule as the account ones.
    ''' </summary>
    Public Property SHIPPrimary() As String
        Get
            Return txtShipPrimary.Text
        End Get
        Set(ByVal Value As String)
            txtShipPrimary.Text = Value
        End Set
    End Property
    Public Property SHIPSecondary() As String
        Get
            Return txtShipSecondary.Text
        End Get
        Set(ByVal Value As String)
            txtShipSecondary.Text = Value
        End Set
    End Property
    Public Property SHIPAddress() As String
        Get
            Return txtShipAddress.Text
        End Get
        Set(ByVal Value As String)
            txtShipAddress.Text = Value
        End Set
    End Property
    Public Property SHIPZip() As String
        Get
            Return txtShipZip.Text
        End Get
        Set(ByVal Value As String)
            txtShipZip.Text = Value
        End Set
    End Property
    Public Property SHIPCity() As String
        Get
            Return txtShipCity.Text
        End Get
        Set(ByVal Value As String)
            txtShipCity.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Years are kept as the typed text, with no numeric check.
    ''' </summary>
    Public Property YearsAddress() As String
        Get
            Return txtYearsAddress.Text
        End Get
        Set(ByVal Value As String)
            txtYearsAddress.Text = Value
        End Set
    End Property
    Public Property YearsEmployer() As String
        Get
            Return txtYearsEmployer.Text
        End Get
        Set(ByVal Value As String)
            txtYearsEmployer.Text = Value
        End Set
    End Property
    Public Property PrimaryMaiden() As String
        Get
            Return txtPrimaryMaiden.Text
        End Get
        Set(ByVal Value As String)
            txtPrimaryMaiden.Text = Value
        End Set
    End Property
    Public Property SecondaryMaiden() As String
        Get
            Return txtSecondaryMaiden.Text
        End Get
        Set(ByVal Value As String)
            txtSecondaryMaiden.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' This writes StateCountry without setting RunMatch first, unlike GetCityState, ClearControls
    ''' and RetrieveArrayList.
    ''' </summary>
    Public Property AccountState() As String
        Get
            Return stcAcctState.StateCountry
        End Get
        Set(ByVal Value As String)
            stcAcctState.StateCountry = Value
        End Set
    End Property
    Public Property ShipState() As String
        Get
            Return stcShipState.StateCountry
        End Get
        Set(ByVal Value As String)
            stcShipState.StateCountry = Value
        End Set
    End Property
    ''' <summary>
    ''' Redemption (print on check) and Margin hold "Yes" or "No" once their check box changes.
    ''' Setting one does not change the check box.
    ''' </summary>
    Private strRedemption As String = ""
    Public Property Redemption() As String
        Get
            Return strRedemption
        End Get
        Set(ByVal Value As String)
            strRedemption = Value
        End Set
    End Property
    ' Shadows Control.Margin, which is the control's layout spacing.
    Private strMargin As String = ""
    Public Shadows Property Margin() As String
        Get
            Return strMargin
        End Get
        Set(ByVal Value As String)
            strMargin = Value
        End Set
    End Property

    ''' <summary>
    ''' CheckedChanged fires only when Checked actually changes. When ClearControls sets an already
    ''' unchecked box to False, no event fires and Redemption keeps its earlier value, which may be
    ''' "".
    ''' </summary>
    Private Sub ckPrintOnCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckPrintOnCheck.CheckedChanged
        If ckPrintOnCheck.Checked Then
            Redemption = "Yes"
        Else
            Redemption = "No"
        End If
    End Sub

    ''' <summary>
    ''' The unqualified Margin here binds to this class's shadowing string property, not
    ''' Control.Margin.
    ''' </summary>
    Private Sub ckMargin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckMargin.CheckedChanged
        If ckMargin.Checked Then
            Margin = "Yes"
        Else
            Margin = "No"
        End If
    End Sub

    ''' <summary>
    ''' Both state controls get the same list arguments. The Checking page's Paint handler calls
    ''' this on every repaint, so the setup below runs many times.
    ''' </summary>
    Public Sub GetStateCountryControl(ByVal strState As String, ByVal blnState As Boolean)
        SetStateControl(stcAcctState, txtAcctCity, strState, blnState)
        SetStateControl(stcShipState, txtShipCity, strState, blnState)
    End Sub

    ' The narrow state list, ending where the city box above it ends.
    Private Sub SetStateControl(ByVal stcState As StateCountry.StateCountry, ByVal txtCity As TextBox, _
                                ByVal strState As String, ByVal blnState As Boolean)
        With stcState
            .Combo = 160
            .LabelText = "State :"
            .GetStateCountryList(strState, blnState, True, True)
            ' Left is set after the list is loaded, so it uses the final Width. For example, a
            ' city box whose Right is 400 and a control 200 wide give Left = 200, so both right
            ' edges line up.
            .Left = txtCity.Right - .Width
        End With
    End Sub

    ''' <summary>
    ''' Fills city and state from a numeric five-character zip, for whichever address the zip box
    ''' belongs to. When the lookup finds nothing, city and state are left as they were.
    ''' </summary>
    Private Sub GetCityState(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAcctZip.Leave, txtShipZip.Leave
        ' Only the two zip boxes are wired to this handler, so the sender is always a TextBox.
        Dim txtZip As TextBox = sender
        ' Or does not short-circuit, so both tests run. "1234" fails the length test. "12.34"
        ' passes, because IsNumeric accepts it and it has five characters.
        If Not IsNumeric(txtZip.Text) Or txtZip.Text.Length <> 5 Then
            Exit Sub
        End If
        ' Sender identity picks the pair. Any sender other than txtAcctZip is treated as the
        ' shipping zip.
        Dim txtCity As TextBox = IIf(sender Is txtAcctZip, txtAcctCity, txtShipCity)
        Dim stcState As StateCountry.StateCountry = IIf(sender Is txtAcctZip, stcAcctState, stcShipState)
        ' A new lookup object is made on each Leave. City and State are read only after ZipList
        ' returns True.
        Dim ZipLook As New ZipLookup.ZipLookup
        With ZipLook
            If .ZipList(txtZip.Text) Then
                txtCity.Text = .City
                stcState.RunMatch = True
                stcState.StateCountry = .State
            End If
        End With
    End Sub

    ''' <summary>
    ''' This builds one cXMLObject per non-label direct child of grbChecking, in Controls order,
    ''' keyed by the control's Tag. Every such control needs a Tag, because ToString is called on
    ''' it.
    ''' </summary>
    Public Function RetrieveXMLObject() As ArrayList
        Dim objData As ArrayList = New ArrayList()
        Dim objXMLObject As XMLTypes.cXMLObject
        For Each ctl As Control In grbChecking.Controls
            If TypeOf ctl Is Label Then
            Else
                objXMLObject = New XMLTypes.cXMLObject
                With objXMLObject
                    .CtrlTagName = ctl.Tag.ToString
                    If TypeOf ctl Is CheckBox Then
                        ' "True" or "False", the only text the data file takes for these two.
                        .ElementData = CType(ctl, CheckBox).Checked.ToString
                    ElseIf TypeOf ctl Is StateCountry.StateCountry Then
                        .ElementData = CType(ctl, StateCountry.StateCountry).StateCountry
                        ' The placeholder that ClearControls puts in is saved as an empty string.
                        If .ElementData = "-- Select One --" Then
                            .ElementData = ""
                        End If
                    Else
                        .ElementData = ctl.Text
                    End If
                End With
                objData.Add(objXMLObject)
            End If
        Next
        Return objData
    End Function

    ''' <summary>
    ''' Like RetrieveXMLObject, this visits only the direct children of grbChecking.
    ''' </summary>
    Public Sub ClearControls()
        For Each ctl As Control In grbChecking.Controls
            If TypeOf ctl Is Label Then
            ElseIf TypeOf ctl Is StateCountry.StateCountry Then
                Dim stateCtl As StateCountry.StateCountry = ctl
                stateCtl.RunMatch = True
                stateCtl.StateCountry = "-- Select One --"
            ElseIf TypeOf ctl Is CheckBox Then
                CType(ctl, CheckBox).Checked = False
            Else
                ctl.Text = ""
            End If
        Next
        AlreadyLoaded = False
    End Sub

    ''' <summary>
    ''' For each control, the first entry whose CtrlTagName equals its Tag is applied, and Exit For
    ''' skips later duplicates. A control with no matching entry keeps its current value. A Nothing
    ''' list returns early and leaves AlreadyLoaded unchanged.
    ''' </summary>
    Public Sub RetrieveArrayList(ByVal DataList As ArrayList)
        If DataList Is Nothing Then Exit Sub
        For Each ctl As Control In grbChecking.Controls
            For Each data As XMLTypes.cXMLObject In DataList
                If ctl.Tag = data.CtrlTagName Then
                    If TypeOf ctl Is CheckBox Then
                        ' CBool takes the "True" or "False" text written by RetrieveXMLObject. A
                        ' change here also raises CheckedChanged, which updates Redemption or
                        ' Margin.
                        CType(ctl, CheckBox).Checked = CBool(data.ElementData)
                    ElseIf TypeOf ctl Is StateCountry.StateCountry Then
                        Dim stateCtl As StateCountry.StateCountry = ctl
                        ' RunMatch is set before the value, as in ClearControls and GetCityState.
                        stateCtl.RunMatch = True
                        stateCtl.StateCountry = data.ElementData
                    Else
                        ctl.Text = data.ElementData
                    End If
                    Exit For
                End If
            Next
        Next
        ' This is set even when no entry matched any control.
        AlreadyLoaded = True
    End Sub

End Class
