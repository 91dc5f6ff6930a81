' Loads a DSO capture saved as XML into a CapturedData value. The first Profile element's settings
' are parsed through the DSOValueConverters formatters into a Profile object. Every Point element
' becomes a DataPoint in one trace, while the smallest and largest readings and their positions
' are tracked. Any exception during loading is caught: the partly filled structure is returned
' with ValidData False instead of the error propagating. Disposal only sets a flag.
Option Strict On

Imports System.Xml


Public Class SampleLoader : Implements IDisposable
#Region "'ENUMS"

    ''' <summary>
    ''' Result of one LoadXMLFile call; Traces is a list, but the loader adds exactly one Points
    ''' entry, and the Min/Max fields describe that trace.
    ''' </summary>
    Public Structure CapturedData

        Dim Traces As List(Of Points)

        Dim ProfileInfo As Profile
        Dim MinValue As Double 'Min Value
        Dim MaxValue As Double 'Max Value
        ''' <summary>
        ''' MinIndex and MaxIndex count Point elements in document order, so they index
        ''' Traces(0).Value and can differ from that point's Seq.
        ''' </summary>
        Dim MinIndex As Integer 'Min Value index
        Dim MaxIndex As Integer 'Max Value index
        ''' <summary>
        ''' True only when every step of LoadXMLFile finished without an exception; when False,
        ''' Traces, ProfileInfo and the Min/Max fields may be Nothing or half set.
        ''' </summary>
        Dim ValidData As Boolean

        ''' <summary>
        ''' LoadXMLFile never sets either cursor point, so both keep Seq 0 and Val 0 after a load.
        ''' </summary>
        Dim CursorStartPoint As DataPoint

        Dim CursorEndPoint As DataPoint

    End Structure

    ''' <summary>
    ''' Sample enumeration types which indicate how the Firmware collects data. And valid data for the function tabPageSignalTest.SelectedIndexChanged
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum TriggerMode As Integer
        ''' <summary>
        ''' Auto mode, does not wait for trigger conditions to be met before sampling data
        ''' </summary>
        ''' <remarks></remarks>
        AUTO = 1
        ''' <summary>
        ''' Continuous Normal mode, does wait for trigger conditions to be met before sampling data. Takes Firmware settings continuously but only processes data that 
        ''' meets the Frontend trigger conditions
        ''' </summary>
        ''' <remarks></remarks>
        NORM = 0
        ''' <summary>
        ''' "Single Shot mode, does wait for trigger conditions to be met before sampling data and does not collect further samples until the front end has been reset. To 
        ''' case the execution sequence in the graphical uinterface
        ''' </summary>
        ''' <remarks></remarks>
        SING = 2
    End Enum

    ''' <summary>
    ''' Because EdgeRising is 0, a FormatDSOtriggerKind built from text that matches neither name
    ''' reports EdgeRising as its value while its Formatted text stays Nothing.
    ''' </summary>
    Public Enum TriggerKind As Integer
        EdgeRising = 0
        EdgeFalling = 1
    End Enum

#End Region


    ''' <summary>
    ''' Seq comes from a Point element's first child and Val from its last child.
    ''' </summary>
    Public Structure DataPoint
        Dim Seq As Integer
        Dim Val As Double
    End Structure

    ''' <summary>
    ''' Wraps one trace's list of samples so that CapturedData.Traces can hold several traces.
    ''' </summary>
    Public Structure Points
        Dim Value As List(Of DataPoint)

    End Structure

    ''' <summary>
    ''' Settings read from the file's Profile element, mostly held as formatter objects parsed from
    ''' text such as "200mV"; sampleDiv stays Nothing when the file has no such element.
    ''' </summary>
    Public Class Profile

        Private _attenuation As DSOValueConverters.FormatDSOAttenuation
        Private _AttenuationString As String
        Private _Filename As String
        Private _fileNumber As String
        Private _firmware As String
        ''' <summary>
        ''' Together with timeRange, this is the source of the derived SampleFrequency.
        ''' </summary>
        Private _sampleCount As Int32
        Private _sampleDiv As DSOValueConverters.FormatDSOTime
        Private _SampleFrequency As DSOValueConverters.FormatDSOFrequency
        Private _timeDiv As DSOValueConverters.FormatDSOTime
        Private _timeRange As Double
        Private _timeRangeSI As DSOValueConverters.FormatDSOTime
        Private _TriggerHigh As DSOValueConverters.FormatDSOVoltage
        Private _triggerIndex As Int32
        Private _triggerKind As DSOValueConverters.FormatDSOtriggerKind
        Private _triggerLevel As DSOValueConverters.FormatDSOVoltage
        Private _TriggerLow As DSOValueConverters.FormatDSOVoltage
        Private _triggerMode As DSOValueConverters.FormatDSOtriggerMode
        Private _triggerSensitivity As DSOValueConverters.FormatDSOVoltage
        Private _voltageDiv As DSOValueConverters.FormatDSOVoltage

        Public Property attenuation() As DSOValueConverters.FormatDSOAttenuation
            Get
                Return _attenuation
            End Get
            Set(value As DSOValueConverters.FormatDSOAttenuation)
                _attenuation = value
            End Set
        End Property
        Public Property AttenuationString() As String
            Get
                Return _AttenuationString
            End Get
            Set(value As String)
                _AttenuationString = value
            End Set
        End Property


        Public Property Filename() As String
            Get
                Return _Filename
            End Get
            Set(value As String)
                _Filename = value
            End Set
        End Property
        Public Property fileNumber() As String
            Get
                Return _fileNumber
            End Get
            Set(value As String)
                _fileNumber = value
            End Set
        End Property
        Public Property firmware() As String
            Get
                Return _firmware
            End Get
            Set(value As String)
                _firmware = value
            End Set
        End Property
        Public Property sampleCount() As Int32
            Get
                Return _sampleCount
            End Get
            Set(value As Int32)
                _sampleCount = value
            End Set
        End Property
        Public Property sampleDiv() As DSOValueConverters.FormatDSOTime
            Get
                Return _sampleDiv
            End Get
            Set(value As DSOValueConverters.FormatDSOTime)
                _sampleDiv = value
            End Set
        End Property
        ''' <summary>
        ''' Not read from the file; LoadXMLFile computes it as sampleCount / timeRange, e.g. 4096
        ''' samples over 0.02 s gives 204800, normalised to 204.8 with exponent 3 and formatted
        ''' "204.8 kHz".
        ''' </summary>
        Public Property SampleFrequency() As DSOValueConverters.FormatDSOFrequency
            Get
                Return _SampleFrequency
            End Get
            Set(value As DSOValueConverters.FormatDSOFrequency)
                _SampleFrequency = value
            End Set
        End Property


        Public Property timeDiv() As DSOValueConverters.FormatDSOTime
            Get
                Return _timeDiv
            End Get
            Set(value As DSOValueConverters.FormatDSOTime)
                _timeDiv = value
            End Set
        End Property
        Public Property timeRange() As Double
            Get
                Return _timeRange
            End Get
            Set(value As Double)
                _timeRange = value
            End Set
        End Property
        ''' <summary>
        ''' LoadXMLFile does not set this, so it is Nothing after a load.
        ''' </summary>
        Public Property timeRangeSI() As DSOValueConverters.FormatDSOTime
            Get
                Return _timeRangeSI
            End Get
            Set(value As DSOValueConverters.FormatDSOTime)
                _timeRangeSI = value
            End Set
        End Property

        ''' <summary>
        ''' Voltage High Trigger Levels
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property TriggerHigh() As DSOValueConverters.FormatDSOVoltage
            Get
                Return _TriggerHigh
            End Get
            Set(value As DSOValueConverters.FormatDSOVoltage)
                _TriggerHigh = value
            End Set
        End Property
        Public Property triggerIndex() As Int32
            Get
                Return _triggerIndex
            End Get
            Set(value As Int32)
                _triggerIndex = value
            End Set
        End Property

        ''' <summary>
        ''' Trigger Kind: EdgeFalling and EdgeRising
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property triggerKind() As DSOValueConverters.FormatDSOtriggerKind
            Get
                Return _triggerKind
            End Get
            Set(value As DSOValueConverters.FormatDSOtriggerKind)
                _triggerKind = value
            End Set
        End Property

        Public Property triggerLevel() As DSOValueConverters.FormatDSOVoltage
            Get
                Return _triggerLevel
            End Get
            Set(value As DSOValueConverters.FormatDSOVoltage)
                _triggerLevel = value
            End Set
        End Property

        ''' <summary>
        ''' Voltage Low Trigger Levels
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property TriggerLow() As DSOValueConverters.FormatDSOVoltage
            Get
                Return _TriggerLow
            End Get
            Set(value As DSOValueConverters.FormatDSOVoltage)
                _TriggerLow = value
            End Set
        End Property
        Public Property triggerMode() As DSOValueConverters.FormatDSOtriggerMode
            Get
                Return _triggerMode
            End Get
            Set(value As DSOValueConverters.FormatDSOtriggerMode)
                _triggerMode = value
            End Set
        End Property
        Public Property triggerSensitivity() As DSOValueConverters.FormatDSOVoltage
            Get
                Return _triggerSensitivity
            End Get
            Set(value As DSOValueConverters.FormatDSOVoltage)
                _triggerSensitivity = value
            End Set
        End Property
        Public Property voltageDiv() As DSOValueConverters.FormatDSOVoltage
            Get
                Return _voltageDiv
            End Get
            Set(value As DSOValueConverters.FormatDSOVoltage)
                _voltageDiv = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Everything after the document object is created runs inside one Try. A missing file, a
    ''' missing Profile element or any missing required child element throws, and the catch turns
    ''' that into ValidData False.
    ''' </summary>
    Public Function LoadXMLFile(ByVal strFilename As String) As SampleLoader.CapturedData

        Dim objXMLDoc As XmlDocument = New XmlDocument
        ' Created before the Try so that the Catch path can still return it.
        Dim temp As SampleLoader.CapturedData = New SampleLoader.CapturedData
        Try

            objXMLDoc.Load(strFilename)
            'Retieve List of Point nodes from in-memory document
            Dim pointNode As XmlNodeList = objXMLDoc.GetElementsByTagName("Point")
            ' Only the first Profile element is read; ProfileNode(0) is Nothing when there is
            ' none, and the next dereference throws.
            Dim ProfileNode As XmlNodeList = objXMLDoc.GetElementsByTagName("Profile")

            'Declare point structure
            Dim pointVal As DataPoint = New DataPoint

            temp.Traces = New List(Of SampleLoader.Points)
            temp.ProfileInfo = New SampleLoader.Profile
            'Profile
            temp.ProfileInfo.triggerMode = New DSOValueConverters.FormatDSOtriggerMode(ProfileNode(0)("triggerMode").InnerText)
            ' Matching is case-insensitive; unrecognised text leaves the formatter with its
            ' default value and no Formatted text.
            temp.ProfileInfo.triggerKind = New DSOValueConverters.FormatDSOtriggerKind(ProfileNode(0)("triggerKind").InnerText)
            ' Parsed by the Formatted setter: "200mV" splits into digits "200" and letters "mV",
            ' the unit is removed to leave prefix "m" (exponent -3), and Value becomes 0.2. An
            ' unknown prefix letter throws and fails the load.
            temp.ProfileInfo.triggerLevel = New DSOValueConverters.FormatDSOVoltage(ProfileNode(0)("triggerLevel").InnerText)

            temp.ProfileInfo.triggerSensitivity = New DSOValueConverters.FormatDSOVoltage(ProfileNode(0)("triggerSensitivity").InnerText)
            ' Digits and other characters are split, so "x10" gives Prefix "x" and Value 10; the
            ' next line keeps the raw text as well.
            temp.ProfileInfo.attenuation = New DSOValueConverters.FormatDSOAttenuation(ProfileNode(0)("attenuation").InnerText)
            temp.ProfileInfo.AttenuationString = ProfileNode(0)("attenuation").InnerText
            temp.ProfileInfo.voltageDiv = New DSOValueConverters.FormatDSOVoltage(ProfileNode(0)("voltageDiv").InnerText)
            ' The unit "s" is removed case-insensitively, so "5ms" leaves prefix "m" and a Value
            ' of 0.005.
            temp.ProfileInfo.timeDiv = New DSOValueConverters.FormatDSOTime(ProfileNode(0)("timeDiv").InnerText)
            ' sampleDiv is the only optional element; every other Profile child read here must
            ' exist.
            If ProfileNode(0)("sampleDiv") IsNot Nothing Then temp.ProfileInfo.sampleDiv = New DSOValueConverters.FormatDSOTime(ProfileNode(0)("sampleDiv").InnerText)

            temp.ProfileInfo.firmware = ProfileNode(0)("firmware").InnerText
            temp.ProfileInfo.fileNumber = ProfileNode(0)("fileNumber").InnerText
            ' CInt and CDbl on text use the current culture's number format, and they throw on
            ' text they cannot parse.
            temp.ProfileInfo.triggerIndex = CInt(ProfileNode(0)("triggerIndex").InnerText)
            temp.ProfileInfo.sampleCount = CInt(ProfileNode(0)("sampleCount").InnerText)
            temp.ProfileInfo.timeRange = CDbl(ProfileNode(0)("timeRange").InnerText)
            ' Must follow the two lines above. A timeRange of zero makes the quotient infinite;
            ' the exponent conversion in Normalize then overflows, so the load reports ValidData
            ' False.
            temp.ProfileInfo.SampleFrequency = New DSOValueConverters.FormatDSOFrequency((temp.ProfileInfo.sampleCount) / temp.ProfileInfo.timeRange)
            ' Stores the path exactly as passed in, not a resolved full path.
            temp.ProfileInfo.Filename = strFilename 'Keep track of the filename in the XMLProfile
            '... Set Min/Max values for start
            temp.MinValue = Double.MaxValue
            ' Opposite extremes make the first point replace both. With no Point elements they
            ' stay at these values and the indices stay 0, yet ValidData is still True.
            temp.MaxValue = Double.MinValue

            Dim pointList As SampleLoader.Points = New SampleLoader.Points()
            pointList.Value = New List(Of DataPoint)()
            Dim indx As Integer = 0
            'Process each "Point" node
            For Each node As XmlNode In pointNode

                pointVal = New DataPoint
                ' Relies on child order. A Point with a single child supplies the same text to
                ' both Seq and Val.
                pointVal.Seq = CInt(node.FirstChild.InnerText)
                pointVal.Val = CDbl(node.LastChild.InnerText)
                '... Get Min Max

                If pointVal.Val < temp.MinValue Then
                    ' Strict comparisons keep the earliest index when the same extreme value
                    ' repeats.
                    temp.MinValue = pointVal.Val
                    temp.MinIndex = indx
                End If
                If pointVal.Val > temp.MaxValue Then
                    temp.MaxValue = pointVal.Val
                    temp.MaxIndex = indx
                End If

                pointList.Value.Add(pointVal)
                indx += 1
            Next node

            ' The trace is added only after every point has parsed, so a bad point leaves Traces
            ' empty.
            temp.Traces.Add(pointList)


            ' Set last, so it is reached only when nothing above threw.
            temp.ValidData = True

        Catch ex As Exception
            ' The exception itself is discarded, and callers learn of the failure only through
            ' this flag.
            temp.ValidData = False
        End Try

        Return temp

    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        ' Only the flag changes; the class has no other field to release.
        Me.disposedValue = True
    End Sub


    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' Tells the runtime not to run a finalizer for an instance that has already been disposed.
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class
