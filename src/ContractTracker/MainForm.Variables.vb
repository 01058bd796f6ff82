' Declares form-level fields for one part of MainForm and supplies its construction and disposal.
' The constructor builds the designer controls, and Dispose releases the designer's component
' container before handing off to the base form.
Imports System.Xml.Serialization
Imports Bridelio.Controls
Imports ContractTracker.AccountInfo
Imports ContractTracker.AssetControl
Imports ContractTracker.Name
Imports ContractTracker.Business
Imports ContractTracker.Checking
Imports ContractTracker.Dependents
Imports ContractTracker.Bank
Imports ContractTracker.DuplicateCopy
Imports ContractTracker.MMKT
Imports ContractTracker.Investment
Imports ContractTracker.Margin
Imports ContractTracker.Options
Imports ContractTracker.Marital
Imports ContractTracker.Employer
Imports ContractTracker.Associates
Imports ContractTracker.Email
Imports ContractTracker.Attorney
Imports ContractTracker.PhysicalAddress
Imports ContractTracker.Officer
Imports ContractTracker.Beneficiary
Imports ContractTracker.TempAddress
Imports ContractTracker.Telephone
Imports ContractTracker.Insurance
Imports ContractTracker.Retirement
Imports ContractTracker.OtherBrokerage
Imports ContractTracker.Employment
Imports ContractTracker.Related
Imports ContractTracker.Withholdings
Imports ContractTracker.Trust
Imports ContractTracker.Income
Imports ContractTracker.BrokerDiscretion
Imports ContractTracker.TrustTransactions
Imports ContractTracker.PrimaryAdditional
Imports ContractTracker.ThirdParty
Imports ContractTracker.FutureIncome
Imports ContractTracker.Registration
Imports ContractTracker.Instructions
Imports ContractTracker.FinancialPlans
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "global variables"
    ''' <summary>
    ''' Field initializers run inside the constructor before its body, so this TabControl exists
    ''' before InitializeComponent is called.
    ''' </summary>
    Dim objGlobalTabControl As New TabControl
    ''' <summary>
    ''' Starts at 1 for each new form instance.
    ''' </summary>
    Dim intFactor As Integer = 1
#End Region

    ''' <summary>
    ''' InitializeComponent must run before the form is shown so its controls exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not during finalization.
        If disposing Then
            ' The container can be Nothing, so it is checked before disposing.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    '  Required by the Windows Form Designer

End Class
