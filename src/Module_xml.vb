' Holds shared fields for this partial module: two XML documents, their paths, folder strings and
' flags, each starting empty, False or Nothing.
Imports System.Xml

Partial Module Module_xml

    ''' <summary>
    ''' Unlike xml, this starts as Nothing, so it must be assigned before any of its members are
    ''' used.
    ''' </summary>
    Private settings As XmlDocument
    Private xml As XmlDocument = New XmlDocument
    Private xmlPath As String = ""
    Private settingsPath As String = ""
    Private legacyUsed As Boolean = False
    Public ResourceFolder As String = ""
    Public AppDataFolder As String = ""
    Public mem_graphFolder As String = ""
    Public mem_reportFolder As String = ""

    Public profileVersionMatch As Boolean = False

End Module
