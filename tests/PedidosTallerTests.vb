''' <summary>
''' FrmServicioTaller, part 2: the parts orders of a service, their articles
''' (FrmPedidoArticulosTaller), and the purchase-request picker frmBuscarPedido. The orders go on
''' service ST0100000081 of db/seed.sql (client 000001, branch MTY); each test's orders are its
''' own rows (Fum from the test's start) and are removed afterwards with the folios they used.
''' </summary>
Public Class PedidosTallerTests
    ''' <summary>
    ''' Seed service the orders are hung on. Its labour order MO0100000081 is used in
    ''' AbreUnPedidoConSusArticulosOSuManoDeObra.
    ''' </summary>
    Private Const Servicio As String = "ST0100000081"
    ''' <summary>
    ''' Key of the order made by CreaPedido. Valor always queries this key.
    ''' </summary>
    Private Const Pedido As String = "PR0100009101"
    ''' <summary>
    ''' One second before the database clock when the test began. Orders with Fum at or after it are
    ''' taken to be this test's own.
    ''' </summary>
    Private Inicio As Date
    ''' <summary>
    ''' Snapshot of every Operaciones row as "company|branch|operation|folio", with rows joined by
    ''' ";". Limpia rebuilds the table from it.
    ''' </summary>
    Private Folios As String

    Public Sub New()
        ' The time is read from the database, not the test machine, so it compares with the Fum
        ' values that now() writes.
        Inicio = CDate(Escalar("SELECT localtimestamp - interval '1 second'"))
        Folios = CStr(Escalar("SELECT string_agg(Id_Empresa || '|' || Id_Sucursal || '|' || Operacion || '|' || Folio, ';') FROM Operaciones"))
    End Sub

    ''' <summary>
    ''' The key the next order of that prefix gets from the company's order counter.
    ''' </summary>
    Private Function SiguientePedido(prefijo As String) As String
        ' Expected key: prefix, "01", then the DZA/TODAS PEDIDO_TALLER counter plus one in eight
        ' digits. For example, a counter of 9100 with "PR" gives PR0100009101.
        Return prefijo & "01" & Format(CInt(Escalar("SELECT Folio FROM Operaciones WHERE Id_Empresa = 'DZA' AND Id_Sucursal = 'TODAS' AND Operacion = 'PEDIDO_TALLER'")) + 1, "00000000")
    End Function

    ''' <summary>
    ''' Removes the orders the test made and gives the operation series their folios back.
    ''' </summary>
    Private Sub Limpia()
        ' Detail lines are deleted first, through their orders, because selecting them needs the
        ' orders still present.
        Escalar("DELETE FROM PedidosTallerDet WHERE Pedido IN (SELECT Pedido FROM PedidosTaller WHERE Movimiento = @p0 AND Fum >= @p1)", Servicio, Inicio)
        Escalar("DELETE FROM PedidosTaller WHERE Movimiento = @p0 AND Fum >= @p1", Servicio, Inicio)
        ' Every row of the table is deleted and inserted again from the snapshot. This restores
        ' counters the test advanced and series it deleted or created.
        Escalar("DELETE FROM Operaciones")
        For Each Serie In Folios.Split(";"c).Select(Function(s) s.Split("|"c))
            ' Each snapshot entry is split on "|". The operation name is written into both
            ' Operacion and Serie, and the folio is converted back to an integer.
            Escalar("INSERT INTO Operaciones (Id_Empresa, Id_Sucursal, Operacion, Serie, Folio) VALUES (@p0, @p1, @p2, @p2, @p3)", Serie(0), Serie(1), Serie(2), CInt(Serie(3)))
        Next
    End Sub

    ''' <summary>
    ''' An order of the service with one line of outside work (1 x 1,000.00 + 16% IVA).
    ''' </summary>
    Private Sub CreaPedido(tipo As String, estatus As String, confirmo As String, Optional factura As String = "")
        ' Folio 9101 matches the last digits of the Pedido key. The totals are one unit at cost
        ' 600 and price 1000 with 16% IVA: 96 + 600 = 696 and 160 + 1000 = 1160.
        Escalar("INSERT INTO PedidosTaller (Pedido, Id_Empresa, Id_Sucursal, Movimiento, Tipo, GrupoGastos, Folio, Fecha, Estatus, Confirmo, Renglones, Articulos," &
                " Cantidad, SubtotalCosto, SubtotalPrecioVenta, ImpuestosCosto, ImpuestosVenta, TotalCosto, TotalPrecioVenta, Fum, Id_Usuario, Id_Cliente, Version," &
                " CodigoAutorizacion) VALUES (@p0, 'DZA', 'MTY', @p1, @p2, 'ALMACEN', 9101, CURRENT_DATE, @p3, @p4, 1, 1, 1, 600, 1000, 96, 160, 696, 1160, now()," &
                " 'ADMIN', '000001', 'NetVoficina', 0)", Pedido, Servicio, tipo, estatus, confirmo)
        ' A nonempty factura marks the line as invoiced (see
        ' PedidoConArticulosFacturadosNoSeCancela). Pendiente starts at the ordered 1 with nothing
        ' received.
        Escalar("INSERT INTO PedidosTallerDet (Pedido, Renglon, Articulo, Descripcion, Factura, Cotizacion, Estatus, Costo, PrecioVenta, ImporteCosto," &
                " ImportePrecioVenta, Iva, ImpIvaCosto, ImpIvaPrecioVenta, SubtotalCosto, SubtotalPrecioVenta, Pedida, Recibida, Pendiente, Devuelta)" &
                " VALUES (@p0, 1, 'REF-9-TORNO', 'TRABAJO DE TORNO EXTERNO', @p1, '', 'CAPTURA', 600, 1000, 600, 1000, 16, 96, 160, 696, 1160, 1, 0, 1, 0)", Pedido, factura)
    End Sub

    ''' <summary>
    ''' The form as the program opens it, with the service opened from its list (TabPedidos).
    ''' </summary>
    Private Function AbrirServicio() As FrmServicioTaller
        Dim Forma = AbrirDesdeMenu(Of FrmServicioTaller)("Servicios de Taller")
        ' No answers are queued, so refreshing the service list must not ask anything.
        Responder()
        Clic(Forma, "CmdRefrescar")
        Dim Fila = Forma.GridServicios.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColMovimiento").Value) = Servicio)
        ' Both handlers are raised on the folio cell of the service row, as a click would raise
        ' them. The context-menu event comes first, then the content click.
        Forma.GridServicios.CurrentCell = Fila.Cells("ColFolioServicio")
        Dim e As New DataGridViewCellEventArgs(Forma.GridServicios.Columns("ColFolioServicio").Index, Fila.Index)
        Manejar(Forma, "GridServicios_CellContextMenuStripChanged", e)
        Manejar(Forma, "GridServicios_CellContentClick", e)
        ' DoEvents lets work the handlers posted to the message queue run before the tab is
        ' checked.
        Application.DoEvents()
        Assert.Same(Forma.TabPedidos, Forma.SSTab.SelectedTab)
        Return Forma
    End Function

    Private Sub Clic(forma As Form, boton As String)
        ' First fails with an exception if no control has that name. DoEvents then runs what the
        ' click posted.
        CType(forma.Controls.Find(boton, True).First, Button).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A click on a cell of the order's row in GridPedidos.
    ''' </summary>
    Private Sub ClicPedido(forma As FrmServicioTaller, pedido As String, columna As String)
        Dim Fila = forma.GridPedidos.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColPedido").Value) = pedido)
        forma.GridPedidos.CurrentCell = Fila.Cells(columna)
        ' The event carries the column's index, so the handler can tell the order link apart from
        ' the authorize and update columns.
        Manejar(forma, "GridPedidos_CellContentClick", New DataGridViewCellEventArgs(forma.GridPedidos.Columns(columna).Index, Fila.Index))
        Application.DoEvents()
    End Sub

    Private Function Valor(campo As String, Optional tabla As String = "PedidosTaller") As Object
        ' The field and table are joined into the SQL text, so only fixed names are passed. ORDER
        ' BY 1 LIMIT 1 returns the smallest value when several detail lines match.
        Return Escalar("SELECT " & campo & " FROM " & tabla & " WHERE Pedido = @p0 ORDER BY 1 LIMIT 1", Pedido)
    End Function

    ''' <summary>
    ''' The answer to the article dialog: that article and quantity, then Aceptar.
    ''' </summary>
    Private Function Articulo(clave As String, cantidad As String) As Action(Of Form)
        ' An empty key leaves the article field as the dialog loaded it, which is the case for
        ' modify and remove.
        Return Sub(f)
                   Dim d = CType(f, FrmPedidoArticulosTaller)
                   If clave <> "" Then d.TxtArticulo.Text = clave
                   d.TxtCantidad.Text = cantidad
                   d.CmdAceptar.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub CreaUnPedidoDeRefaccionesConSusArticulos()
        Try
            Dim Forma = AbrirServicio()
            ' The expected key is read before the click, while the counter still holds the
            ' previous folio.
            Dim Esperado = SiguientePedido("PR")
            ' the branch has no TALLER series yet: the form offers to create it
            Escalar("DELETE FROM Operaciones WHERE Id_Sucursal = 'MTY' AND Operacion = 'TALLER'")
            ' The answers go in prompt order: Yes to add the order, OK to the missing series
            ' notice, Yes to create the series, and OK to the success message. The article dialog
            ' then gets REF-9-SELLOS × 2.
            Responder("Yes", "OK", "Yes", "OK", Articulo("REF-9-SELLOS", "2"))
            Clic(Forma, "CmdNuevoPedido")
            Dim Nuevo = CStr(Escalar("SELECT Pedido FROM PedidosTaller WHERE Movimiento = @p0 AND Fum >= @p1", Servicio, Inicio))
            Assert.Equal(Esperado, Nuevo)
            Assert.Equal({"Deseas Agregar un Nuevo Pedido al Servicio " & Servicio,
                          "La Operacion : 'TALLER', Para la Empresa : DZA y Sucursal : MTY No Existe en la Base De Datos",
                          "Deseas Generar la Serie Automatica Para Esta Operacion : 'TALLER', de la Empresa : DZA y de la Sucursal : MTY",
                          "El Pedido " & Nuevo & "  De Tipo TALLER de Servicio Ha Sido Dado De Alta "}, Mensajes)
            ' Two units: price 2900.00 + IVA 464.00 (16%) = 3364.00.
            Assert.Equal("TALLER|ALMACEN|CAPTURA|NO|1|2.0000|3364.00",
                         Escalar("SELECT Tipo || '|' || GrupoGastos || '|' || Estatus || '|' || Confirmo || '|' || Articulos || '|' || Cantidad || '|' || TotalPrecioVenta FROM PedidosTaller WHERE Pedido = @p0", Nuevo))
            ' 1450.00 a unit at price and 820.00 a unit at cost, times two.
            Assert.Equal("REF-9-SELLOS|2.0000|2900.00|464.00|1640.00", Escalar("SELECT Articulo || '|' || Pedida || '|' || ImportePrecioVenta || '|' || ImpIvaPrecioVenta || '|' || ImporteCosto FROM PedidosTallerDet WHERE Pedido = @p0", Nuevo))
            ' Dropping "PR01" leaves the order's counter number, which the newly created MTY
            ' TALLER series must hold as its folio.
            Assert.Equal(CInt(Nuevo.Substring(4)), Escalar("SELECT Folio FROM Operaciones WHERE Operacion = 'TALLER' AND Id_Sucursal = 'MTY'"))
            Assert.Equal("REF-9-SELLOS", Forma.GridArti.Rows(0).Cells("Articulo").Value)
            Forma.Close()
        Finally
            Limpia()
        End Try
    End Sub

    <Fact>
    Public Sub PedidoDeClienteConEstatusDistintoDeNormalSeRechaza()
        Try
            Dim Forma = AbrirServicio()
            ' The client is suspended after the service form is open, so the check is made when
            ' the order is requested.
            Escalar("UPDATE Clientes SET Estatus = 'SUSPENDIDO' WHERE Id_Cliente = '000001'")
            Responder("OK")
            Clic(Forma, "CmdNuevoPedido")
            Assert.Equal({"EL Cliente tiene estatus SUSPENDIDO no es posible continuar , verifiquelo con el depto Cobranza"}, Mensajes)
            Assert.Equal(0L, Escalar("SELECT count(*) FROM PedidosTaller WHERE Movimiento = @p0 AND Fum >= @p1", Servicio, Inicio))
            Forma.Close()
        Finally
            ' The client's status is restored before Limpia, even when an assertion failed.
            Escalar("UPDATE Clientes SET Estatus = 'NORMAL' WHERE Id_Cliente = '000001'")
            Limpia()
        End Try
    End Sub

    <Fact>
    Public Sub RegistraLaSalidaDelMecanico()
        Try
            Dim Forma = AbrirServicio()
            Dim Concepto As Action(Of Form) = Sub(f)
                                                  ' The concept dialog's text box may sit one level
                                                  ' inside a container, so the dialog's controls and
                                                  ' their direct children are searched together.
                                                  Dim Controles = f.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(c.Controls.Cast(Of Control))).ToList
                                                  Controles.OfType(Of TextBox).First.Text = "LLEVAR SELLOS A LA OBRA"
                                                  ' Setting DialogResult closes the modal concept
                                                  ' dialog with OK.
                                                  f.DialogResult = DialogResult.OK
                                              End Sub
            ' Transfers take their number from the same counter as parts orders, only with the
            ' prefix TR.
            Dim Esperado = SiguientePedido("TR")
            Responder("Yes", Concepto, "OK")
            Clic(Forma, "CmdSalidaMecanico")
            Dim Nuevo = CStr(Escalar("SELECT Pedido FROM PedidosTaller WHERE Movimiento = @p0 AND Fum >= @p1", Servicio, Inicio))
            Assert.Equal(Esperado, Nuevo)
            ' Only the last message is checked because the confirmation comes before it.
            Assert.Equal("El Traslado " & Nuevo & " del Servicio Ha Sido Dado De Alta ", Mensajes.Last)
            Assert.Equal("TRASLADO|TRASLADOS", Escalar("SELECT Tipo || '|' || GrupoGastos FROM PedidosTaller WHERE Pedido = @p0", Nuevo))
            Forma.Close()
        Finally
            Limpia()
        End Try
    End Sub

    <Fact>
    Public Sub AbreUnPedidoConSusArticulosOSuManoDeObra()
        Try
            CreaPedido("TALLER", "CAPTURA", "NO")
            Dim Forma = AbrirServicio()
            ' A parts order opens on the article tab, and while it is in capture its lines can be
            ' removed.
            ClicPedido(Forma, Pedido, "ColPedido")
            Assert.Same(Forma.TabArticulos, Forma.SSTab.SelectedTab)
            Assert.Equal("TRABAJO DE TORNO EXTERNO", Forma.GridArti.Rows.Cast(Of DataGridViewRow).Single.Cells("Descripcion").Value)
            Assert.True(Forma.Controls.Find("CmdQuitaArticulos", True).First.Enabled)
            Assert.Contains(Pedido, Forma.Text)
            ' CmdRegresar goes back to the order list, so the next order can be opened from the
            ' same grid.
            Clic(Forma, "CmdRegresar")
            ' The seed labour order opens on the labour tab instead, showing its lines.
            ClicPedido(Forma, "MO0100000081", "ColPedido")
            Assert.Same(Forma.TabMO, Forma.SSTab.SelectedTab)
            Assert.Equal("CAMBIO DE FILTROS Y ACEITE", Forma.GridMO.Rows(0).Cells("ColDescripcion").Value)
            Forma.Close()
        Finally
            Limpia()
        End Try
    End Sub

    <Fact>
    Public Sub ModificaConsultaYQuitaUnArticulo()
        Try
            CreaPedido("TALLER", "CAPTURA", "NO")
            Dim Forma = AbrirServicio()
            ClicPedido(Forma, Pedido, "ColPedido")
            ' The article is kept and the quantity becomes 3: 3 × 1000 + 480 IVA = 3480.00.
            Responder(Articulo("", "3"))
            Clic(Forma, "CmdModificaArticulos")
            Assert.Equal("3.0000|3480.00", Escalar("SELECT D.Pedida || '|' || P.TotalPrecioVenta FROM PedidosTallerDet D JOIN PedidosTaller P ON P.Pedido = D.Pedido WHERE D.Pedido = @p0", Pedido))
            Assert.Equal("3.0000", Forma.GridArti.Rows(0).Cells("Ped").Value)
            Dim Visto As String = ""
            ' The callback records what the dialog shows and then accepts it, without changing
            ' anything.
            Responder(CType(Sub(f As Form)
                                Dim d = CType(f, FrmPedidoArticulosTaller)
                                Visto = d.TxtDescripcion.Text & "|" & d.TxtCantidad.Text & "|" & d.TxtCantidad.ReadOnly
                                d.CmdAceptar.PerformClick()
                            End Sub, Action(Of Form)))
            Clic(Forma, "CmdConsultaArticulos")
            ' Consulting shows the line's description and quantity, with the quantity read-only.
            Assert.Equal("TRABAJO DE TORNO EXTERNO|3|True", Visto)
            ' The dialog is accepted as it stands, and Yes confirms the removal.
            Responder(Articulo("", "3"), "Yes")
            Clic(Forma, "CmdQuitaArticulos")
            ' The line is kept with status ELIMINADO, and the order's article count and total fall
            ' to 0.
            Assert.Equal("ELIMINADO", Valor("Estatus", "PedidosTallerDet"))
            Assert.Equal("0|0.00", Escalar("SELECT Articulos || '|' || TotalPrecioVenta FROM PedidosTaller WHERE Pedido = @p0", Pedido))
            Forma.Close()
        Finally
            Limpia()
        End Try
    End Sub

    <Fact>
    Public Sub AutorizaUnPedidoUnaSolaVez()
        Try
            CreaPedido("TALLER", "CAPTURA", "NO")
            Dim Forma = AbrirServicio()
            Responder("OK")
            ' The first click authorizes: Confirmo becomes SI, Autoriza becomes 1, and the status
            ' stays CAPTURA.
            ClicPedido(Forma, Pedido, "Autorizacion")
            Assert.Equal({"El pedido se Autorizo satisfactoriamente "}, Mensajes)
            Assert.Equal("SI|CAPTURA|1", Escalar("SELECT Confirmo || '|' || Estatus || '|' || Autoriza FROM PedidosTaller WHERE Pedido = @p0", Pedido))
            Responder("OK")
            ' A second click on an authorized order only reports that it is already authorized.
            ClicPedido(Forma, Pedido, "Autorizacion")
            Assert.Equal({"La Solicitud de Compra Ya Esta Autorizada"}, Mensajes)
            ' The order is turned into an unconfirmed transfer, so the next click takes the
            ' transfer path, which ends with the order in ACTUALIZAD.
            Escalar("UPDATE PedidosTaller SET Tipo = 'TRASLADO', Confirmo = 'NO' WHERE Pedido = @p0", Pedido)
            Responder("OK")
            ClicPedido(Forma, Pedido, "Autorizacion")
            Assert.Equal("ACTUALIZAD", Valor("Estatus"))
            Forma.Close()
        Finally
            Limpia()
        End Try
    End Sub

    <Fact>
    Public Sub CancelaUnPedidoEnCaptura()
        Try
            CreaPedido("TALLER", "CAPTURA", "NO")
            Dim Forma = AbrirServicio()
            Forma.GridPedidos.CurrentCell = Forma.GridPedidos.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColPedido").Value) = Pedido).Cells("ColPedido")
            ' Yes to cancel, Yes to the second confirmation, and OK to the result message.
            Responder("Yes", "Yes", "OK")
            Clic(Forma, "CmdCancelar")
            Assert.Equal("El Pedido se Cancelo satisfactoriamente ", Mensajes.Last)
            ' Cancelling also sets Confirmo to SI.
            Assert.Equal("CANCELADO|SI", Escalar("SELECT Estatus || '|' || Confirmo FROM PedidosTaller WHERE Pedido = @p0", Pedido))
            Forma.Close()
        Finally
            Limpia()
        End Try
    End Sub

    <Fact>
    Public Sub PedidoConArticulosFacturadosNoSeCancela()
        Try
            ' Invoice FACT-0001 on the line is what blocks the cancel.
            CreaPedido("TALLER", "CAPTURA", "NO", "FACT-0001")
            Dim Forma = AbrirServicio()
            Forma.GridPedidos.CurrentCell = Forma.GridPedidos.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColPedido").Value) = Pedido).Cells("ColPedido")
            Responder("Yes", "OK")
            Clic(Forma, "CmdCancelar")
            Assert.Equal("El Pedido De TALLER de Servicio  : " & Pedido & " tiene Articulos Facturados ya ha sido Facturado no se puede ser cancelado", Mensajes.Last)
            ' The refused cancel leaves the order in CAPTURA.
            Assert.Equal("CAPTURA", Valor("Estatus"))
            Forma.Close()
        Finally
            Limpia()
        End Try
    End Sub

    <Fact>
    Public Sub ActualizaUnPedidoAutorizadoDesdeLaColumnaAct()
        Try
            ' Confirmo SI is what allows the update from the Act column.
            CreaPedido("TALLER", "CAPTURA", "SI")
            Dim Forma = AbrirServicio()
            Responder("Yes", "OK")
            ClicPedido(Forma, Pedido, "ColActualizar")
            Assert.Equal("El Pedido '" & Pedido & "' Se ha Actualizado Satisfactoriamente", Mensajes.Last)
            Assert.Equal("ACTUALIZAD", Valor("Estatus"))
            ' Updating receives the whole quantity: Recibida 1 and Pendiente 0.
            Assert.Equal("ACTUALIZAD|1.0000|0.0000", Escalar("SELECT Estatus || '|' || Recibida || '|' || Pendiente FROM PedidosTallerDet WHERE Pedido = @p0", Pedido))
            Forma.Close()
        Finally
            Limpia()
        End Try
    End Sub

    <Fact>
    Public Sub ActualizarPideCapturaYConfirmacion()
        Try
            CreaPedido("TALLER", "CAPTURA", "NO")
            Dim Forma = AbrirServicio()
            Responder("OK")
            ' An order not confirmed (Confirmo NO) is refused first.
            ClicPedido(Forma, Pedido, "ColActualizar")
            Assert.Equal({"El Pedido De TALLER de Servicio Seleccionado : " & Pedido & " No Presenta un Estatus de Confirmacion 'SI', no es Posible Actualizarlo"}, Mensajes)
            ' With Confirmo SI but the status CANCELADO, the refusal now names the status.
            Escalar("UPDATE PedidosTaller SET Estatus = 'CANCELADO', Confirmo = 'SI' WHERE Pedido = @p0", Pedido)
            Responder("OK")
            ClicPedido(Forma, Pedido, "ColActualizar")
            Assert.Equal({"El Pedido De TALLER de Servicio Seleccionado : " & Pedido & " No Presenta un Estatus de Captura, no es Posible Actualizarlo"}, Mensajes)
            ' Neither refused update changed the detail line.
            Assert.Equal("CAPTURA", Valor("Estatus", "PedidosTallerDet"))
            Forma.Close()
        Finally
            Limpia()
        End Try
    End Sub

    <Fact>
    Public Sub ImprimeElPedido()
        Try
            CreaPedido("TALLER", "CAPTURA", "NO")
            Dim Forma = AbrirServicio()
            Forma.GridPedidos.CurrentCell = Forma.GridPedidos.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColPedido").Value) = Pedido).Cells("ColPedido")
            Responder("Yes")
            Clic(Forma, "CmdReporte")
            Dim Visor = Application.OpenForms.OfType(Of FrmReporte).Last
            Dim Grid = CType(Visor.Visor.Controls("Grid"), DataGridView)
            Dim Renglon = Grid.Rows.Cast(Of DataGridViewRow).Single
            Assert.Equal(Pedido, Renglon.Cells("Pedido").Value)
            Assert.Equal("TRABAJO DE TORNO EXTERNO", Renglon.Cells("Descripcion").Value)
            ' FormatNumber uses the current culture, so the expected text matches however the
            ' report formats 1000.
            Assert.Equal(FormatNumber(1000, 2), Renglon.Cells("Importe").Value)
            Visor.Close()
            Forma.Close()
        Finally
            Limpia()
        End Try
    End Sub

    <Fact>
    Public Sub EligeUnaSolicitudDeCompraPendiente()
        ' "X" is a value no pick can produce, so the later assertion shows that accepting
        ' overwrote it.
        NumPedido = "X"
        Dim Forma = AbrirDesdeMenu(Of frmBuscarPedido)("Solicitudes de Compra")
        ' Under the filters the form opens with, request 900091 is listed once and 900092 is not
        ' listed.
        Dim Fila = Forma.Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("ColPedido").Value) = "900091")
        Assert.Equal(FormatNumber(1160, 2), Fila.Cells("ColCostoNeto").Value)
        Assert.Equal(FormatNumber(160, 2), Fila.Cells("ColImpIVA").Value)
        Assert.DoesNotContain(Forma.Grid.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells("ColPedido").Value) = "900092")
        Forma.Grid.CurrentCell = Fila.Cells("ColPedido")
        Clic(Forma, "CmdAceptar")
        ' Accepting a pending request puts its number in NumPedido.
        Assert.Equal("900091", NumPedido)
        Forma = AbrirDesdeMenu(Of frmBuscarPedido)("Solicitudes de Compra")
        ' With the filter at SI, only 900092 is listed, and Single fails otherwise.
        Forma.cmbEstatusSolicitud.Text = "SI"
        Clic(Forma, "CmdRefrescar")
        Forma.Grid.CurrentCell = Forma.Grid.Rows.Cast(Of DataGridViewRow).Single.Cells("ColPedido")
        Responder("OK")
        Clic(Forma, "CmdAceptar")
        Assert.Equal({"El pedido seleccionado : 900092, ya esta autorizado. no es necesario reenviarlo"}, Mensajes)
        ' Accepting an authorized request shows the notice and leaves NumPedido empty.
        Assert.Equal("", NumPedido)
    End Sub

    <Fact>
    Public Sub FiltraLasSolicitudesPorSucursalYLimiteDeCompras()
        Dim Forma = AbrirDesdeMenu(Of frmBuscarPedido)("Solicitudes de Compra")
        Forma.cmbEmpresa.Text = "DZA"
        ' Leaving the company box loads its branches, and leaving the branch box loads the
        ' branch's purchase limit groups. Both handlers are called directly.
        Manejar(Forma, "cmbEmpresa_LostFocus")
        Forma.cmbSucursal.Text = "MTY"
        Manejar(Forma, "cmbSucursal_LostFocus")
        ' The limit list offers TODAS first, then the branch's groups.
        Assert.Equal({"TODAS", "REFACCIONES", "SERVICIOS"}, Forma.cmbLimite.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Grupo"))))
        Forma.cmbLimite.Text = "SERVICIOS"
        Forma.cmbEstatusSolicitud.Text = "TODAS"
        Clic(Forma, "CmdRefrescar")
        ' With the SERVICIOS limit and all statuses, only request 900092 remains.
        Assert.Equal({"900092"}, Forma.Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ColPedido").Value)))
        Forma.Close()
    End Sub
End Class
