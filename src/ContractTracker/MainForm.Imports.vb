Option Explicit On
#Region " Imports "

Imports System
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports ContractTracker.Address
Imports ContractTracker.Name
Imports ContractTracker.Business
Imports ContractTracker.Attorney
Imports ContractTracker.Will
Imports ContractTracker.Beneficiary
Imports ContractTracker.FutureIncome
Imports ContractTracker.Employment
Imports ContractTracker.PrimaryAdditional
Imports ContractTracker.Marital
Imports ContractTracker.Dependents
Imports ContractTracker.Telephone
Imports ContractTracker.Email
Imports ContractTracker.Employer
Imports ContractTracker.Income
Imports ContractTracker.PhysicalAddress
Imports ContractTracker.AdditionalInformation
Imports ContractTracker.OtherBrokerage
Imports ContractTracker.Registration
Imports ContractTracker.Instructions
Imports ContractTracker.TrustTransactions
Imports ContractTracker.Officer
Imports System.Xml.Serialization
Imports WizardSerializer
Imports WizardXML
Imports AccountInfo
Imports ptretv
Imports Bridelio.Controls


#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Component Designer Variables"

#End Region

End Class
