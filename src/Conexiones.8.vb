Imports System.Data.SqlClient

''' <summary>
''' Workshop services: the look-ups FrmServicioTaller reads and the work of the stored
''' procedures it calls.
''' </summary>
Partial Module Conexiones

#Region "Servicios de Taller"

    ''' <summary>
    ''' Leaves the client's status (NORMAL, SUSPENDIDO, ...) in Glb_EstatusCliente; "" when the
    ''' client does not exist.
    ''' </summary>
    Public Sub TraerEstatusCliente(ByVal IdCliente As String)
        Dim Cmd As New SqlCommand("Select Estatus From Clientes Where Id_Cliente = @Cliente", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Cliente", Trim(IdCliente))
        Glb_EstatusCliente = Trim(Convert.ToString(Cmd.ExecuteScalar()))
    End Sub

    ''' <summary>
    ''' The status of the workshop service (SERVICIO, DETENIDO, PINTURA, CANCELADO, TERMINADO); ""
    ''' when the movement does not exist.
    ''' </summary>
    Public Function DameEstatusServicioTaller(ByVal Movimiento As String) As String
        Dim Cmd As New SqlCommand("Select Estatus From RecepcionMaquinaria Where Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Return Trim(Convert.ToString(Cmd.ExecuteScalar()))
    End Function

    ''' <summary>
    ''' The value of one column (by name, e.g. "AutorizaFactura") of the workshop service, as text;
    ''' "" when the movement does not exist.
    ''' </summary>
    Public Function DameValorServicioTaller(ByVal Movimiento As String, ByVal Campo As String) As String
        If Not System.Text.RegularExpressions.Regex.IsMatch(Trim(Campo), "^\w+$") Then Return ""
        Dim Cmd As New SqlCommand("Select " & Trim(Campo) & " From RecepcionMaquinaria Where Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Return Trim(Convert.ToString(Cmd.ExecuteScalar()))
    End Function

    ''' <summary>
    ''' The movements of a workshop service for its report: the service's header with each line of
    ''' its parts orders (one row with empty order fields when it has none).
    ''' </summary>
    Public Function SP_RptMovtosTaller(ByVal Movimiento As String) As SqlDataReader
        Dim Sql As String = ""
        Sql &= " Select E.Id_Empresa as Empresa, ST.Id_Sucursal as Sucursal_Taller, SP.Id_Sucursal as Sucursal_Proveedor,"
        Sql &= " R.Movimiento, R.Folio, R.TipoServicio, R.Caso, R.Estatus as EstatusServicio, R.FechaRecepcion,"
        Sql &= " R.Id_Maquinaria, T.TipoMaquinaria, M2.Marca, M3.Modelo, M.Serie, C.Id_Cliente, C.Nombre as Cliente,"
        Sql &= " Coalesce(Em.Nombre,'No Especificado') as Mecanico, R.Concepto, Coalesce(U.Nombre,'') as Recibio,"
        Sql &= " Coalesce(P.Tipo,'') as TipoPedido, P.Fecha as FechaPedido, Coalesce(P.Estatus,'') as Estatus, Coalesce(P.Pedido,'') as Pedido,"
        Sql &= " Coalesce(PD.Articulo,'') as Articulo, Coalesce(PD.Descripcion,'') as Descripcion, Coalesce(PD.Pedida,0) as Cantidad,"
        Sql &= " Coalesce(PD.Costo,0) as Costo, Coalesce(PD.ImporteCosto,0) as ImporteCosto, Coalesce(PD.ImpIvaCosto,0) as ImpIvaCosto,"
        Sql &= " Coalesce(PD.PrecioVenta,0) as PrecioVenta, Coalesce(PD.ImportePrecioVenta,0) as ImportePrecioVenta,"
        Sql &= " Coalesce(PD.ImpIvaPrecioVenta,0) as ImpIvaPrecioVenta, Coalesce(PD.SubtotalCosto,0) as SubtotalCosto,"
        Sql &= " Coalesce(PD.SubtotalPrecioVenta,0) as SubtotalPrecioVenta, PD.Cotizacion, PD.Factura"
        Sql &= " From RecepcionMaquinaria R"
        Sql &= " inner join Gob_Empresas E on E.Id = R.Id_Empresa"
        Sql &= " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria"
        Sql &= " inner join Clientes C on C.Id_Cliente = M.Id_Cliente"
        Sql &= " inner join Marcas M2 on M2.Id_Marca = M.Id_Marca"
        Sql &= " inner join ModeloMaquinaria M3 on M3.Id_Modelo = M.Id_Modelo"
        Sql &= " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria"
        Sql &= " left join Gob_Sucursales ST on ST.Id = R.Id_Sucursal_Taller"
        Sql &= " left join Gob_Sucursales SP on SP.Id = R.Id_Sucursal_Proveedor"
        Sql &= " left join Nom_Empleados Em on Em.Id_Empleado = R.Id_Empleado"
        Sql &= " left join Nom_Empleados U on U.Id_Empleado = R.Id_Usuario_Recibio"
        Sql &= " left join PedidosTaller P on P.Movimiento = R.Movimiento"
        Sql &= " left join PedidosTallerDet PD on PD.Pedido = P.Pedido"
        Sql &= " Where R.Movimiento = @Movimiento"
        Sql &= " Order By P.Pedido, PD.Renglon"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Return Cmd.ExecuteReader
    End Function

    ''' <summary>
    ''' Registers the reception of a machine: a new workshop service (movement "ST" + company id +
    ''' folio), the SERVICIO TALLER case that follows it, and the link of its inspection checklist.
    ''' Pars: 0 company id, 1 workshop branch id, 2 supplier branch id, 3 machine id, 4 concept,
    ''' 5 client, 6 reception date, 7 promised date, 8 receiver (employee id), 9 mechanic (employee
    ''' id), 10 service type, 11 service hours, 12 checklist serie, 13 checklist folio,
    ''' 14 classification. Returns (0) movement, (1) folio, (2) case, (3) "0" when it was saved, or
    ''' (3) "1" and (4) the error.
    ''' </summary>
    Public Function SP_InsertaRecepcionMaquinaria(ByVal Pars() As String) As String()
        Dim Datos() As String = {"", "", "", "1", ""}
        Dim Trans As SqlTransaction = Nothing
        Try
            Glb_cnnServer.Dispose()
            Trans = Glb_cnnServer.BeginTransaction
            Dim Cmd As SqlCommand = ComandoRecepcion("Select Coalesce(Max(Folio),0) + 1 From RecepcionMaquinaria", Trans)
            Dim Folio As Integer = CInt(Cmd.ExecuteScalar())
            Dim Movimiento As String = "ST" & Format(CInt(Pars(0)), "00") & Format(Folio, "00000000")

            Cmd = ComandoRecepcion("Select E.Id_Empresa From Gob_Empresas E Where E.Id = @Empresa", Trans)
            Cmd.Parameters.AddWithValue("@Empresa", Pars(0))
            Dim Empresa As String = Trim(Convert.ToString(Cmd.ExecuteScalar()))
            Cmd = ComandoRecepcion("Select S.Id_Sucursal From Gob_Sucursales S Where S.Id = @Taller", Trans)
            Cmd.Parameters.AddWithValue("@Taller", Pars(1))
            Dim Sucursal As String = Trim(Convert.ToString(Cmd.ExecuteScalar()))

            Dim Sql As String = ""
            Sql &= " Insert Into Casos (FechaCreacion, Id_Empresa, Sucursal, id_Cliente, ServicioTaller, TipoCaso, EstatusCaso,"
            Sql &= " id_FolioServicio, Descripcion, Genera, AsignadoA, Id_MecanicoResponsable, Fum, id_Usuario)"
            Sql &= " Values (@Fecha, @Empresa, @Sucursal, @Cliente, @Movimiento, 'SERVICIO TALLER', 'ACTIVO', @Folio, @Concepto,"
            Sql &= " @Genera, @Genera, @Mecanico, @Fum, @Usuario)"
            Cmd = ComandoRecepcion(Sql, Trans)
            Cmd.Parameters.AddWithValue("@Fecha", Pars(6))
            Cmd.Parameters.AddWithValue("@Empresa", Empresa)
            Cmd.Parameters.AddWithValue("@Sucursal", Sucursal)
            Cmd.Parameters.AddWithValue("@Cliente", Trim(Pars(5)))
            Cmd.Parameters.AddWithValue("@Movimiento", Movimiento)
            Cmd.Parameters.AddWithValue("@Folio", CStr(Folio))
            Cmd.Parameters.AddWithValue("@Concepto", Trim(Pars(4)))
            Cmd.Parameters.AddWithValue("@Genera", Glb_Id_Usuario)
            Cmd.Parameters.AddWithValue("@Mecanico", Pars(9))
            Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy-MM-dd HH:mm:ss"))
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
            Cmd.ExecuteNonQuery()
            Cmd = ComandoRecepcion("Select Max(Caso) From Casos Where ServicioTaller = @Movimiento", Trans)
            Cmd.Parameters.AddWithValue("@Movimiento", Movimiento)
            Dim Caso As Integer = CInt(Cmd.ExecuteScalar())

            Sql = ""
            Sql &= " Insert Into RecepcionMaquinaria (Folio, Movimiento, Caso, Estatus, TipoServicio, Clasificacion, FechaRecepcion,"
            Sql &= " FechaCompromiso, Id_Maquinaria, Concepto, id_Empleado, id_usuario_Recibio, Id_Usuario, Id_Empresa,"
            Sql &= " Id_sucursal_Taller, Id_sucursal_Proveedor, NumPedidos, CantidadArticulos, TotalHorasReales,"
            Sql &= " TotalHorasFacturables, CostoNeto, PrecioVentaNeto, AutorizaFactura, Accion, HorasServicio, Fum)"
            Sql &= " Values (@Folio, @Movimiento, @Caso, 'SERVICIO', @TipoServicio, @Clasificacion, @FechaRecepcion,"
            Sql &= " @FechaCompromiso, @Maquinaria, @Concepto, @Mecanico, @Recibio, @Usuario, @Empresa,"
            Sql &= " @Taller, @Proveedor, 0, 0, 0, 0, 0, 0, 0, @Accion, @Horas, @Fum)"
            Cmd = ComandoRecepcion(Sql, Trans)
            Cmd.Parameters.AddWithValue("@Folio", Folio)
            Cmd.Parameters.AddWithValue("@Movimiento", Movimiento)
            Cmd.Parameters.AddWithValue("@Caso", Caso)
            Cmd.Parameters.AddWithValue("@TipoServicio", Trim(Pars(10)))
            Cmd.Parameters.AddWithValue("@Clasificacion", Trim(Pars(14)))
            Cmd.Parameters.AddWithValue("@FechaRecepcion", Pars(6))
            Cmd.Parameters.AddWithValue("@FechaCompromiso", Pars(7))
            Cmd.Parameters.AddWithValue("@Maquinaria", Pars(3))
            Cmd.Parameters.AddWithValue("@Concepto", Trim(Pars(4)))
            Cmd.Parameters.AddWithValue("@Mecanico", Pars(9))
            Cmd.Parameters.AddWithValue("@Recibio", Pars(8))
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Id_Usuario)
            Cmd.Parameters.AddWithValue("@Empresa", Pars(0))
            Cmd.Parameters.AddWithValue("@Taller", Pars(1))
            Cmd.Parameters.AddWithValue("@Proveedor", Pars(2))
            ' billable services are pre-invoiced first; the others are only finalized
            Cmd.Parameters.AddWithValue("@Accion", IIf(UCase(Trim(Pars(10))) = "FACTURABLE", "PRE-FACTURAR", "FINALIZAR"))
            Cmd.Parameters.AddWithValue("@Horas", Pars(11))
            Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy-MM-dd HH:mm:ss"))
            Cmd.ExecuteNonQuery()

            Cmd = ComandoRecepcion("Update InspeccionMaq Set Movimiento = @Movimiento, Tipo = 'SERVICIO' Where Serie = @Serie And Folio = @FolioCheck", Trans)
            Cmd.Parameters.AddWithValue("@Movimiento", Movimiento)
            Cmd.Parameters.AddWithValue("@Serie", Trim(Pars(12)))
            Cmd.Parameters.AddWithValue("@FolioCheck", Pars(13))
            Cmd.ExecuteNonQuery()

            Trans.Commit()
            Datos = New String() {Movimiento, CStr(Folio), CStr(Caso), "0", ""}
        Catch ex As Exception
            If Trans IsNot Nothing Then Trans.Rollback()
            Datos(4) = ex.Message
        End Try
        Return Datos
    End Function

    ''' <summary>
    ''' Changes the general data of a reception. Pars: 0 company code, 1 movement, 2 machine id,
    ''' 3 reception date, 4 promised date, 5 concept, 6 receiver, 7 mechanic, 8 service type,
    ''' 9 service hours, 10 checklist serie, 11 checklist folio. Returns (0) "0" when it was saved,
    ''' or "1" and (1) the error.
    ''' </summary>
    Public Function SP_ModificarRecepcionMaquinaria(ByVal Pars() As String) As String()
        Dim Trans As SqlTransaction = Nothing
        Try
            Glb_cnnServer.Dispose()
            Trans = Glb_cnnServer.BeginTransaction
            Dim Sql As String = ""
            Sql &= " Update RecepcionMaquinaria Set Id_Maquinaria = @Maquinaria, FechaRecepcion = @FechaRecepcion,"
            Sql &= " FechaCompromiso = @FechaCompromiso, Concepto = @Concepto, id_usuario_Recibio = @Recibio,"
            Sql &= " id_Empleado = @Mecanico, TipoServicio = @TipoServicio, HorasServicio = @Horas, Accion = @Accion,"
            Sql &= " Id_Usuario = @Usuario, Fum = @Fum"
            Sql &= " Where Movimiento = @Movimiento And Id_Empresa = (Select E.Id From Gob_Empresas E Where E.Id_Empresa = @Empresa)"
            Dim Cmd As SqlCommand = ComandoRecepcion(Sql, Trans)
            Cmd.Parameters.AddWithValue("@Maquinaria", Pars(2))
            Cmd.Parameters.AddWithValue("@FechaRecepcion", Pars(3))
            Cmd.Parameters.AddWithValue("@FechaCompromiso", Pars(4))
            Cmd.Parameters.AddWithValue("@Concepto", Trim(Pars(5)))
            Cmd.Parameters.AddWithValue("@Recibio", Pars(6))
            Cmd.Parameters.AddWithValue("@Mecanico", Pars(7))
            Cmd.Parameters.AddWithValue("@TipoServicio", Trim(Pars(8)))
            Cmd.Parameters.AddWithValue("@Horas", Pars(9))
            Cmd.Parameters.AddWithValue("@Accion", IIf(UCase(Trim(Pars(8))) = "FACTURABLE", "PRE-FACTURAR", "FINALIZAR"))
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Id_Usuario)
            Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy-MM-dd HH:mm:ss"))
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(Pars(1)))
            Cmd.Parameters.AddWithValue("@Empresa", Trim(Pars(0)))
            If Cmd.ExecuteNonQuery() <= 0 Then
                Trans.Rollback()
                Return New String() {"1", "No existe el servicio " & Pars(1)}
            End If

            ' the service keeps one checklist: the one it had is let go, the one given is linked
            Cmd = ComandoRecepcion("Update InspeccionMaq Set Movimiento = Null Where Movimiento = @Movimiento And Tipo = 'SERVICIO' And Not (Serie = @Serie And Folio = @FolioCheck)", Trans)
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(Pars(1)))
            Cmd.Parameters.AddWithValue("@Serie", Trim(Pars(10)))
            Cmd.Parameters.AddWithValue("@FolioCheck", Val(Pars(11)))
            Cmd.ExecuteNonQuery()
            Cmd = ComandoRecepcion("Update InspeccionMaq Set Movimiento = @Movimiento, Tipo = 'SERVICIO' Where Serie = @Serie And Folio = @FolioCheck", Trans)
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(Pars(1)))
            Cmd.Parameters.AddWithValue("@Serie", Trim(Pars(10)))
            Cmd.Parameters.AddWithValue("@FolioCheck", Val(Pars(11)))
            Cmd.ExecuteNonQuery()
            Trans.Commit()
            Return New String() {"0", ""}
        Catch ex As Exception
            If Trans IsNot Nothing Then Trans.Rollback()
            Return New String() {"1", ex.Message}
        End Try
    End Function

    ''' <summary>
    ''' Sends the workshop service (by folio) to invoicing: it is marked AutorizaFactura = 1 and its
    ''' next action becomes FINALIZAR. False when it was already sent or does not exist.
    ''' </summary>
    Public Function TAL_SP_InsertPrefacturaTallerClientes(ByVal Folio As Integer) As Boolean
        Dim Sql As String = "Update RecepcionMaquinaria Set AutorizaFactura = 1, Accion = 'FINALIZAR', Fum = @Fum Where Folio = @Folio And AutorizaFactura = 0"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy-MM-dd HH:mm:ss"))
        Cmd.Parameters.AddWithValue("@Folio", Folio)
        Return Cmd.ExecuteNonQuery() > 0
    End Function

    ''' <summary>
    ''' A command on the shared connection that runs inside the given transaction.
    ''' </summary>
    Private Function ComandoRecepcion(ByVal Sql As String, ByVal Trans As SqlTransaction) As SqlCommand
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Transaction = Trans
        Return Cmd
    End Function

#End Region

#Region "Pedidos de Taller (look-ups InsertaPedido and the order actions read)"

    ''' <summary>
    ''' The value of one column (by name: ESTATUS, CONFIRMO, ...) of the parts order, as text; ""
    ''' when the order or the column does not exist.
    ''' </summary>
    Public Function DameValorPedidoTaller(ByVal Pedido As String, ByVal Campo As String) As String
        If Not System.Text.RegularExpressions.Regex.IsMatch(Trim(Campo), "^\w+$") Then Return ""
        Try
            Dim Cmd As New SqlCommand("Select " & Trim(Campo) & " From PedidosTaller Where Pedido = @Pedido", Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
            Return Trim(Convert.ToString(Cmd.ExecuteScalar()))
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' The numeric key of the company (by code) that goes into the order keys.
    ''' </summary>
    Public Function PubTraerClaveEmpresa(ByVal Empresa As String) As Integer
        Dim Cmd As New SqlCommand("Select Id From Gob_Empresas Where Id_Empresa = @Empresa", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Return Val(Convert.ToString(Cmd.ExecuteScalar()))
    End Function

    ''' <summary>
    ''' How many companies have that code (0 when it does not exist).
    ''' </summary>
    Public Function ExisteEmpresaCtrl(ByVal Empresa As String) As Integer
        Dim Cmd As New SqlCommand("Select Count(*) From Gob_Empresas Where Id_Empresa = @Empresa", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Return CInt(Cmd.ExecuteScalar())
    End Function

    ''' <summary>
    ''' How many branches with that code the company has (0 when it has none).
    ''' </summary>
    Public Function ExisteSucursal(ByVal Empresa As String, ByVal Sucursal As String) As Integer
        Dim Cmd As New SqlCommand("Select Count(*) From Gob_Rel_DirEmpSuc Where Id_Empresa = @Empresa And Id_Sucursal = @Sucursal", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Cmd.Parameters.AddWithValue("@Sucursal", Trim(Sucursal))
        Return CInt(Cmd.ExecuteScalar())
    End Function

    ''' <summary>
    ''' True when a line of the order is already invoiced (its Factura holds FACT).
    ''' </summary>
    Public Function RevizarSiHayArtFacturados(ByVal Pedido As String) As Boolean
        Dim Cmd As New SqlCommand("Select Count(*) From PedidosTallerDet Where Pedido = @Pedido And Factura Like '%FACT%'", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
        Return CInt(Cmd.ExecuteScalar()) > 0
    End Function

#End Region

End Module
