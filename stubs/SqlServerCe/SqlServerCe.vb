' Stand-in for System.Data.SqlServerCe: SqlCeConnection, SqlCeCommand and SqlCeDataAdapter handing the work on to SQLite (Mono.Data.Sqlite).
Imports System.Data
Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' Reads only the Data Source of the connection string (every "\" becomes "/"); Password and
    ''' any other key are ignored. If the database file is missing when the connection opens, it is
    ''' built from the .sql file of the same name beside it, when there is one.
    ''' </summary>
    Public Class SqlCeConnection
        Implements IDisposable

        Friend ReadOnly Inner As SqliteConnection
        Private ReadOnly mPath As String

        Public Sub New(connectionString As String)
            mPath = ""
            For Each part As String In If(connectionString, "").Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(part.Substring(0, eq).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    mPath = part.Substring(eq + 1).Trim().Replace("\"c, "/"c)
                End If
            Next
            Dim csb As New SqliteConnectionStringBuilder()
            csb.DataSource = mPath
            Inner = New SqliteConnection(csb.ConnectionString)
        End Sub

        Public Sub Open()
            Dim sqlFile As String = Path.ChangeExtension(mPath, ".sql")
            Dim createFromScript As Boolean = mPath <> "" AndAlso Not File.Exists(mPath) AndAlso File.Exists(sqlFile)
            Inner.Open()
            If createFromScript Then
                Using cmd As New SqliteCommand(File.ReadAllText(sqlFile), Inner)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SqlCeCommand
        Private ReadOnly mInner As New SqliteCommand()
        Private mConnection As SqlCeConnection

        Public Property Connection As SqlCeConnection
            Get
                Return mConnection
            End Get
            Set(value As SqlCeConnection)
                mConnection = value
                mInner.Connection = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Public Property CommandText As String
            Get
                Return mInner.CommandText
            End Get
            Set(value As String)
                mInner.CommandText = value
            End Set
        End Property

        Public ReadOnly Property Parameters As New SqlCeParameterCollection(mInner.Parameters)

        Public Function ExecuteNonQuery() As Integer
            Return mInner.ExecuteNonQuery()
        End Function
    End Class

    Public Class SqlCeParameterCollection
        Private ReadOnly mInner As SqliteParameterCollection

        Friend Sub New(inner As SqliteParameterCollection)
            mInner = inner
        End Sub

        Public Function AddWithValue(parameterName As String, value As Object) As System.Data.Common.DbParameter
            Return mInner.AddWithValue(parameterName, value)
        End Function
    End Class

    ''' <summary>
    ''' Fill opens a closed connection itself (through SqlCeConnection.Open, so a missing database
    ''' is still built from its .sql file) and closes it again afterwards.
    ''' </summary>
    Public Class SqlCeDataAdapter
        Private ReadOnly mInner As SqliteDataAdapter
        Private ReadOnly mConnection As SqlCeConnection

        Public Sub New(selectCommandText As String, selectConnection As SqlCeConnection)
            mConnection = selectConnection
            mInner = New SqliteDataAdapter(selectCommandText, selectConnection.Inner)
        End Sub

        Public Function Fill(dataTable As DataTable) As Integer
            Dim wasClosed As Boolean = mConnection.Inner.State <> ConnectionState.Open
            If wasClosed Then mConnection.Open()
            Try
                Return mInner.Fill(dataTable)
            Finally
                If wasClosed Then mConnection.Close()
            End Try
        End Function
    End Class

End Namespace
