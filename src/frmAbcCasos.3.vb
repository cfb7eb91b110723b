' Builds the case search query from the form's filter controls, then fills the case grid and three
' detail grids through the connection held in Glb_cnnServer. EstableceSql turns each checkbox
' group into a quoted IN list and the text boxes into WHERE conditions. RellenaGrid runs that
' query with option 0 and colour-codes the type, priority and status cells. The other routines
' load a service's order lines and a case's calls and observations, each passing its value as a
' bound parameter. RellenaGrid, RellenaGridLlamadas and RellenaGridComentarios each rewrite the
' form caption with their own count, so the one called last decides what the caption shows.
Imports System.Data.SqlClient
Partial Public Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the SELECT text for the case list. With iOpt 0 it applies every filter on the form
    ''' and sorts by Caso descending. Any other iOpt skips the filters and returns only the case
    ''' whose Caso equals iCaso, with no sorting. The three IN lists are always built first, but
    ''' only option 0 reads them.
    ''' </summary>
    Private Function EstableceSql(ByVal iOpt As Integer, ByVal iCaso As String) As String
        Dim iSQL As String
        Dim sEstatus As String = ""
        Dim sTipoCaso As String = ""
        Dim sPrioridad As String = ""

        If chkPrioridadTodos.Checked = False Then
            If chkPrioridadAlta.Checked = True Then
                sPrioridad = "'ALTA'"
            End If

            If chkPrioridadNormal.Checked = True Then
                If sPrioridad.Trim.Length <= 0 Then
                    sPrioridad = "'NORMAL'"
                Else
                    sPrioridad = sPrioridad & ",'NORMAL'"
                End If
            End If

            If chkPrioridadBaja.Checked = True Then
                If sPrioridad.Trim.Length <= 0 Then
                    sPrioridad = "'BAJA'"
                Else
                    sPrioridad = sPrioridad & ",'BAJA'"
                End If
            End If
        End If

        ' Same pattern for case type. Only three types can be picked here, while RellenaGrid also
        ' colours SERVICIO CAMPO.
        If chkTipoTodos.Checked = False Then
            If chkTipoInformacion.Checked = True Then
                sTipoCaso = "'INFORMACION'"
            End If

            If chkTipoProblema.Checked = True Then
                If sTipoCaso.Trim.Length <= 0 Then
                    sTipoCaso = "'PROBLEMA'"
                Else
                    sTipoCaso = sTipoCaso & ",'PROBLEMA'"
                End If
            End If

            If chkTipoServicioTaller.Checked = True Then
                If sTipoCaso.Trim.Length <= 0 Then
                    sTipoCaso = "'SERVICIO TALLER'"
                Else
                    sTipoCaso = sTipoCaso & ",'SERVICIO TALLER'"
                End If
            End If
        End If

        ' Status list from four boxes; for example, Activo and Detenido checked give
        ' 'ACTIVO','DETENIDO'.
        If chkEstatusTodos.Checked = False Then
            If chkEstatusActivo.Checked = True Then
                sEstatus = "'ACTIVO'"
            End If

            If chkEstatusCancelado.Checked = True Then
                If sEstatus.Trim.Length <= 0 Then
                    sEstatus = "'CANCELADO'"
                Else
                    sEstatus = sEstatus & ",'CANCELADO'"
                End If
            End If


            If chkEstatusDetenido.Checked = True Then
                If sEstatus.Trim.Length <= 0 Then
                    sEstatus = "'DETENIDO'"
                Else
                    sEstatus = sEstatus & ",'DETENIDO'"
                End If
            End If

            If chklEstatusFinalizado.Checked = True Then
                If sEstatus.Trim.Length <= 0 Then
                    sEstatus = "'FINALIZADO'"
                Else
                    sEstatus = sEstatus & ",'FINALIZADO'"
                End If
            End If
        End If

        ' The client name comes from an inner join with Clientes, so a case whose id_Cliente has
        ' no match there is left out. Of the three name subqueries, only UsuarioGenera is
        ' coalesced to ''. The responsible user and mechanic can come back NULL, which RellenaGrid
        ' shows as SIN ASIGNAR.
        iSQL = ""
        iSQL = iSQL & " Select Caso, "
        iSQL = iSQL & " FechaCreacion,    "
        iSQL = iSQL & " Casos.id_Cliente, "
        iSQL = iSQL & " ServicioTaller,   "
        iSQL = iSQL & " C.nombre As NomCliente,  "
        iSQL = iSQL & " TipoCaso,         "
        iSQL = iSQL & " Descripcion,      "
        iSQL = iSQL & " EstatusCaso,      "
        iSQL = iSQL & " id_FolioServicio, "
        iSQL = iSQL & " Prioridad,        "
        iSQL = iSQL & " Casos.Genera,     "
        iSQL = iSQL & " AsignadoA, Id_MecanicoResponsable,        "
        iSQL = iSQL & " ( Select nombre  From Gob_Usuarios N where N.id = Casos.Asignadoa) As UsuarioResponsable, "
        iSQL = iSQL & " ( Select nombre   From Nom_Empleados N where N.id_empleado = Casos.id_MecanicoResponsable) As MecanicoResponsable, "
        iSQL = iSQL & " Casos.Fum, Casos.id_Usuario,          "
        iSQL = iSQL & " Casos.ChecaVence, Casos.FechaVence,   "
        iSQL = iSQL & " Coalesce(( Select nombre  From Gob_Usuarios N Where N.id = Casos.genera),'') As UsuarioGenera "
        iSQL = iSQL & " From Clientes C, Casos       "
        iSQL = iSQL & " Where Casos.Id_Cliente = C.id_Cliente "

        If iOpt = 0 Then
            If TxtFiltro.Text.Trim.Length > 0 Then
                ' A search by case number returns at once. The client, status, type, generator,
                ' priority and date filters are all skipped, and so is the ordering. Quotes in the
                ' text are doubled so they stay inside the literal.
                If CboFiltrar.Text.Trim.ToUpper = "CASO" Then
                    iSQL = iSQL & " And Casos.Caso = '" & Trim(TxtFiltro.Text).Replace("'", "''") & "'"
                    EstableceSql = iSQL
                    Exit Function
                End If

                ' Any other filter text searches the service folio. A value equal to zero is
                ' matched exactly; anything else matches folios ending in it, so 45 matches
                ' '1045'.
                If TxtFiltro.Text = 0 Then
                    iSQL = iSQL & " And Casos.id_FolioServicio ='" & Trim(TxtFiltro.Text).Replace("'", "''") & "'"
                Else
                    iSQL = iSQL & " And Casos.id_FolioServicio like '%" & Trim(TxtFiltro.Text).Replace("'", "''") & "'"
                End If
            End If

            If Trim(TxtIdClienteConsulta.Text) <> "" Then
                iSQL = iSQL & " And Casos.id_Cliente = '" & Trim(TxtIdClienteConsulta.Text).Replace("'", "''") & "'"
            End If

            If chkEstatusTodos.Checked = False Then
                If sEstatus.Trim.Length <= 0 Then
                    sEstatus = "''"
                End If
                iSQL = iSQL & " And Casos.EstatusCaso IN (" & Trim(sEstatus) & ")"
            End If

            If chkTipoTodos.Checked = False Then
                If sTipoCaso.Trim.Length <= 0 Then
                    sTipoCaso = "''"
                End If
                iSQL = iSQL & " And Casos.TipoCaso IN (" & Trim(sTipoCaso) & ")"
            End If

            ' A selected value of 0 means no filter. Any other value is appended unquoted, as a
            ' number.
            If CboGenero.SelectedValue <> 0 Then
                iSQL = iSQL & " And  Casos.Genera = " & CboGenero.SelectedValue
            End If

            If chkPrioridadTodos.Checked = False Then
                If sPrioridad.Trim.Length <= 0 Then
                    sPrioridad = "''"
                End If
                iSQL = iSQL & " And Casos.Prioridad IN (" & Trim(sPrioridad) & ")"
            End If

            ' The start bound is inclusive from midnight of the DpFechaIni day. Both dates are
            ' written as yyyy/MM/dd text for the server to convert.
            If chkPorFechas.Checked = True Then
                ' The end bound is the last second of the DpFechaFin day.
                iSQL = iSQL & " And Casos.FechaCreacion  >= '" & Format(DpFechaIni.Value, "yyyy/MM/dd") & "'      "
                iSQL = iSQL & " And Casos.FechaCreacion  <= '" & Format(DpFechaFin.Value, "yyyy/MM/dd") & " 23:59:59'      "
            End If
            iSQL = iSQL & " Order By Caso Desc    "
        Else
            ' Option 1 path: only the single case is selected, with none of the form's filters.
            iSQL = iSQL & " And Casos.Caso = '" & Trim(iCaso).Replace("'", "''") & "'"
        End If

        EstableceSql = iSQL
    End Function
    ''' <summary>
    ''' The refresh button reruns the search with the current filter settings.
    ''' </summary>
    Private Sub CmdRefrescar_Click(sender As Object, e As EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()
    End Sub
    ''' <summary>
    ''' Fills Grid with the cases matched by EstableceSql(0). Any runtime error jumps to SalirTabla,
    ''' which closes the reader, restores the cursor and shows the error text.
    ''' </summary>
    Private Sub RellenaGrid()
        Dim iSQL As String
        On Error GoTo SalirTabla
        ' The 0 passed as iCaso becomes the string "0", but option 0 never reads it.
        iSQL = EstableceSql(0, 0)

        Dim SqlComando As SqlCommand
        Dim SqlLector As SqlClient.SqlDataReader

        Me.Cursor = Cursors.WaitCursor
        SqlComando = New SqlCommand(iSQL, Glb_cnnServer)
        SqlLector = SqlComando.ExecuteReader
        Dim iReg As Integer = 0

        Dim sAsignado As String = ""
        Dim sMecanico As String = ""
        Barra.Value = 0
        ' The grid is cleared before reading, so if an error occurs mid-read, the rows added so
        ' far stay visible.
        Grid.Rows.Clear()
        If SqlLector.HasRows Then
            Do While SqlLector.Read
                ' A case with no assigned user or mechanic shows SIN ASIGNAR instead of a null.
                If IsDBNull(SqlLector("UsuarioResponsable")) Then
                    sAsignado = "SIN ASIGNAR"
                Else
                    sAsignado = Trim(SqlLector("UsuarioResponsable"))
                End If

                If IsDBNull(SqlLector("MecanicoResponsable")) Then
                    sMecanico = "SIN ASIGNAR"
                Else
                    sMecanico = Trim(SqlLector("MecanicoResponsable"))
                End If

                ' The values are positional, so their order must match the grid's column order.
                ' Dates show as dd/MM/yyyy, fum also shows the time, and the raw Genera id goes
                ' last.
                Grid.Rows.Add(Trim(SqlLector("Caso")),
                              Trim(SqlLector("Prioridad")),
                              Format(SqlLector("FechaCreacion"), "dd/MM/yyyy"),
                              Trim(SqlLector("id_FolioServicio")),
                              UCase(Trim(SqlLector("Descripcion"))),
                              Trim(SqlLector("EstatusCaso")),
                              Trim(SqlLector("id_Cliente")),
                              Trim(SqlLector("NomCliente")),
                              Trim(sAsignado),
                              Trim(sMecanico),
                              Trim(SqlLector("ChecaVence")),
                              Format(SqlLector("FechaVence"), "dd/MM/yyyy"),
                              Trim(SqlLector("UsuarioGenera")),
                              Format(SqlLector("fum"), "dd/MM/yyyy HH:mm:ss"),
                              SqlLector("Genera"))

                ' Styles only the row just added. A type outside these four keeps the default cell
                ' colours.
                Select Case Trim(SqlLector("TipoCaso"))
                    Case "SERVICIO TALLER"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.Orange
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black
                    Case "SERVICIO CAMPO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.Khaki
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black
                    Case "PROBLEMA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.Coral
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black
                    Case "INFORMACION"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.SteelBlue
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black
                End Select

                ' Priority colours follow the same three values the priority checkboxes filter on.
                Select Case Trim(SqlLector("Prioridad"))
                    Case "ALTA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.BackColor = Color.Red
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.ForeColor = Color.Black
                    Case "NORMAL"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.BackColor = Color.Gold
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.ForeColor = Color.Black
                    Case "BAJA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.BackColor = Color.Silver
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.ForeColor = Color.Black
                End Select

                ' Status is upper-cased before matching, unlike type and priority. Unknown
                ' statuses get the same white and black as FINALIZADO.
                Select Case Trim((UCase(SqlLector("EstatusCaso"))))
                    Case "CANCELADO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.Maroon
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.White
                    Case "ACTIVO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.DarkGreen
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.White
                    Case "DETENIDO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.Yellow
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.Black
                    Case "FINALIZADO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.Black
                    Case Else
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.Black
                End Select
                ' Maximum is kept one above the count so Value never exceeds it; after three rows,
                ' Maximum is 4 and Value is 3.
                iReg = iReg + 1
                Barra.Maximum = iReg + 1
                Barra.Value = Barra.Value + 1
            Loop
        End If

        ' The bar is shown full at the end. A blank cyan row is appended as an end marker, and the
        ' caption count does not include it.
        Barra.Value = Barra.Maximum
        Grid.Rows.Add("")
        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightCyan
        Me.Text = My.Application.Info.ProductName & " (" & iReg & ") Casos Encontrados "
        Me.Cursor = Cursors.Default

        SqlLector.Close()
        SqlLector = Nothing
        Exit Sub
' The reader is closed only if it was created, since the error may occur before ExecuteReader
' returns.
SalirTabla:
        If Not SqlLector Is Nothing Then SqlLector.Close()
        SqlLector = Nothing
        Me.Cursor = Cursors.Default
        Barra.Value = Barra.Maximum
        MsgBox(Err.Description, vbOKOnly, "Error ( RellenaGrid )")
    End Sub
    ''' <summary>
    ''' Fills GridArti with the detail lines of every order whose header has movimiento equal to
    ''' sServicio and status ACTUALIZAD, sorted by line number.
    ''' </summary>
    Private Sub RellenaGridPedidosArti(ByVal sServicio As String)
        Dim iSQL As String = ""
        On Error GoTo SalirTabla


        Dim SqlComando As SqlCommand
        Dim SqlLector As SqlClient.SqlDataReader

        iSQL = ""
        iSQL = iSQL & "  Select Renglon,Pd.Factura,Pd.Cotizacion,Pd.Pedido, Pd.Articulo,Pd.Descripcion,Estatus,"
        iSQL = iSQL & " Pd.Costo, Pd.PrecioVenta, Pd.ImporteCosto, Pd.ImportePrecioVenta,"
        iSQL = iSQL & " Pd.Iva, Pd.ImpIvacosto, Pd.ImpIvaPrecioVenta, Pd.Pedida, Pd.Recibida, Pd.Pendiente, Pd.Devuelta,"
        iSQL = iSQL & " Pd.SubtotalCosto, Pd.SubtotalPrecioVenta"
        iSQL = iSQL & " From PedidosTallerDet PD"
        ' Inside the subquery, Estatus refers to the PedidosTaller header. The outer Estatus comes
        ' from the detail line and drives the row colouring below.
        iSQL = iSQL & " Where Pd.Pedido in (Select Pedido from PedidosTaller where movimiento = @Servicio "
        iSQL = iSQL & " And Estatus='ACTUALIZAD')"
        iSQL = iSQL & " Order By Pd.Renglon Asc   "

        Me.Cursor = Cursors.WaitCursor
        SqlComando = New SqlCommand(iSQL, Glb_cnnServer)
        ' The service code is trimmed and bound as a parameter instead of being concatenated into
        ' the text.
        SqlComando.Parameters.AddWithValue("@Servicio", sServicio.Trim)
        SqlLector = SqlComando.ExecuteReader
        GridArti.Rows.Clear()
        If SqlLector.HasRows Then
            Do While SqlLector.Read
                ' All quantities and amounts are shown with two decimals. Pedido and Renglon come
                ' first so each line can be identified.
                GridArti.Rows.Add(Trim(SqlLector("Pedido")),
                                  Trim(SqlLector("Renglon")),
                                  Trim(SqlLector("Factura")),
                                  Trim(SqlLector("Cotizacion")),
                                  Trim(SqlLector("Articulo")),
                                  Trim(SqlLector("Descripcion")),
                                  FormatNumber(SqlLector("Pedida"), 2),
                                  FormatNumber(SqlLector("Costo"), 2),
                                  FormatNumber(SqlLector("PrecioVenta"), 2),
                                  FormatNumber(SqlLector("ImporteCosto"), 2),
                                  FormatNumber(SqlLector("ImportePrecioVenta"), 2),
                                  FormatNumber(SqlLector("Iva"), 2),
                                  FormatNumber(SqlLector("ImpIvacosto"), 2),
                                  FormatNumber(SqlLector("ImpIvaPrecioVenta"), 2),
                                  FormatNumber(SqlLector("SubtotalCosto"), 2),
                                  FormatNumber(SqlLector("SubtotalPrecioVenta"), 2),
                                  FormatNumber(SqlLector("Recibida"), 2),
                                  FormatNumber(SqlLector("Pendiente"), 2),
                                  FormatNumber(SqlLector("devuelta"), 2))

                ' Cancelled or deleted lines are painted dark red with white text.
                If SqlLector("Estatus").trim().ToString().ToUpper() = "CANCELADO" Or SqlLector("Estatus").trim().ToString().ToUpper() = "ELIMINADO" Then
                    GridArti.Rows(GridArti.Rows.Count - 1).DefaultCellStyle.BackColor = Color.DarkRed
                    GridArti.Rows(GridArti.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.White
                End If

                ' A line with zero ordered quantity gets a red background. This runs after the
                ' check above, so it replaces dark red while keeping the white text.
                If CDec(SqlLector("Pedida")) = 0 Then
                    GridArti.Rows(GridArti.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Red
                End If
            Loop
        End If
        SqlLector.Close()

        Me.Cursor = Cursors.Default

        Exit Sub
' Closes the reader if it was opened, restores the cursor and shows the error. Nothing else on the
' form is touched.
SalirTabla:
        If Not SqlLector Is Nothing Then SqlLector.Close()
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, vbOKOnly, "Error (RellenaGridPedidosArti)")
    End Sub
    Private Sub RellenaGridLlamadas(ByVal Caso As String)
        Dim iSQL As String

        iSQL = ""
        iSQL = iSQL & " Select Id,          "
        iSQL = iSQL & " Caso,                  "
        iSQL = iSQL & " Fecha,               "
        iSQL = iSQL & " Tipo,                "
        ' Calls whose contact is not found in Contactos show No Identificado.
        iSQL = iSQL & " Coalesce((select Nombre From Contactos where id_contacto = L.Id_Contacto),'No Identificado') as Contacto,                "
        iSQL = iSQL & " Observaciones,         "
        iSQL = iSQL & " id_Usuario ,fum                 "
        iSQL = iSQL & " From Casos_Llamadas L          "
        iSQL = iSQL & " Where Caso = @Caso     "
        iSQL = iSQL & " Order By id                            "

        Dim SqlComando As SqlCommand
        Dim SqlLector As SqlClient.SqlDataReader

        SqlComando = New SqlCommand(iSQL, Glb_cnnServer)
        SqlComando.Parameters.AddWithValue("@Caso", Trim(FolioCaso))
        SqlLector = SqlComando.ExecuteReader
        Dim iReg As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        Dim Imagen As Image
        GridActividades.Rows.Clear()
        If SqlLector.HasRows Then
            Do While SqlLector.Read
                ' Only the two call types select an image. Any other type keeps the image from the
                ' previous row, or Nothing on the first row.
                Select Case Trim(SqlLector("Tipo"))
                    Case "LLAMADA ENTRANTE"
                        Imagen = ListaImagenes.Images(1)
                    Case "LLAMADA SALIENTE"
                        Imagen = ListaImagenes.Images(0)
                End Select
                GridActividades.Rows.Add(Trim(SqlLector("Id")),
                                         Imagen,
                                         Trim(SqlLector("Tipo")),
                                         Format(SqlLector("Fecha"), "dd/MM/yyyy"),
                                         Trim(SqlLector("Contacto")),
                                         Trim(SqlLector("Observaciones")),
                                         Trim(SqlLector("Id_Usuario")))
                ' Each call row is shaded pink to separate the data from the cyan end row.
                GridActividades.Rows(GridActividades.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightPink
                iReg = iReg + 1
            Loop

        End If
        ' The end row carries image 6 in its second column and is shaded cyan, the same marker the
        ' other grids use.
        GridActividades.Rows.Add("", ListaImagenes.Images(6))
        GridActividades.Rows(GridActividades.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightCyan

        ' The caption count includes only the call rows, not the end row.
        Me.Text = My.Application.Info.ProductName & " (" & iReg & ") Llamadas Encontradas "
        Me.Cursor = Cursors.Default

        SqlLector.Close()
        SqlLector = Nothing
    End Sub
    ''' <summary>
    ''' Fills GridComentarios with the observations of the case in FolioCaso, in id order. It
    ''' follows the same clear, read, append and caption steps as RellenaGridLlamadas.
    ''' </summary>
    Private Sub RellenaGridComentarios(ByVal Caso As String)
        Dim iSQL As String

        iSQL = ""
        iSQL = iSQL & " Select Id,          "
        iSQL = iSQL & " Caso,                  "
        iSQL = iSQL & " Fecha,               "
        iSQL = iSQL & " Observacion,         "
        iSQL = iSQL & " id_Usuario ,fum                 "
        iSQL = iSQL & " From Casos_Observaciones L          "
        iSQL = iSQL & " Where Caso = @Caso     "
        iSQL = iSQL & " Order By id                            "

        Dim SqlComando As SqlCommand
        Dim SqlLector As SqlClient.SqlDataReader

        SqlComando = New SqlCommand(iSQL, Glb_cnnServer)
        SqlComando.Parameters.AddWithValue("@Caso", Trim(FolioCaso))
        SqlLector = SqlComando.ExecuteReader
        Dim iReg As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        Dim Imagen As Image
        GridComentarios.Rows.Clear()
        If SqlLector.HasRows Then
            Do While SqlLector.Read
                ' Every observation row uses the same image 9.
                Imagen = ListaImagenes.Images(9)

                GridComentarios.Rows.Add(Trim(SqlLector("Id")),
                                         Imagen,
                                         Format(SqlLector("Fecha"), "dd/MM/yyyy"),
                                         Trim(SqlLector("Observacion")),
                                         Trim(SqlLector("Id_Usuario")))
                GridComentarios.Rows(GridComentarios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightPink
                iReg = iReg + 1
            Loop

        End If
        ' Same cyan end row with image 6 as the calls grid, and it is also left out of the count.
        GridComentarios.Rows.Add("", ListaImagenes.Images(6))
        GridComentarios.Rows(GridComentarios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightCyan

        Me.Text = My.Application.Info.ProductName & " (" & iReg & ") Observaciones Encontradas "
        Me.Cursor = Cursors.Default

        SqlLector.Close()
        SqlLector = Nothing
    End Sub

End Class
