' Stand-in for System.Data.OleDb with the Microsoft Jet 4.0 OLE DB provider for Excel workbooks,
' which does not exist under Mono. It keeps the names and members that FileConversions calls, opens
' the .xls named by the connection's Data Source with NPOI, and carries out the statements that
' code sends: drop table, create table (a sheet whose first row holds the column names) and insert
' with "?" parameters. The workbook is written back when the connection closes.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text.RegularExpressions
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Double] = 5
    End Enum

    Public Class OleDbConnectionStringBuilder

        Private ReadOnly values As New List(Of KeyValuePair(Of String, String))

        Public Sub Add(ByVal keyword As String, ByVal value As Object)
            values.RemoveAll(Function(kv) String.Equals(kv.Key, keyword, StringComparison.OrdinalIgnoreCase))
            values.Add(New KeyValuePair(Of String, String)(keyword, CStr(value)))
        End Sub

        ''' <summary>
        ''' Write-only here; in System.Data.OleDb, DataSource and Provider can also be read back.
        ''' </summary>
        Public WriteOnly Property DataSource As String
            Set(ByVal value As String)
                Add("Data Source", value)
            End Set
        End Property

        Public WriteOnly Property Provider As String
            Set(ByVal value As String)
                Add("Provider", value)
            End Set
        End Property

        ''' <summary>
        ''' keyword=value pairs joined by ";", a value holding ";" in double quotes.
        ''' </summary>
        Public ReadOnly Property ConnectionString As String
            Get
                Dim parts As New List(Of String)
                For Each kv As KeyValuePair(Of String, String) In values
                    parts.Add(kv.Key & "=" & If(kv.Value.Contains(";"), """" & kv.Value & """", kv.Value))
                Next
                Return String.Join(";", parts)
            End Get
        End Property

        Friend Shared Function Lookup(ByVal connectionString As String, ByVal keyword As String) As String
            For Each m As Match In Regex.Matches(connectionString, "(?<k>[^=;]+)=(""(?<v>[^""]*)""|(?<v>[^;]*))")
                If String.Equals(m.Groups("k").Value.Trim(), keyword, StringComparison.OrdinalIgnoreCase) Then Return m.Groups("v").Value
            Next
            Return Nothing
        End Function

    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Private ReadOnly connectionString As String
        Friend Workbook As HSSFWorkbook

        Public Sub New(ByVal connectionString As String)
            Me.connectionString = connectionString
        End Sub

        Friend ReadOnly Property DataSource As String
            Get
                Return OleDbConnectionStringBuilder.Lookup(connectionString, "Data Source")
            End Get
        End Property

        Public Sub Open()
            Using stream As New FileStream(DataSource, FileMode.Open, FileAccess.Read)
                Workbook = New HSSFWorkbook(stream)
            End Using
        End Sub

        Public Sub Close()
            If Workbook Is Nothing Then Return
            Using stream As New FileStream(DataSource, FileMode.Create, FileAccess.Write)
                Workbook.Write(stream)
            End Using
            Workbook = Nothing
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Nothing, Me)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

    End Class

    Public Class OleDbParameter

        ''' <summary>
        ''' Both arguments are ignored and Value stays Nothing, whereas the library's constructor
        ''' sets ParameterName and OleDbType.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
        End Sub

        ''' <summary>
        ''' The name is ignored here, whereas the library's constructor also sets ParameterName from
        ''' it.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Value = value
        End Sub

        Public Property Value As Object

    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly connection As OleDbConnection

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.connection = connection
        End Sub

        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        ''' <summary>
        ''' Returns the number of rows an insert adds; table statements return 0.
        ''' </summary>
        Public Function ExecuteNonQuery() As Integer
            Dim book As HSSFWorkbook = connection.Workbook
            If book Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Const table As String = "\s*\[(?<t>[^\]]+)\$\]\s*"
            Dim m As Match = Regex.Match(CommandText, "^\s*drop\s+table" & table & "$", RegexOptions.IgnoreCase)
            If m.Success Then
                book.RemoveSheetAt(book.GetSheetIndex(Sheet(book, m.Groups("t").Value)))
                Return 0
            End If

            m = Regex.Match(CommandText, "^\s*create\s+table" & table & "\((?<c>.*)\)\s*$", RegexOptions.IgnoreCase)
            If m.Success Then
                Dim header As IRow = book.CreateSheet(m.Groups("t").Value).CreateRow(0)
                For Each column As Match In Regex.Matches(m.Groups("c").Value, "\[(?<n>[^\]]+)\]")
                    header.CreateCell(header.Cells.Count).SetCellValue(column.Groups("n").Value)
                Next
                Return 0
            End If

            m = Regex.Match(CommandText, "^\s*insert\s+into" & table & "values\s*\((?<v>[\s?,]*)\)\s*$", RegexOptions.IgnoreCase)
            If m.Success Then
                Dim target As ISheet = Sheet(book, m.Groups("t").Value)
                If m.Groups("v").Value.Split(","c).Length <> Parameters.Count Then Throw New InvalidOperationException("The statement has " & Parameters.Count & " parameters for its values.")
                Dim row As IRow = target.CreateRow(target.LastRowNum + 1)
                For i As Integer = 0 To Parameters.Count - 1
                    Dim v As Object = Parameters(i).Value
                    If TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then
                        row.CreateCell(i).SetCellValue(Convert.ToDouble(v))
                    ElseIf v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then
                        row.CreateCell(i).SetCellValue(v.ToString())
                    End If
                Next
                Return 1
            End If

            ' A statement outside the three shapes, and a missing sheet, raise
            ' InvalidOperationException here, where the Jet provider reports such errors as
            ' OleDbException.
            Throw New InvalidOperationException("Syntax error in statement: " & CommandText)
        End Function

        Private Shared Function Sheet(ByVal book As HSSFWorkbook, ByVal name As String) As ISheet
            Dim found As ISheet = book.GetSheet(name)
            If found Is Nothing Then Throw New InvalidOperationException("The table '" & name & "$' does not exist.")
            Return found
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
