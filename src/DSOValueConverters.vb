Option Strict On

Imports System.Collections.Generic
Imports System.Text.RegularExpressions

''' <summary>
''' Container for the formatting types that turn DSO settings text into numbers and back.
''' </summary>
Public Class DSOValueConverters

#Region "Unit Types"

    '''' <summary>
    '''// Example Code
    '''// The DSO stores internally a floating point value, but the user would use SI units,
    '''//  for example the user would enter a value as 2.1 kHz or 100 Hz as an application requirement. 
    '''// The below sets the Normalised Nominal value starting from 100KHz which is then displayed as a Formatted value
    '''//   Formatted        Normalised Value In Hz
    '''//   100.000 kHz      100000.000
    '''//   10.0000 kHz      10000.0000
    '''//   1.00000 kHz      1000.00000   
    '''//   100.000 Hz       100.000000
    '''//   10.0000 Hz       10.0000000
    '''//   1.00000 Hz       1.00000000
    '''//   100.000 mHz      0.100000000
    '''//   10.0000 mHz      0.0100000000
    '''//   1.00000 mHz      0.00100000000
    ''' </summary>
    ''' <remarks></remarks>
    Public MustInherit Class FormatDSONumber

        ''' <summary>
        ''' Exponents are multiples of three, matching the steps Normalize produces, and "u" is
        ''' the micro prefix. Lookups are case-sensitive, so "M" and "m" differ by nine decades.
        ''' </summary>
        Private Shared ReadOnly magToPrefix As Dictionary(Of Integer, Char)
        Private Shared ReadOnly prefixToMag As Dictionary(Of Char, Integer)


        Shared Sub New()
            magToPrefix = New Dictionary(Of Integer, Char)
            magToPrefix.Add(9, "G"c)
            magToPrefix.Add(6, "M"c)
            magToPrefix.Add(3, "k"c)
            magToPrefix.Add(-3, "m"c)
            magToPrefix.Add(-6, "u"c)
            magToPrefix.Add(-9, "n"c)
            magToPrefix.Add(-12, "p"c)
            magToPrefix.Add(1, "x"c)

            prefixToMag = New Dictionary(Of Char, Integer)
            ' The reverse map is built from the same table so the two stay in step; the prefix
            ' letters are all distinct, so no entry is overwritten.
            For Each kvp As KeyValuePair(Of Integer, Char) In magToPrefix
                prefixToMag.Item(kvp.Value) = kvp.Key
            Next

        End Sub

        ''' <summary>
        ''' A zero value formats as "0" followed by the unit, since Normalize gives exponent 0.
        ''' </summary>
        Public Sub New()
            Value = 0
        End Sub

        Public Sub New(ByVal value As Double)
            Me.Value = value
        End Sub

        ''' <summary>
        ''' Parsing goes through the Formatted setter, so text it cannot read throws from the
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal formatted As String)
            Me.Formatted = formatted
        End Sub

        ''' <summary>
        ''' Splits a value into a mantissa and an exponent that is a multiple of three, with the
        ''' sign kept in the mantissa. For 2100 the exponent is 3 and the mantissa 2.1; for 0.05
        ''' they are -3 and 50; for -2100 they are 3 and -2.1.
        ''' </summary>
        Public Shared Sub Normalize(ByVal value As Double, ByRef sigdigs As Double, ByRef exp As Integer)
            ' Zero is handled apart because Log10(0) is negative infinity.
            If value = 0 Then
                exp = 0
                sigdigs = 0
            Else
                ' Floor rounds toward negative infinity, so values below one step down a whole
                ' prefix: log10(0.05) / 3 is about -0.43, giving -3.
                exp = CInt(Math.Floor(Math.Log10(Math.Abs(value)) / 3)) * 3
                sigdigs = value / (10 ^ exp)
            End If
        End Sub

        Public Overrides Function ToString() As String
            Return Me.Formatted
        End Function


        Public Property Exponent As Integer
            Get
                Return mExponent
            End Get
            Set(value As Integer)
                mExponent = value
            End Set
        End Property

        ''' <summary>
        ''' An exponent with a known prefix prints as mantissa, prefix and unit with up to three
        ''' decimals; mantissa 2.1 at exponent 3 gives "2.1 kHz".
        ''' </summary>
        Public Property Formatted As String
            Get
                Dim p As String = Me.Prefix
                Dim s As String
                If p = "" Then
                    If mExponent = 0 Then
                        s = "{0:0.###} {2}"
                    Else
                        s = "{3:0.###e+0} {2}"
                    End If
                Else
                    s = "{0:0.###} {1}{2}"
                End If
                Return String.Format(s, Me.mSigDigs, p, Me.Unit, Me.Value)
            End Get
            Set(value As String)
                Dim sign As String = String.Empty
                Dim digits As String = String.Empty
                Dim pre As String = String.Empty

                ' Digits and points collect into the mantissa, plus and minus into the sign,
                ' and every other character into the prefix text, whatever its position.
                For i As Integer = 0 To value.Length - 1
                    Dim s As String = value.Substring(i, 1)
                    If IsNumeric(s) OrElse s = "." Then
                        'attempt to parse a number
                        digits &= s
                    ElseIf "+-".Contains(s) Then
                        'orient number parser
                        sign &= s
                    Else
                        'accumulate all other characters so that we can attempt to parse a unit prefix
                        pre &= s
                    End If
                Next

                ' The prefix must be set first, because the Prefix setter overwrites the
                ' exponent and the SigDigs setter then adds to it.
                With Me
                    ' The unit is removed whatever its case and the prefix keeps its own, so
                    ' "2.1kHz" leaves "k" and "5 MHz" leaves "M"; the space Formatted writes is trimmed.
                    .Prefix = Regex.Replace(pre, Me.Unit, String.Empty, RegexOptions.IgnoreCase).Trim
                    ' Double.Parse throws FormatException when no digits were found.
                    .SigDigs = Double.Parse(sign & digits)
                End With

            End Set
        End Property

        Public Property Prefix As String
            Get
                Dim p As Char
                If magToPrefix.TryGetValue(mExponent, p) Then
                    Return p.ToString
                End If
                Return ""
            End Get
            Set(value As String)
                ' An empty prefix means exponent 0. A single letter must be a key of
                ' prefixToMag, or Dictionary.Item throws KeyNotFoundException; longer text
                ' throws ArgumentException.
                Select Case value.Length
                    Case 0
                        mExponent = 0
                    Case 1
                        mExponent = prefixToMag.Item(value(0))
                    Case Else
                        Throw New ArgumentException
                End Select
            End Set
        End Property


        Public Property SigDigs As Double
            Get
                Return mSigDigs
            End Get
            Set(value As Double)
                Dim e As Integer
                ' The new mantissa is renormalised and its exponent added to the current one.
                ' With exponent 3, setting 2100 stores 2.1 at exponent 6.
                Normalize(value, mSigDigs, e)
                mExponent += e
            End Set
        End Property


        Public Property Value As Double
            Get
                ' Mantissa 2.1 at exponent 3 returns 2100.
                Return mSigDigs * (10 ^ mExponent)
            End Get
            Set(value As Double)
                Dim sigdigs As Double
                Dim exp As Integer
                ' Unlike SigDigs, this replaces both the mantissa and the exponent.
                Normalize(value, sigdigs, exp)
                Me.mSigDigs = sigdigs
                Me.mExponent = exp
            End Set
        End Property

        ''' <summary>
        ''' Appended after the prefix when formatting, and stripped from parsed text.
        ''' </summary>
        Public MustOverride ReadOnly Property Unit As String

        Private mExponent As Integer
        Private mSigDigs As Double

    End Class

    ''' <summary>
    ''' Formats a number as a standard frequency, for example 20.0 kHz
    ''' </summary>
    ''' <remarks></remarks>
    Public Class FormatDSOFrequency : Inherits FormatDSONumber
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal value As Double)
            MyBase.New(value)
        End Sub

        Public Sub New(ByVal formatted As String)
            MyBase.New(formatted)
        End Sub

        Public Overrides ReadOnly Property Unit As String
            Get
                Return "Hz"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Formats a number as a standard time, for example 5.0 μs
    ''' </summary>
    ''' <remarks></remarks>
    Public Class FormatDSOTime : Inherits FormatDSONumber
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal value As Double)
            MyBase.New(value)
        End Sub

        Public Sub New(ByVal formatted As String)
            MyBase.New(formatted)
        End Sub

        Public Overrides ReadOnly Property Unit As String
            Get
                Return "s"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Formats a number as a standard voltage, for example 5.0 V
    ''' </summary>
    ''' <remarks></remarks>
    Public Class FormatDSOVoltage : Inherits FormatDSONumber
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal value As Double)
            MyBase.New(value)
        End Sub

        Public Sub New(ByVal formatted As String)
            MyBase.New(formatted)
        End Sub

        Public Overrides ReadOnly Property Unit As String
            Get
                Return "V"

            End Get
        End Property
    End Class


    ''' <summary>
    ''' Formats for layout and datatype representation of DSONano Trigger Mode
    ''' </summary>
    ''' <remarks></remarks>
    Public Class FormatDSOtriggerMode

        ''' <summary>
        ''' Sets the Trigger Mode Setting from a String value recovered from the DSONano Graticule XML File
        ''' </summary>
        ''' <param name="Setting"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal Setting As String)
            ' Matching ignores case. Unmatched text sets nothing, so value reads NORM, the
            ' zero member, and Formatted returns Nothing.
            Select Case Setting.ToUpper
                Case "AUTO"
                    value = SampleLoader.TriggerMode.AUTO
                Case "NORMAL"
                    value = SampleLoader.TriggerMode.NORM
                Case "SINGLE"
                    value = SampleLoader.TriggerMode.SING
            End Select

        End Sub

        ''' <summary>
        ''' Gets the Trigger Mode as a string
        ''' </summary>
        ''' <value>string</value>
        ''' <returns>string</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Formatted As String
            Get
                Return mFormat
            End Get
        End Property

        ''' <summary>
        ''' 'Extends the Formatted form, which can be used as the default type when converting to a string
        ''' </summary>
        ''' <value>overrides ToString</value>
        ''' <returns>string</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property [ToString] As String
            Get
                Return Formatted
            End Get
        End Property

        ''' <summary>
        ''' Sets and Gets the Trigger Mode      
        ''' </summary>
        ''' <value>integer</value>
        ''' <returns>integer</returns>
        ''' <remarks></remarks>
        Public Property value() As SampleLoader.TriggerMode
            Get
                Return mValue
            End Get
            Set(value As SampleLoader.TriggerMode)
                ' The stored value is kept even when no text maps to it; the text is then left
                ' as it was.
                mValue = value
                Select Case value
                    Case SampleLoader.TriggerMode.AUTO
                        mFormat = "Auto"
                    Case SampleLoader.TriggerMode.NORM
                        mFormat = "Normal"
                    Case SampleLoader.TriggerMode.SING
                        mFormat = "Single"
                End Select
            End Set
        End Property
        Private mFormat As String
        Private mValue As SampleLoader.TriggerMode 'backing store for the Setting value
    End Class

    ''' <summary>
    ''' Formats for layout and datatype representation of DSONano Trigger Kind
    ''' </summary>
    ''' <remarks></remarks>
    Public Class FormatDSOtriggerKind

        ''' <summary>
        ''' Sets the Trigger Kind Setting from a String value recovered from the DSONano Graticule XML File
        ''' </summary>
        ''' <param name="Setting">String</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal Setting As String)
            ' Matching ignores case. Unmatched text sets nothing, so value reads EdgeRising,
            ' the zero member, and Formatted returns Nothing.
            Select Case Setting.ToUpper
                Case "EDGEFALLING"
                    value = SampleLoader.TriggerKind.EdgeFalling
                Case "EDGERISING"
                    value = SampleLoader.TriggerKind.EdgeRising
            End Select

        End Sub

        ''' <summary>
        ''' Gets the Trigger Kind as a string
        ''' </summary>
        ''' <value>string</value>
        ''' <returns>string</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Formatted As String
            Get
                Return mFormat
            End Get
        End Property

        ''' <summary>
        ''' 'Extends the Formatted form, which can be used as the default type when converting to a string
        ''' </summary>
        ''' <value>overrides ToString</value>
        ''' <returns>string</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property [ToString] As String
            Get
                Return Formatted
            End Get
        End Property

        ''' <summary>
        ''' Sets and Gets the Trigger Kind      
        ''' </summary>
        ''' <value>integer</value>
        ''' <returns>integer</returns>
        ''' <remarks></remarks>
        Public Property value() As SampleLoader.TriggerKind
            Get
                Return mValue
            End Get
            Set(value As SampleLoader.TriggerKind)
                mValue = value
                Select Case value
                    Case SampleLoader.TriggerKind.EdgeFalling
                        mFormat = "EdgeFalling"
                    Case SampleLoader.TriggerKind.EdgeRising
                        mFormat = "EdgeRising"
                End Select
            End Set
        End Property
        Private mFormat As String
        Private mValue As SampleLoader.TriggerKind 'backing store for the Setting value
    End Class

    ''' <summary>
    ''' Formats for layout and datatype representation of DSONano Attenuation x1, x10,x100, x1000
    ''' </summary>
    ''' <remarks></remarks>
    Public Class FormatDSOAttenuation


        ''' <summary>
        ''' Seperate the attenuation formatted string pulled from the DSONano XML Export into a substring
        ''' and a numeric string which maybe converted to the numeric value stored in druing the digital sampling process
        ''' </summary>
        ''' <param name="value">String, generally "x1", "x10", "x100" , "x1000"</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal value As String)
            ' Digits go to the value and every other character to the prefix, wherever they
            ' appear. "x10" gives prefix "x" and value "10", and "10x" is reformatted as
            ' "x10".
            mRaw = value
            For index As Integer = 0 To mRaw.Length - 1
                Dim ch As String = mRaw.Substring(index, 1)
                If IsNumeric(ch) Then
                    mValue &= ch
                Else
                    mPrefix &= ch
                End If
            Next
            mFormatted = mPrefix & mValue
        End Sub

        ''' <summary>
        ''' Returns the full prefix and Value which makes up the attenuation string "xAAnnn" where AA is a prefix string and nnn a numeric value 
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Formatted As String
            Get
                Return mFormatted
            End Get
        End Property

        ''' <summary>
        ''' Returns the attenuation value 
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Value As Integer
            Get
                ' The collected digits are converted on each read.
                Return CInt(mValue)
            End Get
        End Property

        ''' <summary>
        ''' Returns the prefix string
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Prefix As String
            Get
                Return mPrefix
            End Get
        End Property
        Private mFormatted As String
        Private mValue As String
        Private mPrefix As String
        Private mRaw As String

    End Class

#End Region

End Class
