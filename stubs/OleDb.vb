' Stand-in for System.Data.OleDb and the Jet OLE DB provider, which Mono does not have. Declared
' under the framework's own names, so Form1 keeps its types; the form's SQL, as written, and its
' ? values, in order, go to SQLite (Mono.Data.Sqlite) on the file that the connection string's
' Data Source names. Like Jet, it creates no missing database.

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        VarWChar
        [Double]
    End Enum

    Public Class OleDbException
        Inherits Common.DbException

        Friend Sub New(ByVal message As String, ByVal innerException As Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection

        Public Sub Open()
            If Sqlite Is Nothing Then
                Dim settings As New Common.DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
                Dim file As String = CStr(settings("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
                Sqlite = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = file, .FailIfMissing = True}.ToString())
            End If
            Try
                Sqlite.Open()
            Catch exceptionErr As SqliteException
                Throw New OleDbException(exceptionErr.Message, exceptionErr)
            End Try
        End Sub

        ''' <summary>
        ''' Close on a connection that was never opened throws here, because Sqlite is still
        ''' Nothing; OleDbConnection.Close does nothing on a closed connection.
        ''' </summary>
        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property Value As Object

        Friend Sub New(ByVal value As Object)
            Me.Value = value
        End Sub

        ''' <summary>
        ''' This body is empty, so every argument is dropped; OleDbParameter keeps the name, type,
        ''' size and source column.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits ObjectModel.Collection(Of OleDbParameter)

        ''' <summary>
        ''' The name is ignored and nothing is returned; OleDbParameterCollection.AddWithValue sets
        ''' ParameterName and returns the new parameter.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Add(New OleDbParameter(value))
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Friend Function ExecuteReader() As IDataReader
            Dim command As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each parameter As OleDbParameter In Parameters
                command.Parameters.Add(New SqliteParameter With {.Value = parameter.Value})
            Next
            Try
                Return command.ExecuteReader()
            Catch exceptionErr As SqliteException
                Throw New OleDbException(exceptionErr.Message, exceptionErr)
            End Try
        End Function
    End Class

    Public Class OleDbDataAdapter
        Inherits Common.DataAdapter

        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand

        ' Fills the table that TableMappings names for the source table "Table", as OleDb does.
        Public Overrides Function Fill(ByVal dataSet As DataSet) As Integer
            Using reader As IDataReader = SelectCommand.ExecuteReader()
                Return Fill(dataSet, "Table", reader, 0, 0)
            End Using
        End Function
    End Class

End Namespace
