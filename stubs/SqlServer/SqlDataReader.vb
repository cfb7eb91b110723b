' Stand-in for SQL Server's client (System.Data.SqlClient): the data reader and the data adapter.
' SQL Server can't be had here; the work is handed to PostgreSQL through Npgsql.
Imports System.Collections
Imports System.Data.Common

Namespace Global.System.Data.SqlClient

    ''' <summary>
    ''' The rows of a command, read whole when the command ran (so it holds nothing open on the
    ''' connection). Columns are looked up by name without regard to case. The program calls Read,
    ''' HasRows, Item and Close, and gives the reader to DataTable.Load; the other members are the ones
    ''' a DbDataReader must have for that, each handed to a reader over the buffered rows.
    ''' </summary>
    Public Class SqlDataReader
        Inherits DbDataReader

        Private ReadOnly Filas As DataTableReader

        Friend Sub New(ByVal Tabla As DataTable)
            Filas = Tabla.CreateDataReader()
        End Sub

        Public Overrides Function Read() As Boolean
            Return Filas.Read()
        End Function

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return Filas.HasRows
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Filas(name)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Filas(ordinal)
            End Get
        End Property

        Public Overrides Sub Close()
            Filas.Close()
        End Sub

        ' What DbDataReader (and so DataTable.Load) needs.
        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return Filas.Depth
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return Filas.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return Filas.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return Filas.RecordsAffected
            End Get
        End Property
        Public Overrides Function NextResult() As Boolean
            Return Filas.NextResult()
        End Function
        Public Overrides Function GetSchemaTable() As DataTable
            Return Filas.GetSchemaTable()
        End Function
        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return Filas.GetName(ordinal)
        End Function
        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return Filas.GetOrdinal(name)
        End Function
        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return Filas.GetFieldType(ordinal)
        End Function
        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return Filas.GetDataTypeName(ordinal)
        End Function
        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return Filas.GetValue(ordinal)
        End Function
        Public Overrides Function GetValues(ByVal values As Object()) As Integer
            Return Filas.GetValues(values)
        End Function
        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return Filas.IsDBNull(ordinal)
        End Function
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return Filas.GetBoolean(ordinal)
        End Function
        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return Filas.GetByte(ordinal)
        End Function
        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Byte(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return Filas.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return Filas.GetChar(ordinal)
        End Function
        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Char(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return Filas.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return Filas.GetDateTime(ordinal)
        End Function
        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return Filas.GetDecimal(ordinal)
        End Function
        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return Filas.GetDouble(ordinal)
        End Function
        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return Filas.GetFloat(ordinal)
        End Function
        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return Filas.GetGuid(ordinal)
        End Function
        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return Filas.GetInt16(ordinal)
        End Function
        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return Filas.GetInt32(ordinal)
        End Function
        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return Filas.GetInt64(ordinal)
        End Function
        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return Filas.GetString(ordinal)
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return Filas.GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' Fills a DataTable or DataSet with the rows of a T-SQL query.
    ''' </summary>
    Public Class SqlDataAdapter
        Private ReadOnly Comando As SqlCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlConnection)
            Comando = New SqlCommand(selectCommandText, selectConnection)
        End Sub

        ''' <summary>
        ''' Adds the rows to the DataSet's table "Table" (made if missing), as SqlDataAdapter does.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet) As Integer
            If Not dataSet.Tables.Contains("Table") Then dataSet.Tables.Add("Table")
            Return Comando.Llena(dataSet.Tables("Table"))
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Comando.Llena(dataTable)
        End Function
    End Class

End Namespace
