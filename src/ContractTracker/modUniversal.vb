' Holds the program's shared state: the current data file name and save format, the serializer
' objects, the selected account, tab positions and edit flags. The save format string picks XML,
' SOAP or binary handling in each of DeserializeQueue, SaveXMLQueue and LoadSavedFile. The file
' name and format are kept between runs in a resources file, read by RetrieveFileNames and
' rewritten by StoreFileNames. OpenXMLQueue must run before the other queue methods, because it
' creates the object they use.
Imports System.Xml.Serialization
Imports WizardClassCreator
Imports System.Resources
Imports ptretv

Module modUniversal

    'Files
    Public strFileName As String
    ''' <summary>
    ''' "XML" and "SOAP" select those formats; any other value, including Nothing, falls through to
    ''' binary.
    ''' </summary>
    Public strFileSaveType As String
    Public objXMLClassCreator As ClassCreator
    Public objRetrieve As ptretrv

    'Folders
    Public strFileLocation As String = Application.StartupPath & "\" & "DataFiles\"

    'Account strings
    Public strOldAccount As String = ""
    Public strAccountNumber As String = ""
    Public strAccountType As String = ""

    'Tab Location Information
    Public strActiveTab As String = "tbpAccountDetail"
    Public strActiveSubTab As String = "tbpPrimary"
    Public strActiveThirdLevelTab As String = "tbpPrimaryTemporary"

    'Modification Information
    Public blnModifyRecord As Boolean = False
    Public blnQueueOpen As Boolean = False
    Public blnClearTabs As Boolean = False

    'Error Writing
    Public ErrorLog As New System.Diagnostics.EventLog

#Region " XML Serialization "
    ''' <summary>
    ''' Passes the account number as both constructor arguments.
    ''' </summary>
    Public Sub OpenXMLQueue()
        'Open the file if read only
        objXMLClassCreator = New ClassCreator(strAccountNumber, strAccountNumber)
        blnQueueOpen = True
    End Sub

    Public Sub DeserializeQueue()
        Try
            Select Case strFileSaveType
                Case "XML"
                    objXMLClassCreator.XMLDeserialize(strFileLocation & strFileName)
                Case "SOAP"
                    objXMLClassCreator.SoapDeserialize(strFileLocation & strFileName)
                Case Else
                    objXMLClassCreator.BinaryDeserialize(strFileLocation & strFileName)
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Failures are written to ErrorLog instead of being raised to the caller.
    ''' </summary>
    Public Sub SaveXMLQueue()
        'Save it and close it
        Try
            Select Case strFileSaveType
                Case "XML"
                    objXMLClassCreator.XMLSerialize(strFileLocation & strFileName)
                Case "SOAP"
                    objXMLClassCreator.SoapSerialize(strFileLocation & strFileName)
                Case Else
                    objXMLClassCreator.BinarySerialize(strFileLocation & strFileName)
            End Select
        Catch ex As Exception
            ErrorLog.WriteEntry(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a data file back through ptretrv in the format SaveXMLQueue writes it.
    ''' </summary>
    Public Sub LoadSavedFile(ByVal objLoader As ptretrv, ByVal strFile As String)
        ' This must take the same branch that SaveXMLQueue took, so RetrieveFileNames should run
        ' first to load strFileSaveType.
        Select Case strFileSaveType
            Case "XML"
                objLoader.LoadXML(strFile)
            Case "SOAP"
                objLoader.LoadSOAP(strFile)
            Case Else
                objLoader.LoadBinary(strFile)
        End Select
    End Sub

    Public Sub CloseXMLQueue()
        'Close it
        objXMLClassCreator.ClearClasses()
        blnQueueOpen = False
    End Sub
#End Region

#Region " Resource File Access Information "

    Public Sub RetrieveFileNames()
        Dim objDictionary As IDictionaryEnumerator
        Dim objResource As New ResourceReader("FileLayout.resources")
        objDictionary = objResource.GetEnumerator
        While objDictionary.MoveNext
            ' Every key other than "FileType" is read as the file name, since StoreFileNames
            ' writes just these two entries.
            If objDictionary.Key = "FileType" Then
                strFileSaveType = CType(objDictionary.Value, String)
            Else
                strFileName = CType(objDictionary.Value, String)
            End If
        End While
        objResource.Close()
    End Sub


    Public Sub StoreFileNames()
        ' The writer rebuilds the resource file with only these two entries when Close is called,
        ' so both values must be set beforehand.
        Dim objWriter As New ResourceWriter("FileLayout.resources")
        With objWriter
            .AddResource("Filename", strFileName)
            .AddResource("FileType", strFileSaveType)
            .Close()
        End With

    End Sub
#End Region

End Module
