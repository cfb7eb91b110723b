Imports System.Data.SqlClient

Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

#Region " Form Load "
    ''' <summary>
    ''' Fills every list before Reset, because Reset selects the first taller and proveedor branch
    ''' only when those combos already hold items, and the model filter reads the type and brand
    ''' filters' selected values.
    ''' </summary>
    Private Sub FrmServicioTaller_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The filter lists get True (first item with value 0, no filter) and the capture lists
        ' False, as in the sibling forms.
        CargaEmpresas(CboEmpresa, False)
        ' Starts on the company selected in the main window's combo, reached through its default
        ' instance.
        CboEmpresa.Text = MdiPrincipal.CboEmpresas.Text
        ' The same branch query feeds three combos with the signed-in company and user group; only
        ' the filter combo gets the no-filter item.
        pubRellenarCboSucursales(CboTallerFiltro, Glb_Id_Empresa, Glb_GrupoUsuario, True)
        pubRellenarCboSucursales(CboTaller, Glb_Id_Empresa, Glb_GrupoUsuario, False)
        pubRellenarCboSucursales(CboSucursalProveedor, Glb_Id_Empresa, Glb_GrupoUsuario, False)
        CargaMarcasMaquinaria(CboMarcaFiltro, True)
        CargaTiposMaquinaria(CboTipoFiltro, True)
        ' Runs after the brand and type filters are loaded because it reads their SelectedValue;
        ' at load both hold the no-filter item, so the first model list is built from those
        ' values.
        CargaModelosMaquinaria(CboModeloFiltro, CStr(CboTipoFiltro.SelectedValue), CStr(CboMarcaFiltro.SelectedValue), True)
        CargaEmpleados(CboMecanico, True, "", "Mecanico")
        CargaEmpleados(CboMecanico_R, False, "", "Mecanico")
        CargaEmpleados(CboRecibio, False)
        ' The service types are the ones the list filters by (chk_Se*).
        CboTipoServicio.Items.AddRange(New Object() {"FACTURABLE", "PROPIO", "GARANTIA", "REPROCESO", "CONCESION", "PDI", "VTA_ANTICIPADA"})
        Conexiones.CargaTipoMO(CboTipoMO, False)
        ' Needs the status items from the designer; on an empty list this line would throw.
        CboEstatus.SelectedIndex = 0

        ' The 24-hour HH:mm format of the designer applies only with a Custom format.
        dtpHrInicio.Format = DateTimePickerFormat.Custom
        dtpHrFin.Format = DateTimePickerFormat.Custom

        Reset()
        ' The form opens in list mode: Salir is offered and Regresar stays hidden.
        CmdSalir.Visible = True
        CmdRegresar.Visible = False
    End Sub
#End Region

#Region " Acciones, Opciones y Controles "
    Private Sub ActivaAcciones()
        CmdNuevo.Enabled = True
        CmdModificar.Enabled = True
        CmdConsultar.Enabled = True
        CmdRefrescar.Enabled = True
        CmdReporte.Enabled = True
        BtnExportarAExcel.Enabled = True
    End Sub
    ''' <summary>
    ''' Turns off the same six actions that ActivaAcciones turns on, so they are locked and released
    ''' as one set.
    ''' </summary>
    Private Sub DesActivaAcciones()
        CmdNuevo.Enabled = False
        CmdModificar.Enabled = False
        CmdConsultar.Enabled = False
        CmdRefrescar.Enabled = False
        CmdReporte.Enabled = False
        BtnExportarAExcel.Enabled = False
    End Sub
    Private Sub DesActivaOpciones()
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub

    ''' <summary>
    ''' The reception's fields are locked again (the inverse of ActivaControles).
    ''' </summary>
    Private Sub DesActivaControles()
        TxtId_Cliente.Enabled = False
        BtnBuscaCliente.Enabled = False
        BtnBuscaMaquinaria.Enabled = False
        btnBuscaFolioInsMaq.Enabled = False
        CboTaller.Enabled = False
        CboSucursalProveedor.Enabled = False
        txtHorasServicio.Enabled = False
        DpFechaRec.Enabled = False
        dpEntrega.Enabled = False
        TxtConcepto_R.Enabled = False
        CboRecibio.Enabled = False
        CboMecanico_R.Enabled = False
    End Sub

    ''' <summary>
    ''' The article actions of the order being opened; a new order starts with no lines.
    ''' </summary>
    Private Sub ActivaControles(ByVal Modo As String)
        FrameAccionesArticulos.Enabled = True
        If Modo = "NUEVO" Then GridArti.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Clears the reception's fields. The service header (TxtEmpresa, TxtMovimiento, ...) stays,
    ''' because the order actions read it right after.
    ''' </summary>
    Private Sub Reset()
        TxtId_Recepcion.Text = ""
        lblEstatusServicio.Text = ""
        TxtId_Cliente.Text = ""
        TxtNomCliente.Text = ""
        txtEstatusCli.Text = ""
        GroupBox1.Text = ""
        GroupBox1.BackColor = Color.DimGray
        TxtId_Maquinaria_R.Text = ""
        TxtMarca_R.Text = ""
        TxtModelo_R.Text = ""
        TxtSerie_R.Text = ""
        TxtTipoMaquinaria_R.Text = ""
        TxtConcepto_R.Text = ""
        txtHorasServicio.Text = ""
        ' Setting SelectedIndex to 0 on an empty combo would throw, hence the Items.Count guard.
        If CboTaller.Items.Count > 0 Then CboTaller.SelectedIndex = 0
        If CboSucursalProveedor.Items.Count > 0 Then CboSucursalProveedor.SelectedIndex = 0
        CboTipoServicio.Text = ""
        CboClasificacionServ.Text = ""
        ' Minus one leaves no employee chosen, unlike the branch combos, which fall back to their
        ' first item.
        CboRecibio.SelectedIndex = -1
        CboMecanico_R.SelectedIndex = -1
        ' Reception and delivery keep the current time of day, while the checklist date on the
        ' last line is set to midnight of today.
        DpFechaRec.Value = Date.Now
        dpEntrega.Value = Date.Now
        txtSerieInspeccionMaq.Text = ""
        txtFolioInspeccionMaq.Text = ""
        txtResponsableCheckList.Text = ""
        txtDeDir.Text = ""
        txtDeCiudad.Text = ""
        txtDeEdo.Text = ""
        txtDePais.Text = ""
        txtADir.Text = ""
        txtACiudad.Text = ""
        txtAEdo.Text = ""
        txtAPais.Text = ""
        dpFechaChekList.Value = Now.Date
    End Sub
#End Region

#Region " Pedidos del Servicio "
    ''' <summary>
    ''' Fills GridPedidos with the parts orders of the service in TxtMovimiento, in the grid's
    ''' column order.
    ''' </summary>
    Private Sub RellenaGridPedidos()
        ' Any failure below jumps to Err_Renamed, which restores the cursor and shows the error
        ' text.
        On Error GoTo Err_Renamed
        Dim sCmd As String
        ' A null authorization code shows as 0 in the grid.
        sCmd = " Select P.Pedido, P.Fecha, P.Tipo, P.Confirmo, Coalesce(P.CodigoAutorizacion,0) as CodigoAutorizacion, P.Estatus,"
        sCmd = sCmd & " P.Articulos, P.Cantidad, P.TotalCosto, P.TotalPrecioVenta, P.Fum, P.Id_Usuario"
        sCmd = sCmd & " From PedidosTaller P"
        sCmd = sCmd & " Where P.Movimiento = @Movimiento"
        sCmd = sCmd & " Order By P.Fecha, P.Pedido"
        Cursor = Cursors.WaitCursor
        Dim iCommand As New SqlCommand(sCmd, Glb_cnnServer)
        iCommand.Parameters.AddWithValue("@Movimiento", TxtMovimiento.Text.Trim)
        ' The reader runs on the shared connection, so that connection must be open and free of
        ' other open readers.
        Dim iReader As SqlDataReader = iCommand.ExecuteReader
        ' The grid is cleared only after the query has succeeded: if ExecuteReader fails, the
        ' previous rows stay.
        GridPedidos.Rows.Clear()
        Do While iReader.Read
            ' Values go in the grid's column order, and the first cell is always "Act". Amounts
            ' get two decimals, so 1234.5 shows as 1,234.50 where the culture groups with commas.
            GridPedidos.Rows.Add("Act", Trim(iReader.Item("Pedido")), Format(iReader.Item("Fecha"), "dd/MM/yyyy"), Trim(iReader.Item("Tipo")), _
                                 Trim(iReader.Item("Confirmo")), iReader.Item("CodigoAutorizacion"), Trim(iReader.Item("Estatus")), _
                                 iReader.Item("Articulos"), FormatNumber(iReader.Item("Cantidad"), 2), _
                                 FormatNumber(iReader.Item("TotalCosto"), 2), FormatNumber(iReader.Item("TotalPrecioVenta"), 2), _
                                 Format(iReader.Item("Fum"), "dd/MM/yyyy HH:mm:ss"), Trim(iReader.Item("Id_Usuario")))
        Loop
        ' The reader is closed before returning so the shared connection is free for the next
        ' command.
        iReader.Close()
        Cursor = Cursors.Default
        ' Skips the error handler on success.
        Exit Sub
Err_Renamed:
        Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGridPedidos)")
    End Sub
#End Region

End Class
