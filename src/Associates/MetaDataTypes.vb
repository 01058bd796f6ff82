''' <summary>
''' Column positions of the associate list view, in the order of its designer columns.
''' </summary>
Public Class MetaDataTypes
    Public Enum Associate
        FirstName
        MiddleInitial
        LastName
        TaxNumber
        TaxType
        PhoneNumber
        Address
        Address2
        ZipCode
        City
        StateCountry
    End Enum
End Class
