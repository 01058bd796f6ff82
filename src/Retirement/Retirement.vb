' Holds a retirement-plan checkbox, an eligibility checkbox and a custodian text box, where each
' control enables the next. Checking the plan enables eligibility, and checking eligibility
' enables the custodian field. Unchecking a box disables and clears the controls below it. The
' check handlers keep the Plan and Eligible strings at "Yes" or "No". RetrieveXMLObject writes the
' control values to a list keyed by each control's Tag, and RetrieveArrayList reads such a list
' back and sets AlreadyLoaded, which ClearControls resets.
Partial Public Class Retirement

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

  ''' <summary>
  ''' Set True by RetrieveArrayList and False by ClearControls.
  ''' </summary>
  Private blnAlreadyLoaded As Boolean = False
  ''' <summary>
  ''' Empty until ckPlan first raises CheckedChanged, then "Yes" or "No".
  ''' </summary>
  Private strPlanType As String = ""
  Private strEligible As String = ""

  Public Property AlreadyLoaded() As Boolean
    Get
      Return blnAlreadyLoaded
    End Get
    Set(ByVal Value As Boolean)
      blnAlreadyLoaded = Value
    End Set
  End Property

  Public WriteOnly Property FontBold() As Boolean
    Set(ByVal Value As Boolean)
      ' The new Font keeps the family and size but replaces the whole style, so any italic or
      ' underline is lost.
      ckEligibleYes.Font = New System.Drawing.Font(ckEligibleYes.Font, If(Value, FontStyle.Bold, FontStyle.Regular))
      txtCustodian.Font = New System.Drawing.Font(txtCustodian.Font, If(Value, FontStyle.Bold, FontStyle.Regular))
    End Set
  End Property

  Public WriteOnly Property PlanName() As String
    Set(ByVal Value As String)
      ' This caption, with spaces removed, also becomes the AttrData of every entry in
      ' RetrieveXMLObject.
      ckPlan.Text = Value
    End Set
  End Property

  Public Property Plan() As String
    Get
      Return strPlanType
    End Get
    Set(ByVal Value As String)
      strPlanType = Value
    End Set
  End Property

  Public Property Custodian() As String
    Get
      Return txtCustodian.Text
    End Get
    Set(ByVal Value As String)
      txtCustodian.Text = Value
    End Set
  End Property

  Public Property Eligible() As String
    Get
      Return strEligible
    End Get
    Set(ByVal Value As String)
      strEligible = Value
    End Set
  End Property

#Region " Private Accessor Methods "

  Private Sub FlipEligible(ByVal blnEnabled As Boolean)
    ckEligibleYes.Enabled = blnEnabled
    ' Unchecking raises ckEligibleYes_CheckedChanged, which also disables and empties the
    ' custodian box, so clearing the plan clears both levels.
    If blnEnabled = False Then ckEligibleYes.Checked = False
  End Sub

  Private Sub FlipCustodian(ByVal blnEnabled As Boolean)
    lblCustodian.Enabled = blnEnabled
    txtCustodian.Enabled = blnEnabled
    If blnEnabled = False Then txtCustodian.Text = ""
  End Sub

#End Region

#Region " Control Event Methods "

  Private Sub ckPlan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPlan.CheckedChanged
    If ckPlan.Checked Then
      Me.Plan = "Yes"
      FlipEligible(True)
    Else
      Me.Plan = "No"
      FlipEligible(False)
    End If
  End Sub

  Private Sub ckEligibleYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckEligibleYes.CheckedChanged
    If ckEligibleYes.Checked Then
      Me.Eligible = "Yes"
      FlipCustodian(True)
    Else
      Me.Eligible = "No"
      FlipCustodian(False)
    End If
  End Sub

  Public Function RetrieveXMLObject() As ArrayList

    Dim arReturnList As New ArrayList

    'variables for fields
    Dim strPlanName As String = Me.ckPlan.Text.Replace(" ", "")
    Dim xmlLookupElement As XMLTypes.cXMLObject

    For Each ctrl As Control In Me.Controls
      ' Labels are skipped and are not saved.
      If TypeOf ctrl Is Label Then
      ElseIf TypeOf ctrl Is CheckBox Then
        xmlLookupElement = New XMLTypes.cXMLObject

        Dim CheckBox As CheckBox = DirectCast(ctrl, CheckBox)
        With xmlLookupElement
          ' Every non-label control needs a Tag, because Tag.ToString is called on it.
          .CtrlTagName = CheckBox.Tag.ToString
          .AttrData = strPlanName
          ' Gives "True" or "False", which RetrieveArrayList turns back into a Boolean with CBool.
          .ElementData = CheckBox.Checked.ToString
        End With

        arReturnList.Add(xmlLookupElement)

      Else
        xmlLookupElement = New XMLTypes.cXMLObject
        With xmlLookupElement
          .CtrlTagName = ctrl.Tag.ToString
          .AttrData = strPlanName
          .ElementData = ctrl.Text.ToString
        End With
        arReturnList.Add(xmlLookupElement)
      End If
    Next

    Return arReturnList

  End Function

#End Region

  Public Function ClearControls()

    'Loop through controls
    For Each ctrl As Control In Me.Controls
      If TypeOf ctrl Is Label Then
      ElseIf TypeOf ctrl Is CheckBox Then
        Dim CheckBox As CheckBox = DirectCast(ctrl, CheckBox)
        ' Unchecking fires the same handlers as a user click, so Plan and Eligible become "No".
        CheckBox.Checked = False

      Else
        ctrl.Text = ""
      End If

    Next

    AlreadyLoaded = False

  End Function

  Public Sub RetrieveArrayList(ByVal DataList As ArrayList)

    'return if empty
    If DataList Is Nothing Then Exit Sub

    'parse names
    For Each ctrl As Control In Me.Controls
      ' Only the first entry whose CtrlTagName matches the control's Tag is used. Controls with no
      ' match keep their current value.
      For Each lookup As XMLTypes.cXMLObject In DataList
        'if control and lookup names match
        If ctrl.Tag = lookup.CtrlTagName Then
          If TypeOf ctrl Is CheckBox Then
            Dim CheckBox As CheckBox = DirectCast(ctrl, CheckBox)
            ' Setting Checked raises the handlers, so Plan, Eligible and the enabled state follow
            ' the loaded values.
            CheckBox.Checked = CBool(lookup.ElementData)
          Else
            ctrl.Text = lookup.ElementData
          End If
          Exit For
        End If
      Next
    Next

    AlreadyLoaded = True

  End Sub

End Class
