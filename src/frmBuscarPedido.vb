''' <summary>
''' Lets the user search purchase requests still in capture status within a date range and pick one,
''' returning the chosen order number through NetVariables.NumPedido. Load sets default filters and
''' a Friday-to-Thursday week, then RellenaGrid builds SQL text whose filters depend on the combo
''' boxes and on NetVariables.iAccion, runs it on the shared connection and fills the grid. Leaving
''' the company combo reloads branches, and leaving the branch combo reloads limit groups, so the
''' combos feed each other in that order before a refresh. Accept, double-click and cancel write
''' NumPedido or EstatusPedido and close the form.
''' </summary>
Public Class frmBuscarPedido
    '=================================================================================
    'Se cargan todos los pedidos capturados en la fechas solicitadas
    '=================================================================================

  
    Private Sub cmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        ' Rebuilds the query from the current filter values and reloads the grid; nothing is kept
        ' between refreshes.
        RellenaGrid()
    End Sub

    Private Sub frmBuscarPedido_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Columns are styled before any rows exist, so the styles apply to every row RellenaGrid
        ' adds later.
        FormateaGrid()

        Call pubRellenarCboEmpresas(Me.cmbEmpresa, True)
        Call CargaUsuarios(Me.cmbNombreSolicita, True, "Id")
        Me.cmbEmpresa.SelectedIndex = 0
        Me.cmbSucursal.SelectedIndex = 0
        Me.cmbLimite.SelectedIndex = 0
        ' Status starts on its second item while the other filters start on their first; whatever
        ' text these items hold is what RellenaGrid filters on.
        Me.cmbEstatusSolicitud.SelectedIndex = 1
       

        'Fechas de Inicio y Final de la Semana actual
        Dim NumDiaSemana As Integer
        ' Weekday with Friday as the first day returns 1 on Friday through 7 on Thursday, so
        ' subtracting 1 gives days since the last Friday. On a Monday it returns 4, NumDiaSemana
        ' is 3, and the range starts the previous Friday.
        NumDiaSemana = Weekday(Now, FirstDayOfWeek.Friday) - 1
        NetVariables.FechaInicial = DateAdd("d", 0 - NumDiaSemana, Date.Now)
        ' The end is six days after the start, so the range covers seven days, Friday through
        ' Thursday.
        NetVariables.FechaFinal = DateAdd("d", 0 - NumDiaSemana + 6, Date.Now)

        ' Taking only the date part drops the time of day, so both pickers hold midnight.
        Me.DpFechaIni.Value = CDate(NetVariables.FechaInicial).Date
        Me.DpFechaFin.Value = CDate(NetVariables.FechaFinal).Date

        'Barra de estado
        Me.Barra.Value = Me.Barra.Maximum

        ' A requester id of zero means none was preset, so the combo falls back to the logged-in
        ' user; otherwise the preset requester is selected.
        If NetVariables.GlbId_Solicitante = 0 Then
            Me.cmbNombreSolicita.SelectedValue = NetVariables.Glb_Id_Usuario
        Else
            Me.cmbNombreSolicita.SelectedValue = NetVariables.GlbId_Solicitante
        End If

        ' Assigned after the index 0 default above, so the global company takes precedence when it
        ' matches an item.
        Me.cmbEmpresa.Text = NetVariables.GlbEmpresaIva

        'Cargamos la informacion
        If Me.Grid.Rows.Count <= 0 Then
            ' On first load the grid is empty, so the initial search runs with the defaults set
            ' above.
            RellenaGrid()
        End If

    End Sub

    Private Sub FormateaGrid()
        ' Any styling failure, such as a column name not in the grid, jumps to the handler, which
        ' shows the error with a critical icon (style 16) and leaves the remaining styles
        ' unapplied.
        On Error GoTo ErrorFormato
        Me.Grid.Columns("ColPedido").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.Grid.Columns("ColCantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grid.Columns("ColCostoBruto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grid.Columns("ColCostoNeto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grid.Columns("ColImpIVA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grid.Columns("ColFecha").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Me.Grid.DefaultCellStyle.Font = New Font("Calibri", 8.25, FontStyle.Regular)
        Exit Sub

ErrorFormato:
        MsgBox(Err.Description, 16, "Error ( FormateaGrid )")
       
    End Sub

    ''' <summary>
    ''' Builds one SELECT text, binds the parameters, reads rows into the grid in the server's order
    ''' and colors them by Confirmo. The grid is cleared before reading, which the Fila counter
    ''' relies on.
    ''' </summary>
    Private Sub RellenaGrid()
        ' -------------------------------------------------------
        Dim strSQL As String = ""

        ' iAccion 1 merges Pedidos with PedidosControl; any other value merges Pedidos with
        ' PedidosTaller, whose columns are mapped onto the same result names.
        If NetVariables.iAccion = 1 Then 'Solicitudes de Compra ( Sistema de pre fincanzas )

            strSQL = strSQL & " Select P.Fecha,P.id_Empresa,P.Id_Sucursal,       "
            strSQL = strSQL & " P.LimiteCompras,P.Pedido,P.Formato,PR.Proveedor, "
            strSQL = strSQL & " PR.Nombre As NomProveedor,Solicita,              "
            strSQL = strSQL & " P.Estatus,P.Articulos,P.Confirmo,                "
            strSQL = strSQL & " P.Cantidad,P.Costo,P.ImpIva,P.Neto,              "
            strSQL = strSQL & " P.Observ1, P.Observ2                             "
            strSQL = strSQL & " From Pedidos P,Proveedores PR                    "
            strSQL = strSQL & " Where PR.Proveedor = P.Proveedor                 "
            strSQL = strSQL & " And Formato        = 'SOLICITUD'                 "
            strSQL = strSQL & " AnD P.Estatus      = 'Captura'                   "
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            strSQL = strSQL & " And Fecha >=@FechaIni"
            ' Both date bounds are inclusive.
            strSQL = strSQL & " And Fecha <=@FechaFin"
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            If Trim(UCase(Me.cmbEmpresa.Text)) <> "TODAS" And Len(Me.cmbEmpresa.Text) >= 1 Then
                strSQL = strSQL & " And id_empresa=@Empresa"
            End If
            If Trim(UCase(Me.cmbSucursal.Text)) <> "TODAS" And Trim(UCase(Me.cmbSucursal.Text)) <> "TODOS" And Me.cmbSucursal.Text.Trim.Length > 0 Then
                strSQL = strSQL & " And id_sucursal=@Sucursal"
            End If
            If Trim(UCase(Me.cmbLimite.Text)) <> "TODAS" And Len(Me.cmbLimite.Text) >= 1 Then
                strSQL = strSQL & " And LimiteCompras=@Limite"
            End If
            If Trim(UCase(Me.cmbNombreSolicita.Text)) <> "TODAS" And Trim(UCase(Me.cmbNombreSolicita.Text)) <> "TODOS" And Len(Me.cmbNombreSolicita.Text) >= 1 Then
                strSQL = strSQL & " And Solicita=@Solicita"
            End If
            If Trim(UCase(Me.cmbEstatusSolicitud.Text)) <> "TODAS" And Len(Me.cmbEstatusSolicitud.Text) >= 1 Then
                strSQL = strSQL & " And Confirmo=@Confirmo"
            End If

            ' UNION drops rows identical in both halves, and each half repeats the filters because
            ' a WHERE applies only to its own SELECT. The trailing Order By sorts the combined
            ' result.
            strSQL = strSQL & " Union "

            strSQL = strSQL & " Select P.Fecha,P.id_Empresa,P.Id_Sucursal,       "
            strSQL = strSQL & " P.LimiteCompras,P.Pedido,P.Formato,PR.Proveedor, "
            strSQL = strSQL & " PR.Nombre As NomProveedor,Solicita,   "
            strSQL = strSQL & " P.Estatus,P.Articulos,P.Confirmo,     "
            strSQL = strSQL & " P.Cantidad,P.Costo,P.ImpIva,P.Neto,   "
            strSQL = strSQL & " P.Observ1, P.Observ2                  "
            strSQL = strSQL & " From PedidosControl P,Proveedores PR  "
            strSQL = strSQL & " Where PR.Proveedor = P.Proveedor      "
            strSQL = strSQL & " And Formato        = 'SOLICITUD'      "
            strSQL = strSQL & " AnD P.Estatus      = 'Captura'        "
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            strSQL = strSQL & " And Fecha >=@FechaIni"
            strSQL = strSQL & " And Fecha <=@FechaFin"
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            If Trim(UCase(Me.cmbEmpresa.Text)) <> "TODAS" And Len(Me.cmbEmpresa.Text) >= 1 Then
                strSQL = strSQL & " And id_empresa = @Empresa"
            End If
            If Trim(UCase(Me.cmbSucursal.Text)) <> "TODAS" And Trim(UCase(Me.cmbSucursal.Text)) <> "TODOS" And Me.cmbSucursal.Text.Trim.Length > 0 Then
                strSQL = strSQL & " And id_sucursal = @Sucursal"
            End If
            If Trim(UCase(Me.cmbLimite.Text)) <> "TODAS" And Len(Me.cmbLimite.Text) >= 1 Then
                strSQL = strSQL & " And LimiteCompras = @Limite"
            End If
            If Trim(UCase(Me.cmbNombreSolicita.Text)) <> "TODAS" And Trim(UCase(Me.cmbNombreSolicita.Text)) <> "TODOS" And Len(Me.cmbNombreSolicita.Text) >= 1 Then
                strSQL = strSQL & " And Solicita = @Solicita"
            End If

            If Trim(UCase(Me.cmbEstatusSolicitud.Text)) <> "TODAS" And Len(Me.cmbEstatusSolicitud.Text) >= 1 Then
                strSQL = strSQL & " And Confirmo = @Confirmo"
            End If

            'Ordenamiento
            strSQL = strSQL & " Order By Fecha Asc, Pedido Asc                   "

        Else            'Solicitudes de Compra ( Sistema de TANKS )

            ' The union is wrapped in derived table X so the final Order By sorts the combined
            ' rows through the X column names.
            strSQL = " Select * From ("
            '++++ VALES DEL CONTROL DE COMPRAS ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            strSQL = strSQL & " Select P.Fecha,P.id_Empresa,P.Id_Sucursal,       "
            strSQL = strSQL & " P.LimiteCompras,P.Pedido,P.Formato,PR.Proveedor, "
            strSQL = strSQL & " PR.Nombre As NomProveedor,Solicita,              "
            strSQL = strSQL & " P.Estatus,P.Articulos,P.Confirmo,                "
            strSQL = strSQL & " P.Cantidad,P.Costo,P.ImpIva,P.Neto,              "
            strSQL = strSQL & " P.Observ1, P.Observ2                             "
            strSQL = strSQL & " From Pedidos P,Proveedores PR                    "
            strSQL = strSQL & " Where PR.Proveedor = P.Proveedor                 "
            strSQL = strSQL & " And Formato        = 'SOLICITUD'                 "
            strSQL = strSQL & " AnD P.Estatus      = 'Captura'                   "
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            strSQL = strSQL & " And Fecha >=@FechaIni"
            strSQL = strSQL & " And Fecha <=@FechaFin"
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            If Trim(UCase(Me.cmbEmpresa.Text)) <> "TODAS" And Len(Me.cmbEmpresa.Text) >= 1 Then
                strSQL = strSQL & " And id_empresa=@Empresa"
            End If
            If Trim(UCase(Me.cmbSucursal.Text)) <> "TODAS" And Trim(UCase(Me.cmbSucursal.Text)) <> "TODOS" And Me.cmbSucursal.Text.Trim.Length > 0 Then
                strSQL = strSQL & " And id_sucursal=@Sucursal"
            End If
            If Trim(UCase(Me.cmbLimite.Text)) <> "TODAS" And Len(Me.cmbLimite.Text) >= 1 Then
                strSQL = strSQL & " And LimiteCompras=@Limite"
            End If

            If Trim(UCase(Me.cmbNombreSolicita.Text)) <> "TODAS" And Trim(UCase(Me.cmbNombreSolicita.Text)) <> "TODOS" And Len(Me.cmbNombreSolicita.Text) >= 1 Then
                strSQL = strSQL & " And Solicita=@Solicita"
            End If

            If Trim(UCase(Me.cmbEstatusSolicitud.Text)) <> "TODAS" And Len(Me.cmbEstatusSolicitud.Text) >= 1 Then
                strSQL = strSQL & " And Confirmo=@Confirmo"
            End If

            strSQL = strSQL & " Union "

            '++++ VALES DEL CONTROL DE TANQUES ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            strSQL = strSQL & " Select P.Fecha, P.id_Empresa, P.Id_Sucursal,  "
            ' Result column names come from the first SELECT, so here GrupoGastos is read as
            ' LimiteCompras, Tipo as Formato, the company id and name fill the Proveedor and
            ' NomProveedor positions, TotalCosto fills both Costo and Neto, and the observations
            ' come back empty.
            strSQL = strSQL & " P.GrupoGastos,  P.Pedido, P.Tipo, E.ID,       "
            strSQL = strSQL & " E.Empresa As NomProveedor, Solicita,          "
            strSQL = strSQL & " P.Estatus, P.Articulos, P.Confirmo,           "
            strSQL = strSQL & " P.Cantidad,P.TotalCosto,P.ImpuestosCosto,     "
            strSQL = strSQL & " P.TotalCosto,'', ''                           "
            strSQL = strSQL & " From PedidosTaller P                          "
            strSQL = strSQL & " inner join empresas E on E.id_empresa  = P.Id_Empresa"
            ' This half is joined to empresas rather than to Proveedores, and its status literal
            ' is written in uppercase.
            strSQL = strSQL & " Where  P.Estatus= 'CAPTURA'     "
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            If Trim(UCase(Me.cmbEmpresa.Text)) <> "TODAS" And Len(Me.cmbEmpresa.Text) >= 1 Then
                ' Prefixed with P because empresas also has id_empresa, which would make the bare
                ' name ambiguous.
                strSQL = strSQL & " And P.id_empresa=@Empresa"
            End If
            If Trim(UCase(Me.cmbSucursal.Text)) <> "TODAS" And Trim(UCase(Me.cmbSucursal.Text)) <> "TODOS" And Me.cmbSucursal.Text.Trim.Length > 0 Then
                strSQL = strSQL & " And id_sucursal   = @Sucursal   "
            End If
            If Trim(UCase(Me.cmbLimite.Text)) <> "TODAS" And Len(Me.cmbLimite.Text) >= 1 Then
                ' The limit combo filters GrupoGastos here, the column this table places in the
                ' LimiteCompras position.
                strSQL = strSQL & " And GrupoGastos   = @Limite     "
            End If
            If Trim(UCase(Me.cmbNombreSolicita.Text)) <> "TODAS" And Trim(UCase(Me.cmbNombreSolicita.Text)) <> "TODOS" And Len(Me.cmbNombreSolicita.Text) >= 1 Then
                strSQL = strSQL & " And Solicita = @Solicita"
            End If

            If Trim(UCase(Me.cmbEstatusSolicitud.Text)) <> "TODAS" And Len(Me.cmbEstatusSolicitud.Text) >= 1 Then
                strSQL = strSQL & " And Confirmo=@Confirmo"
            End If
            ' The date bounds come after the optional filters in this half; conditions joined by
            ' And give the same rows in any order.
            strSQL = strSQL & " And P.Fecha     >= @FechaIni"
            strSQL = strSQL & " And P.Fecha     <= @FechaFin"
            '--++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            strSQL = strSQL & " ) X "
            '--++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            'Ordenamiento de la consulta
            strSQL = strSQL & " Order By X.Fecha Asc, X.Pedido Asc"
        End If

      
        ' Mostramos los pedidos los cuales fueron capturados por el usuario conectado a la hora de entrar
        Me.Grid.Rows.Clear()
        Dim Fila As Integer = 0
        Me.Cursor = Cursors.WaitCursor

        ' Runs on the shared connection Glb_cnnServer, which must already be open; the reader has
        ' to be closed, as it is below, before that connection can run another command.
        Dim Cmd As New SqlClient.SqlCommand(strSQL, Glb_cnnServer)
        ' All seven parameters are always added even when their filter was not appended, so the
        ' SQL text alone decides which ones take effect. Dates go as yyyy/MM/dd text, both at
        ' midnight.
        Cmd.Parameters.AddWithValue("@FechaIni", Format(Me.DpFechaIni.Value, "yyyy/MM/dd"))
        Cmd.Parameters.AddWithValue("@FechaFin", Format(Me.DpFechaFin.Value, "yyyy/MM/dd"))
        Cmd.Parameters.AddWithValue("@Empresa", Trim(UCase(Me.cmbEmpresa.Text)))
        Cmd.Parameters.AddWithValue("@Sucursal", Trim(UCase(Me.cmbSucursal.Text)))
        Cmd.Parameters.AddWithValue("@Limite", Trim(UCase(Me.cmbLimite.Text)))
        Cmd.Parameters.AddWithValue("@Solicita", Trim(UCase(Me.cmbNombreSolicita.Text)))
        Cmd.Parameters.AddWithValue("@Confirmo", Trim(UCase(Me.cmbEstatusSolicitud.Text)))
        Dim Dr As SqlClient.SqlDataReader
        Dr = Cmd.ExecuteReader
        If Dr.HasRows Then
            Do While Dr.Read
                ' Values are passed in the grid's column order: Costo comes before Neto and
                ' ImpIva, Solicita is added twice, and the numbers are shown with two decimals.
                Me.Grid.Rows.Add(Dr.Item("Pedido"),
                                 Format(Dr.Item("Fecha"), "dd/MM/yyyy"),
                                 Trim(CStr(Dr.Item("id_Empresa"))),
                                 Trim(CStr(Dr.Item("Id_Sucursal"))),
                                 Trim(CStr(Dr.Item("LimiteCompras"))),
                                 Trim(CStr(Dr.Item("Formato"))),
                                 Trim(CStr(Dr.Item("Proveedor"))),
                                 Trim(Trim(CStr(Dr.Item("NomProveedor")))),
                                 Trim(Trim(CStr(Dr.Item("Solicita")))),
                                 Trim(CStr(Dr.Item("Estatus"))),
                                 Trim(CStr(Dr.Item("Articulos"))),
                                 FormatNumber(Dr.Item("Cantidad"), 2, , , ),
                                 FormatNumber(Dr.Item("Costo"), 2, , , ),
                                 FormatNumber(Dr.Item("Neto"), 2, , , ),
                                 FormatNumber(Dr.Item("ImpIva"), 2, , , ),
                                 Trim(Trim(CStr(Dr.Item("Observ1")))),
                                 Trim(Trim(CStr(Dr.Item("Observ2")))),
                                 Trim(Trim(CStr(Dr.Item("Confirmo")))),
                                 Trim(Trim(CStr(Dr.Item("Solicita")))))

                '======================================================================================
                'Cambiamos el color de fondo de la fila si la solicitud esta autorizada
                '======================================================================================
                Select Case Trim(CStr(Dr.Item("Confirmo")))
                    ' Confirmo SI paints the row green and PENDIENTE yellow; any other value keeps
                    ' the default color. Fila equals the index of the row just added because the
                    ' grid starts empty.
                    Case "SI"
                        Me.Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.LawnGreen

                    Case "PENDIENTE"
                        Me.Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.Yellow
                End Select

                Fila = Fila + 1

            Loop
        End If
        ' Closing the reader frees the shared connection for the next command.
        Dr.Close()

        Me.Cursor = Cursors.Default

        ' The title is reset to the product name after each load.
        Me.Text = My.Application.Info.ProductName

    End Sub

    ''' <summary>
    ''' Double-click picks the current row. An order with Confirmo SI sets EstatusPedido, clears
    ''' NumPedido and leaves the form open; any other order closes the form, with NumPedido cleared
    ''' first if it is not numeric.
    ''' </summary>
    Private Sub Grid_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick
        If Me.Grid.Rows.Count >= 1 Then
            NetVariables.NumPedido = Trim(Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString)
        End If

        If Trim(UCase(Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("ColConfirmo").Value.ToString)) = "SI" Then
            NetVariables.EstatusPedido = True
            MsgBox("El Pedido seleccionado : " & NetVariables.NumPedido & ", ya esta autorizado. no es necesario reenviarlo", MsgBoxStyle.Information, "El pedido ya esta autorizado")
            NetVariables.NumPedido = ""
        Else

            If IsNumeric(NetVariables.NumPedido) = False Then
                MsgBox("El numero de pedido de compra seleccionado es incorrecto", 16, "El pedido seleccionado es incorrecto")
                NetVariables.NumPedido = ""
            End If
            Me.Close()
        End If
       
    End Sub

    Private Sub cmbEmpresa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEmpresa.LostFocus
        ' Cargamos las sucursales de acuerdo a la empresa seleccionada
        If NetVariables.BtnCancelar = False Then
           ' Branches are reloaded only for a specific company, and not while
           ' NetVariables.BtnCancelar is True; choosing TODAS leaves the previous branch list as
           ' it was.
           If UCase(Trim(Me.cmbEmpresa.Text)) <> "TODAS" And Len(Me.cmbEmpresa.Text) >= 1 Then
                pubRellenarCboSucursales(Me.cmbSucursal, Trim(Me.cmbEmpresa.Text), NetVariables.Glb_GrupoUsuario, True)
            End If
        End If
       
    End Sub

   
   

    ''' <summary>
    ''' Unlike the double-click, Accept checks CurrentCell and closes the form in every path. With
    ''' no selectable row it closes at once and NumPedido keeps whatever value it already had.
    ''' </summary>
    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        '------------------------------------------------------------
        ' Verificamos que index tenemos del grid
        If Me.Grid.Rows.Count >= 1 AndAlso Me.Grid.CurrentCell IsNot Nothing AndAlso Me.Grid.CurrentCell.RowIndex >= 0 Then
            NetVariables.NumPedido = Trim(Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString)
        Else
            Me.Close()
            Exit Sub
        End If

        'VALIDAMOS QUE EL PEDIDO NO ESTE AUTORIZADO
        If Trim(UCase(Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("ColConfirmo").Value.ToString)) = "SI" Then
            ' EstatusPedido is set to True here and in the double-click; neither path sets it back
            ' to False.
            NetVariables.EstatusPedido = True
            MsgBox("El pedido seleccionado : " & NetVariables.NumPedido & ", ya esta autorizado. no es necesario reenviarlo", MsgBoxStyle.Information, "El pedido de compra ya fue autorizado")
            NetVariables.NumPedido = ""
            Me.Close()
        Else
            If IsNumeric(NetVariables.NumPedido) = False Then
                MsgBox("El pedido de compra seleccionado es incorrecto", 16, "Pedido de compra incorrecto")
                NetVariables.NumPedido = ""
            End If
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Limit groups depend on both company and branch, so they are reloaded each time the branch
    ''' combo loses focus, even if its value did not change.
    ''' </summary>
    Private Sub cmbSucursal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSucursal.LostFocus
        ' Cargamos los grupos de limites de compras de acuerdo a la empresa seleccionada
        Call CargaGruposLimites(Me.cmbLimite, Trim(UCase(Me.cmbEmpresa.Text)), Trim(UCase(Me.cmbSucursal.Text)))
    End Sub

    Private Sub frmBuscarPedido_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        ' The tab area takes the form height minus the options frame and a 40-pixel margin; On
        ' Error Resume Next discards any error from setting this height.
        Me.SSTab.Height = Me.Height - Me.FrameOpciones.Height - 40
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        ' Cancel leaves NumPedido empty, meaning no order was chosen, and empties the grid before
        ' closing.
        NetVariables.NumPedido = ""
        Me.Grid.Rows.Clear()
        Me.Close()
    End Sub
End Class
