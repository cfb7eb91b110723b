' Builds two outputs for the cases form: a summary report of workshop-service cases and an Excel
' export of the grid. The report handler turns the priority, status, creator, client, text and
' date controls into WHERE clauses on one large query. It copies each result row into the
' dtTempRptCasosResumido table and binds that table to a Crystal report shown in a new maximized
' FrmReporte window. Both handlers show a wait cursor while they work.
Imports System.Data.SqlClient
Partial Public Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the query on the shared Glb_cnnServer connection, which must already be open for
    ''' ExecuteReader to succeed. The report is shown only when at least one case matches; with no
    ''' matches the table is cleared and nothing else happens.
    ''' </summary>
    Private Sub CmdResumidoServicio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdResumidoServicio.Click
        Dim Sql, sFiltroEstatus, sFiltroPrioridad As String
        Sql = ""
        sFiltroEstatus = ""
        sFiltroPrioridad = ""
        ' Builds a quoted, comma-separated list for an SQL IN clause. With Alta and Baja checked
        ' this gives 'ALTA','BAJA', and the first checked box sets the list without a leading
        ' comma.
        If chkPrioridadTodos.Checked = False Then
            If chkPrioridadAlta.Checked = True Then sFiltroPrioridad = "'ALTA'"
            If chkPrioridadNormal.Checked = True Then If sFiltroPrioridad.Trim.Length <= 0 Then sFiltroPrioridad = "'NORMAL'" Else sFiltroPrioridad = sFiltroPrioridad & ",'NORMAL'"
            If chkPrioridadBaja.Checked = True Then If sFiltroPrioridad.Trim.Length <= 0 Then sFiltroPrioridad = "'BAJA'" Else sFiltroPrioridad = sFiltroPrioridad & ",'BAJA'"
        End If
        If chkEstatusTodos.Checked = False Then
            If chkEstatusActivo.Checked = True Then sFiltroEstatus = "'ACTIVO'"
            If chkEstatusCancelado.Checked = True Then If sFiltroEstatus.Trim.Length <= 0 Then sFiltroEstatus = "'CANCELADO'" Else sFiltroEstatus = sFiltroEstatus & ",'CANCELADO'"
            If chkEstatusDetenido.Checked = True Then If sFiltroEstatus.Trim.Length <= 0 Then sFiltroEstatus = "'DETENIDO'" Else sFiltroEstatus = sFiltroEstatus & ",'DETENIDO'"
            If chklEstatusFinalizado.Checked = True Then If sFiltroEstatus.Trim.Length <= 0 Then sFiltroEstatus = "'FINALIZADO'" Else sFiltroEstatus = sFiltroEstatus & ",'FINALIZADO'"
        End If

        ' Caso is converted to text so it can be trimmed and stored as the report's folio. The Se
        ' columns come from a LEFT JOIN, so COALESCE puts '' in place of NULL for cases that have
        ' no machinery reception.
        Sql = "  Select convert(nvarchar(10),Caso) as Caso,ServicioTaller,  FechaCreacion ,"
        Sql = Sql & " COALESCE(Se.id_empresa,'') as Empresa ,coalesce(Se.Proveedor,'') as Proveedor,coalesce(Se.Taller ,'') as Taller ,     "
        Sql = Sql & " Casos.id_Cliente,      C.nombre As NomCliente,   "
        Sql = Sql & " coalesce(Se.Concepto,'') as Concepto ,       EstatusCaso,       id_FolioServicio,  Prioridad,"
        Sql = Sql & " AsignadoA, Id_MecanicoResponsable,  coalesce(Se.FechaRecepcion ,'') as FechaRecepcion ,"
        Sql = Sql & " coalesce(convert(nvarchar(10),Se.Id_Maquinaria),'') as id_maquinaria, coalesce(Se.marca,'') as Marca,coalesce(Se.tipomaquinaria,'') as TipoMaquinaria,coalesce(Se.modelo,'') as Modelo,coalesce(Se.Serie,'') as Serie,     "
        Sql = Sql & " coalesce(( Select nombre  From Gob_Usuarios N where N.id = Casos.Asignadoa),'') As Responsable,  "
        Sql = Sql & " coalesce(( Select nombre  From Nom_Empleados N where N.id_empleado = Se.id_empleado),'') As Mecanico,  "
        Sql = Sql & " coalesce(( Select nombre  From Gob_Usuarios N Where N.id = Casos.genera),'') As Genera  ,"
        ' MAX returns one value per case even when several order lines carry an invoice or
        ' quotation, so the subquery stays scalar.
        Sql = Sql & " COALESCE((Select MAX(D.Factura)  "
        Sql = Sql & " FROM  PedidosTallerDet D  "
        Sql = Sql & " inner join Pedidostaller P on P.Pedido=D.Pedido  "
        Sql = Sql & " Where P.Movimiento=CASOS.ServicioTaller ),'') AS FACTURA ,"
        Sql = Sql & " COALESCE((Select MAX(D.Cotizacion)  "
        Sql = Sql & " FROM  PedidosTallerDet D  "
        Sql = Sql & " inner join Pedidostaller P on P.Pedido=D.Pedido  "
        Sql = Sql & " Where P.Movimiento=CASOS.ServicioTaller ),'') AS COTIZACION,"
        ' Each article count covers only lines with a positive ordered quantity whose status is
        ' not Cancelado or Eliminado. Art_Pendientes counts lines whose quotation and invoice are
        ' both null, blank or start with X.
        Sql = Sql & " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  where P.movimiento =CASOS.ServicioTaller and d.pedida>0 and d.estatus<>'Cancelado' and d.estatus<>'Eliminado' ) as Art_Totales,"
        Sql = Sql & " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  where P.movimiento =CASOS.ServicioTaller and d.pedida>0 and d.estatus<>'Cancelado'  and d.estatus<>'Eliminado' and (upper(d.Cotizacion) like 'X%' or d.Cotizacion is null or len(rtrim(d.Cotizacion)) =0) and (upper(d.Factura ) like 'X%' or d.Factura  is null or len(rtrim(d.Factura )) =0)) as Art_Pendientes,"
        ' A line counts as invoiced when Factura contains FACT. Under SQL three-valued logic, a
        ' NULL Factura fails both NOT LIKE and LIKE, so that line appears in neither this count
        ' nor Art_Facturados.
        Sql = Sql & " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  where P.movimiento =CASOS.ServicioTaller and d.pedida>0 and d.estatus<>'Cancelado'  and d.estatus<>'Eliminado' and d.Factura not like '%FACT%' and  len(rtrim(d.Cotizacion)) >0 ) as Art_enCotizacion,"
        Sql = Sql & " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  where P.movimiento =CASOS.ServicioTaller and d.pedida>0 and d.estatus<>'Cancelado'  and d.estatus<>'Eliminado' and d.Factura like '%FACT%' ) as Art_Facturados"
        ' The INNER JOIN to Clientes drops any case whose client id has no matching client row.
        Sql = Sql & " From Clientes C "
        Sql = Sql & " inner join Casos Casos on C.id_cliente =Casos.id_Cliente "
        Sql = Sql & " Left Join "
        ' Derived table that joins a machinery reception to its company, both branches of that
        ' company, and the machine's brand, model and type. It is matched to a case through the
        ' reception's Movimiento equal to Casos.ServicioTaller.
        Sql = Sql & " (Select R.Movimiento ,R.FechaRecepcion,  E.id_empresa,St.id_sucursal as Taller,Sp.id_sucursal as Proveedor,R.Concepto ,"
        Sql = Sql & " R.Id_Maquinaria,M2.Marca, T.TipoMaquinaria, M3.Modelo, M.Serie,R.id_empleado "
        Sql = Sql & " From RecepcionMaquinaria  R"
        Sql = Sql & " inner join Empresas  E on E.Id = R.Id_Empresa         "
        Sql = Sql & " inner join Sucursales  ST on ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa     "
        Sql = Sql & " inner join Sucursales  SP on SP.Id = R.Id_sucursal_Proveedor  And SP.Id_Empresa=E.Id_empresa"
        Sql = Sql & " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria      "
        Sql = Sql & " inner join Marcas M2 on M.id_marca=M2.Id_marca                    "
        Sql = Sql & " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo      "
        Sql = Sql & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria  "
        Sql = Sql & " ) Se on Se.Movimiento  =Casos.ServicioTaller"
        Sql = Sql & " Where  Casos.TipoCaso='SERVICIO TALLER'"


        Dim sFiltro As String = ""
        Dim cmd2 As SqlCommand
        Dim lector2 As SqlDataReader
        ' Searching by CASO needs an exact case number. Otherwise the text matches the service
        ' folio: exactly when the text equals zero, and as a suffix in all other cases, so 123
        ' matches folios ending in 123.
        If TxtFiltro.Text.Trim.Length > 0 Then
            If CboFiltrar.Text.Trim.ToUpper = "CASO" Then
                sFiltro = sFiltro & " And Casos.Caso = @Filtro"
            Else
                If TxtFiltro.Text = 0 Then
                    Sql = Sql & " And Casos.id_FolioServicio = @Filtro"
                Else
                    sFiltro = sFiltro & " And Casos.id_FolioServicio like '%' + @Filtro"
                End If
            End If
        End If
        If sFiltro.Trim.Length > 0 Then Sql = Sql & sFiltro
        ' The client id is passed as a parameter. The status, priority, creator and date values
        ' are written into the SQL text directly.
        If Trim(TxtIdClienteConsulta.Text) <> "" Then
            Sql = Sql & " And Casos.id_Cliente = @IdCliente"
        End If
        If chkEstatusTodos.Checked = False Then
            If sFiltroEstatus.Trim.Length <= 0 Then sFiltroEstatus = "''"
            Sql = Sql & " And Casos.EstatusCaso IN (" & Trim(sFiltroEstatus) & ")"
        End If
        ' A selected value of zero means no creator filter.
        If CboGenero.SelectedValue <> 0 Then
            Sql = Sql & " And  Casos.Genera = " & CboGenero.SelectedValue
        End If
        If chkPrioridadTodos.Checked = False Then
            If sFiltroPrioridad.Trim.Length <= 0 Then sFiltroPrioridad = "''"
            Sql = Sql & " And Casos.Prioridad IN (" & Trim(sFiltroPrioridad) & ")"
        End If
        'FILTRAR POR FECHAS
        If chkPorFechas.Checked Then
            ' The end bound is the last second of the DpFechaFin day.
            Sql = Sql & " And Casos.FechaCreacion  >= '" & Format(CDate(DpFechaIni.Value), "yyyy/MM/dd") & "'      "
            Sql = Sql & " And Casos.FechaCreacion  <= '" & Format(CDate(DpFechaFin.Value), "yyyy/MM/dd") & " 23:59:59'      "
        End If
        Sql = Sql & " Order By Caso Desc    "

        cmd2 = New SqlCommand(Sql, Glb_cnnServer)
        ' Parameters are added under the same tests that appended @Filtro and @IdCliente. If the
        ' two tests drift apart, the command either references an undeclared variable or carries
        ' an unused parameter.
        If TxtFiltro.Text.Trim.Length > 0 Then cmd2.Parameters.AddWithValue("@Filtro", Trim(TxtFiltro.Text))
        If Trim(TxtIdClienteConsulta.Text) <> "" Then cmd2.Parameters.AddWithValue("@IdCliente", Trim(TxtIdClienteConsulta.Text))
        lector2 = cmd2.ExecuteReader
        Cursor = Cursors.WaitCursor
        ' Clearing first ensures each click reports only the current query's rows and never stacks
        ' them onto an earlier run.
        dtTempRptCasosResumido.Rows.Clear()
        If lector2.HasRows = True Then
            Do While lector2.Read
                rowTemp = dtTempRptCasosResumido.NewRow
                ' Text fields are trimmed and the client name is upper-cased. The date fields are
                ' formatted as yyyy/MM/dd strings, matching the format used in the date filter.
                rowTemp("FolioCaso") = Trim(lector2.Item("Caso"))
                rowTemp("ServicioTaller") = Trim(lector2.Item("ServicioTaller"))
                rowTemp("FechaAltaCaso") = Format(lector2.Item("FechaCreacion"), "yyyy/MM/dd")
                rowTemp("Empresa") = Trim(lector2.Item("Empresa"))
                rowTemp("Sucursal_Taller") = Trim(lector2.Item("Taller"))
                rowTemp("Sucursal_Proveedor") = Trim(lector2.Item("Proveedor"))
                rowTemp("Id_Cliente") = Trim(lector2.Item("Id_Cliente"))
                rowTemp("Cliente") = Trim(lector2.Item("NomCliente").ToString.ToUpper)
                rowTemp("Id_Maquinaria") = lector2.Item("Id_Maquinaria")
                rowTemp("TipoMaquinaria") = Trim(lector2.Item("TipoMaquinaria"))
                rowTemp("Marca") = Trim(lector2.Item("Marca"))
                rowTemp("Modelo") = Trim(lector2.Item("Modelo"))
                rowTemp("Serie") = Trim(lector2.Item("Serie"))
                rowTemp("ConceptoServicio") = Trim(lector2.Item("Concepto"))
                rowTemp("FechaRecepcion") = Format(lector2.Item("FechaRecepcion"), "yyyy/MM/dd")
                rowTemp("EstatusCaso") = Trim(lector2.Item("EstatusCaso"))
                rowTemp("Genera") = Trim(lector2.Item("Genera"))
                rowTemp("Responsable") = Trim(lector2.Item("Responsable"))
                rowTemp("Mecanico") = Trim(lector2.Item("Mecanico"))
                ' Invoice, quotation and the four counts are copied without trimming, keeping the
                ' values the query returned.
                rowTemp("Factura") = lector2.Item("Factura")
                rowTemp("Cotizacion") = lector2.Item("Cotizacion")
                rowTemp("Art_Totales") = lector2.Item("Art_Totales")
                rowTemp("Art_Pendientes") = lector2.Item("Art_Pendientes")
                rowTemp("Art_enCotizacion") = lector2.Item("Art_enCotizacion")
                rowTemp("Art_Facturados") = lector2.Item("Art_Facturados")

                dtTempRptCasosResumido.Rows.Add(rowTemp)
            Loop
            ' Runs with the selected company's name before the formula fields below are filled
            ' from the Glb_ company values.
            DatosEmpresa(MdiPrincipal.CboEmpresas.Text.Trim)
            Dim Reporte_XYZ As New FrmReporte
            NombreReporteCrystal = "rptCasosServicioResumido.rpt"
            Reporte.Load(GlbRutaAccesoReportes & "\" & NombreReporteCrystal)
            ' Each formula is set to text wrapped in single quotes, so Crystal evaluates it as a
            ' string literal in the report header.
            Reporte.DataDefinition.FormulaFields.Item("GLb_NombreEmpresa").Text = "'" & Trim(GLb_NombreEmpresa) & "'"
            Reporte.DataDefinition.FormulaFields.Item("Detalle1").Text = "'" & Trim(Glb_CiudadEdoPaisEmpresa) & "'"
            Reporte.DataDefinition.FormulaFields.Item("Detalle2").Text = "'" & Trim(Glb_DomicilioEmpresa) & "'"
            Reporte.DataDefinition.FormulaFields.Item("RFCEmpresa").Text = "'" & Trim(Glb_Rfc_Empresa) & "'"
            Reporte.DataDefinition.FormulaFields.Item("TelEmpresa").Text = "'" & Trim(Glb_TelefonoEmpresa) & "'"
            ' The report reads the in-memory table filled above rather than querying the database
            ' itself.
            Reporte.SetDataSource(dtTempRptCasosResumido)
            Reporte_XYZ.Visor.ReportSource = Reporte
            Reporte_XYZ.WindowState = FormWindowState.Maximized
            Reporte_XYZ.Show()
        End If
        ' Closes the reader whether or not a report was shown, freeing the shared connection for
        ' its next command.
        lector2.Close()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Asks for confirmation and then passes the grid, the form and an empty string to
    ''' ExportaraExcel, so the export covers the rows the grid currently shows.
    ''' </summary>
    Private Sub btnExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarExcel.Click
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", vbYesNo + vbQuestion, "Exportar a Excel") = vbYes Then
            Cursor = Cursors.WaitCursor
            Call ExportaraExcel(Me.Grid, Me, "")
            Cursor = Cursors.Default
        End If
    End Sub

End Class
