' Stand-in for SQL Server's client (System.Data.SqlClient): the connection and its transaction.
' SQL Server can't be had here; the work is handed to PostgreSQL through Npgsql. Only the members
' the program calls are here.
Imports Npgsql

Namespace Global.System.Data.SqlClient

    ''' <summary>
    ''' A connection to the database. As with SQL Server, a connection that was Disposed opens again on
    ''' the next use: the connection string is kept.
    ''' </summary>
    Public Class SqlConnection
        Implements IDisposable

        Private ReadOnly Cadena As String
        Private Cnn As NpgsqlConnection

        Public Sub New(ByVal connectionString As String)
            Cadena = connectionString
        End Sub

        Public Sub Open()
            If State = ConnectionState.Open Then Exit Sub
            If Cnn IsNot Nothing Then Cnn.Dispose()
            Cnn = New NpgsqlConnection(Cadena)
            Cnn.Open()
            ' The program writes dates day first (dd/MM/yyyy) into the SQL text, as SQL Server read them
            ' under the program's culture.
            Using Cmd As New NpgsqlCommand("SET DateStyle = 'ISO, DMY'", Cnn)
                Cmd.ExecuteNonQuery()
            End Using
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If Cnn IsNot Nothing AndAlso Cnn.State = ConnectionState.Open Then Return ConnectionState.Open
                Return ConnectionState.Closed
            End Get
        End Property

        Public Function BeginTransaction() As SqlTransaction
            Return New SqlTransaction(Abierta.BeginTransaction())
        End Function

        Public Sub Close()
            If Cnn IsNot Nothing Then Cnn.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Cnn IsNot Nothing Then Cnn.Dispose()
            Cnn = Nothing
        End Sub

        ''' <summary>
        ''' The PostgreSQL connection, opened again if it was closed or Disposed.
        ''' </summary>
        Friend Function Abierta() As NpgsqlConnection
            If State <> ConnectionState.Open Then Open()
            Return Cnn
        End Function
    End Class

    ''' <summary>
    ''' A transaction begun on a connection. Commands on that connection run inside it.
    ''' </summary>
    Public Class SqlTransaction
        Private ReadOnly Trans As NpgsqlTransaction

        Friend Sub New(ByVal Transaccion As NpgsqlTransaction)
            Trans = Transaccion
        End Sub

        Public Sub Commit()
            Trans.Commit()
        End Sub

        Public Sub Rollback()
            Trans.Rollback()
        End Sub
    End Class

End Namespace
