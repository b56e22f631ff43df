' Stand-in for System.Data.SQLite, written from ConvertScr's calls: the NuGet build of System.Data.SQLite
' brings a native interop library that does not load on every machine here (Arm), so this hands the work
' on to Microsoft.Data.Sqlite over the system's own sqlite3 library. Only the members ConvertScr uses.
Imports System.Data
Imports System.Data.Common

Namespace Global.System.Data.SQLite

    Public Class SQLiteConnection
        Inherits Global.Microsoft.Data.Sqlite.SqliteConnection

        ''' <summary>Takes a System.Data.SQLite connection string; keywords that Microsoft.Data.Sqlite lacks (Version) are left out.</summary>
        Public Sub New(connectionString As String)
            MyBase.New(Translate(connectionString))
        End Sub

        Private Shared Function Translate(connectionString As String) As String
            Dim Source As New DbConnectionStringBuilder() With {.ConnectionString = connectionString}
            Dim Target As New Global.Microsoft.Data.Sqlite.SqliteConnectionStringBuilder()
            For Each Key As String In Source.Keys
                If Not Key.Equals("Version", StringComparison.OrdinalIgnoreCase) Then Target(Key) = Source(Key)
            Next
            Return Target.ToString()
        End Function
    End Class

    Public Class SQLiteCommand
        Inherits Global.Microsoft.Data.Sqlite.SqliteCommand

        Public Sub New(commandText As String, connection As SQLiteConnection)
            MyBase.New(commandText, connection)
        End Sub

        Public Shadows Function ExecuteReader() As SQLiteDataReader
            Return New SQLiteDataReader(MyBase.ExecuteReader())
        End Function
    End Class

    Public Class SQLiteDataReader
        Implements IDisposable

        Private ReadOnly Inner As Global.Microsoft.Data.Sqlite.SqliteDataReader

        Friend Sub New(reader As Global.Microsoft.Data.Sqlite.SqliteDataReader)
            Inner = reader
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return Inner.FieldCount
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property

        Public Function GetName(ordinal As Integer) As String
            Return Inner.GetName(ordinal)
        End Function

        Public Function IsDBNull(ordinal As Integer) As Boolean
            Return Inner.IsDBNull(ordinal)
        End Function

        Public Function GetValue(ordinal As Integer) As Object
            Return Inner.GetValue(ordinal)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

End Namespace
