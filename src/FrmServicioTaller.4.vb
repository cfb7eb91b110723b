' Prints and refreshes the two tabs of the workshop service form. The report button checks which
' tab is selected. On the services tab it loads the rows for the current MovimientoTaller into
' dtTempRptServicio and opens RptMovtosTaller.rpt in a maximized FrmReporte. On the orders tab it
' reads the selected grid row into form-level fields, checks the order's status through
' DameValorPedidoTaller, asks for confirmation, calls CargarDatosReporte, chooses a Crystal file
' by order type and binds it to dtTempPedidosAlmacen. Both paths reuse the shared Reporte object,
' and EstableceSqlReporte builds query text from the same sPedido and MovimientoTaller fields.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms

Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    Private Sub GeneraReportePedidos()
        ' Every value is read from the row that holds the grid's current cell, so a current cell
        ' must exist before this runs.
        NumPedido = UCase(Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString))
        TipoPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString)
        ' The status lookups use the upper-cased NumPedido. The later TRASLADO check uses sPedido
        ' instead, which is trimmed but keeps its case.
        ConfirmoPedidoSolicitud = DameValorPedidoTaller(NumPedido, "CONFIRMO")
        EstatusPedidoSolicitud = DameValorPedidoTaller(NumPedido, "ESTATUS")
        DeptoPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString)
        sPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString)
        CodDwhPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("CodDWH").Value.ToString)
        sEmpresa = TxtEmpresa.Text.Trim()

        ' TipoPedido is trimmed but not upper-cased here, so the match is exact. For example, an
        ' order of type "MO" with status ACTUALIZAD passes. Any other type except TRASLADO stops
        ' with this message.
        If EstatusPedidoSolicitud = "ACTUALIZAD" And TipoPedido <> "MO" And TipoPedido <> "TRASLADO" Then
            MsgBox("El Pedido No Tiene Estatus de Captura, No Es Posible Imprimirlo", vbCritical, "Estatus Incorrecto")
            Exit Sub
        End If

        ' Declining the prompt ends the method without loading any data.
        If MsgBox("Deseas Imprimir el Pedido " & UCase(Trim(TipoPedido)) & " del  Servicio : " & TxtFolioServicio.Text & " con Folio " & sPedido, vbQuestion + vbYesNo, "Generar Reporte") = vbYes Then
            ' When CargarDatosReporte returns False, nothing is shown. Otherwise the report
            ' further down is bound to dtTempPedidosAlmacen as it stands after this call.
            If CargarDatosReporte(2, Trim(sPedido), Trim(TipoPedido)) Then

                Dim FrmR As FrmReporte = New FrmReporte

                'Pedidos General de Servicio
                If UCase(Trim(TipoPedido)) = "TRASLADO" Then
                    ' TRASLADO orders print only when their status is ACTUALIZAD. If the status
                    ' differs, the method exits and the FrmReporte created above is never shown.
                    NombreReporteCrystal = "rptHojaTallerBitacoraServ.rpt"
                    If Trim(UCase(DameValorPedidoTaller(sPedido, "ESTATUS"))) <> "ACTUALIZAD" Then
                        MsgBox("La Solicitud No Tiene Estatus de Captura, No Es Posible Imprimirlo", vbCritical, "Estatus Incorrecto")
                        Exit Sub
                    End If
                Else
                    ' MO orders get no file name here, so NombreReporteCrystal keeps whatever
                    ' value it already held.
                    If TipoPedido <> "MO" Then
                        NombreReporteCrystal = "rptPedidosTallerServicio.rpt"
                    End If
                End If

                ' The report path is the configured GlbRutaAccesoReportes folder, a backslash, and
                ' the chosen file name.
                Reporte.Load(GlbRutaAccesoReportes & "\" & NombreReporteCrystal)
                Reporte.SetDataSource(dtTempPedidosAlmacen)
                'Cargar el Reporte  en el Visor
                FrmR.Visor.ReportSource = Reporte
                FrmR.WindowState = System.Windows.Forms.FormWindowState.Maximized
                FrmR.Show()
            End If

        End If
    End Sub
    Private Sub GenerarReporte()

    End Sub
    ''' <summary>
    ''' Returns SQL text for a report. Option 1 lists the lines of the order in sPedido, and option
    ''' 3 lists the header data of the service in MovimientoTaller. For any value other than 1 and
    ''' 3, the string stays empty.
    ''' </summary>
    Private Function EstableceSqlReporte(ByVal iOpt As Integer) As String

        Dim sQy As String = ""

        If iOpt = 1 Then

            sQy = sQy + " Select  R.movimiento,R.Folio,R.Id_Maquinaria,R.Folio,R.FechaRecepcion,coalesce(P.CodigoAutorizacion,0) as CodigoAutorizacion, "
            sQy = sQy + " R.Concepto,Coalesce(R.Comentarios,'') as Comentarios,C.id_cliente,C.nombre as Cliente,"
            sQy = sQy + " ST.Id_Sucursal as Taller,SP.Id_Sucursal as Almacen ,E.Id_Empresa, "
            sQy = sQy + " M2.marca,T.TipoMaquinaria,m3.modelo,M.serie,Coalesce(U.nombre,'') as Recibio,"
            ' This subquery gives the highest case number linked to the service movement, or 0
            ' when there is none.
            sQy = sQy + " (Select CoalEsce (Max(Caso),0) From Casos Where ServicioTaller = R.movimiento) As Caso ,"
            sQy = sQy + " P.Pedido,p.fecha as fechapedido,pd.Articulo,a.nombre as Descripcion,Pd.Pedida as cantidad,Pd.recibida as Entregada ,Pd.Pendiente as pendiente,devuelta, pd.PrecioVenta as precio ,pd.ImpIvaPrecioVenta as impuesto ,Pd.ImportePrecioVenta   as Importe,"
            sQy = sQy + " P.totalPrecioVenta,C.RFC as RFC_Cli,"
            ' The address parts are joined with +. Under SQL Server's default null handling, a
            ' NULL in any part makes the whole DirCliente NULL.
            sQy = sQy + " C.direccion + ' ' + C.entrecalles + ' ' + C.colonia + ' ' + C.ciudad + ' ' + C.edo + ' ' + C.pais + '      CP ' + C.cpostal  as DirCliente, "
            sQy = sQy + " COALESCE(Ta.solicitante,'') AS Solicitante,Coalesce(U2.nombre,'') as Autorizo,Em.Nombre  as Mecanico "
            ' The inner joins mean a service needs its machine, client, brand, model, type,
            ' company, both branches, the order and the order lines to appear at all. The left
            ' joins keep a row even without a mechanic, authorization or receiving user.
            sQy = sQy + " From RecepcionMaquinaria R  "
            sQy = sQy + " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria  "
            sQy = sQy + " inner join Clientes C on M.id_cliente=C.Id_cliente   "
            sQy = sQy + " inner join Marcas M2 on M.id_marca=M2.Id_marca  "
            sQy = sQy + " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo "
            sQy = sQy + " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria "
            sQy = sQy + " inner join Gob_Empresas  E on E.Id = R.Id_Empresa  "
            ' The same relation is joined twice. ST matches the workshop branch and SP matches the
            ' supplying branch, each also restricted to the service's company.
            sQy = sQy + " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
            sQy = sQy + " From "
            sQy = sQy + " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)ST"
            sQy = sQy + " ON ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa"
            sQy = sQy + " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
            sQy = sQy + " From "
            sQy = sQy + " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)SP"
            sQy = sQy + " ON SP.Id = R.Id_sucursal_Proveedor  and SP.Id_Empresa=E.Id_empresa"
            sQy = sQy + " inner join PedidosTaller  P on r.Movimiento  = P.Movimiento"
            sQy = sQy + " inner join PedidosTallerDet  Pd on P.pedido   = pd.pedido  "
            sQy = sQy + " inner join alm.Articulos A  on Pd.Articulo=A.Articulo "
            sQy = sQy + " left join  Nom_Empleados Em  on R.id_empleado=Em.Id_Empleado  "
            sQy = sQy + " left join  TareasAumentosLimites  Ta on Ta.idAumento =p.CodigoAutorizacion  "
            sQy = sQy + " left join Nom_Empleados U2 on Ta.idResponsable=U2.Id_Empleado  "
            sQy = sQy + " left join Nom_Empleados U on r.id_usuario_Recibio=u.Id_Empleado   "
            ' Single quotes are doubled before embedding, so a value like A'1 becomes A''1 inside
            ' the literal.
            sQy = sQy + " where P.pedido ='" & sPedido.Trim.Trim.Replace("'", "''") & "'"
            sQy = sQy + " Order By R.folio,Pd.Renglon"

        ElseIf iOpt = 2 Then


        ElseIf iOpt = 3 Then

            ' This branch uses the same header columns and joins as option 1, without the order,
            ' order lines and authorization tables.
            sQy = sQy + "  Select  R.movimiento,R.Folio,R.Id_Maquinaria,R.Folio,R.FechaRecepcion, "
            sQy = sQy + " R.Concepto,Coalesce(R.Comentarios,'') as Comentarios,C.id_cliente,C.nombre as Cliente, "
            sQy = sQy + " ST.Id_Sucursal as Taller,SP.Id_Sucursal as Almacen ,E.Id_Empresa,  M2.marca,T.TipoMaquinaria,"
            sQy = sQy + " m3.modelo,M.serie,Coalesce(U.nombre,'') as Recibio, (Select CoalEsce (Max(Caso),0) From Casos Where ServicioTaller = R.movimiento) As Caso , "
            sQy = sQy + " C.RFC as RFC_Cli, C.direccion + ' ' + C.entrecalles + ' ' + C.colonia + ' ' + C.ciudad + ' ' + C.edo + ' ' + C.pais + "
            sQy = sQy + " '      CP ' + C.cpostal  as DirCliente,  Em.Nombre  as Mecanico  "
            sQy = sQy + " From RecepcionMaquinaria R   "
            sQy = sQy + " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria   "
            sQy = sQy + " inner join Clientes C on M.id_cliente=C.Id_cliente    "
            sQy = sQy + " inner join Marcas M2 on M.id_marca=M2.Id_marca   "
            sQy = sQy + " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo  "
            sQy = sQy + " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria  "
            sQy = sQy + " inner join Gob_Empresas  E on E.Id = R.Id_Empresa   "
            sQy = sQy + " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
            sQy = sQy + " From "
            sQy = sQy + " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)ST"
            sQy = sQy + " ON ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa"
            sQy = sQy + " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
            sQy = sQy + " From "
            sQy = sQy + " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)SP"
            sQy = sQy + " ON SP.Id = R.Id_sucursal_Proveedor  and SP.Id_Empresa=E.Id_empresa"
            sQy = sQy + " left join  Nom_Empleados Em  on R.id_empleado=Em.Id_Empleado               "
            sQy = sQy + " left join Nom_Empleados U on r.id_usuario_Recibio=u.Id_Empleado               "
            ' The result is filtered by the current service movement instead of an order number.
            sQy = sQy + " where R.movimiento='" & MovimientoTaller.Trim.Trim.Replace("'", "''") & "'"
            sQy = sQy + " Order By R.folio"
        End If

        EstableceSqlReporte = sQy

    End Function

    Private Sub CmdReporte_Click(sender As Object, e As EventArgs) Handles CmdReporte.Click
        Dim TabSelecionada As String

        ' The selected tab's name is trimmed and upper-cased, so the comparisons below are not
        ' case-sensitive.
        TabSelecionada = SSTab.SelectedTab.Name.Trim.ToUpper

        If TabSelecionada = "TABSERVICIOS" Then
            ' A blank value, or none when no row was clicked yet, stops with a message.
            If Trim(MovimientoTaller).Length <= 0 Then
                MsgBox("No ahi ningun registro seleccionado, verifica la informacion", vbExclamation, "Reporte de Servicios")
                Exit Sub
            End If

            ' Clearing first stops rows from an earlier report from piling up, because Load adds
            ' to the existing contents.
            dtTempRptServicio.Clear()
            ' DataTable.Load reads the data reader returned by SP_RptMovtosTaller for this
            ' movement.
            dtTempRptServicio.Load(SP_RptMovtosTaller(MovimientoTaller))

            Dim FrmR As FrmReporte = New FrmReporte
            Dim NombreReporte As String = "RptMovtosTaller.rpt"

            Reporte.Load(GlbRutaAccesoReportes & "\" & NombreReporte)
            Reporte.SetDataSource(dtTempRptServicio)
            FrmR.Visor.ReportSource = Reporte
            FrmR.WindowState = System.Windows.Forms.FormWindowState.Maximized
            FrmR.Show()
        ElseIf TabSelecionada = "TABPEDIDOS" Then
            ' If the orders grid has no rows, nothing happens. Otherwise the selected order is
            ' printed.
            If GridPedidos.Rows.Count > 0 Then GeneraReportePedidos()
        End If
    End Sub

    ''' <summary>
    ''' The refresh button reloads only the grid of the tab that is currently selected.
    ''' </summary>
    Private Sub CmdRefrescar_Click(sender As Object, e As EventArgs) Handles CmdRefrescar.Click
        Dim TabSelecionada As String

        TabSelecionada = SSTab.SelectedTab.Name.Trim.ToUpper

        ' Any other tab name falls through, and nothing is reloaded.
        If TabSelecionada = "TABPEDIDOS" Then
            RellenaGridPedidos()
        ElseIf TabSelecionada = "TABSERVICIOS" Then
            RellenaGridServicios()
        End If

    End Sub

End Class
