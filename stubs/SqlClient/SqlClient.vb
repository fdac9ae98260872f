' Stand-in for SQL Server's client (System.Data.SqlClient): no SQL Server can run here, so it
' hands on to SQLite through Mono.Data.Sqlite. It holds only the members that the program calls.
' In the connection string, "Data Source" names a folder and "Initial Catalog" a database file in
' it (made from schema.sql beside this file); credentials and Integrated Security are taken as
' given. The program's query text runs as written, with only the T-SQL forms it uses that SQLite
' lacks rewritten.
Namespace System.Data.SqlClient

    Public Class SqlConnection
        Private s_ConnectionString As String
        Private o_Connection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            s_ConnectionString = connectionString
        End Sub

        ''' <summary>Fails, as a server does, when the database is missing.</summary>
        Public Sub Open()
            Dim oBuilder As New Common.DbConnectionStringBuilder()
            oBuilder.ConnectionString = s_ConnectionString
            Dim s_Folder As String = CStr(oBuilder("Data Source"))
            Dim s_Database As String = CStr(oBuilder("Initial Catalog"))
            Dim s_File As String = IO.Path.Combine(s_Folder, s_Database)
            If Not IO.File.Exists(s_File) Then
                Throw New InvalidOperationException("Cannot open database """ & s_Database & """ on """ & s_Folder & """: no such database.")
            End If
            o_Connection = New SqliteConnection("Data Source=" & s_File)
            o_Connection.Open()
        End Sub

        Public Sub Close()
            If o_Connection IsNot Nothing Then o_Connection.Close()
        End Sub

        Public Function CreateCommand() As SqlCommand
            Return New SqlCommand(o_Connection.CreateCommand())
        End Function
    End Class

    Public Class SqlParameterCollection
        Friend o_Values As New Dictionary(Of String, Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            o_Values.Add(parameterName, value)
        End Sub
    End Class

    Public Class SqlCommand
        Private o_Command As SqliteCommand
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New SqlParameterCollection

        Friend Sub New(ByVal oCommand As SqliteCommand)
            o_Command = oCommand
        End Sub

        Public Function ExecuteReader() As SqlDataReader
            Dim s_Sql As String = CommandText
            ' DatePart(mm or yyyy, x), Convert(VARCHAR(10), x, 101) and + between strings.
            s_Sql = Regex.Replace(s_Sql, "DatePart\(\s*mm\s*,\s*([^)]+)\)", "CAST(strftime('%m', $1) AS INTEGER)", RegexOptions.IgnoreCase)
            s_Sql = Regex.Replace(s_Sql, "DatePart\(\s*yyyy\s*,\s*([^)]+)\)", "CAST(strftime('%Y', $1) AS INTEGER)", RegexOptions.IgnoreCase)
            s_Sql = Regex.Replace(s_Sql, "Convert\(\s*VARCHAR\(10\)\s*,\s*([^,]+?)\s*,\s*101\s*\)", "strftime('%m/%d/%Y', $1)", RegexOptions.IgnoreCase)
            s_Sql = Regex.Replace(s_Sql, "'\s*\+", "' ||")
            s_Sql = Regex.Replace(s_Sql, "\+\s*'", "|| '")
            o_Command.CommandText = s_Sql
            For Each oParameter As KeyValuePair(Of String, Object) In Parameters.o_Values
                Dim oValue As Object = oParameter.Value
                ' Dates are bound in the text form that the schema stores (yyyy-MM-dd).
                If TypeOf oValue Is Date Then oValue = CDate(oValue).ToString("yyyy-MM-dd")
                o_Command.Parameters.AddWithValue(oParameter.Key, oValue)
            Next
            Return New SqlDataReader(o_Command.ExecuteReader())
        End Function
    End Class

    Public Class SqlDataReader
        Private o_Reader As SqliteDataReader

        Friend Sub New(ByVal oReader As SqliteDataReader)
            o_Reader = oReader
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return o_Reader.HasRows
            End Get
        End Property

        Public Function Read() As Boolean
            Return o_Reader.Read()
        End Function

        ''' <summary>The column's value; throws on NULL as the typed getters of the real reader do.</summary>
        Private Function NotNullValue(ByVal i As Integer) As Object
            If o_Reader.IsDBNull(i) Then Throw New SqlTypes.SqlNullValueException()
            Return o_Reader.GetValue(i)
        End Function

        Public Function GetString(ByVal i As Integer) As String
            Return Convert.ToString(NotNullValue(i), Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Function GetInt32(ByVal i As Integer) As Integer
            Return Convert.ToInt32(NotNullValue(i))
        End Function

        Public Function GetByte(ByVal i As Integer) As Byte
            Return Convert.ToByte(NotNullValue(i))
        End Function

        Public Function GetDecimal(ByVal i As Integer) As Decimal
            Return Convert.ToDecimal(NotNullValue(i), Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Sub Close()
            o_Reader.Close()
        End Sub
    End Class

End Namespace
