Imports System.IO
Imports XMLTypes
Imports Xunit

Public Class LibraryTests

    ''' <summary>
    ''' Runs once per format. Each run writes an AccountInformation section for account "A100" with
    ''' ClassCreator and reads it back with ptretrv in that same format.
    ''' </summary>
    <Theory>
    <InlineData("XML")>
    <InlineData("SOAP")>
    <InlineData("Binary")>
    Public Sub AccountRecordIsWrittenAndReadBackInEachFormat(ByVal format As String)
        Dim creator As New WizardClassCreator.ClassCreator("A100", "A100")
        creator.SendToClass("A100", "AccountInformation", 0, New ArrayList From {Item("Number", "A100"), Item("RepNumber", "R7"), Item("HowAcquired", "Referral")})
        ' GetTempFileName creates an empty file, which the chosen serializer then writes over.
        Dim file As String = Path.GetTempFileName()
        Dim reader As New ptretv.ptretrv
        Select Case format
            Case "XML"
                creator.XMLSerialize(file)
                Assert.True(reader.LoadXML(file))
            Case "SOAP"
                creator.SoapSerialize(file)
                Assert.True(reader.LoadSOAP(file))
            Case Else
                creator.BinarySerialize(file)
                Assert.True(reader.LoadBinary(file))
        End Select
        ' The account is looked up before its section is read, the same order SaveAndReload uses.
        ' Member 0 of AccountInformation is then turned into a tag-to-value map.
        reader.FindAccountIndex("A100")
        Dim values = ByTag(reader.GetCtrlInfo("AccountInformation", 0))
        Assert.Equal("R7", values("RepNumber"))
        Assert.Equal("Referral", values("HowAcquired"))
    End Sub

    <Fact>
    Public Sub ZipLookupFillsCityAndStateOnlyForAZipInItsFile()
        ' The lookup file is read relative to the current folder, so the test moves there first.
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Dim zip As New ZipLookup.ZipLookup
        Assert.True(zip.ZipList("60601"))
        Assert.Equal("Chicago", zip.City)
        Assert.Equal("IL", zip.State)
        ' "00001" is not in the file, so the lookup returns False and City and State keep the
        ' values from the previous lookup.
        Assert.False(zip.ZipList("00001"))
        Assert.Equal("Chicago", zip.City)
        Assert.Equal("IL", zip.State)
    End Sub

    <Fact>
    Public Sub TelephoneKeepsKeystrokesThatFitItsMaskAndRefusesOthers()
        ' The control starts by showing its mask's sample number. "(21" and then "(212" fit the
        ' mask and are kept, while "(212-" does not fit, so the value stays "(212".
        Dim phone As New Telephone.Telephone
        Assert.Equal("(555) 555 - 0100", phone.PhoneNumber)
        phone.PhoneNumber = "(21"
        phone.PhoneNumber = "(212"
        Assert.Equal("(212", phone.PhoneNumber)
        phone.PhoneNumber = "(212-"
        Assert.Equal("(212", phone.PhoneNumber)
    End Sub

    <Fact>
    Public Sub PickDateGivesBackTheDatePicked()
        Dim picker As New PickDate.PickDate
        picker.DatePicked = "07/04/1990"
        Assert.Equal("07/04/1990", picker.DatePicked)
    End Sub

End Class
