' Lays out and fills a service-order form: it formats two grids, defines the columns of the labor
' detail table, clears header and labor-line fields, switches buttons and input controls on and
' off, resizes the grids with the window and builds SQL text for two queries. On load the form
' aligns grid columns, fills the type, labor-type and filter combos, and creates the detail
' table's columns once. It then fills the main grid right away only when a filter value is already
' present. ActivaControles reads the shared AccionOS (1 for new, 2 for modify) and
' sEstatusOSTaller to decide which fields stay editable. EstableceSql builds either the order list
' query or a machinery reception query that joins requisition lines.
Partial Public Class frmOrdenServicio
    Inherits System.Windows.Forms.Form

    Public WithEvents Label3 As System.Windows.Forms.Label


    ''' <summary>
    ''' Dates, line counts and status are centered in the order grid, and every hour and money
    ''' column of the labor grid is right-aligned so numbers line up.
    ''' </summary>
    Private Sub FormateaGrid()
        'formateo de grid
        Grid.Columns.Item("ColFecha").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns.Item("ColRenglones").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridMO.Columns.Item("ColHorasReales").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridMO.Columns.Item("ColHrsFacturables").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridMO.Columns.Item("ColPrecio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridMO.Columns.Item("ColImporte").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridMO.Columns.Item("ColIva").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridMO.Columns.Item("ColImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridMO.Columns.Item("ColSubtotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns.Item("ColEstatus").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' The smaller Arial font is applied only to the order grid; GridMO keeps its own default
        ' style.
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25F, FontStyle.Regular)
    End Sub
    ''' <summary>
    ''' Defines the schema of dtDetallePedidoMO, the in-memory table behind the labor lines; Load
    ''' calls it only while the table has no columns.
    ''' </summary>
    Sub CrearDtDetalleArticulos()
        dtDetallePedidoMO.Columns.Add("Renglon", Type.GetType("System.Int32"))
        dtDetallePedidoMO.Columns.Add("Fecha", Type.GetType("System.DateTime"))
            dtDetallePedidoMO.Columns.Add("Clasificacion", Type.GetType("System.String"))
            dtDetallePedidoMO.Columns.Add("Tipo", Type.GetType("System.String"))
            dtDetallePedidoMO.Columns.Add("HrInicio", Type.GetType("System.String"))
            dtDetallePedidoMO.Columns.Add("HrFin", Type.GetType("System.String"))
            dtDetallePedidoMO.Columns.Add("Horas", Type.GetType("System.Decimal"))
            dtDetallePedidoMO.Columns.Add("HorasFacturables", Type.GetType("System.Decimal"))
            dtDetallePedidoMO.Columns.Add("Descripcion", Type.GetType("System.String"))
            dtDetallePedidoMO.Columns.Add("PrecioVenta", Type.GetType("System.String"))
            dtDetallePedidoMO.Columns.Add("ImportePrecioVenta", Type.GetType("System.Decimal"))
            dtDetallePedidoMO.Columns.Add("Iva", Type.GetType("System.String"))
            dtDetallePedidoMO.Columns.Add("ImpIvaPrecioVenta", Type.GetType("System.Decimal"))
            dtDetallePedidoMO.Columns.Add("SubtotalPrecioVenta", Type.GetType("System.String"))
            dtDetallePedidoMO.Columns.Add("Pedido", Type.GetType("System.String"))
            dtDetallePedidoMO.Columns.Add("fum", Type.GetType("System.DateTime"))
            dtDetallePedidoMO.Columns.Add("id_usuario", Type.GetType("System.String"))

    End Sub
    ''' <summary>
    ''' Clears every header field, both labor-line stores and the totals, then resets the line-entry
    ''' fields through resetArticulo.
    ''' </summary>
    Private Sub Reset()


        ' iOpcEx1 is held at 0 while fields are cleared and set back to 1 afterwards, so code that
        ' tests this flag can tell a reset from user input.
        iOpcEx1 = 0
        DpFecha.Value = Date.Today
        TxtConcepto.Text = ""

        txtMovimiento.Text = ""
        txtSerie.Text = ""
        lblCaso.Text = ""
        lblAsuntoCaso.Text = ""
        lblServicioTaller.Text = ""
        lblTipoDocto.Text = ""
        TxtId_Empleado.Text = ""
        TxtNomEmpleado.Text = ""
        lblCliente.Text = ""
        lblPedidoMO.Text = ""
        TxtId_Maquinaria.Text = ""
        TxtMarca.Text = ""
        TxtModelo.Text = ""
        TxtTipoMaquinaria.Text = ""
        txtSucursal.Text = ""
        txtTaller.Text = ""
        ' The grid and its backing table are cleared together so rows shown and rows stored stay
        ' in step.
        GridMO.Rows.Clear()
        dtDetallePedidoMO.Rows.Clear()
        ' Numeric zero is assigned to Text and becomes the string "0" through implicit conversion.
        TxtTotRenglones.Text = 0
        Txt_E_TotHorasFact.Text = 0
        Txt_E_TotHorasR.Text = 0


        Me.resetArticulo()


        iOpcEx1 = 1

    End Sub

    ''' <summary>
    ''' Resets only the entry fields for one labor line, using the same iOpcEx1 guard as Reset.
    ''' </summary>
    Public Sub resetArticulo()

        iOpcEx1 = 0

        dpFechaMO.Value = Date.Today

        ' Both pickers use the HH:mm custom format set in Load, so start and end begin at the same
        ' 09:00 value.
        dtpHrInicio.Text = "09:00"
        dtpHrFin.Text = "09:00"
        txtHrsReales.Text = 0
        txtHrsFacturables.Text = 0
        txtPrecioVta.Text = 0
        txtPrecioTotalHrs.Text = 0
        TxtDescripcion.Text = ""

        iOpcEx1 = 1
    End Sub

    ''' <summary>
    ''' Load order matters: grids are formatted and combos filled before the grid is refreshed,
    ''' because RellenaGrid and EstableceSql read combo text.
    ''' </summary>
    Private Sub frmOrdenServicio_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        FormateaGrid()

        ' The same loader fills two combos; the filter combo gets True and the entry combo gets
        ' False.
        Conexiones.Tipo_OrdenesServicio(CboClasificacionFiltro, True)
        Conexiones.Tipo_OrdenesServicio(cboTipoOS, False)
        dtpHrInicio.CustomFormat = "HH:mm"
        dtpHrFin.CustomFormat = "HH:mm"

        dtpHrInicio.Format = DateTimePickerFormat.Custom
        dtpHrFin.Format = DateTimePickerFormat.Custom
        CboEstatusConsulta.SelectedIndex = 0
        Conexiones.CargaTipoMO(CboTipoMO, False)
        CboClasificacion.Text = "PREVENTIVO"

        ' Columns.Add throws on a duplicate name, so the schema is built only when the table is
        ' still empty.
        If dtDetallePedidoMO.Columns.Count <= 0 Then
            Me.CrearDtDetalleArticulos()
        End If

        ' The grid fills at load only when a filter was passed in; otherwise the user refreshes it
        ' by hand.
        If Len(Trim(TxtFiltro.Text)) > 0 Then
            RellenaGrid()
        End If

    End Sub
    Private Sub frmOrdenServicio_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Any error while setting a height is ignored and the following lines still run.
        On Error Resume Next
        ' Each area takes what is left above the fixed frames, minus a margin: with a form 600
        ' high and FrameAcciones 80, SSTab gets 480; with FrameConsultas 100, Grid gets 340.
        SSTab.Height = Me.Height - FrameAcciones.Height - 40
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40
        GridMO.Height = SSTab.Height - FrameVenta.Height - FrameArticulos.Height - 25

    End Sub

    ''' <summary>
    ''' Enables the toolbar actions; DesActivaAcciones is its exact opposite, and the two Opciones
    ''' methods do the same for Accept and Cancel.
    ''' </summary>
    Private Sub ActivaAcciones()
        cmdNuevo.Enabled = True
        cmdModificar.Enabled = True
        cmdConsultar.Enabled = True
        cmdEliminar.Enabled = True
        cmdRefrescar.Enabled = True
        BtnExportarAExcel.Enabled = True

    End Sub
    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True

    End Sub
    Private Sub DesActivaAcciones()
        cmdNuevo.Enabled = False
        cmdModificar.Enabled = False
        cmdConsultar.Enabled = False
        cmdEliminar.Enabled = False
        cmdRefrescar.Enabled = False
        BtnExportarAExcel.Enabled = False

    End Sub
    Private Sub DesActivaOpciones()

        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False

    End Sub

    ''' <summary>
    ''' Decides what the user may edit from AccionOS and, in modify mode, from sEstatusOSTaller; any
    ''' other AccionOS value only enables FrameVenta.
    ''' </summary>
    Private Sub ActivaControles()


        FrameVenta.Enabled = True

        If AccionOS = 1 Then 'Nuevo
            TxtId_Empleado.Enabled = True
            BtnBuscaEmpleado.Enabled = True
            BtnBuscarCaso.Enabled = True
            cboTipoOS.Enabled = True
            ' SelectedIndex 0 needs the combo to hold items, which Load provides; on an empty
            ' combo this assignment throws.
            cboTipoOS.SelectedIndex = 0

            ' For a new order the labor-line frame stays disabled and PnlArt stays visible.
            FrameArticulos.Enabled = False
            PnlArt.Visible = True
        ElseIf AccionOS = 2 Then 'Modificar
            ' Once an order has labor lines, its employee and case can no longer be changed.
            If GridMO.Rows.Count > 0 Then
                TxtId_Empleado.Enabled = False
                BtnBuscaEmpleado.Enabled = False
                BtnBuscarCaso.Enabled = False
            Else
                TxtId_Empleado.Enabled = True
                BtnBuscaEmpleado.Enabled = True
                BtnBuscarCaso.Enabled = True
            End If

            ' An order in COMPROBACION status, compared trimmed and upper-cased, has its date,
            ' concept and labor lines locked.
            If UCase(Trim(sEstatusOSTaller)) = "COMPROBACION" Then
                DpFecha.Enabled = False
                cboTipoOS.Enabled = False
                TxtConcepto.Enabled = False
                FrameArticulos.Enabled = False
                PnlArt.Visible = True
            Else
                DpFecha.Enabled = True
                ' The order type is locked in both modify branches; it can only be picked when
                ' creating.
                cboTipoOS.Enabled = False
                TxtConcepto.Enabled = True
                FrameArticulos.Enabled = True
                PnlArt.Visible = False
            End If


        End If
    End Sub
    ''' <summary>
    ''' Disables only FrameVenta and shows PnlArt; it leaves the employee and case controls as they
    ''' were.
    ''' </summary>
    Private Sub DesActivaControles()

        FrameVenta.Enabled = False
        PnlArt.Visible = True

    End Sub


    Private Sub CmdRefrescar_Click(sender As Object, e As System.EventArgs) Handles cmdRefrescar.Click

        RellenaGrid()

    End Sub

    ''' <summary>
    ''' iOpc 1 returns the filtered order list; any other value returns the reception and
    ''' requisition detail for sOSTaller.
    ''' </summary>
    Private Function EstableceSql(ByVal iOpc As Integer) As String
        Dim Cadena As String

        Cadena = ""

        If iOpc = 1 Then

            Cadena &= " SELECT "
            Cadena &= " S.Orden,S.Tipo,S.Fecha,S.id_empleado,E.Nombre  ,"
            ' Coalesce turns missing case, movement, client and tempAccion values into 0 or an
            ' empty string, so readers get no DBNull from these columns.
            Cadena &= " Coalesce(S.FolioCaso,0) Caso,"
            Cadena &= " Coalesce(S.MovimientoTaller,'') as MovimientoTaller,S.estatus,Coalesce(M.id_cliente,'') as Id_Cliente,"
            Cadena &= " Coalesce(C.nombre,'') as Cliente,s.concepto,S.renglones,s.horas,S.PedidoTaller,Coalesce(tempAccion,'')tempAccion "
            Cadena &= " FROM OrdenesServicio S"
            Cadena &= " inner join Nom_Empleados E on S.id_empleado = E.Id_Empleado "
            ' Left joins keep orders that have no reception, machine or client.
            Cadena &= " left join RecepcionMaquinaria R on S.MovimientoTaller=R.Movimiento "
            Cadena &= " left join Maquinaria M on R.Id_Maquinaria =M.Id_Maquinaria "
            Cadena &= " left join clientes C on M.Id_cliente =C.id_cliente"
            Cadena &= " Where  "
            ' Text values are embedded with single quotes doubled, so a value like O'Brien becomes
            ' O''Brien inside the literal.
            Cadena &= " S.Id_Empresa   = '" & Replace(MdiPrincipal.CboEmpresas.Text, "'", "''") & "' "

            If Trim(CboEstatusConsulta.Text) <> "TODOS" And Trim(CboEstatusConsulta.Text) <> "TODAS" And Trim(CboEstatusConsulta.Text) <> "" Then
                Cadena &= " And S.Estatus       = '" & Replace(Trim(CboEstatusConsulta.Text), "'", "''") & "'"
            End If

            If Me.TxtClienteConsulta.Text.Trim.Length > 0 Then
                Cadena &= " And M.id_cliente     = '" & Replace(TxtClienteConsulta.Text.Trim, "'", "''") & "'"
            End If

            If Me.txtEmpleadoFiltro.Text.Trim.Length > 0 Then
                ' The condition is gated on the employee name box but takes the number from
                ' txtId_EmpleadoFiltro through Val, which yields 0 for non-numeric text.
                Cadena &= " And S.id_empleado     = " & Val(Me.txtId_EmpleadoFiltro.Text)
            End If

            If Me.txtOCFiltro.Text.Trim.Length > 0 Then
                Cadena &= " And s.orden ='" & Replace(Me.txtOCFiltro.Text.Trim, "'", "''") & "'"
            End If

            If UCase(Trim(CboClasificacionFiltro.Text)) <> "TODAS" And UCase(Trim(CboClasificacionFiltro.Text)) <> "TODOS" Then
                Cadena &= " And s.Tipo= '" & Replace(CboClasificacionFiltro.Text, "'", "''") & "'"
            End If

            ' FrmServicioTaller opens this form for one service (CboFiltrar/TxtFiltro): its orders
            ' are listed whatever their date. Otherwise both ends of the range are inclusive.
            If UCase(Trim(CboFiltrar.Text)) = "SERVICIO TALLER" And Len(Trim(TxtFiltro.Text)) > 0 Then
                ' The string holds a named @Filtro parameter, so the command that runs it must
                ' supply a value for @Filtro.
                Cadena &= " And S.MovimientoTaller = @Filtro"
            Else
                ' Both picker values go through Conexiones.Pub_FechayHora_Str, with mode 1 for the
                ' start and mode 2 for the end, and are embedded as string literals.
                Cadena &= " AND s.fECHA >='" & Conexiones.Pub_FechayHora_Str(Me.DpFechaIni.Value, 1) & "' " _
                        & " AND s.fECHA <='" & Conexiones.Pub_FechayHora_Str(Me.DpFechaFin.Value, 2) & "'"
            End If

            Cadena &= " Order By S.Fecha Asc"

        Else
            'Recepcion de Maquinaria
            Cadena &= "  Select  R.movimiento,R.Folio,Coalesce(Rq.Tipo,'') as Tipo,"
            Cadena &= " R.Estatus as EstatusServicio,"
            ' The correlated subquery returns the highest case number linked to the reception, or
            ' 0 when there is none, so each row carries a single case value.
            Cadena &= " (Select CoalEsce (Max( Caso),0) From Casos Where ServicioTaller = R.movimiento) As Caso , "
            Cadena &= " R.TipoServicio,   "
            Cadena &= " E.id_empresa,"
            Cadena &= " ST.Id_Sucursal as Taller,"
            Cadena &= " SP.Id_Sucursal as Almacen ,"
            Cadena &= " C.id_cliente,C.Nombre,"
            Cadena &= " R.Id_Maquinaria,"
            Cadena &= " T.TipoMaquinaria,"
            Cadena &= " M2.Marca,"
            Cadena &= " M3.Modelo,"
            Cadena &= " M.Serie,"
            Cadena &= " R.Concepto,"
            Cadena &= " U.nombre as Recibio,"
            Cadena &= " Em.Nombre as Mecanico, "
            Cadena &= " R.Comentarios,"
            Cadena &= " R.FechaRecepcion,"
            Cadena &= " Rq.movimiento as Requisicion,"
            Cadena &= " Rq.fecha as FechaRequisicion,"
            Cadena &= " Rq.Solicita,"
            Cadena &= " rqd.articulo,"
            Cadena &= " rqd.concepto as ConceptoArticulo,"
            Cadena &= " rqd.Pedida,"
            Cadena &= " rqd.Relacionada,"
            Cadena &= " rqd.Recibida "
            Cadena &= " From RecepcionMaquinaria R"
            Cadena &= " inner join Gob_Usuarios U on r.id_usuario_Recibio=u.id  "
            Cadena &= " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria"
            Cadena &= " inner join Clientes C on M.id_cliente=C.Id_cliente"
            Cadena &= " inner join Marcas M2 on M.id_marca=M2.Id_marca"
            Cadena &= " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo"
            Cadena &= " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria"
            Cadena &= " inner join Gob_Empresas  E on E.Id = R.Id_Empresa"
            ' The same branch-lookup derived table is joined twice: as ST for the workshop branch
            ' and as SP for the supplier branch, each matched to the reception's company.
            Cadena &= " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
            Cadena &= " From "
            Cadena &= " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)ST"
            Cadena &= " ON ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa"
            Cadena &= " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
            Cadena &= " From "
            Cadena &= " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)SP"
            Cadena &= " ON SP.Id = R.Id_sucursal_Proveedor  and SP.Id_Empresa=E.Id_empresa"
            ' Inner joins to the requisitions and their lines mean that a reception with no
            ' requisition lines returns no rows, and that each requisition line repeats the
            ' reception columns.
            Cadena &= " inner join Requisiciones  Rq on r.Movimiento  = Rq.MovimientoTaller"
            Cadena &= " inner join RequisicionesDet  Rqd on Rq.movimiento = Rqd.movimiento"
            Cadena &= " left join Articulos A  on Rqd.Articulo=A.Articulo"
            Cadena &= " left join  Nom_Empleados Em  on R.id_empleado=Em.Id_Empleado   "
            ' Rows are limited to the requisition whose movement equals sOSTaller, with quotes
            ' doubled.
            Cadena &= " where rq.movimiento ='" & Replace(sOSTaller.Trim, "'", "''") & "'"
            Cadena &= " Order By R.folio,Rqd.Renglon"

        End If


        Return Cadena

    End Function

End Class
