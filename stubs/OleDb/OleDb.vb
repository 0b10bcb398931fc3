' Stand-in for System.Data.OleDb and the Jet dBase provider, which Mono does not have: our own code,
' with only the members that PrintLabel calls. The data source is a folder, and "SELECT * FROM <file>"
' reads that dBase III file in it.

Namespace OleDb
    Public Class OleDbConnectionStringBuilder
        Inherits DbConnectionStringBuilder

        Public Property DataSource As String
            Get
                Return Me("Data Source")
            End Get
            Set(value As String)
                Me("Data Source") = value
            End Set
        End Property

        Public WriteOnly Property Provider As String
            Set(value As String)
                Me("Provider") = value
            End Set
        End Property
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Friend Folder As String

        Public Property ConnectionString As String

        Public Sub Open()
            Folder = New OleDbConnectionStringBuilder With {.ConnectionString = ConnectionString}.DataSource
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Folder = Nothing
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property Connection As OleDbConnection
        Public Property CommandText As String

        ''' <summary>
        ''' The file's records, deleted ones left out: character fields as trimmed strings, numeric
        ''' fields as Decimal, date fields as dates, logical fields as Boolean; a blank value of the
        ''' last three is null.
        ''' </summary>
        Public Function ExecuteReader() As IDataReader
            Dim fileName = Text.RegularExpressions.Regex.Match(CommandText, "^SELECT \* FROM (.+)$", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value
            Dim bytes = File.ReadAllBytes(Path.Combine(Connection.Folder, fileName))
            Dim encoding = Text.Encoding.GetEncoding(1252)
            Dim table As New DataTable
            Dim lengths As New List(Of Integer)
            Dim position = 32
            While bytes(position) <> &HD
                Dim type As Type = GetType(String)
                Select Case ChrW(bytes(position + 11))
                    Case "N"c, "F"c
                        type = GetType(Decimal)
                    Case "D"c
                        type = GetType(Date)
                    Case "L"c
                        type = GetType(Boolean)
                End Select
                table.Columns.Add(encoding.GetString(bytes, position, 11).Split(ChrW(0))(0), type)
                lengths.Add(bytes(position + 16))
                position += 32
            End While
            For record = 0 To BitConverter.ToInt32(bytes, 4) - 1
                position = BitConverter.ToInt16(bytes, 8) + record * BitConverter.ToInt16(bytes, 10)
                If bytes(position) = AscW("*"c) Then Continue For
                position += 1
                Dim row = table.NewRow()
                For Each column As DataColumn In table.Columns
                    Dim value = encoding.GetString(bytes, position, lengths(column.Ordinal)).Trim()
                    position += lengths(column.Ordinal)
                    If column.DataType Is GetType(String) Then
                        row(column) = value
                    ElseIf value = "" OrElse value = "?" Then
                        row(column) = DBNull.Value
                    ElseIf column.DataType Is GetType(Decimal) Then
                        row(column) = Decimal.Parse(value, CultureInfo.InvariantCulture)
                    ElseIf column.DataType Is GetType(Date) Then
                        row(column) = Date.ParseExact(value, "yyyyMMdd", CultureInfo.InvariantCulture)
                    Else
                        row(column) = "YyTt".Contains(value)
                    End If
                Next
                table.Rows.Add(row)
            Next
            Return table.CreateDataReader()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
