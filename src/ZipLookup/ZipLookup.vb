' Looks up a ZIP code in the zipcodes.resx resource file and, on a match, stores that entry's city
' and state in the City and State properties for the caller to read; the Boolean result reports
' whether a match was found.
Imports System.Resources

Public Class ZipLookup

    Private strCity As String = ""
    Private strState As String = ""
    Private strZip As String = ""

    Public Sub New()

    End Sub

    Public Property City() As String
        Get
            Return (strCity)
        End Get
        Set(ByVal value As String)
            strCity = value
        End Set
    End Property

    Public Property State() As String
        Get
            Return (strState)
        End Get
        Set(ByVal value As String)
            strState = value
        End Set
    End Property

    Public Function ZipList(ByVal strZipCode As String) As Boolean
        Dim dItem As DictionaryEntry
        Dim dictionary As IDictionaryEnumerator
        Dim rxlist As ResXResourceReader
        ' An empty code equals the initial strZip, so it returns False without reading the file.
        If strZipCode <> strZip Then
            ZipList = False
            ' The relative path is resolved against the process's current working directory.
            rxlist = New ResXResourceReader("zipcodes.resx")

            dictionary = rxlist.GetEnumerator()

            Dim strZipList() As String

            Dim itemx As IDictionaryEnumerator = rxlist.GetEnumerator()
            While itemx.MoveNext()
                dItem = CType(itemx.Current, DictionaryEntry)
                ' Entries are scanned in order, and the first key that equals the code exactly
                ' wins.
                If strZipCode = dItem.Key.ToString Then
                    ' Each value must hold at least one "|"; for example, "Springfield|IL" gives
                    ' City "Springfield" and State "IL".
                    strZipList = Split(dItem.Value.ToString.Trim, "|")
                    City = strZipList(0).ToString()
                    State = strZipList(1).ToString()
                    ZipList = True
                    Exit While
                End If
            End While

            ' When no key matches, City and State keep their previous values.
            rxlist.Close()

        End If
    End Function

End Class
