' Stand-in for OleDb and the Access engine (Microsoft.ACE.OLEDB.12.0), which this machine lacks.
' Only the members that the program calls are here; they hand the work on to SQLite through
' Mono.Data.Sqlite, with the file named by "data source=" as the database.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb
    Public Class OleDbConnection
        Private ReadOnly datafile As String
        Friend sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            For Each part As String In connectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso pair(0).Trim().ToLowerInvariant() = "data source" Then datafile = pair(1).Trim()
            Next
        End Sub

        ''' <summary>
        ''' Opens the database file; where it does not exist, creates it from the ladger.sql beside it.
        ''' </summary>
        Public Sub Open()
            Dim create As Boolean = Not File.Exists(datafile)
            sqlite = New SqliteConnection("Data Source=" & datafile)
            sqlite.Open()
            If create Then
                Dim schema As String = Path.Combine(Path.GetDirectoryName(Path.GetFullPath(datafile)), "ladger.sql")
                Using cmd As New SqliteCommand(File.ReadAllText(schema), sqlite)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly values As New List(Of Object)

        ' The name is ignored: OleDb binds ? markers by position, in the order of these calls.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly sql As String
        Private ReadOnly connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Me.sql = sql
            Me.connection = connection
        End Sub

        ''' <summary>
        ''' Access writes dates between # marks, as dd/MMM/yyyy or as M/d/yyyy. SQLite gets them as
        ''' 'yyyy-MM-dd' text, the form the dates are stored in, so that =, &lt; and &gt; compare dates.
        ''' A # inside a quoted string is left as it is.
        ''' </summary>
        Private Function Prepare() As SqliteCommand
            Dim text As String = Regex.Replace(sql, "'[^']*'|#([^#]*)#",
                Function(m) If(m.Groups(1).Success,
                               "'" & Date.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) & "'",
                               m.Value))
            Dim cmd As New SqliteCommand(text, connection.sqlite)
            For Each value As Object In Parameters.values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' The rows are read at once and the SQLite reader is closed, so a reader left open holds no
        ''' lock on the file: a write through another connection goes on, as with Access.
        ''' </summary>
        Public Function ExecuteReader() As OleDbDataReader
            Dim rows As New List(Of Object())
            Using cmd As SqliteCommand = Prepare(), reader As SqliteDataReader = cmd.ExecuteReader()
                Do While reader.Read()
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    rows.Add(row)
                Loop
            End Using
            Return New OleDbDataReader(rows)
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = Prepare()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Prepare()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly rows As List(Of Object())
        Private index As Integer = -1

        Friend Sub New(ByVal rows As List(Of Object()))
            Me.rows = rows
        End Sub

        Public Function Read() As Boolean
            index += 1
            Return index < rows.Count
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return rows(index)(ordinal)
            End Get
        End Property
    End Class
End Namespace
