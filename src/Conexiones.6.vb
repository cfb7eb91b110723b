Imports System.Data.SqlClient
Imports System.Globalization

''' <summary>
''' Movimientos de maquinaria (FrmMovimientosMaquinaria) e inspecciones diarias por contrato
''' (FrmInspeccionDiaria): el cargador de tipos de movimiento, el estatus de un movimiento y las
''' envolturas de los procedimientos que hacian su trabajo en el servidor.
''' </summary>
Partial Module Conexiones

    ''' <summary>
    ''' Llena el combo con los tipos de movimiento de maquinaria activos (valor Id_TipoMovimiento,
    ''' texto TipoMovimiento). Con Todos, antepone "TODOS" con valor 0.
    ''' </summary>
    Public Sub CargaTiposMovimientoMaquinaria(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        LigaCombo(Cbo, LeeTablaParam("SELECT Id_TipoMovimiento, TipoMovimiento FROM TiposMovimientoMaquinaria WHERE Estatus = 1 ORDER BY Id_TipoMovimiento"), "TipoMovimiento", "Id_TipoMovimiento", IIf(Todos, "TODOS", ""))
    End Sub

    ''' <summary>
    ''' El estatus actual (CAPTURA, ACTUALIZADO, CANCELADO) del movimiento; "" si no existe.
    ''' </summary>
    Public Function DameEstatusMovtosMaquinaria(ByVal Movimiento As String) As String
        Dim Cmd As New SqlCommand("SELECT Estatus FROM MovimientosMaquinaria WHERE Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim("" & Movimiento))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Trim(Valor.ToString)
    End Function

    ''' <summary>
    ''' Da de alta un movimiento en CAPTURA con el siguiente numero (6 digitos). P: 0 empresa,
    ''' 1 cliente, 2 id maquinaria, 3 E/S, 4 tipo, 5 solicita, 6 autoriza, 7 concepto, 8 entrego,
    ''' 9 fecha dd/MM/yyyy, 10 serie check list, 11 folio check list, 12 referencia, 13 comentarios.
    ''' Devuelve {"0", movimiento}.
    ''' </summary>
    Public Function SP_InsertaMovtosMaquinaria(ByVal P() As String) As String()
        Dim Cmd As New SqlCommand("SELECT MAX(Movimiento) FROM MovimientosMaquinaria", Glb_cnnServer)
        Dim Ultimo As Object = Cmd.ExecuteScalar
        Dim Movimiento As String = Format(Val("" & If(IsDBNull(Ultimo), "", Ultimo)) + 1, "000000")

        Dim Sql As String = "INSERT INTO MovimientosMaquinaria (Movimiento, ID_EMPRESA, Id_Cliente, Id_Maquinaria, Entrada_Salida, TipoMovimiento, Solicita, Autoriza, Concepto, Entrego, Fecha, SerieCheckList, FolioCheckList, Referencia, Comentarios, Estatus, Id_Usuario, Fum)" &
            " VALUES (@Movimiento, @Id_Empresa, @Id_Cliente, @Id_Maquinaria, @Entrada_Salida, @TipoMovimiento, @Solicita, @Autoriza, @Concepto, @Entrego, @Fecha, @SerieCheckList, @FolioCheckList, @Referencia, @Comentarios, 'CAPTURA', @Id_Usuario, @Fum)"
        Cmd = New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Movimiento)
        Cmd.Parameters.AddWithValue("@Id_Empresa", P(0))
        Cmd.Parameters.AddWithValue("@Id_Cliente", P(1))
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", P(2))
        Cmd.Parameters.AddWithValue("@Entrada_Salida", P(3))
        Cmd.Parameters.AddWithValue("@TipoMovimiento", P(4))
        Cmd.Parameters.AddWithValue("@Solicita", P(5))
        Cmd.Parameters.AddWithValue("@Autoriza", P(6))
        Cmd.Parameters.AddWithValue("@Concepto", P(7))
        Cmd.Parameters.AddWithValue("@Entrego", P(8))
        Cmd.Parameters.AddWithValue("@Fecha", FechaMovtoMaquinaria(P(9)))
        Cmd.Parameters.AddWithValue("@SerieCheckList", P(10))
        Cmd.Parameters.AddWithValue("@FolioCheckList", P(11))
        Cmd.Parameters.AddWithValue("@Referencia", "" & P(12))
        Cmd.Parameters.AddWithValue("@Comentarios", P(13))
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        Cmd.ExecuteNonQuery()
        Return New String() {"0", Movimiento}
    End Function

    ''' <summary>
    ''' Modifica un movimiento que sigue en CAPTURA. P: 0 empresa, 1 cliente, 2 id maquinaria, 3 E/S,
    ''' 4 tipo, 5 solicita, 6 autoriza, 7 concepto, 8 entrego, 9 fecha dd/MM/yyyy, 10 comentarios,
    ''' 11 movimiento. Devuelve {"0", movimiento}, o {"1", …} si no hay movimiento en CAPTURA.
    ''' </summary>
    Public Function SP_ModificaraMovtosMaquinaria(ByVal P() As String) As String()
        Dim Sql As String = "UPDATE MovimientosMaquinaria SET Id_Cliente = @Id_Cliente, Id_Maquinaria = @Id_Maquinaria, Entrada_Salida = @Entrada_Salida, TipoMovimiento = @TipoMovimiento," &
            " Solicita = @Solicita, Autoriza = @Autoriza, Concepto = @Concepto, Entrego = @Entrego, Fecha = @Fecha, Comentarios = @Comentarios, Id_Usuario = @Id_Usuario, Fum = @Fum" &
            " WHERE Movimiento = @Movimiento AND ID_EMPRESA = @Id_Empresa AND Estatus = 'CAPTURA'"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", P(0))
        Cmd.Parameters.AddWithValue("@Id_Cliente", P(1))
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", P(2))
        Cmd.Parameters.AddWithValue("@Entrada_Salida", P(3))
        Cmd.Parameters.AddWithValue("@TipoMovimiento", P(4))
        Cmd.Parameters.AddWithValue("@Solicita", P(5))
        Cmd.Parameters.AddWithValue("@Autoriza", P(6))
        Cmd.Parameters.AddWithValue("@Concepto", P(7))
        Cmd.Parameters.AddWithValue("@Entrego", P(8))
        Cmd.Parameters.AddWithValue("@Fecha", FechaMovtoMaquinaria(P(9)))
        Cmd.Parameters.AddWithValue("@Comentarios", P(10))
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(P(11)))
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        If Cmd.ExecuteNonQuery() = 1 Then Return New String() {"0", Trim(P(11))}
        Return New String() {"1", "El movimiento " & Trim(P(11)) & " no esta en CAPTURA"}
    End Function

    ''' <summary>
    ''' Confirma un movimiento en CAPTURA: pasa a ACTUALIZADO. P(0) = movimiento (P(1) no se usa).
    ''' Devuelve {"0", "ACTUALIZADO"}, o {"1", …} si el movimiento no estaba en CAPTURA.
    ''' </summary>
    Public Function SP_ModificarMovtosMaquinariaEstatus(ByVal P() As String) As String()
        Dim Cmd As New SqlCommand("UPDATE MovimientosMaquinaria SET Estatus = 'ACTUALIZADO', Id_Usuario = @Id_Usuario, Fum = @Fum WHERE Movimiento = @Movimiento AND Estatus = 'CAPTURA'", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim("" & P(0)))
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        If Cmd.ExecuteNonQuery() = 1 Then Return New String() {"0", "ACTUALIZADO"}
        Return New String() {"1", "El movimiento " & Trim("" & P(0)) & " no esta en CAPTURA"}
    End Function

    ''' <summary>
    ''' Los datos del movimiento para rptMovtosMaquinaria: movimiento, empresa, cliente, maquinaria
    ''' y el check list con su origen, destino y transporte.
    ''' </summary>
    Public Function SP_RptMovtosMaquinaria(ByVal Movimiento As String) As SqlDataReader
        Dim Sql As String = "SELECT Mov.Movimiento, Mov.ID_EMPRESA AS Id_Empresa, E.Nombre AS NombreEmpresa, E.Domicilio AS DireccionEmpresa, E.CiudadEdoPais AS CiudadEmpresa, E.RFC AS RFCEmpresa, E.Telefono AS TelefonoEmpresa," &
            " CASE WHEN Mov.Entrada_Salida = 'E' THEN 'ENTRADA' ELSE 'SALIDA' END AS E_S, Mov.TipoMovimiento, Mov.Referencia, Mov.Estatus, Mov.Fecha, Mov.Concepto," &
            " Coalesce(Mov.Solicita, '') AS Solicita, Coalesce(Mov.Autoriza, '') AS Autoriza, Coalesce(Mov.Entrego, '') AS Entrego, Coalesce(Mov.Comentarios, '') AS Comentarios," &
            " Maq.Id_Cliente, C.Nombre AS Cliente, Mov.Id_Maquinaria, T.TipoMaquinaria, Mar.Marca, Mo.Modelo, Maq.Serie, Coalesce(Maq.SerieMotor, '') AS SerieMotor, Coalesce(Maq.SerieTransmision, '') AS SerieTransmision," &
            " Coalesce(Mov.SerieCheckList, '') AS SerieCheckList, Mov.FolioCheckList, I.Fecha AS FechaCheckList, Coalesce(NE.Nombre, '') AS Responsable," &
            " Coalesce(I.DeDir, '') AS DeDir, Coalesce(I.DeCiudad, '') AS DeCiudad, Coalesce(I.DeEdo, '') AS DeEdo, Coalesce(I.DePais, '') AS DePais," &
            " Coalesce(I.ADir, '') AS ADir, Coalesce(I.ACiudad, '') AS ACiudad, Coalesce(I.AEdo, '') AS AEdo, Coalesce(I.APais, '') AS APais," &
            " Coalesce(I.TipoTransporte, '') AS TipoTransporte, Coalesce(I.Transporte, '') AS Transporte, Coalesce(I.Placas, '') AS Placas, Coalesce(I.Chofer, '') AS Chofer, Coalesce(I.Horas, 0) AS Horas" &
            " FROM MovimientosMaquinaria Mov" &
            " INNER JOIN Maquinaria Maq ON Maq.Id_Maquinaria = Mov.Id_Maquinaria" &
            " INNER JOIN Marcas Mar ON Mar.Id_Marca = Maq.Id_Marca" &
            " INNER JOIN ModeloMaquinaria Mo ON Mo.Id_Modelo = Maq.Id_Modelo" &
            " INNER JOIN TipoMaquinaria T ON T.Id_TipoMaquinaria = Mo.Id_TipoMaquinaria" &
            " INNER JOIN Clientes C ON C.Id_Cliente = Maq.Id_Cliente" &
            " LEFT JOIN Gob_Empresas E ON E.Id_Empresa = Mov.ID_EMPRESA" &
            " LEFT JOIN InspeccionMaq I ON I.Serie = Mov.SerieCheckList AND I.Folio = Mov.FolioCheckList" &
            " LEFT JOIN Folios_InspeccionMAQ F ON F.Serie = I.Serie AND F.Folio = I.Folio" &
            " LEFT JOIN Nom_Empleados NE ON NE.Id_Empleado = F.Id_Empleado" &
            " WHERE Mov.Movimiento = @Movimiento"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim("" & Movimiento))
        Return Cmd.ExecuteReader
    End Function

    ''' <summary>
    ''' La fecha dd/MM/yyyy que manda la forma, en el orden año/mes/dia que el servidor lee sin
    ''' ambiguedad.
    ''' </summary>
    Private Function FechaMovtoMaquinaria(ByVal Fecha As String) As String
        Return Format(Date.ParseExact(Trim(Fecha), "dd/MM/yyyy", CultureInfo.CurrentCulture), "yyyy/MM/dd")
    End Function

    ''' <summary>
    ''' Columnas de ServiciosContratoInspeccion en el orden de las posiciones 0 a 34 que mandan
    ''' Insertar y Actualizar de FrmInspeccionDiaria (9 a 31 son "True"/"False").
    ''' </summary>
    Private ReadOnly ColumnasInspeccionDiaria() As String = {"Contrato", "Id_Maquinaria", "Fecha", "Id_Empleado", "HoraEnrada", "HoraSalida",
        "HorasExtraInicio", "HorasExtraFin", "TotalHorasExtra", "NivelesAceite", "Anticongelante", "SistemaHidraulico", "ArranqueMotor",
        "SopleteoFiltrosAire", "SopleteoRadiador", "Engrasado", "Motor_Filtro", "Motor_Aceite", "Hidraulico_Filtro", "Hidraulico_Aceite",
        "Diferencial_Aceite", "Transmision_Filtro", "Transmision_Aceite", "AC_Filtro", "Mandos_Aceite", "SistElectrico", "SistHidraulico",
        "PuentesTransmision", "Frenos", "Motor", "Carroceria", "MandosDireccion", "MtoCorrectivo", "Id_Usuario", "Fum"}

    ''' <summary>
    ''' Registra una inspeccion diaria. V: 0 a 34 como ColumnasInspeccionDiaria, 35 horas.
    ''' Devuelve {id} (el folio de la inspeccion).
    ''' </summary>
    Public Function SP_InsertaInspeccionesDiarias(ByVal V() As String) As String()
        Dim Cmd As New SqlCommand
        For i As Integer = 0 To ColumnasInspeccionDiaria.Length - 1
            Cmd.Parameters.AddWithValue("@" & ColumnasInspeccionDiaria(i), "" & V(i))
        Next
        Cmd.Parameters.AddWithValue("@Horas", "" & V(35))
        Cmd.CommandText = "INSERT INTO ServiciosContratoInspeccion (" & String.Join(", ", ColumnasInspeccionDiaria) & ", Horas)" &
            " VALUES (@" & String.Join(", @", ColumnasInspeccionDiaria) & ", @Horas) RETURNING Id"
        Cmd.Connection = Glb_cnnServer
        Return New String() {Cmd.ExecuteScalar.ToString}
    End Function

    ''' <summary>
    ''' Modifica una inspeccion diaria. V: 0 a 34 como ColumnasInspeccionDiaria, 35 id, 36 horas.
    ''' Devuelve {id}.
    ''' </summary>
    Public Function SP_ModificarInspeccionesDiarias(ByVal V() As String) As String()
        Dim Cmd As New SqlCommand
        Dim Asignaciones As New List(Of String)
        For i As Integer = 0 To ColumnasInspeccionDiaria.Length - 1
            Asignaciones.Add(ColumnasInspeccionDiaria(i) & " = @" & ColumnasInspeccionDiaria(i))
            Cmd.Parameters.AddWithValue("@" & ColumnasInspeccionDiaria(i), "" & V(i))
        Next
        Cmd.Parameters.AddWithValue("@Horas", "" & V(36))
        Cmd.Parameters.AddWithValue("@Id", V(35))
        Cmd.CommandText = "UPDATE ServiciosContratoInspeccion SET " & String.Join(", ", Asignaciones) & ", Horas = @Horas WHERE Id = @Id"
        Cmd.Connection = Glb_cnnServer
        Cmd.ExecuteNonQuery()
        Return New String() {V(35)}
    End Function

    ''' <summary>
    ''' Cancela una inspeccion diaria (Estatus CANCELADO). V(0) = id. Devuelve {id}.
    ''' </summary>
    Public Function SP_CancelarInspeccionesDiarias(ByVal V() As String) As String()
        Dim Cmd As New SqlCommand("UPDATE ServiciosContratoInspeccion SET Estatus = 'CANCELADO', Id_Usuario = @Id_Usuario, Fum = @Fum WHERE Id = @Id", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id", V(0))
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        Cmd.ExecuteNonQuery()
        Return New String() {V(0)}
    End Function

    ''' <summary>
    ''' Una inspeccion diaria con su contrato, cliente, maquinaria, empleado y empresa, para
    ''' rptInspeccionDiaria.
    ''' </summary>
    Public Function SP_ConsultarInspeccionesDiarias(ByVal Id As Integer) As SqlDataReader
        Dim Sql As String = "SELECT S.*, C.Id_Cliente, C.Nombre AS Cliente, T.TipoMaquinaria, Mar.Marca, Mo.Modelo, Maq.Serie, NE.Nombre AS Empleado," &
            " E.Nombre AS NombreEmpresa, E.Domicilio AS DireccionEmpresa, E.CiudadEdoPais AS CiudadEmpresa, E.RFC AS RFCEmpresa, E.Telefono AS TelefonoEmpresa" &
            " FROM ServiciosContratoInspeccion S" &
            " INNER JOIN Maquinaria Maq ON Maq.Id_Maquinaria = S.Id_Maquinaria" &
            " INNER JOIN Clientes C ON C.Id_Cliente = Maq.Id_Cliente" &
            " INNER JOIN Marcas Mar ON Mar.Id_Marca = Maq.Id_Marca" &
            " INNER JOIN ModeloMaquinaria Mo ON Mo.Id_Modelo = Maq.Id_Modelo" &
            " INNER JOIN TipoMaquinaria T ON T.Id_TipoMaquinaria = Mo.Id_TipoMaquinaria" &
            " INNER JOIN Nom_Empleados NE ON NE.Id_Empleado = S.Id_Empleado" &
            " LEFT JOIN Gob_Empresas E ON E.Id_Empresa = @Id_Empresa" &
            " WHERE S.Id = @Id"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id", Id)
        Cmd.Parameters.AddWithValue("@Id_Empresa", "" & Glb_Id_Empresa)
        Return Cmd.ExecuteReader
    End Function
End Module
