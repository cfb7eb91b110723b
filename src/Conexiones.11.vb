Imports System.Data.SqlClient

Partial Module Conexiones

    ''' <summary>
    ''' Name of the supplier (of that Tipo, e.g. "PROVEEDOR"), or "" when there is none. Its status
    ''' is left in Glb_EstatusProveedor.
    ''' </summary>
    Public Function TraeProveedor(ByVal Proveedor As String, ByVal Sucursal As String, ByVal Tipo As String) As String
        Dim Cmd As New SqlCommand("SELECT Nombre, Estatus FROM Proveedores WHERE Proveedor = @Proveedor AND Tipo = @Tipo", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Proveedor", Val(Proveedor))
        Cmd.Parameters.AddWithValue("@Tipo", Tipo)
        Dim Lector As SqlDataReader = Cmd.ExecuteReader
        TraeProveedor = ""
        Glb_EstatusProveedor = ""
        If Lector.Read Then
            TraeProveedor = Lector("Nombre")
            Glb_EstatusProveedor = Lector("Estatus")
        End If
        Lector.Close()
    End Function

    ''' <summary>
    ''' Links each requisition line of the table (Requisicion, Articulo, Renglon) to its purchase-order
    ''' line (Pedido, ArticuloOC, RenglonOC) for what is still unlinked on both lines. True when every
    ''' link is stored; otherwise nothing is stored.
    ''' </summary>
    Public Function SP_RelacionarRequisicion_OC(ByVal dtDetalle As DataTable) As Boolean
        Dim Cnn As SqlConnection = Glb_cnnServer()
        Dim Trans As SqlTransaction = Cnn.BeginTransaction
        Try
            For Each Renglon As DataRow In dtDetalle.Rows
                Dim Cmd As New SqlCommand("INSERT INTO RelOC_Requisicion (Requisicion, ArticuloReq, RenglonReq, Pedido, ArticuloOC, RenglonOC, Cantidad)" & _
                    " SELECT D.Movimiento, D.Articulo, D.Renglon, P.Pedido, P.Articulo, P.Renglon," & _
                    " LEAST(D.Pedida - (SELECT Coalesce(Sum(Cantidad), 0) FROM RelOC_Requisicion WHERE Requisicion = D.Movimiento AND RenglonReq = D.Renglon)," & _
                    " P.Pedida - (SELECT Coalesce(Sum(Cantidad), 0) FROM RelOC_Requisicion WHERE Pedido = P.Pedido AND RenglonOC = P.Renglon))" & _
                    " FROM RequisicionesDet D, PedidosDet P" & _
                    " WHERE D.Movimiento = @Requisicion AND D.Articulo = @Articulo AND D.Renglon = @Renglon" & _
                    " AND P.Pedido = @Pedido AND P.Articulo = @ArticuloOC AND P.Renglon = @RenglonOC", Cnn)
                Cmd.Transaction = Trans
                For Each Columna As DataColumn In dtDetalle.Columns
                    Cmd.Parameters.AddWithValue("@" & Columna.ColumnName, Renglon(Columna))
                Next
                If Cmd.ExecuteNonQuery <> 1 Then Throw New ApplicationException("Renglon sin vincular")
            Next
            Dim Revisa As New SqlCommand("SELECT count(*) FROM RelOC_Requisicion WHERE Cantidad <= 0", Cnn)
            Revisa.Transaction = Trans
            If Revisa.ExecuteScalar > 0 Then Throw New ApplicationException("Renglon sin cantidad pendiente")
            Trans.Commit()
            Return True
        Catch ex As Exception
            Trans.Rollback()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Labour lines of the employee in the company's finished services, dated within the range,
    ''' priced in that currency, with what was invoiced and the commission of the labour type's rate.
    ''' </summary>
    Public Function sp_ComisionesMO(ByVal Empresa As String, ByVal Id_Empleado As String, ByVal FechaIni As String, ByVal FechaFin As String, ByVal Moneda As String) As SqlDataReader
        Dim sSql As String
        sSql = "SELECT R.TipoServicio, CAST(R.Caso AS varchar) AS Caso, R.Movimiento, M.Renglon AS Id_MO, M.Fecha, M.Tipo AS Articulo, M.Descripcion," & _
               " M.Horas AS HorasReales, M.HorasFacturables, M.PrecioVenta AS PrecioMOServicio, M.ImportePrecioVenta AS ImporteMOServicio," & _
               " M.SubtotalPrecioVenta AS TotalMOServicio, Coalesce(F.Facturas, '') AS Facturas, M.Clasificacion, M.Tipo," & _
               " Coalesce(F.FacturaActual, '') AS FacturaActual, Coalesce((SELECT max(A.Movimiento) FROM Facturas A WHERE A.MovimientoTaller = R.Movimiento" & _
               " AND A.Estatus = 'NORMAL' AND A.TipoDocto = 'FACTURA' AND A.Movimiento < F.FacturaActual), '') AS FacturaAnterior," & _
               " CASE WHEN F.Facturas IS NULL THEN 0 ELSE M.HorasFacturables END AS HorasFacturadas, M.PrecioVenta AS PrecioUnitario," & _
               " CASE WHEN F.Facturas IS NULL THEN 0 ELSE M.ImportePrecioVenta END AS ImporteMOFactura," & _
               " CASE WHEN F.Facturas IS NULL THEN 0 ELSE M.SubtotalPrecioVenta END AS TotalMOFactura," & _
               " CASE WHEN F.Facturas IS NULL THEN 0 ELSE round(M.ImportePrecioVenta * Coalesce(C.Porcentaje, 0) / 100, 2) END AS Comision" & _
               " FROM PedidosTallerMO M" & _
               " INNER JOIN PedidosTaller P ON P.Pedido = M.Pedido" & _
               " INNER JOIN RecepcionMaquinaria R ON R.Movimiento = P.Movimiento" & _
               " INNER JOIN Gob_Empresas E ON E.Id = R.Id_Empresa" & _
               " LEFT JOIN ComisionesMO C ON C.Tipo = M.Tipo" & _
               " LEFT JOIN (SELECT MovimientoTaller, string_agg(Movimiento, ',' ORDER BY Movimiento) AS Facturas, max(Movimiento) AS FacturaActual" & _
               " FROM Facturas WHERE Estatus = 'NORMAL' AND TipoDocto = 'FACTURA' GROUP BY MovimientoTaller) F ON F.MovimientoTaller = R.Movimiento" & _
               " WHERE M.Estatus = 'Activo' AND R.Estatus = 'TERMINADO' AND E.Id_Empresa = @Empresa AND P.Moneda = @Moneda" & _
               " AND M.Fecha >= @FechaIni AND M.Fecha <= @FechaFin"
        If Trim(Id_Empleado) <> "" Then sSql = sSql & " AND M.Id_Empleado = @Id_Empleado"
        Dim Cmd As New SqlCommand(sSql & " ORDER BY M.Fecha, R.Movimiento, M.Renglon", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Empresa)
        Cmd.Parameters.AddWithValue("@Moneda", Moneda)
        Cmd.Parameters.AddWithValue("@FechaIni", FechaIni)
        Cmd.Parameters.AddWithValue("@FechaFin", FechaFin)
        Cmd.Parameters.AddWithValue("@Id_Empleado", Val(Id_Empleado))
        Return Cmd.ExecuteReader
    End Function
End Module
