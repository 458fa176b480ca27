' Stand-in for the Jet OLE DB provider (System.Data.OleDb on an Access .mdb file), which can't be
' had here: Mono's OleDb throws on Open. Only the members the program calls are written. The
' database is an SQLite file at the path the connection string names, and the Jet SQL the program
' sends is turned into SQLite's form first (TOP n, #date#, + between text, IsNull(x), DELETE *,
' @name markers). A connection string that names an Excel workbook reads the sheet instead.
Imports System.Data.Common
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class OleDbConnection
    Public Property ConnectionString As String
    Friend Sqlite As SqliteConnection

    Public Sub New()
    End Sub

    Public Sub New(ByVal connectionString As String)
        Me.ConnectionString = connectionString
    End Sub

    ''' <summary>The Data Source of the connection string, with its quotes and slashes made usable here.</summary>
    Friend ReadOnly Property DataSource As String
        Get
            Dim m As Match = Regex.Match(ConnectionString, "data source\s*=\s*'?([^';]*)'?", RegexOptions.IgnoreCase)
            Return m.Groups(1).Value.Trim().Replace("\", "/")
        End Get
    End Property

    Friend ReadOnly Property IsExcel As Boolean
        Get
            Return ConnectionString.IndexOf("Excel", StringComparison.OrdinalIgnoreCase) >= 0
        End Get
    End Property

    Public ReadOnly Property State As ConnectionState
        Get
            If Sqlite Is Nothing Then Return ConnectionState.Closed
            Return Sqlite.State
        End Get
    End Property

    Public Sub Open()
        If IsExcel Then Exit Sub
        If Sqlite Is Nothing Then Sqlite = New SqliteConnection("Data Source=" & DataSource & ";Version=3")
        If Sqlite.State <> ConnectionState.Open Then Sqlite.Open()
    End Sub

    Public Sub Close()
        If Sqlite IsNot Nothing Then Sqlite.Dispose()
        Sqlite = Nothing
    End Sub
End Class

''' <summary>The parameters of a command, bound in order to the ? markers as OLE DB binds them.</summary>
Public Class OleDbParameterCollection
    Inherits List(Of IDataParameter)

    Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As IDataParameter
        Dim p As New SqliteParameter(parameterName, value)
        MyBase.Add(p)
        Return p
    End Function

    Public Overloads Function Add(ByVal value As Object) As Integer
        MyBase.Add(CType(value, IDataParameter))
        Return Count - 1
    End Function
End Class

Public Class OleDbCommand
    Public Property CommandText As String
    Public Property Connection As OleDbConnection
    Public ReadOnly Property Parameters As New OleDbParameterCollection

    Public Sub New()
    End Sub

    Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
        CommandText = cmdText
        Me.Connection = connection
    End Sub

    Public Function CreateParameter() As IDbDataParameter
        Return New SqliteParameter()
    End Function

    Friend Function ToSqlite() As SqliteCommand
        Connection.Open()
        Dim sql As String = JetSql.ToSqlite(CommandText)
        Dim c As New SqliteCommand(sql, Connection.Sqlite)
        Dim n As Integer = JetSql.CountMarkers(sql)
        For i As Integer = 0 To Math.Min(n, Parameters.Count) - 1
            c.Parameters.Add(New SqliteParameter With {.Value = JetSql.ToValue(Parameters(i).Value)})
        Next
        Return c
    End Function

    Public Function ExecuteNonQuery() As Integer
        Using c As SqliteCommand = ToSqlite()
            Return c.ExecuteNonQuery()
        End Using
    End Function

    Public Function ExecuteScalar() As Object
        Using c As SqliteCommand = ToSqlite()
            Return c.ExecuteScalar()
        End Using
    End Function

    ''' <summary>The rows are read at once, so no statement stays open on the connection.</summary>
    Public Function ExecuteReader() As DbDataReader
        Dim t As New DataTable
        Using c As SqliteCommand = ToSqlite(), r As DbDataReader = c.ExecuteReader()
            For i As Integer = 0 To r.FieldCount - 1
                Dim name As String = r.GetName(i)
                If t.Columns.Contains(name) Then name = name & "_" & i
                t.Columns.Add(name, GetType(Object))
            Next
            Do While r.Read()
                Dim row(r.FieldCount - 1) As Object
                r.GetValues(row)
                t.Rows.Add(row)
            Loop
        End Using
        Return t.CreateDataReader()
    End Function
End Class

Public Class OleDbDataAdapter
    Public Property SelectCommand As OleDbCommand
    Public ReadOnly Property TableMappings As New DataTableMappingCollection

    Public Sub New()
    End Sub

    Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
        SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
    End Sub

    Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
        If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
        Return Fill(dataSet.Tables(srcTable))
    End Function

    Public Function Fill(ByVal dataSet As DataSet) As Integer
        If TableMappings.Contains("Table") Then Return Fill(dataSet, TableMappings("Table").DataSetTable)
        Return Fill(dataSet, "Table")
    End Function

    Public Function Fill(ByVal dataTable As DataTable) As Integer
        If SelectCommand.Connection.IsExcel Then Return ExcelSheet.Fill(SelectCommand, dataTable)
        Using c As SqliteCommand = SelectCommand.ToSqlite(), a As New SqliteDataAdapter(c)
            Return a.Fill(dataTable)
        End Using
    End Function
End Class

''' <summary>Reads a worksheet as Jet's Excel driver does: the first row is the header, and the
''' columns are named F1, F2, ... by position.</summary>
Friend Module ExcelSheet
    Function Fill(ByVal command As OleDbCommand, ByVal table As DataTable) As Integer
        Dim sheet As String = Regex.Match(command.CommandText, "\[([^\]]*?)\$?\]").Groups(1).Value
        Dim wanted As New List(Of Integer)
        For Each m As Match In Regex.Matches(command.CommandText, "\bf(\d+)\b", RegexOptions.IgnoreCase)
            wanted.Add(CInt(m.Groups(1).Value))
        Next
        For Each n As Integer In wanted
            If Not table.Columns.Contains("F" & n) Then table.Columns.Add("F" & n, GetType(Object))
        Next
        Dim count As Integer = 0
        Using stream As IO.Stream = IO.File.OpenRead(command.Connection.DataSource),
              reader As ExcelDataReader.IExcelDataReader = ExcelDataReader.ExcelReaderFactory.CreateReader(stream)
            Do
                If String.Equals(reader.Name, sheet, StringComparison.OrdinalIgnoreCase) Then
                    Dim header As Boolean = True
                    Do While reader.Read()
                        If header Then
                            header = False
                        Else
                            Dim row As DataRow = table.NewRow()
                            For Each n As Integer In wanted
                                If n <= reader.FieldCount AndAlso reader.GetValue(n - 1) IsNot Nothing Then row("F" & n) = reader.GetValue(n - 1)
                            Next
                            table.Rows.Add(row)
                            count += 1
                        End If
                    Loop
                    Return count
                End If
            Loop While reader.NextResult()
        End Using
        Throw New InvalidOperationException("The Microsoft Jet database engine could not find the object '" & sheet & "$'.")
    End Function
End Module

''' <summary>Turns the Jet SQL the program writes into SQLite's form.</summary>
Public Module JetSql
    Private ReadOnly Pieces As New Regex("('(?:[^']|'')*')|([^']+)")

    Public Function ToSqlite(ByVal sql As String) As String
        Dim out As New Text.StringBuilder
        Dim top As String = Nothing
        For Each m As Match In Pieces.Matches(sql)
            If m.Groups(1).Success Then
                Dim literal As Object = ToValue(m.Value.Substring(1, m.Value.Length - 2))
                out.Append(If(TypeOf literal Is String AndAlso CStr(literal) <> m.Value.Substring(1, m.Value.Length - 2), "'" & CStr(literal) & "'", m.Value))
                Continue For
            End If
            Dim s As String = m.Value
            s = Regex.Replace(s, "#([^#]+)#", Function(d) "'" & ToValue(JetDate(d.Groups(1).Value)) & "'")
            s = Regex.Replace(s, "\bdelete\s*\*\s*from\b", "DELETE FROM", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bselect(\s+distinct)?\s+top\s+(\d+)\b", Function(t)
                                                                                top = t.Groups(2).Value
                                                                                Return "SELECT" & t.Groups(1).Value
                                                                            End Function, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bisnull\s*\(([^()]*)\)", "(($1) IS NULL)", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "@\w+", "?")
            s = s.Replace("+", "||")
            out.Append(s)
        Next
        Dim result As String = out.ToString().TrimEnd().TrimEnd(";"c)
        If top IsNot Nothing Then result &= " LIMIT " & top
        Return result
    End Function

    Public Function CountMarkers(ByVal sql As String) As Integer
        Dim n As Integer = 0
        For Each m As Match In Pieces.Matches(sql)
            If m.Groups(2).Success Then n += m.Value.Split("?"c).Length - 1
        Next
        Return n
    End Function

    ''' <summary>A #date# literal is read month first, as Jet reads it.</summary>
    Private Function JetDate(ByVal text As String) As Date
        Dim d As Date
        If Date.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        Return Date.Parse(text, CultureInfo.CurrentCulture)
    End Function

    ''' <summary>Dates are kept as sortable text; a text in the program's short date format is a
    ''' date for Jet's date columns, so it is kept the same way, and one in its short time format
    ''' is kept as a 24-hour HH:mm time.</summary>
    Public Function ToValue(ByVal value As Object) As Object
        If TypeOf value Is Date Then Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        If TypeOf value Is Boolean Then Return If(CBool(value), 1, 0)
        If TypeOf value Is String Then
            Dim d As Date
            Dim pattern As String = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
            If Date.TryParseExact(CStr(value), {pattern, pattern & " HH:mm:ss", pattern & " H:mm:ss", pattern & " h:mm:ss tt"}, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then
                Return ToValue(d)
            End If
            If Date.TryParseExact(CStr(value), CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then
                Return d.ToString("HH:mm", CultureInfo.InvariantCulture)
            End If
        End If
        Return value
    End Function
End Module

Namespace OleDb
    Public Class OleDbCommand
        Inherits Global.OleDbCommand
    End Class

    Public Class OleDbDataAdapter
        Inherits Global.OleDbDataAdapter
    End Class
End Namespace
