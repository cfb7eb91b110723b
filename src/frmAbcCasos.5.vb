Partial Public Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    'Rpte

    Public Sub VerDetalle()
        ' Any runtime error in the routine jumps to Err_Cmd and is only shown in a message box.
        ' This includes a grid with rows but no current cell, or a null folio cell.
        On Error GoTo Err_Cmd
        ' Only an empty grid is caught here. Other bad selections reach the error handler.
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        ' FolioCaso, Fila and Columna are form-level. Fila is reused after the close-case dialog
        ' to repaint this row, so it must refer to the row whose detail is shown.
        FolioCaso = Trim(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells("ColFolio").Value.ToString)
        Fila = Grid.CurrentCell.RowIndex
        Columna = Grid.CurrentCell.ColumnIndex
        ' A false result means the folio was not found and gives the not-found message.
        ' EstatusCaso is compared only after this call.
        If TraerDatosFolioCaso(FolioCaso) Then
            ' AccionCasos is 3 (read-only) unless the status is ACTIVO or DETENIDO, in which case
            ' the Else branch sets it to 2. The comparison is trimmed and upper-cased, so "
            ' activo" also counts as editable.
            AccionCasos = 3
            If UCase(Trim(EstatusCaso)) <> "ACTIVO" And UCase(Trim(EstatusCaso)) <> "DETENIDO" Then
                Me.BtnAgregarLlamada.Enabled = False
                Me.BtnConcluirCaso.Enabled = False
                Me.BtnRegistraComentario.Enabled = False
                Me.BtnRefrescarTareas.Enabled = False
                Me.BtnConcluirCaso.Enabled = False
                Me.LstTiposActividades.Enabled = False
            Else
                AccionCasos = 2
                Me.BtnAgregarLlamada.Enabled = True
                Me.BtnRegistraComentario.Enabled = True
                Me.BtnConcluirCaso.Enabled = True
                Me.BtnRefrescarTareas.Enabled = True
                Me.BtnConcluirCaso.Enabled = True
                Me.LstTiposActividades.Enabled = True
            End If
            Me.Text = My.Application.Info.ProductName & "( Detalle del Caso : " & FolioCaso & " )"
            ' The four grids are emptied before refilling so rows from the previously viewed case
            ' do not remain. The calls and comments grids are then reloaded for this folio.
            GridActividades.Rows.Clear()
            GridArti.Rows.Clear()
            GridMO.Rows.Clear()
            GridComentarios.Rows.Clear()
            RellenaGridLlamadas(FolioCaso)
            RellenaGridComentarios(FolioCaso)
            ' This runs after the status block, so it gives BtnConcluirCaso its final state:
            ' enabled when txtServicio holds text, disabled when it is blank, whatever the case
            ' status. It also picks the tab page that opens first.
            If txtServicio.Text.Trim.Length > 0 Then
                TraerInformacionServicio()
                Me.BtnConcluirCaso.Enabled = True
                Me.TabDet.SelectedTab = Me.tabServicioDetalle
            Else
                Me.TabDet.SelectedTab = Me.tabLlamadas
                Me.BtnConcluirCaso.Enabled = False
            End If
            ' Switches the outer tabs from the index page to the details page.
            ResetTABS(1)
            ' FolioCaso is passed to an Integer parameter. A folio that does not convert to a
            ' number raises an error, which lands in Err_Cmd.
            If iOpcExterna = 1 Then ActualizaFolioCasoEnterado(FolioCaso)
        Else
            MsgBox("El Caso Con Folio : " & Trim(FolioCaso) & " No Ha Sido Localizado, Refresca Los Datos", vbCritical, "Folio Caso no Localizado")
        End If
        Exit Sub
Err_Cmd:
        MsgBox(Err.Description, vbExclamation, "Error al intentar ver Detalle")
    End Sub

    ''' <summary>
    ''' Clears the Enterado flag of one case on the shared connection Glb_cnnServer, which must
    ''' already be open. Failures are shown in a message box and not raised to the caller.
    ''' </summary>
    Public Sub ActualizaFolioCasoEnterado(ByVal iFolioCaso As Integer)
        'Como ya se abrio El Detalle del caso ya no es necesario seguir notificado que Hay un Registro Nuevo
        Dim cmdUpdateNewGaso As SqlClient.SqlCommand
        Dim strQryUpdtServicio As String
        On Error GoTo Err_Update
        strQryUpdtServicio = ""
        strQryUpdtServicio &= " Update CRMCasos       "
        strQryUpdtServicio &= " Set Enterado = '0'    "
        strQryUpdtServicio &= " Where FolioCaso = '" & iFolioCaso & "'"
        ' ExecuteNonQuery affects every row with that FolioCaso. A folio that matches no row
        ' changes nothing and raises no error.
        cmdUpdateNewGaso = New SqlClient.SqlCommand(strQryUpdtServicio, Conexiones.Glb_cnnServer)
        cmdUpdateNewGaso.ExecuteNonQuery()
        Exit Sub
Err_Update:
        MsgBox(Err.Description, vbOKOnly, "Error ( ActualizaFolioCasoEnterado )")
    End Sub
    ''' <summary>
    ''' Returns from the detail view to the index page. Through ResetTABS(0) this also calls Reset.
    ''' </summary>
    Private Sub cmdRegresar_Click(sender As Object, e As EventArgs) Handles cmdRegresar.Click
        ResetTABS(0)
    End Sub
    ''' <summary>
    ''' Setting a page's Parent to Nothing removes it from SSTab, so only one of the index and
    ''' detail pages is visible. 0 shows the index and calls Reset, 1 shows the details, and any
    ''' other value changes nothing. The page put back is selected anew, as Mono leaves it hidden.
    ''' </summary>
    Public Sub ResetTABS(ByVal iOpc As Integer)
        If iOpc = 0 Then
            Me.TabIndice.Parent = Me.SSTab
            Me.TabDetalles.Parent = Nothing
            Me.SSTab.SelectedIndex = -1
            Me.SSTab.SelectedTab = Me.TabIndice
            Reset()
        ElseIf iOpc = 1 Then
            Me.TabDetalles.Parent = Me.SSTab
            Me.TabIndice.Parent = Nothing
            Me.SSTab.SelectedIndex = -1
            Me.SSTab.SelectedTab = Me.TabDetalles
        End If
    End Sub
    Private Sub chkTipoTodos_Click(sender As Object, e As EventArgs) Handles chkTipoTodos.Click
        ' Unchecking the three type boxes fires their CheckedChanged handlers with Checked false.
        ' Those handlers then do nothing, so the cascade stops here.
        If chkTipoTodos.Checked Then
            chkTipoServicioTaller.Checked = False
            chkTipoProblema.Checked = False
            chkTipoInformacion.Checked = False
        End If
    End Sub

    Private Sub chkEstatusTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chkEstatusTodos.CheckedChanged
        If chkEstatusTodos.Checked Then
            chkEstatusActivo.Checked = False
            chkEstatusDetenido.Checked = False
            chkEstatusCancelado.Checked = False
            chklEstatusFinalizado.Checked = False
        End If
    End Sub
    Private Sub chkTipoServicioTaller_CheckedChanged(sender As Object, e As EventArgs) Handles chkTipoServicioTaller.CheckedChanged
        If chkTipoServicioTaller.Checked Then
            ResetChkTIpos()
        End If
    End Sub
    Public Sub ResetChkTIpos()
        chkTipoTodos.Checked = False
    End Sub
    Public Sub ResetChkEstatus()
        chkEstatusTodos.Checked = False
    End Sub
    Public Sub ResetChkPrioridad()
        chkPrioridadTodos.Checked = False
    End Sub
    Private Sub chkTipoProblema_CheckedChanged(sender As Object, e As EventArgs) Handles chkTipoProblema.CheckedChanged
        If chkTipoProblema.Checked Then
            ResetChkTIpos()
        End If
    End Sub

    Private Sub chkTipoInformacion_CheckedChanged(sender As Object, e As EventArgs) Handles chkTipoInformacion.CheckedChanged
        If chkTipoInformacion.Checked Then
            ResetChkTIpos()
        End If
    End Sub

    Private Sub chkEstatusActivo_CheckedChanged(sender As Object, e As EventArgs) Handles chkEstatusActivo.CheckedChanged
        If chkEstatusActivo.Checked Then
            ResetChkEstatus()
        End If
    End Sub

    Private Sub chkEstatusDetenido_CheckedChanged(sender As Object, e As EventArgs) Handles chkEstatusDetenido.CheckedChanged
        If chkEstatusDetenido.Checked Then
            ResetChkEstatus()
        End If
    End Sub

    Private Sub chkEstatusCancelado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEstatusCancelado.CheckedChanged
        If chkEstatusCancelado.Checked Then
            ResetChkEstatus()
        End If
    End Sub

    Private Sub chklEstatusFinalizado_CheckedChanged(sender As Object, e As EventArgs) Handles chklEstatusFinalizado.CheckedChanged
        If chklEstatusFinalizado.Checked Then
            ResetChkEstatus()
        End If
    End Sub

    Private Sub chkPrioridadTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrioridadTodos.CheckedChanged
        If chkPrioridadTodos.Checked Then
            chkPrioridadAlta.Checked = False
            chkPrioridadNormal.Checked = False
            chkPrioridadBaja.Checked = False
        End If
    End Sub

    Private Sub chkPrioridadNormal_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrioridadNormal.CheckedChanged
        If chkPrioridadNormal.Checked Then
            ResetChkPrioridad()
        End If
    End Sub

    Private Sub chkPrioridadAlta_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrioridadAlta.CheckedChanged
        If chkPrioridadAlta.Checked Then
            ResetChkPrioridad()
        End If
    End Sub

    Private Sub chkPrioridadBaja_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrioridadBaja.CheckedChanged
        If chkPrioridadBaja.Checked Then
            ResetChkPrioridad()
        End If
    End Sub


    ''' <summary>
    ''' The case fields are copied into the comment form before it is shown. ShowDialog blocks, so
    ''' the comments grid reloads only after that form closes.
    ''' </summary>
    Private Sub BtnRegistraComentario_Click(sender As Object, e As EventArgs) Handles BtnRegistraComentario.Click
        frmRegistrarComentarioCaso.txtFolioCaso.Text = TxtFolioCaso.Text
        frmRegistrarComentarioCaso.txtIdCliente.Text = TxtIdCliente.Text
        frmRegistrarComentarioCaso.TxtNombreCliente.Text = TxtNombreCliente.Text
        frmRegistrarComentarioCaso.txtNMecanicoR.Text = txtNMecanicoR.Text
        frmRegistrarComentarioCaso.lblEstatusCaso.Text = lblEstatus.Text
        frmRegistrarComentarioCaso.lblEstatusServicio.Text = txtEstatusServicio.Text
        frmRegistrarComentarioCaso.lblMovimiento.Text = txtServicio.Text
        frmRegistrarComentarioCaso.txtMaquinaria.Text = TxtId_Maquinaria2.Text
        frmRegistrarComentarioCaso.txtConceptoServicio.Text = TxtDescripcion.Text
        frmRegistrarComentarioCaso.ShowDialog()
        ' Reloads by the folio text box instead of the FolioCaso field, so comments added in the
        ' dialog appear right away.
        RellenaGridComentarios(TxtFolioCaso.Text)
    End Sub
    ''' <summary>
    ''' The report is loaded and shown only when GeneraReporteServicio returns True, that is, when
    ''' the query returned rows without error. The viewer opens non-modal and maximized, with
    ''' dtTempRptServicio as its data source.
    ''' </summary>
    Private Sub btnRptServicio_Click(sender As Object, e As EventArgs) Handles btnRptServicio.Click
        Dim frmVisorX As FrmReporte
        If GeneraReporteServicio() Then
            frmVisorX = New FrmReporte
            NombreReporteCrystal = "rptMovtosTaller.rpt"
            Reporte.Load(GlbRutaAccesoReportes & "\" & NombreReporteCrystal)
            Reporte.SetDataSource(dtTempRptServicio)
            frmVisorX.Visor.ReportSource = Reporte
            frmVisorX.WindowState = FormWindowState.Maximized
            frmVisorX.Show()
        End If
    End Sub
    'Generar Reportes
    Private Function EstableceSqlReporte() As String
        Dim strQry As String = ""


        strQry &= "" & " Select"
        ' These scalar subqueries supply 'No Especificado' and 0 when there is no match. SQL
        ' Server raises an error if a subquery returns more than one row.
        strQry &= " CoalEsce((select nombre  From Nom_Empleados "
        strQry &= " Where Id_Empleado = R.id_empleado),'No Especificado') As Mecanico,"
        strQry &= " Coalesce ((Select Caso From Casos Where ServicioTaller = R.movimiento),0) As Caso,"
        strQry &= " R.movimiento, R.tipoServicio, R.Id_Maquinaria,    "
        strQry &= " R.Folio, R.FechaRecepcion, R.Concepto,            "
        strQry &= " R.Comentarios, C.id_cliente,C.Nombre As Cliente,  "
        strQry &= " r.id_empleado,  "
        strQry &= "ST.Id_Sucursal as Sucursal_Taller,"
        strQry &= " SP.Id_Sucursal as Sucursal_Proveedor ,            "
        strQry &= " E.Id_Empresa as Empresa,  "
        strQry &= "M2.marca,T.TipoMaquinaria,"
        strQry &= " m3.modelo, M.serie,U.nombre as Recibio,           "
        strQry &= " R.CANTIDADARTICULOS, R.NumPEDIDOS as pedidos,     "
        strQry &= " R.CostoNeto as CostoTotal ,                       "
        strQry &= " P.Estatus,R.Estatus as EstatusServicio,           "
        strQry &= " P.tipo As TipoPedido, P.fecha as FechaPedido ,    "
        strQry &= " P.pedido AS PEDIDO,"
        strQry &= "PD.Articulo ,PD.Descripcion ,  "
        strQry &= " PD.PEDIDA AS CANTIDAD , PD.Costo,PD.ImporteCosto, "
        strQry &= " PD.ImpIvaCosto, PD.PrecioVenta,                   "
        strQry &= " PD.ImpIvaPrecioVenta, PD.ImportePrecioVenta,      "
        strQry &= " PD.SubtotalCosto,PD.SubtotalPrecioVenta ,  "
        strQry &= " Pd.Factura  , PD.Cotizacion       "
        strQry &= " From RecepcionMaquinaria R        "
        strQry &= " inner join Gob_Usuarios U on r.id_usuario_Recibio=u.id       "
        strQry &= " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria      "
        strQry &= " inner join  Clientes C on M.id_cliente=C.Id_cliente               "
        strQry &= " inner join Marcas M2 on M.id_marca=M2.Id_marca                    "
        strQry &= " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo      "
        strQry &= " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria  "
        strQry &= " inner join Empresas  E on E.Id = R.Id_Empresa         "
        ' Both branch joins also require the branch to belong to the same company as the
        ' reception.
        strQry &= " inner join Sucursales  ST on ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa     "
        strQry &= " inner join Sucursales  SP on SP.Id = R.Id_sucursal_Proveedor  And SP.Id_Empresa=E.Id_empresa  "
        strQry &= " inner join PedidosTaller  P on r.Movimiento   = P.Movimiento   And P.estatus='ACTUALIZAD'     "
        strQry &= " inner join PedidosTallerDet  PD on PD.pedido  = P.pedido  "
        strQry &= " inner join Articulos A  on pd.Articulo=A.Articulo         "
        strQry &= " where R.Movimiento = @Movimiento            "
        strQry &= " Order By Pedido, Articulo "
        Return strQry
    End Function

    ''' <summary>
    ''' Refills dtTempRptServicio from the report query for the service in txtServicio. It returns
    ''' True only when at least one row was read. Any error restores the cursor, closes the reader,
    ''' returns False and shows the message.
    ''' </summary>
    Private Function GeneraReporteServicio() As Boolean
        On Error GoTo MyErr
        Dim strQry As String
        Dim cmdGetMvtos As SqlClient.SqlCommand
        Dim drMvtos As SqlClient.SqlDataReader
        strQry = EstableceSqlReporte()
        ' Set to False before the query runs, so an error or an empty result leaves the function
        ' returning False.
        GeneraReporteServicio = False
        cmdGetMvtos = New SqlClient.SqlCommand(strQry, Conexiones.Glb_cnnServer)
        ' Binds the service text as the @Movimiento parameter of the query built by
        ' EstableceSqlReporte.
        cmdGetMvtos.Parameters.AddWithValue("@Movimiento", txtServicio.Text)
        drMvtos = cmdGetMvtos.ExecuteReader

        Me.Cursor = Cursors.WaitCursor
        ' Cleared on every run so rows from an earlier service never mix into this report.
        dtTempRptServicio.Rows.Clear()
        If drMvtos.HasRows Then
            Do While drMvtos.Read
                rowTemp = dtTempRptServicio.NewRow()
                ' Trim takes a String, so a database NULL in any trimmed column raises a cast
                ' error and the whole report goes to MyErr.
                rowTemp.Item("Empresa") = Trim(drMvtos.Item("Empresa"))
                rowTemp.Item("Sucursal_Taller") = Trim(drMvtos.Item("Sucursal_Taller"))
                rowTemp.Item("Sucursal_Proveedor") = Trim(drMvtos.Item("Sucursal_Proveedor"))
                rowTemp.Item("Movimiento") = Trim(drMvtos.Item("Movimiento"))
                rowTemp.Item("Folio") = Trim(drMvtos.Item("Folio"))
                rowTemp.Item("TipoServicio") = Trim(drMvtos.Item("TipoServicio"))
                rowTemp.Item("Caso") = Trim(drMvtos.Item("Caso"))
                rowTemp.Item("EstatusServicio") = Trim(drMvtos.Item("EstatusServicio"))
                ' Dates are stored as text in year/month/day order with slashes, not as date
                ' values.
                rowTemp.Item("FechaRecepcion") = Format(drMvtos.Item("FechaRecepcion"), "yyyy/MM/dd")
                rowTemp.Item("Id_Maquinaria") = drMvtos.Item("Id_Maquinaria")
                rowTemp.Item("TipoMaquinaria") = Trim(drMvtos.Item("TipoMaquinaria"))
                rowTemp.Item("Marca") = Trim(drMvtos.Item("Marca"))
                rowTemp.Item("Modelo") = Trim(drMvtos.Item("Modelo"))
                rowTemp.Item("Serie") = Trim(drMvtos.Item("Serie"))

                rowTemp.Item("Id_Cliente") = Trim(drMvtos.Item("Id_Cliente"))
                ' ToString turns a NULL into an empty string, so client and mechanic names never
                ' fail here and are stored upper-cased.
                rowTemp.Item("Cliente") = Trim(drMvtos.Item("Cliente").ToString.ToUpper)
                rowTemp.Item("Mecanico") = Trim(drMvtos.Item("Mecanico").ToString.ToUpper)
                rowTemp.Item("Concepto") = Trim(drMvtos.Item("Concepto"))

                rowTemp.Item("TipoPedido") = Trim(drMvtos.Item("TipoPedido"))
                rowTemp.Item("FechaPedido") = Format(drMvtos.Item("FechaPedido"), "yyyy/MM/dd")
                rowTemp.Item("Estatus") = Trim(drMvtos.Item("Estatus"))
                'PedidosTaller.Estatus

                rowTemp.Item("Pedido") = Trim(drMvtos.Item("Pedido"))
                rowTemp.Item("Articulo") = Trim(drMvtos.Item("Articulo"))
                rowTemp.Item("Descripcion") = Trim(drMvtos.Item("Descripcion"))
                ' Quantity, machine id, quote and invoice are copied as raw values without
                ' trimming or formatting.
                rowTemp.Item("Cantidad") = drMvtos.Item("Cantidad")
                ' FormatNumber with 2 stores text rounded to two decimals with the culture's group
                ' separators. For example, 1234.5 becomes "1,234.50" under a culture that uses
                ' commas.
                rowTemp.Item("costo") = FormatNumber(drMvtos.Item("Costo"), 2)
                rowTemp.Item("ImporteCosto") = FormatNumber(drMvtos.Item("ImporteCosto"), 2)
                rowTemp.Item("ImpIvaCosto") = FormatNumber(drMvtos.Item("ImpIvaCosto"), 2)
                rowTemp.Item("PrecioVenta") = FormatNumber(drMvtos.Item("PrecioVenta"), 2)
                rowTemp.Item("ImportePrecioVenta") = FormatNumber(drMvtos.Item("ImportePrecioVenta"), 2)
                rowTemp.Item("ImpIvaPrecioVenta") = FormatNumber(drMvtos.Item("ImpIvaPrecioVenta"), 2)
                rowTemp.Item("SubtotalCosto") = FormatNumber(drMvtos.Item("SubtotalCosto"), 2)
                rowTemp.Item("SubtotalPrecioVenta") = FormatNumber(drMvtos.Item("SubtotalPrecioVenta"), 2)
                rowTemp.Item("Recibio") = Trim(drMvtos.Item("Recibio"))
                rowTemp.Item("Cotizacion") = drMvtos.Item("Cotizacion")
                rowTemp.Item("Factura") = drMvtos.Item("Factura")
                dtTempRptServicio.Rows.Add(rowTemp)
            Loop
            ' An empty result keeps False, so the caller shows no report and no message.
            GeneraReporteServicio = True
        End If
        Me.Cursor = Cursors.Default
        ' The reader is closed on the normal path as well, because the global connection stays
        ' occupied by an open reader.
        drMvtos.Close()
        drMvtos = Nothing
        Exit Function
MyErr:
        Me.Cursor = Cursors.Default
        If Not drMvtos Is Nothing Then drMvtos.Close()
        drMvtos = Nothing
        GeneraReporteServicio = False
        MsgBox(Err.Description, vbOKOnly, "Error ( GeneraReportePedidos)")
    End Function
    ''' <summary>
    ''' Closes the case shown in the detail view. Cases in status CANCELADO, RECHAZADO or FINALIZADO
    ''' first need supervisor approval. After the close dialog, the grid row's status text and color
    ''' are updated.
    ''' </summary>
    Private Sub BtnConcluirCaso_Click(sender As Object, e As EventArgs) Handles BtnConcluirCaso.Click
        Dim StrEstatusActual As String
        ' Guards against using the button when no case detail is loaded.
        If TxtFolioCaso.Text.Length <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        ' The status is fetched for the folio when the button is clicked, not taken from the
        ' EstatusCaso value read in VerDetalle.
        StrEstatusActual = DameEstatusCaso(Trim(TxtFolioCaso.Text))
        If Trim(StrEstatusActual) = "CANCELADO" Or Trim(StrEstatusActual) = "RECHAZADO" Or Trim(StrEstatusActual) = "FINALIZADO" Then
            MsgBox("El Folio Seleccionado : " & FolioCaso & " No Presenta un Estatus de ('ACTIVO','DETENIDO'), no es Posible Modificarlo" & Chr(13) & "Para Activar de Nuevo el Caso, Ingresa la Clave de SuperVisor", vbCritical, "Estatus Incorrecto")
            frmSupervisor.txtPermisoAutorizacion.Text = "MODIFICAR_CASO"
            frmSupervisor.ShowDialog()
            ' The supervisor dialog is modal. Only the value "SI" in the shared Supervisor field
            ' lets the operation go on.
            If Supervisor <> "SI" Then
                MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Modificar Registro ) ", vbCritical, "Permiso Denegado")
                Exit Sub
            Else
                ' Setting it back to "NO" uses up the approval, so the next protected operation
                ' asks for the supervisor key again.
                Supervisor = "NO"
            End If
        End If
        ' The generating id comes from the grid's current row at click time. The folio comes from
        ' FolioCaso, which was set when the detail was opened.
        frmCerrarCasoCRM.txtId_Genera.Text = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("colId_Genero").Value
        frmCerrarCasoCRM.txtFolioCaso.Text = Trim(FolioCaso)
        frmCerrarCasoCRM.txtIdCliente.Text = Trim(TxtIdCliente.Text)
        frmCerrarCasoCRM.txtGeneraCaso.Text = txtGeneroCaso.Text
        ' Presets the close dialog to FINALIZADO. ShowDialog blocks until it closes, so the
        ' refresh flags checked next come from that dialog.
        frmCerrarCasoCRM.txtNuevoEstatus.Text = "FINALIZADO"
        frmCerrarCasoCRM.OptFinalizado.Checked = True
        frmCerrarCasoCRM.ShowDialog()
        ' Only when RefrescaEstatusCasoNew is set is row Fila, the row opened in VerDetalle,
        ' updated with EstatusCasoNew. Nothing is written as an empty string.
        If RefrescaEstatusCasoNew Then

            Grid.Rows(Fila).Cells("ColEstatus").Value = If(EstatusCasoNew Is Nothing, "", EstatusCasoNew)
            'Solo para rescatar el color de fondo que le corresponde por su estatus de caso
            Select Case Trim(EstatusCasoNew)
                ' Each status has its own row color. FINALIZADO, any unlisted status and an empty
                ' status all go back to white.
                Case "CANCELADO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.LightPink
                Case "ACTIVO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.LightGreen
                Case "DETENIDO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.Yellow
                Case "RECHAZADO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.Red
                Case "FINALIZADO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.White
                Case Else
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.White
            End Select
        End If
    End Sub


End Class
