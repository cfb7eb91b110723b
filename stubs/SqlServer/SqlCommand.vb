' Stand-in for SQL Server's client (System.Data.SqlClient): commands and their parameters.
' SQL Server can't be had here; the work is handed to PostgreSQL through Npgsql, after the T-SQL text
' is rewritten (TSql.vb). Only the members the program calls are here.
Imports System.Collections.Generic
Imports System.Globalization
Imports Npgsql
Imports NpgsqlTypes

Namespace Global.System.Data.SqlClient

    ''' <summary>
    ''' A T-SQL command. Readers are buffered (every row is read at ExecuteReader), so several readers
    ''' may be open at once on one connection, as the program expects of SQL Server.
    ''' </summary>
    Public Class SqlCommand
        Public Property CommandText As String
        Public Property Connection As SqlConnection
        ' Kept as set: on PostgreSQL every command on the connection runs inside its open transaction.
        Public Property Transaction As SqlTransaction
        Public ReadOnly Property Parameters As New SqlParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As SqlConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteReader() As SqlDataReader
            Dim Tabla As New DataTable
            Llena(Tabla)
            Return New SqlDataReader(Tabla)
        End Function

        Public Function ExecuteScalar() As Object
            Using Cmd As NpgsqlCommand = Prepara()
                Return Cmd.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using Cmd As NpgsqlCommand = Prepara()
                Return Cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' Runs the command and adds its rows to a table, as a data adapter does.
        ''' </summary>
        Friend Function Llena(ByVal Tabla As DataTable) As Integer
            Using Cmd As NpgsqlCommand = Prepara(), Adaptador As New NpgsqlDataAdapter(Cmd)
                Return Adaptador.Fill(Tabla)
            End Using
        End Function

        ''' <summary>
        ''' The PostgreSQL command: the rewritten text with the parameters it uses. A parameter the text
        ''' doesn't use is left out; names are matched without regard to case.
        ''' </summary>
        Private Function Prepara() As NpgsqlCommand
            Dim Nombres As New List(Of String)
            Dim Cmd As New NpgsqlCommand(TSql.Traduce(CommandText, Nombres), Connection.Abierta)
            For i As Integer = 0 To Nombres.Count - 1
                Dim Parametro As SqlParameter = Parameters.Busca(Nombres(i))
                If Parametro Is Nothing Then Throw New InvalidOperationException("The text uses @" & Nombres(i) & ", and the command has no parameter of that name.")
                Cmd.Parameters.Add(Parametro.ParaPostgres("p" & i))
            Next
            Return Cmd
        End Function
    End Class

    ''' <summary>
    ''' A named parameter (@Name) and its value.
    ''' </summary>
    Public Class SqlParameter
        Public Property ParameterName As String
        Public Property Value As Object
        Public Property SqlDbType As SqlDbType = SqlDbType.Variant

        Public Sub New(ByVal parameterName As String, ByVal value As Object)
            Me.ParameterName = parameterName
            Me.Value = value
        End Sub

        ''' <summary>
        ''' The value as PostgreSQL gets it: binary data as bytea; anything else as untyped text, so the
        ''' server takes the type from where the value goes (a column, a comparison), as SQL Server
        ''' converts a value to the column's type.
        ''' </summary>
        Friend Function ParaPostgres(ByVal Nombre As String) As NpgsqlParameter
            If SqlDbType = SqlDbType.Image OrElse TypeOf Value Is Byte() Then
                Return New NpgsqlParameter(Nombre, NpgsqlDbType.Bytea) With {.Value = If(Value, DBNull.Value)}
            End If
            Dim Parametro As New NpgsqlParameter(Nombre, NpgsqlDbType.Unknown)
            If Value Is Nothing OrElse TypeOf Value Is DBNull Then
                Parametro.Value = DBNull.Value
            ElseIf TypeOf Value Is Date Then
                Parametro.Value = CDate(Value).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
            ElseIf TypeOf Value Is Boolean Then
                Parametro.Value = If(CBool(Value), "1", "0")
            Else
                Parametro.Value = Convert.ToString(Value, CultureInfo.InvariantCulture)
            End If
            Return Parametro
        End Function
    End Class

    ''' <summary>
    ''' The parameters of a command.
    ''' </summary>
    Public Class SqlParameterCollection
        Private ReadOnly Lista As New List(Of SqlParameter)

        Public Function Add(ByVal parameterName As String, ByVal sqlDbType As SqlDbType) As SqlParameter
            Dim Parametro As New SqlParameter(parameterName, Nothing) With {.SqlDbType = sqlDbType}
            Lista.Add(Parametro)
            Return Parametro
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqlParameter
            Dim Parametro As New SqlParameter(parameterName, value)
            Lista.Add(Parametro)
            Return Parametro
        End Function

        Public Sub AddRange(ByVal values As SqlParameter())
            Lista.AddRange(values)
        End Sub

        ''' <summary>
        ''' The parameter of that name (with or without the @), without regard to case; Nothing if none.
        ''' </summary>
        Friend Function Busca(ByVal Nombre As String) As SqlParameter
            For Each Parametro As SqlParameter In Lista
                If String.Equals(Parametro.ParameterName.TrimStart("@"c), Nombre.TrimStart("@"c), StringComparison.OrdinalIgnoreCase) Then Return Parametro
            Next
            Return Nothing
        End Function
    End Class

End Namespace
