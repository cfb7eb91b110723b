' Loads the workshop service receptions into GridServicios. It builds one SQL query over
' RecepcionMaquinaria joined to machinery, client, brand, model, type, company, branch, case and
' employee data, and adds optional filters from the form's controls. It runs the query and adds
' one grid row per record. Counts of ordered parts set each row's colour, the service type colours
' its own cell, and a cancelled status overrides the row colour. The caption then shows how many
' rows were loaded, and any error goes to one handler that closes the reader and shows the
' message.
Imports System.Data.SqlClient
Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    Private Sub RellenaGridServicios()
        ' Any error while building the query, running it or filling rows jumps to Falla. Rows
        ' already added before the error stay in the grid, because it was cleared earlier.
        On Error GoTo Falla

        Dim sql As String = " Select  E.id_empresa as Empresa,R.Caso,R.Folio ,R.Movimiento ,R.Estatus,"
        Dim Parametros As New List(Of SqlParameter)

        ' FolioCheck joins the inspection's Serie and Folio with '--' for this movement, and is
        ' '--' when no inspection exists.
        sql &= " Coalesce((Select Serie + '--' + convert(nvarchar(10),Folio)  from InspeccionMaq where Movimiento=R.movimiento),'--') as FolioCheck,  "
        sql &= " R.TipoServicio, R.FechaRecepcion, R.FechaCompromiso,"
        sql &= " R.Id_Maquinaria, M.serie,Coalesce(M.SerieMotor,'') as SerieMotor,Coalesce(M.SerieTransmision,'') as SerieTransmision,"
        sql &= " M2.Marca, T.TipoMaquinaria, M3.Modelo,"
        sql &= " C.id_cliente,C.nombre as Cliente,   R.Concepto, R.id_Empleado,"
        ' A mechanic id of zero or less shows 'No Especificado '. An id with no matching employee
        ' shows an empty name.
        sql &= " case when r.id_empleado <=0 then 'No Especificado ' else coalesce((select e.nombre  from Nom_Empleados e where e.id_empleado=r.id_empleado),'') end  as mecanico , "
        sql &= " ST.id_sucursal as Sucursal_Taller,SP.clave as CveSucursal_Proveedor,SP.id_sucursal as Sucursal_Proveedor ,     "
        sql &= " M2.marca,T.TipoMaquinaria,                 "


        sql &= " Ca.TipoCaso,Ca.EstatusCaso,  "
        sql &= " Coalesce(U.nombre,'') as Recibio,                       "

        sql &= " Coalesce(R.NumPedidos,0) as NumPedidos,"
        sql &= " Coalesce(R.CantidadArticulos,0) as CantidadArticulos,"
        sql &= " Coalesce(R.TotalHorasReales,0) as  TotalHorasReales,"
        sql &= " Coalesce(R.TotalHorasFacturables,0) as  TotalHorasFacturables,"
        sql &= " Coalesce(R.CostoNeto,0) as  CostoNeto,"
        sql &= " Coalesce(R.PrecioVentaNeto,0) as  PrecioVentaNeto,"

        sql &= " Coalesce((Select Usuario From Gob_Usuarios U1 Where U1.Id= R.Id_Usuario),'' )Usuario, M.Es_Propia   ,"
        sql &= " R.AutorizaFactura,R.Fum,"
        sql &= " (select count(L.Id) From Casos_Llamadas L where L.Caso=R.caso ) as Nllamadas,"
        sql &= " (select count(O.Id) From Casos_Observaciones O where O.Caso=R.caso ) as Ncomentarios,"

        ' The four counts below take only lines with a positive requested quantity whose status is
        ' neither 'Cancelado' nor 'Eliminado'. Art_Totales counts all such lines for the
        ' reception's movement.
        sql &= " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  "
        sql &= " where P.movimiento =R.movimiento and d.pedida>0 and d.estatus<>'Cancelado' and d.estatus<>'Eliminado' ) as Art_Totales, "
        sql &= " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  where P.movimiento =R.movimiento and d.pedida>0 and d.estatus<>'Cancelado'  and d.estatus<>'Eliminado' and "
        ' A line is pending when both Cotizacion and Factura are null, blank or start with X
        ' (case-insensitive).
        sql &= " (upper(d.Cotizacion) like 'X%' or d.Cotizacion is null or len(rtrim(d.Cotizacion)) =0) and (upper(d.Factura ) like 'X%' or d.Factura  is null or len(rtrim(d.Factura )) =0)) as Art_Pendientes, "
        sql &= " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  where P.movimiento =R.movimiento and d.pedida>0 and d.estatus<>'Cancelado'  and d.estatus<>'Eliminado' "
        ' A line is in quotation when Factura does not contain FACT and Cotizacion is not blank.
        ' It is invoiced when Factura contains FACT.
        sql &= " and d.Factura not like '%FACT%' and  len(rtrim(d.Cotizacion)) >0 ) as Art_enCotizacion, (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  "
        sql &= " where P.movimiento =R.movimiento and d.pedida>0 and d.estatus<>'Cancelado'  and d.estatus<>'Eliminado' and d.Factura like '%FACT%' ) as Art_Facturados, "
        sql &= " R.Accion "

        sql &= " From RecepcionMaquinaria R                "
        ' These are inner joins, so a reception missing its machine, client, brand, model, type or
        ' company row is left out of the list.
        sql &= " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria                                      "
        sql &= " inner join Clientes C on M.id_cliente=C.Id_cliente                                                "
        sql &= " inner join Marcas M2 on M.id_marca=M2.Id_marca                                                    "
        sql &= " inner join ModeloMaquinaria  M3 on M.Id_Modelo = M3.Id_modelo                                     "
        sql &= " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria                         "
        sql &= " inner join Gob_Empresas  E on E.Id = R.Id_Empresa                                         "
        ' This derived table maps each company's branch relation id to the branch id. It is joined
        ' twice, as ST for the workshop and SP for the supplier, and each join must match the
        ' reception's company or the reception is dropped.
        sql &= " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        sql &= " From "
        sql &= " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)ST"
        sql &= " ON ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa"


        sql &= " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        sql &= " From "
        sql &= " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)SP"
        sql &= " ON SP.Id = R.Id_sucursal_Proveedor  and SP.Id_Empresa=E.Id_empresa"

        ' These are left joins, so receptions without a case or receiving employee still appear,
        ' with null case fields and an empty Recibio.
        sql &= " left join Casos  Ca on Ca.Caso =R.Caso     "

        sql &= " left join Nom_Empleados U on r.id_usuario_Recibio=u.id_empleado "

        ' Receptions with an empty folio are never listed.
        sql &= " Where R.Folio <> ''  "

        If chk_EsPropiaFiltro.Checked Then sql &= " and  M.Es_Propia =1 "
        If TxtSerieFiltro.Text.Trim.Length > 0 Then
            ' The serial filter is a substring match on the trimmed text, so "45" matches "A-456".
            sql &= " And M.Serie like '%' + @Serie + '%'"
            Parametros.Add(New SqlParameter("@Serie", Me.TxtSerieFiltro.Text.Trim))
        End If
        If Trim(CboEstatus.Text) <> "TODOS" Then
            sql &= " And R.Estatus = @Estatus                     "
            Parametros.Add(New SqlParameter("@Estatus", CboEstatus.Text))
        End If

        ' The company filter is always applied, using the company selected on the main MDI form.
        sql &= " And  E.ID = @Empresa                    "
        Parametros.Add(New SqlParameter("@Empresa", Convert.ToString(dalneZa.MdiPrincipal.CboEmpresas.SelectedValue)))
        If txtId_ClienteFiltro.Text.Length > 0 Then
            sql &= " And  C.id_cliente =@Cliente         "
            Parametros.Add(New SqlParameter("@Cliente", txtId_ClienteFiltro.Text))
        End If
        ' The workshop filter is skipped when the selected value is "0" or blank.
        If CboTallerFiltro.SelectedValue <> "0" And CboTallerFiltro.SelectedValue.ToString.Trim.Length > 0 Then
            sql &= " And R.Id_Sucursal_Taller = @Taller"
            Parametros.Add(New SqlParameter("@Taller", Convert.ToString(CboTallerFiltro.SelectedValue)))
        End If
        If CboMarcaFiltro.SelectedValue <> 0 And CboMarcaFiltro.SelectedValue.ToString.Trim.Length > 0 Then
            sql &= " And M2.id_marca = @Marca"
            Parametros.Add(New SqlParameter("@Marca", Convert.ToString(CboMarcaFiltro.SelectedValue)))
        End If
        If CboTipoFiltro.SelectedValue <> 0 Then
            sql &= " And T.id_TipoMaquinaria = @Tipo"
            Parametros.Add(New SqlParameter("@Tipo", Convert.ToString(CboTipoFiltro.SelectedValue)))
        End If
        If CboModeloFiltro.SelectedValue <> 0 Then
            sql &= " And M3.id_modelo = @Modelo"
            Parametros.Add(New SqlParameter("@Modelo", Convert.ToString(CboModeloFiltro.SelectedValue)))
        End If
        If CboMecanico.SelectedValue <> 0 Then
            sql &= " And R.id_empleado= @Mecanico"
            Parametros.Add(New SqlParameter("@Mecanico", Convert.ToString(CboMecanico.SelectedValue)))
        End If
        If Len(Trim(txtMovFiltro.Text)) > 0 Then
            ' The movement filter has a wildcard only at the front, so it is a suffix match: "123"
            ' matches "M-0123" but not "1234".
            sql &= " And R.movimiento like '%' + @Movimiento"
            Parametros.Add(New SqlParameter("@Movimiento", txtMovFiltro.Text))
        End If

        ' The checked service-type boxes build an IN list from fixed literals, so no parameters
        ' are needed. With Facturable and Garantia checked it becomes " 'FACTURABLE' ,'GARANTIA'".
        ' When nothing is checked, all types are listed.
        Dim sqlTS As String = ""
        If chk_SeFacturable.Checked Then sqlTS = sqlTS & " 'FACTURABLE'"

        If chk_SePropio.Checked Then
            If Len(Trim(sqlTS)) > 0 Then
                sqlTS = sqlTS & ",'PROPIO'"
            Else
                sqlTS = sqlTS & "  'PROPIO'"
            End If
        End If
        If chk_SeGarantia.Checked Then
            If Len(Trim(sqlTS)) > 0 Then
                sqlTS = sqlTS & " ,'GARANTIA'"
            Else
                sqlTS = sqlTS & "  'GARANTIA'"
            End If
        End If

        If chk_SeReproceso.Checked Then
            If Len(Trim(sqlTS)) > 0 Then
                sqlTS = sqlTS & " ,'REPROCESO'"
            Else
                sqlTS = sqlTS & "  'REPROCESO'"
            End If
        End If

        If chk_SeConcesion.Checked Then
            If Len(Trim(sqlTS)) > 0 Then
                sqlTS = sqlTS & " ,'CONCESION'"
            Else
                sqlTS = sqlTS & "  'CONCESION'"
            End If
        End If

        If chk_SePDI.Checked Then
            If Len(Trim(sqlTS)) > 0 Then
                sqlTS = sqlTS & " ,'PDI'"
            Else
                sqlTS = sqlTS & "  'PDI'"
            End If
        End If
        If chk_VtaAnticipada.Checked Then
            If Len(Trim(sqlTS)) > 0 Then
                sqlTS = sqlTS & " ,'VTA_ANTICIPADA'"
            Else
                sqlTS = sqlTS & "  'VTA_ANTICIPADA'"
            End If
        End If

        If Len(Trim(sqlTS)) > 0 Then
            sql &= " And R.TipoServicio in (" & sqlTS & ")"
        End If


        ' The command gets every parameter collected above, one for each filter that was added to
        ' the text.
        sql &= " Order By R.folio,R.FechaRecepcion "
        ' Runs on the connection returned by Conexiones.Glb_cnnServer.
        Dim cmd As New SqlCommand(sql, Conexiones.Glb_cnnServer())
        cmd.Parameters.AddRange(Parametros.ToArray())
        Dim Rs As SqlDataReader
        Rs = cmd.ExecuteReader
        Dim Renglon As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        ' Clearing first means each call replaces the listing instead of adding to it.
        If Me.GridServicios.Rows.Count >= 0 Then
            Me.GridServicios.Rows.Clear()
        End If

        If Rs.HasRows = True Then
            ' These hold the part counts from the current record for the row colouring after the
            ' row is added.
            Dim Art_totales As Double
            Dim Art_Pendientes As Double
            Dim Art_Facturados As Double
            While Rs.Read
                Dim Nllamadas As Integer
                Dim Ncomentarios As Integer
                Dim Accion As String = Rs!Accion

                Art_totales = Rs!Art_Totales

                Art_Pendientes = Rs!Art_Pendientes
                Art_Facturados = Rs!Art_Facturados
                Nllamadas = Rs!Nllamadas
                Ncomentarios = Rs!NComentarios
                ' The argument order must follow the grid's column order. The styling below relies
                ' on it: cells 0–3 are Folio, Accion, Caso and FolioCheck, and cell 4 is
                ' TipoServicio. Dates show as dd/MM/yyyy, and the last-change timestamp also shows
                ' the time.
                Me.GridServicios.Rows.Add(Convert.ToInt32(Rs!Folio), Accion, _
                                          Rs!Caso, _
                                          Rs!FolioCheck, _
                                          Trim(Rs!TipoServicio), _
                                          Trim(Rs!Movimiento), _
                                          Format(Rs!FechaRecepcion, "dd/MM/yyyy"), _
                                          Format(Rs!FechaCompromiso, "dd/MM/yyyy"), _
                                          Nllamadas, Ncomentarios, _
                                          Trim(Rs!Id_Maquinaria), _
                                          Trim(Rs!Serie), _
                                          Trim(Rs!SerieMotor), _
                                          Trim(Rs!SerieTransmision), _
                                          Trim(Rs!Marca), _
                                          Trim(Rs!TipoMaquinaria), _
                                          Trim(Rs!Modelo), Trim(Rs!Id_Cliente), Trim(Rs!Cliente), _
                                          Trim(Rs!Concepto), _
                                          Trim(Rs!Id_Empleado), _
                                          Trim(Rs!Mecanico), _
                                          Trim(Rs!Sucursal_Taller), _
                                          Trim(Rs!Sucursal_Proveedor), _
                                          Rs!NumPedidos, Rs!CantidadArticulos, Rs!TotalHorasReales, Rs!TotalHorasFacturables, _
                                          FormatNumber(Rs!CostoNeto, 2), _
                                          FormatNumber(Rs!PrecioVentaNeto, 2), _
                                          Rs!Estatus, Format(Rs!fum, "dd/MM/yyyy HH:mm:ss"), _
                                          Rs!Es_propia, _
                                          Rs!TipoCaso, _
                                          Rs!EstatusCaso)
                ' Row colour from part counts. With 5 lines and 5 invoiced the row is LimeGreen.
                ' With 5 lines, 2 pending and 3 invoiced it is Orange. With 5 lines and none
                ' invoiced it is LightYellow, and with no lines it is LightGray.
                If Art_totales > 0 Then
                    If Art_totales = Art_Facturados And Art_totales > 0 Then
                        GridServicios.Rows(GridServicios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LimeGreen
                    Else
                        If Art_Pendientes > 0 And Art_Facturados > 0 Then
                            GridServicios.Rows(GridServicios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Orange
                        Else
                            GridServicios.Rows(GridServicios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightYellow
                        End If

                    End If
                Else
                    GridServicios.Rows(GridServicios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                End If
                ' Only the service-type cell is coloured here, and types not listed keep the row
                ' colour. Trim and UCase make the match ignore padding and case.
                Select Case Trim(UCase(Rs!TipoServicio))
                    Case "GARANTIA"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.DarkSlateGray
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White
                    Case "PROPIO"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.Yellow
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.Black
                    Case "FACTURABLE"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.SaddleBrown
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White
                    Case "REPROCESO"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.SaddleBrown
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White
                    Case "VTA_ANTICIPADA"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.PaleTurquoise
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White
                    Case "CONCESION"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.Coral
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White
                    Case "PDI"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.Brown
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White
                End Select

                ' This runs after the part-count colouring, so a cancelled service always shows
                ' black with red text, whatever its part counts.
                Select Case Trim(UCase(Rs!Estatus))
                    Case "CANCELADO"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Black
                        GridServicios.Rows(GridServicios.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Red

                End Select

                ' This runs after every other colouring in the loop, so the first four cells end
                ' up white whatever the row colour is, except the mark of a service with no case.
                GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(0).Style.BackColor = Color.White
                GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(1).Style.BackColor = Color.White
                GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(2).Style.BackColor = Color.White
                GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(3).Style.BackColor = Color.White
                ' When the case is "0", the second cell turns DarkOrchid after the whitening
                ' above.
                If Trim(Rs!caso) = "0" Then
                    GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(1).Style.BackColor = Color.DarkOrchid
                End If
                ' Renglon counts the rows added and feeds the caption.
                Renglon += 1


            End While

        End If
        ' With 12 records the caption reads the product name followed by " (12) Registros
        ' Encontrados ".
        Me.Text = My.Application.Info.ProductName & " (" & Renglon & ") Registros Encontrados "
        Me.Cursor = Cursors.Default
        Rs.Close()
        Rs = Nothing
        ' The AutorizaFactura field is reset to "NO" after each successful load.
        AutorizaFactura = "NO"
        Exit Sub
Falla:
        ' Rs is Nothing when the failure came before ExecuteReader, so it is only closed when a
        ' reader exists.
        If Not Rs Is Nothing Then Rs.Close()
        Rs = Nothing
        Me.Cursor = Cursors.Default
        ' The cursor is restored before the message box so the user is not left with the wait
        ' cursor.
        MsgBox(Err.Description, , "Error (RellenaGridPedidos)")
    End Sub

End Class
