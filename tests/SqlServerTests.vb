''' <summary>
''' The SQL Server stand-in (stubs/SqlServer) gives SQL Server's answer to the T-SQL the program sends.
''' Each test works on its own temporary table on the program's connection. The stand-in's classes are
''' reached late-bound through the program's assembly: here System.Data.SqlClient is System.Data's too,
''' so their names would be ambiguous.
''' </summary>
Public Class SqlServerTests
    ''' <summary>
    ''' A stand-in SqlCommand on the program's connection, with the @name, value pairs given.
    ''' </summary>
    Private Shared Function Comando(sql As String, ParamArray parametros() As Object) As Object
        Dim Cmd As Object = Activator.CreateInstance(GetType(MdiPrincipal).Assembly.GetType("System.Data.SqlClient.SqlCommand"), sql, Glb_cnnServer())
        For i = 0 To parametros.Length - 1 Step 2
            Cmd.Parameters.AddWithValue(parametros(i), parametros(i + 1))
        Next
        Return Cmd
    End Function

    ''' <summary>
    ''' The temporary table pruebas_sqlserver: 1 Juan / Monterrey, 2 PEDRO / Saltillo, 3 maria / Monterrey.
    ''' </summary>
    Private Shared Sub CreaTabla()
        Comando("DROP TABLE IF EXISTS pg_temp.pruebas_sqlserver; " &
                "CREATE TEMP TABLE pruebas_sqlserver (Id int, Nombre citext, Ciudad citext, Fecha timestamp, Hora time); " &
                "INSERT INTO pruebas_sqlserver VALUES (1, 'Juan', 'Monterrey', '2021-03-15', '08:30'), " &
                "(2, 'PEDRO', 'Saltillo', '2021-03-16 13:00', '09:45'), (3, 'maria', 'Monterrey', '2021-03-17', '10:00')").ExecuteNonQuery()
    End Sub

    Private Shared Function Cuenta(donde As String) As Long
        Return Comando("SELECT count(*) FROM pruebas_sqlserver WHERE " & donde).ExecuteScalar
    End Function

    <Fact>
    Public Sub TopDentroDeUnaSubconsulta()
        CreaTabla()
        Dim Lector = Comando("SELECT TOP 2 Id, (SELECT TOP 1 A.Nombre FROM pruebas_sqlserver A WHERE A.Id < P.Id ORDER BY A.Id DESC) AS Anterior " &
                             "FROM pruebas_sqlserver P ORDER BY Id DESC").ExecuteReader
        Assert.True(Lector.Read)
        Assert.Equal("PEDRO", Lector("Anterior"))
        Assert.True(Lector.Read)
        Assert.Equal("Juan", Lector("Anterior"))
        Assert.False(Lector.Read)
    End Sub

    <Fact>
    Public Sub MasUneTextos()
        CreaTabla()
        Assert.Equal("Juan, Monterrey", Comando("SELECT RTrim(Nombre) + ', ' + Ciudad FROM pruebas_sqlserver WHERE Id = 1").ExecuteScalar)
        Assert.Equal(2L, Comando("SELECT count(*) FROM pruebas_sqlserver WHERE Ciudad LIKE '%' + @Parte + '%'", "@Parte", "terr").ExecuteScalar)
    End Sub

    <Fact>
    Public Sub CoalesceConVacioDaElValorDelTipo()
        CreaTabla()
        Comando("INSERT INTO pruebas_sqlserver (Id) VALUES (5)").ExecuteNonQuery()
        Dim Lector = Comando("SELECT Coalesce(Nombre,'') AS Nombre, coalesce(Fecha, '') AS Fecha, COALESCE((SELECT max(Id) FROM pruebas_sqlserver WHERE Id > 5), '') AS Siguiente " &
                             "FROM pruebas_sqlserver WHERE Id = 5").ExecuteReader
        Lector.Read()
        Assert.Equal("", Lector("Nombre"))
        Assert.Equal(New Date(1900, 1, 1), Lector("Fecha"))
        Assert.Equal(0, Lector("Siguiente"))
    End Sub

    <Fact>
    Public Sub ConvertConEstilo()
        CreaTabla()
        Dim Lector = Comando("SELECT CONVERT(varchar(10), Fecha, 103) AS F103, CONVERT(varchar(8), Hora, 108) AS F108, " &
                             "CONVERT(nvarchar(10), Id) + '--' AS Folio FROM pruebas_sqlserver WHERE Id = 2").ExecuteReader
        Lector.Read()
        Assert.Equal("16/03/2021", Lector("F103"))
        Assert.Equal("09:45:00", Lector("F108"))
        Assert.Equal("2--", Lector("Folio"))
    End Sub

    <Fact>
    Public Sub DateAddDateDiffYFuncionesDeFecha()
        CreaTabla()
        Dim Lector = Comando("SELECT DATEADD(day, 20, Fecha) AS Vence, DATEDIFF(MINUTE, '08:00', Hora) AS Minutos, " &
                             "DATEDIFF(d, Fecha, '20/03/2021') AS Dias, YEAR(Fecha) * 10000 + MONTH(Fecha) * 100 + DAY(Fecha) AS Dia, " &
                             "LEN('ab  ') AS Largo, DATEDIFF(d, GETDATE(), GETDATE()) AS Hoy FROM pruebas_sqlserver WHERE Id = 1").ExecuteReader
        Lector.Read()
        Assert.Equal(New Date(2021, 4, 4), Lector("Vence"))
        Assert.Equal(30, Lector("Minutos"))
        Assert.Equal(5, Lector("Dias"))
        Assert.Equal(20210315, Lector("Dia"))
        Assert.Equal(2, Lector("Largo"))
        Assert.Equal(0, Lector("Hoy"))
    End Sub

    <Fact>
    Public Sub InsertSinIntoYDeleteSinFrom()
        CreaTabla()
        ' The id goes as text into the int column and @Sobra is not in the text, as the forms do.
        Assert.Equal(1, Comando("INSERT pruebas_sqlserver (Id, Nombre, Fecha) VALUES (@Id, @nombre, @Fecha)",
                                "@id", "9", "@Nombre", "Nuevo", "@Fecha", New Date(2021, 5, 1), "@Sobra", "x").ExecuteNonQuery)
        Assert.Equal(1L, Cuenta("Id = 9 AND Nombre = 'Nuevo' AND Fecha = '01/05/2021'"))
        Assert.Equal(1, Comando("DELETE pruebas_sqlserver WHERE Id = @Id", "@Id", 9).ExecuteNonQuery)
        Assert.Equal(0L, Cuenta("Id = 9"))
    End Sub

    <Fact>
    Public Sub LikeEIgualSinMayusculas()
        CreaTabla()
        Assert.Equal(1L, Cuenta("Nombre = 'JUAN'"))
        Assert.Equal(1L, Comando("SELECT count(*) FROM pruebas_sqlserver WHERE Nombre = @Nombre", "@Nombre", "pedro").ExecuteScalar)
        Assert.Equal(2L, Cuenta("RTrim(Ciudad) LIKE 'MONTE%'"))
        Assert.Equal(1L, Cuenta("RTrim(Nombre) NOT LIKE '%A%'"))
        Assert.Equal(1L, Cuenta("Id LIKE '%3'"))
        Assert.Equal(3L, Cuenta("Id <> ''"))
    End Sub

    <Fact>
    Public Sub LectorAbiertoMientrasCorreOtroComando()
        CreaTabla()
        Dim Lector = Comando("SELECT Id, Nombre AS NombreCliente FROM pruebas_sqlserver ORDER BY Id").ExecuteReader
        Assert.True(Lector.Read)
        Assert.Equal(1, Comando("UPDATE pruebas_sqlserver SET Ciudad = 'Apodaca' WHERE Id = 3").ExecuteNonQuery)
        Dim Otro = Comando("SELECT Ciudad FROM pruebas_sqlserver WHERE Id = 3").ExecuteReader
        Assert.True(Otro.Read)
        Assert.Equal("Apodaca", Otro("CIUDAD"))
        Assert.Equal("Juan", Lector("nombrecliente"))
        Assert.True(Lector.Read)
        Assert.Equal("PEDRO", Lector!NombreCliente)
        Lector.Close()
        Otro.Close()
    End Sub

    <Fact>
    Public Sub LaConexionSirveDespuesDeDispose()
        Dim Cmd = Comando("SELECT Usuario FROM Gob_Usuarios WHERE Usuario = @Usuario", "@Usuario", "admin")
        Glb_cnnServer.Dispose()
        Assert.Equal("ADMIN", Cmd.ExecuteScalar)
        Glb_cnnServer.Dispose()
        Assert.Equal(1, Comando("SELECT 1").ExecuteScalar)
    End Sub

    <Fact>
    Public Sub TransaccionDeshecha()
        CreaTabla()
        Dim Trans = Glb_cnnServer.BeginTransaction
        Dim Cmd = Comando("UPDATE pruebas_sqlserver SET Nombre = 'Cambiado' WHERE Id = 1")
        Cmd.Transaction = Trans
        Cmd.ExecuteNonQuery()
        Dim Insert = Comando("INSERT pruebas_sqlserver (Id) VALUES (4)")
        Insert.Transaction = Trans
        Insert.ExecuteNonQuery()
        Trans.Rollback()
        Assert.Equal(1L, Cuenta("Nombre = 'Juan'"))
        Assert.Equal(0L, Cuenta("Id = 4"))
    End Sub
End Class
