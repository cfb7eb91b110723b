Imports System.Data.SqlClient

''' <summary>
''' Service orders (frmOrdenServicio) and their labour lines (PedidosTallerMO): the combo loaders,
''' the look-up and the work of the TAL_SP_/SP_ procedures.
''' </summary>
Partial Module Conexiones

    ''' <summary>
    ''' The order types (value Id_OS); with Todos the first item is TODOS.
    ''' </summary>
    Public Sub Tipo_OrdenesServicio(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        Dim Da As New SqlDataAdapter("SELECT Id_OS, Clasificacion FROM Tipo_OrdenesServicio ORDER BY Id_OS", Glb_cnnServer)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        If Todos Then
            Dim Fila As DataRow = Dt.NewRow
            Fila("Clasificacion") = "TODOS"
            Fila("Id_OS") = 0
            Dt.Rows.InsertAt(Fila, 0)
        End If
        Cbo.DataSource = Nothing
        Cbo.DisplayMember = "Clasificacion"
        Cbo.ValueMember = "Id_OS"
        Cbo.DataSource = Dt
    End Sub

    ''' <summary>
    ''' The labour types (value Id_TipoMO); with Todos the first item is TODOS.
    ''' </summary>
    Public Sub CargaTipoMO(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        Dim Da As New SqlDataAdapter("SELECT Id_TipoMO, TipoMO FROM TiposMO ORDER BY TipoMO", Glb_cnnServer)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        If Todos Then
            Dim Fila As DataRow = Dt.NewRow
            Fila("TipoMO") = "TODOS"
            Fila("Id_TipoMO") = 0
            Dt.Rows.InsertAt(Fila, 0)
        End If
        Cbo.DataSource = Nothing
        Cbo.DisplayMember = "TipoMO"
        Cbo.ValueMember = "Id_TipoMO"
        Cbo.DataSource = Dt
    End Sub

    ''' <summary>
    ''' One column (Estatus, PedidoTaller, ...) of an order, as text; "" when the order does not exist.
    ''' </summary>
    Public Function DameValorOrdenServicio(ByVal Orden As String, ByVal Campo As String) As String
        Dim Cmd As New SqlCommand("SELECT " & Campo & " FROM OrdenesServicio WHERE Orden = @Orden", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Trim(CStr(Valor))
    End Function

    ''' <summary>
    ''' The labour order (PedidosTaller of type MO) of a workshop service; "" when it has none.
    ''' </summary>
    Private Function PedidoMOServicio(ByVal Movimiento As String, ByVal Trans As SqlTransaction) As String
        Dim Cmd As New SqlCommand("SELECT Max(Pedido) FROM PedidosTaller WHERE Movimiento = @Movimiento AND Tipo = 'MO' AND Estatus <> 'CANCELADO'", Glb_cnnServer)
        Cmd.Transaction = Trans
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Trim(CStr(Valor))
    End Function

    ''' <summary>
    ''' Creates an order in CAPTURA. c: 0 empresa, 1 fecha, 2 tipo, 3 id_empleado, 4 concepto,
    ''' 5 servicio taller, 6 caso, 7 pedido MO ("" = the service's). Its labour lines go to the
    ''' service's MO order, or to the order's own folio when the service has none.
    ''' Returns (0) the new order, (1) "0" when done, else "1" and (2) the error.
    ''' </summary>
    Public Function TAL_SP_GeneraOrdenServicio(ByVal c As String()) As String()
        Dim Resultado() As String = {"", "1", ""}
        Dim Trans As SqlTransaction = Glb_cnnServer.BeginTransaction
        Try
            Dim Cmd As New SqlCommand("SELECT Coalesce(Max(Folio), 0) + 1 FROM OrdenesServicio", Glb_cnnServer)
            Cmd.Transaction = Trans
            Dim iFolio As Integer = Cmd.ExecuteScalar
            Dim sOrden As String = "OS" & Format(iFolio, "00000000")
            Dim sPedido As String = Trim(c(7) & "")
            If sPedido = "" Then sPedido = PedidoMOServicio(c(5) & "", Trans)
            If sPedido = "" Then sPedido = sOrden

            Cmd = New SqlCommand("INSERT INTO OrdenesServicio (Orden, Folio, Id_Empresa, Fecha, Tipo, Id_Empleado, Concepto, MovimientoTaller, FolioCaso, PedidoTaller, Estatus, tempAccion, Renglones, Horas, Fum, Id_Usuario)" &
                                 " VALUES (@Orden, @Folio, @Empresa, @Fecha, @Tipo, @Empleado, @Concepto, @Servicio, @Caso, @Pedido, 'CAPTURA', 'EJECUTAR', 0, 0, GETDATE(), @Usuario)", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Orden", sOrden)
            Cmd.Parameters.AddWithValue("@Folio", iFolio)
            Cmd.Parameters.AddWithValue("@Empresa", Trim(c(0)))
            Cmd.Parameters.AddWithValue("@Fecha", c(1))
            Cmd.Parameters.AddWithValue("@Tipo", Trim(c(2)))
            Cmd.Parameters.AddWithValue("@Empleado", CInt(c(3)))
            Cmd.Parameters.AddWithValue("@Concepto", Trim(c(4)))
            Cmd.Parameters.AddWithValue("@Servicio", Trim(c(5) & ""))
            Cmd.Parameters.AddWithValue("@Caso", CInt(Val(c(6))))
            Cmd.Parameters.AddWithValue("@Pedido", sPedido)
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
            Cmd.ExecuteNonQuery()
            Trans.Commit()
            Resultado(0) = sOrden
            Resultado(1) = "0"
        Catch ex As Exception
            Trans.Rollback()
            Resultado(2) = ex.Message
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Changes the header of an order in CAPTURA or COMPROBACION. c: 0 empresa, 1 orden, 2 fecha,
    ''' 3 tipo, 4 id_empleado, 5 concepto, 6 servicio taller, 7 caso. Returns (0) the order, (1) "0"
    ''' when done, else "1" and (2) the error.
    ''' </summary>
    Public Function TAL_SP_ModificaOrdenServicio(ByVal c As String()) As String()
        Dim Resultado() As String = {Trim(c(1)), "1", ""}
        Dim Trans As SqlTransaction = Glb_cnnServer.BeginTransaction
        Try
            Dim sPedido As String = PedidoMOServicio(c(6) & "", Trans)
            If sPedido = "" Then sPedido = Trim(c(1))
            Dim Cmd As New SqlCommand("UPDATE OrdenesServicio SET Fecha = @Fecha, Tipo = @Tipo, Id_Empleado = @Empleado, Concepto = @Concepto," &
                                      " MovimientoTaller = @Servicio, FolioCaso = @Caso, PedidoTaller = @Pedido, Fum = GETDATE(), Id_Usuario = @Usuario" &
                                      " WHERE Orden = @Orden AND Id_Empresa = @Empresa AND Estatus IN ('CAPTURA', 'COMPROBACION')", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Fecha", c(2))
            Cmd.Parameters.AddWithValue("@Tipo", Trim(c(3)))
            Cmd.Parameters.AddWithValue("@Empleado", CInt(c(4)))
            Cmd.Parameters.AddWithValue("@Concepto", Trim(c(5)))
            Cmd.Parameters.AddWithValue("@Servicio", Trim(c(6) & ""))
            Cmd.Parameters.AddWithValue("@Caso", CInt(Val(c(7))))
            Cmd.Parameters.AddWithValue("@Pedido", sPedido)
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
            Cmd.Parameters.AddWithValue("@Orden", Trim(c(1)))
            Cmd.Parameters.AddWithValue("@Empresa", Trim(c(0)))
            If Cmd.ExecuteNonQuery() = 1 Then
                Trans.Commit()
                Resultado(1) = "0"
            Else
                Trans.Rollback()
                Resultado(2) = "La orden no existe o no esta en CAPTURA/COMPROBACION"
            End If
        Catch ex As Exception
            Trans.Rollback()
            Resultado(2) = ex.Message
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Cancels an order. False when it does not exist or is already cancelled.
    ''' </summary>
    Public Function TAL_SP_CancelarOrdenServicio(ByVal Orden As String) As Boolean
        Dim Cmd As New SqlCommand("UPDATE OrdenesServicio SET Estatus = 'CANCELADO', tempAccion = '', Fum = GETDATE(), Id_Usuario = @Usuario" &
                                  " WHERE Orden = @Orden AND Estatus <> 'CANCELADO'", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        Return Cmd.ExecuteNonQuery() = 1
    End Function

    ''' <summary>
    ''' Takes an order one step on with the action its row shows (tempAccion): EJECUTAR
    ''' (CAPTURA → EJECUCION), COMPROBAR (EJECUCION → COMPROBACION), FINALIZAR (COMPROBACION →
    ''' FINALIZADO). c: 0 empresa, 1 orden, 2 accion. Returns (0) "0" when done, else "1".
    ''' </summary>
    Public Function Tal_SP_ActualizaEstausOSTaller(ByVal c As String()) As String()
        Dim sDe, sA, sSiguiente As String
        Select Case UCase(Trim(c(2) & ""))
            Case "EJECUTAR" : sDe = "CAPTURA" : sA = "EJECUCION" : sSiguiente = "COMPROBAR"
            Case "COMPROBAR" : sDe = "EJECUCION" : sA = "COMPROBACION" : sSiguiente = "FINALIZAR"
            Case "FINALIZAR" : sDe = "COMPROBACION" : sA = "FINALIZADO" : sSiguiente = ""
            Case Else : Return New String() {"1"}
        End Select
        Dim Cmd As New SqlCommand("UPDATE OrdenesServicio SET Estatus = @Estatus, tempAccion = @Accion, Fum = GETDATE(), Id_Usuario = @Usuario" &
                                  " WHERE Orden = @Orden AND Id_Empresa = @Empresa AND Estatus = @EstatusActual", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Estatus", sA)
        Cmd.Parameters.AddWithValue("@Accion", sSiguiente)
        Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Orden", Trim(c(1)))
        Cmd.Parameters.AddWithValue("@Empresa", Trim(c(0)))
        Cmd.Parameters.AddWithValue("@EstatusActual", sDe)
        If Cmd.ExecuteNonQuery() = 1 Then Return New String() {"0"}
        Return New String() {"1"}
    End Function

    ''' <summary>
    ''' The printed order: one row per active labour line (one row with empty line columns when
    ''' it has none), with the header, employee, service, machine, client and company.
    ''' </summary>
    Public Function TAL_SP_RptOrdenServicio(ByVal Orden As String) As SqlDataReader
        Dim Sql As String = "SELECT S.Orden, S.Tipo, S.Fecha, S.Estatus, S.Concepto, S.Id_Empleado, E.Nombre AS Empleado," &
            " Coalesce(S.FolioCaso, 0) AS Caso, Coalesce(S.MovimientoTaller, '') AS MovimientoTaller, S.PedidoTaller," &
            " Coalesce(M.Id_Cliente, '') AS Id_Cliente, Coalesce(C.Nombre, '') AS Cliente, Coalesce(Ma.Marca, '') AS Marca," &
            " Coalesce(Mo.Modelo, '') AS Modelo, Coalesce(M.Serie, '') AS Serie, S.Renglones, S.Horas AS TotalHoras," &
            " Coalesce(G.Nombre, '') AS NombreEmpresa, Coalesce(G.Domicilio, '') AS DomicilioEmpresa, Coalesce(G.RFC, '') AS RFCEmpresa," &
            " L.Renglon, L.Fecha AS FechaMO, L.Clasificacion, L.Tipo AS TipoMO, L.HrInicio, L.HrFin, L.Horas, L.HorasFacturables," &
            " L.Descripcion, L.PrecioVenta, L.ImportePrecioVenta, L.Iva, L.ImpIvaPrecioVenta, L.SubtotalPrecioVenta" &
            " FROM OrdenesServicio S" &
            " INNER JOIN Nom_Empleados E ON E.Id_Empleado = S.Id_Empleado" &
            " LEFT JOIN Gob_Empresas G ON G.Id_Empresa = S.Id_Empresa" &
            " LEFT JOIN RecepcionMaquinaria R ON R.Movimiento = S.MovimientoTaller" &
            " LEFT JOIN Maquinaria M ON M.Id_Maquinaria = R.Id_Maquinaria" &
            " LEFT JOIN Clientes C ON C.Id_Cliente = M.Id_Cliente" &
            " LEFT JOIN Marcas Ma ON Ma.Id_Marca = M.Id_Marca" &
            " LEFT JOIN ModeloMaquinaria Mo ON Mo.Id_Modelo = M.Id_Modelo" &
            " LEFT JOIN PedidosTallerMO L ON L.Orden = S.Orden AND L.Estatus = 'Activo'" &
            " WHERE S.Orden = @Orden" &
            " ORDER BY L.Fecha, L.HrInicio"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        Return Cmd.ExecuteReader
    End Function

    ''' <summary>
    ''' The order laid out as a sales document (company, client, seller = the order's employee, one
    ''' row per labour line as an article), the columns EnviarCotizacion reads.
    ''' </summary>
    Public Function SP_ReporteVentas(ByVal Orden As String) As SqlDataReader
        Dim Sql As String = "SELECT Coalesce(G.Nombre, '') AS NombreEmpresa, Coalesce(G.Domicilio, '') AS Detalle1, Coalesce(G.CiudadEdoPais, '') AS Detalle2," &
            " Coalesce(G.RFC, '') AS RFCEmpresa, Coalesce(G.Telefono, '') AS TelefonoEmpresa, 'ORDEN DE SERVICIO' AS tipodocto, S.Orden AS folio, S.Fecha AS fecha," &
            " Coalesce(S.MovimientoTaller, '') AS movimiento, Coalesce(C.Id_Cliente, '') AS id_cliente, Coalesce(C.Direccion, '') AS direccion, '' AS entrecalles," &
            " '' AS colonia, Coalesce(C.Ciudad, '') AS ciudad, '' AS edo, '' AS pais, '' AS cp, Coalesce(C.RFC, '') AS rfc, 'Pesos' AS moneda, 1 AS tcambio," &
            " '' AS tipocredito, 0 AS PLAZO, S.Fecha AS fechavence, S.Concepto AS concepto, S.Id_Empleado AS ID_VENDEDOR, E.Nombre AS NombreVendedor," &
            " '' AS emailvendedor, Coalesce(L.Tipo, '') AS articulo, Coalesce(L.Descripcion, '') AS Descripcion, 'HR' AS unidadvta," &
            " Coalesce(L.HorasFacturables, 0) AS cantidad, Coalesce(L.PrecioVenta, 0) AS precioventa, Coalesce(L.ImportePrecioVenta, 0) AS importeart," &
            " Coalesce(L.Iva, 0) AS ivaart, Coalesce(L.ImpIvaPrecioVenta, 0) AS impuestoart, 0 AS descuentoart, Coalesce(L.SubtotalPrecioVenta, 0) AS subtotalart," &
            " (SELECT Coalesce(Sum(T.ImportePrecioVenta), 0) FROM PedidosTallerMO T WHERE T.Orden = S.Orden AND T.Estatus = 'Activo') AS subtotal," &
            " (SELECT Coalesce(Sum(T.ImpIvaPrecioVenta), 0) FROM PedidosTallerMO T WHERE T.Orden = S.Orden AND T.Estatus = 'Activo') AS impuesto," &
            " (SELECT Coalesce(Sum(T.SubtotalPrecioVenta), 0) FROM PedidosTallerMO T WHERE T.Orden = S.Orden AND T.Estatus = 'Activo') AS total" &
            " FROM OrdenesServicio S" &
            " INNER JOIN Nom_Empleados E ON E.Id_Empleado = S.Id_Empleado" &
            " LEFT JOIN Gob_Empresas G ON G.Id_Empresa = S.Id_Empresa" &
            " LEFT JOIN RecepcionMaquinaria R ON R.Movimiento = S.MovimientoTaller" &
            " LEFT JOIN Maquinaria M ON M.Id_Maquinaria = R.Id_Maquinaria" &
            " LEFT JOIN Clientes C ON C.Id_Cliente = M.Id_Cliente" &
            " LEFT JOIN PedidosTallerMO L ON L.Orden = S.Orden AND L.Estatus = 'Activo'" &
            " WHERE S.Orden = @Orden" &
            " ORDER BY L.Renglon"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        Return Cmd.ExecuteReader
    End Function

    ''' <summary>
    ''' Recounts, from the active labour lines, the totals of the MO order, of the service and of
    ''' the service order the lines belong to.
    ''' </summary>
    Private Sub ActualizaTotalesMO(ByVal Pedido As String, ByVal Movimiento As String, ByVal Orden As String, ByVal Trans As SqlTransaction)
        Dim Cmd As New SqlCommand("UPDATE PedidosTaller SET" &
            " Renglones = (SELECT Count(*) FROM PedidosTallerMO M WHERE M.Pedido = @Pedido AND M.Estatus = 'Activo')," &
            " SubtotalPrecioVenta = (SELECT Coalesce(Sum(M.ImportePrecioVenta), 0) FROM PedidosTallerMO M WHERE M.Pedido = @Pedido AND M.Estatus = 'Activo')," &
            " ImpuestosVenta = (SELECT Coalesce(Sum(M.ImpIvaPrecioVenta), 0) FROM PedidosTallerMO M WHERE M.Pedido = @Pedido AND M.Estatus = 'Activo')," &
            " TotalPrecioVenta = (SELECT Coalesce(Sum(M.SubtotalPrecioVenta), 0) FROM PedidosTallerMO M WHERE M.Pedido = @Pedido AND M.Estatus = 'Activo')" &
            " WHERE Pedido = @Pedido", Glb_cnnServer)
        Cmd.Transaction = Trans
        Cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
        Cmd.ExecuteNonQuery()

        Cmd = New SqlCommand("UPDATE RecepcionMaquinaria SET" &
            " TotalHorasReales = (SELECT Coalesce(Sum(M.Horas), 0) FROM PedidosTallerMO M WHERE M.Movimiento = @Movimiento AND M.Estatus = 'Activo')," &
            " TotalHorasFacturables = (SELECT Coalesce(Sum(M.HorasFacturables), 0) FROM PedidosTallerMO M WHERE M.Movimiento = @Movimiento AND M.Estatus = 'Activo')" &
            " WHERE Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Transaction = Trans
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Cmd.ExecuteNonQuery()

        Cmd = New SqlCommand("UPDATE OrdenesServicio SET" &
            " Renglones = (SELECT Count(*) FROM PedidosTallerMO M WHERE M.Orden = @Orden AND M.Estatus = 'Activo')," &
            " Horas = (SELECT Coalesce(Sum(M.Horas), 0) FROM PedidosTallerMO M WHERE M.Orden = @Orden AND M.Estatus = 'Activo')" &
            " WHERE Orden = @Orden", Glb_cnnServer)
        Cmd.Transaction = Trans
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Adds a labour line. p: 0 servicio, 1 pedido MO, 2 fecha, 3 clasificacion, 4 tipo MO,
    ''' 5 id tipo MO, 6 descripcion, 7 precio por hora, 8 importe, 9 hora inicio, 10 hora fin,
    ''' 11 horas reales, 12 horas facturables, 13 id_empleado, 14 orden de servicio (optional).
    ''' The tax is the labour type's rate. Returns (0) "0" and (1) the line's renglon when done,
    ''' else (0) "1" and (1) the error.
    ''' </summary>
    Public Function SP_InsertaPedidosTallerMO(ByVal p As String()) As String()
        Dim Resultado() As String = {"1", ""}
        Dim sOrden As String = ""
        If p.Length > 14 Then sOrden = Trim(p(14) & "")
        Dim Trans As SqlTransaction = Glb_cnnServer.BeginTransaction
        Try
            Dim Cmd As New SqlCommand("SELECT Coalesce(Max(Renglon), 0) + 1 FROM PedidosTallerMO WHERE Pedido = @Pedido", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Pedido", Trim(p(1)))
            Dim iRenglon As Integer = Cmd.ExecuteScalar

            Cmd = New SqlCommand("SELECT Coalesce(Max(Iva), 0) FROM TiposMO WHERE Id_TipoMO = @Id_TipoMO", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Id_TipoMO", CInt(Val(p(5) & "")))
            Dim dIva As Decimal = Cmd.ExecuteScalar
            Dim dImporte As Decimal = Math.Round(CDec(Val(p(8))), 2)
            Dim dImpuesto As Decimal = Math.Round(dImporte * dIva / 100, 2)

            Cmd = New SqlCommand("INSERT INTO PedidosTallerMO (Pedido, Renglon, Movimiento, Orden, Fecha, Clasificacion, Tipo, Id_TipoMO, Descripcion, HrInicio, HrFin," &
                                 " Horas, HorasFacturables, PrecioVenta, ImportePrecioVenta, Iva, ImpIvaPrecioVenta, SubtotalPrecioVenta, Id_Empleado, Estatus, Fum, Id_Usuario)" &
                                 " VALUES (@Pedido, @Renglon, @Movimiento, @Orden, @Fecha, @Clasificacion, @Tipo, @Id_TipoMO, @Descripcion, @HrInicio, @HrFin," &
                                 " @Horas, @HorasFacturables, @Precio, @Importe, @Iva, @Impuesto, @Subtotal, @Empleado, 'Activo', GETDATE(), @Usuario)", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Pedido", Trim(p(1)))
            Cmd.Parameters.AddWithValue("@Renglon", iRenglon)
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(p(0) & ""))
            Cmd.Parameters.AddWithValue("@Orden", IIf(sOrden = "", DBNull.Value, sOrden))
            Cmd.Parameters.AddWithValue("@Fecha", Format(CDate(p(2)), "yyyy-MM-dd"))
            Cmd.Parameters.AddWithValue("@Clasificacion", Trim(p(3)))
            Cmd.Parameters.AddWithValue("@Tipo", Trim(p(4)))
            Cmd.Parameters.AddWithValue("@Id_TipoMO", CInt(Val(p(5) & "")))
            Cmd.Parameters.AddWithValue("@Descripcion", Trim(p(6)))
            Cmd.Parameters.AddWithValue("@HrInicio", Trim(p(9)))
            Cmd.Parameters.AddWithValue("@HrFin", Trim(p(10)))
            Cmd.Parameters.AddWithValue("@Horas", CDec(Val(p(11))))
            Cmd.Parameters.AddWithValue("@HorasFacturables", CDec(Val(p(12))))
            Cmd.Parameters.AddWithValue("@Precio", CDec(Val(p(7))))
            Cmd.Parameters.AddWithValue("@Importe", dImporte)
            Cmd.Parameters.AddWithValue("@Iva", dIva)
            Cmd.Parameters.AddWithValue("@Impuesto", dImpuesto)
            Cmd.Parameters.AddWithValue("@Subtotal", dImporte + dImpuesto)
            Cmd.Parameters.AddWithValue("@Empleado", CInt(p(13)))
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
            Cmd.ExecuteNonQuery()

            ActualizaTotalesMO(p(1), p(0) & "", sOrden, Trans)
            Trans.Commit()
            Resultado(0) = "0"
            Resultado(1) = CStr(iRenglon)
        Catch ex As Exception
            Trans.Rollback()
            Resultado(1) = ex.Message
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Takes a labour line out (Estatus Eliminado). p: 0 servicio, 1 pedido MO, 2 renglon.
    ''' Returns (0) "0" when done, else (0) "1" and (1) the error.
    ''' </summary>
    Public Function SP_EliminaPedidosTallerMO(ByVal p As String()) As String()
        Dim Resultado() As String = {"1", ""}
        Dim Trans As SqlTransaction = Glb_cnnServer.BeginTransaction
        Try
            Dim Cmd As New SqlCommand("SELECT Coalesce(Movimiento, ''), Coalesce(Orden, '') FROM PedidosTallerMO WHERE Pedido = @Pedido AND Renglon = @Renglon AND Estatus = 'Activo'", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Pedido", Trim(p(1)))
            Cmd.Parameters.AddWithValue("@Renglon", CInt(Val(p(2))))
            Dim Lector As SqlDataReader = Cmd.ExecuteReader
            If Not Lector.Read Then
                Lector.Close()
                Trans.Rollback()
                Resultado(1) = "El renglon no existe"
                Return Resultado
            End If
            Dim sMovimiento As String = Lector(0)
            Dim sOrden As String = Lector(1)
            Lector.Close()

            Cmd = New SqlCommand("UPDATE PedidosTallerMO SET Estatus = 'Eliminado', Fum = GETDATE(), Id_Usuario = @Usuario WHERE Pedido = @Pedido AND Renglon = @Renglon", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
            Cmd.Parameters.AddWithValue("@Pedido", Trim(p(1)))
            Cmd.Parameters.AddWithValue("@Renglon", CInt(Val(p(2))))
            Cmd.ExecuteNonQuery()

            ActualizaTotalesMO(p(1), sMovimiento, sOrden, Trans)
            Trans.Commit()
            Resultado(0) = "0"
        Catch ex As Exception
            Trans.Rollback()
            Resultado(1) = ex.Message
        End Try
        Return Resultado
    End Function

End Module
