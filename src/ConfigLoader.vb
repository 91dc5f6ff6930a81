' Reads and writes a small settings record as XML. LoadXMLFile fills a ConfigData from the first
' Settings element found in a file. SaveXMLFile writes the same seven fields under
' Document/Settings using the same element names, so a saved file loads back field for field. Both
' methods report failure through a flag instead of throwing. The dispose support holds no
' resources and only records that disposal happened.
Imports System
Imports System.Xml
Imports System.Text

Public Class ConfigLoader

    Implements IDisposable

#Region "Enumerations and Structures"
    ''' <summary>
    ''' ValidData tells whether every other field was read. After a failed load, fields assigned
    ''' before the error keep their values and later ones stay at their defaults (Nothing or 0).
    ''' </summary>
    Structure ConfigData
        Dim ValidData As Boolean

        Dim Filename As String
        Dim Offset As Integer
        Dim Position As Integer

        Dim TimeRangeIndex As Integer
        Dim TimeMultiplier As Integer

        Dim InputRangeIndex As Integer
        Dim InputRangeMultiplier As Integer
    End Structure
#End Region

    ''' <summary>
    ''' Each numeric field comes from an element's InnerText through implicit string-to-Integer
    ''' conversion. For example, a value of "abc" or "1.5e99" throws, and that failure is caught
    ''' below.
    ''' </summary>
    Public Function LoadXMLFile(ByVal strFilename As String) As ConfigData
        Dim ObjConfigDoc As XmlDocument = New XmlDocument()
        Dim ReturnConfig As New ConfigData

        ReturnConfig.ValidData = True
        Try
            ' With no resolver, loading does not fetch external resources such as DTDs or
            ' referenced entities.
            ObjConfigDoc.XmlResolver = Nothing
            ObjConfigDoc.Load(strFilename)
            ' The search covers the whole document, but only the first match is used. If there is
            ' no Settings element, ObjXMLRowList(0) is Nothing and the next line throws. A missing
            ' child element also throws, and both cases end up in the Catch.
            Dim ObjXMLRowList As XmlNodeList = ObjConfigDoc.GetElementsByTagName("Settings")

            ReturnConfig.Filename = ObjXMLRowList(0)("Filename").InnerText
            ReturnConfig.Offset = ObjXMLRowList(0)("Offset").InnerText
            ReturnConfig.Position = ObjXMLRowList(0)("Position").InnerText

            ReturnConfig.TimeRangeIndex = ObjXMLRowList(0)("TimeRangeIndex").InnerText
            ReturnConfig.TimeMultiplier = ObjXMLRowList(0)("TimeMultiplier").InnerText

            ReturnConfig.InputRangeIndex = ObjXMLRowList(0)("InputRangeIndex").InnerText
            ReturnConfig.InputRangeMultiplier = ObjXMLRowList(0)("InputRangeMultiplier").InnerText

            ReturnConfig.ValidData = True
        Catch ex As Exception
            ' The partly filled record is still returned, so callers must check ValidData before
            ' using any other field.
            ReturnConfig.ValidData = False
        End Try

        Return ReturnConfig
    End Function

    Public Function SaveXMLFile(ByVal strFilename As String, ByVal Settings As ConfigData) As Boolean
        Dim bReturn As Boolean = True

        Try

            ' Passing a file name makes the writer create or overwrite that file, encoded as
            ' UTF-8. An unwritable path throws here, and SaveXMLFile returns False.
            Dim objXMLWriter As XmlTextWriter = New XmlTextWriter(strFilename, System.Text.Encoding.UTF8)

            objXMLWriter.WriteStartDocument()
            objXMLWriter.WriteComment("DSO Nano XML Data Reader Config File")
            objXMLWriter.WriteStartElement("Document")

            objXMLWriter.WriteStartElement("Settings")

            objXMLWriter.WriteStartElement("Filename")
            objXMLWriter.WriteString(Settings.Filename)
            objXMLWriter.WriteEndElement()

            objXMLWriter.WriteStartElement("Offset")
            objXMLWriter.WriteString(Settings.Offset.ToString)
            objXMLWriter.WriteEndElement()

            objXMLWriter.WriteStartElement("Position")
            objXMLWriter.WriteString(Settings.Position.ToString)
            objXMLWriter.WriteEndElement()

            objXMLWriter.WriteStartElement("TimeRangeIndex")
            objXMLWriter.WriteString(Settings.TimeRangeIndex.ToString)
            objXMLWriter.WriteEndElement()

            objXMLWriter.WriteStartElement("TimeMultiplier")
            objXMLWriter.WriteString(Settings.TimeMultiplier.ToString)
            objXMLWriter.WriteEndElement()

            objXMLWriter.WriteStartElement("InputRangeIndex")
            objXMLWriter.WriteString(Settings.InputRangeIndex.ToString)
            objXMLWriter.WriteEndElement()

            objXMLWriter.WriteStartElement("InputRangeMultiplier")
            objXMLWriter.WriteString(Settings.InputRangeMultiplier.ToString)
            objXMLWriter.WriteEndElement()

            ' These two calls close Settings and then Document. The nesting must balance before
            ' WriteEndDocument.
            objXMLWriter.WriteEndElement()
            objXMLWriter.WriteEndElement()

            objXMLWriter.WriteEndDocument()
            ' Closing flushes the buffered output to the file. Until this runs, the file may be
            ' incomplete.
            objXMLWriter.Close()
        Catch ex As Exception
            bReturn = False
        End Try

        Return bReturn
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' No resources are released in either branch, so this only sets the flag and repeated
        ' calls do nothing more.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

End Class
