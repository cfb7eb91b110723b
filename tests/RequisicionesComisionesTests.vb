''' <summary>
''' Drives two forms through their own event handlers against the test database, then checks the
''' messages, grid rows and table rows they leave. The requisition tests open the link form only
''' after deleting every RelOC_Requisicion row of REQ-1 and REQ-2, so each test starts from the
''' seeded requisition lines. Cells are marked by setting CurrentCell and then calling the grid's
''' CellClick handler. The commission test inserts a reception, a workshop order with three labour
''' lines and an invoice. It computes one mechanic's commissions for a month with labour and for one
''' without, and deletes its rows in Finally. Answers to message boxes and dialogs go to Responder
''' before the click that raises them.
''' </summary>
Public Class RequisicionesComisionesTests

    Private Function AbrirRelacion() As FrmRel_OC_Requisicion
        ' Links left by an earlier run or test would hide fully linked requisition lines, so they
        ' are removed before the form loads its grids.
        Escalar("DELETE FROM RelOC_Requisicion WHERE Requisicion IN ('REQ-1', 'REQ-2')")
        Dim Forma = AbrirDesdeMenu(Of FrmRel_OC_Requisicion)("Relacion OC - Requisiciones")
        ' The branch filter is set to TODAS before refreshing, so the list is not limited to one
        ' branch.
        Forma.CboSucursalConsulta.Text = "TODAS"
        Clic(Forma, "cmdRefrescar")
        Return Forma
    End Function

    Private Sub Marcar(forma As FrmRel_OC_Requisicion, grid As DataGridView, columna As String, fila As Integer, manejador As String)
        ' Sets the current cell as a real click would, then calls the handler with that column's
        ' index and the row, so the handler sees the same cell either way.
        grid.CurrentCell = grid.Rows(fila).Cells(columna)
        Manejar(forma, manejador, New DataGridViewCellEventArgs(grid.Columns(columna).Index, fila))
    End Sub

    Private Function FilaReq(forma As FrmRel_OC_Requisicion, requisicion As String, renglon As Integer) As Integer
        ' The line number is compared as text; First throws when no row matches, which fails the
        ' test instead of marking a wrong row.
        Return forma.GridArtiReq.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Requisicion").Value = requisicion AndAlso r.Cells("RenglonReq").Value = renglon.ToString).Index
    End Function

    <Fact>
    Public Sub RelacionaRequisicionesConLaOrdenElegida()
        Dim Forma = AbrirRelacion()
        ' an earlier link without quantity, of other lines, does not block this one
        Escalar("INSERT INTO RelOC_Requisicion (Requisicion, ArticuloReq, RenglonReq, Pedido, ArticuloOC, RenglonOC, Cantidad) VALUES ('REQ-2', 'X', 9, 'OC-X', 'X', 9, 0)")
        ' Only rows whose requisition starts with REQ- are counted, so other seeded requisitions
        ' don't change the three expected.
        Assert.Equal(3, Forma.GridArtiReq.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells("Requisicion").Value).StartsWith("REQ-")))
        Forma.TxtProovedor.Text = "101"
        ' Leaving the supplier box looks up supplier 101 and fills in its name.
        Manejar(Forma, "TxtProovedor_LostFocus")
        Assert.Equal("Refacciones del Norte", Forma.TxtNombreProveedor.Text)

        ' Picks the first row of the order selection dialog and accepts it; it is used twice
        ' below, so the same order, OC-1001, is loaded both times.
        Dim EligeOC As New Action(Of Form)(Sub(f)
                                               Dim Sel = CType(f, frmSelOC_SinRequisicion)
                                               Sel.Grid.CurrentCell = Sel.Grid.Rows(0).Cells(0)
                                               Sel.CmdAceptar.PerformClick()
                                           End Sub)
        Responder(EligeOC)
        Clic(Forma, "btnBuscaOC")
        Assert.Equal("OC-1001", Forma.txtOC.Text)
        ' OC-1001 has two lines in the order grid.
        Assert.Equal(2, Forma.GridArtOC.Rows.Count)
        ' a line held before the order is loaded again is let go
        Marcar(Forma, Forma.GridArtOC, "ColSelPedido", 1, "GridArtOC_CellClick")
        Responder(EligeOC)
        Clic(Forma, "btnBuscaOC")

        Marcar(Forma, Forma.GridArtiReq, "ColSelReq", FilaReq(Forma, "REQ-1", 1), "GridArtiReq_CellClick")
        Marcar(Forma, Forma.GridArtiReq, "ColSelReq", FilaReq(Forma, "REQ-2", 1), "GridArtiReq_CellClick")
        ' Both requisition lines are linked to order grid row 0, which the queries below find as
        ' RenglonOC 1.
        Marcar(Forma, Forma.GridArtOC, "ColSelPedido", 0, "GridArtOC_CellClick")
        ' The OK closes the message shown after the link is saved.
        Responder("OK")
        Clic(Forma, "btnRelacionar")

        Assert.Contains("Los Movimientos han sido Relacionados Satisfactoriamente ", Mensajes)
        Assert.Equal(4D, CDec(Escalar("SELECT Cantidad FROM RelOC_Requisicion WHERE Requisicion = 'REQ-1' AND Pedido = 'OC-1001' AND RenglonOC = 1")))
        Assert.Equal(3D, CDec(Escalar("SELECT Cantidad FROM RelOC_Requisicion WHERE Requisicion = 'REQ-2' AND Pedido = 'OC-1001' AND RenglonOC = 1")))
        ' the fully linked lines are no longer offered, and the order line shows what is left
        Assert.Equal(1, Forma.GridArtiReq.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells("Requisicion").Value).StartsWith("REQ-")))
        Assert.Equal(3, CInt(Forma.GridArtOC.Rows(0).Cells("ArtSinRel").Value))
        ' This cleanup is not in Finally, but AbrirRelacion deletes the same rows, so links left
        ' by a failed run don't reach the next test.
        Escalar("DELETE FROM RelOC_Requisicion WHERE Requisicion IN ('REQ-1', 'REQ-2')")
    End Sub

    <Fact>
    Public Sub NoRelacionaSinRenglonDeOrdenNiConProveedorSuspendido()
        Dim Forma = AbrirRelacion()
        Marcar(Forma, Forma.GridArtiReq, "ColSelReq", FilaReq(Forma, "REQ-1", 1), "GridArtiReq_CellClick")
        Responder("OK")
        ' Only a requisition line is marked, so linking is refused and nothing is written.
        Clic(Forma, "btnRelacionar")
        Assert.Equal({"No ahi Pedido de Compra para Relacionar"}, Mensajes)
        Assert.Equal(0L, Escalar("SELECT count(*) FROM RelOC_Requisicion WHERE Requisicion = 'REQ-1'"))

        Forma.TxtProovedor.Text = "102"
        Responder("OK")
        ' Supplier 102 is not NORMAL, so exactly one message appears and the supplier box is
        ' cleared.
        Manejar(Forma, "TxtProovedor_LostFocus")
        Assert.Single(Mensajes)
        Assert.Contains("No Presenta un Estatus NORMAL", Mensajes(0))
        Assert.Equal("", Forma.TxtProovedor.Text)
    End Sub

    <Fact>
    Public Sub ListaOrdenesDeMasDeCienRenglones()
        Escalar("INSERT INTO PedidosDet (Pedido, Renglon, Id_Empresa, Articulo, Descripcion, Pedida) SELECT 'OC-T120', g, 'DZA', 'A' || g, 'Art', 1 FROM generate_series(1, 120) g")
        Try
            Dim Forma = AbrirRelacion()
            Responder()
            ' The grid is filled directly for that order; all 120 lines must appear with no
            ' message, so the listing does not stop at one hundred.
            Forma.RellenaGridDetallePedidos("OC-T120")
            Assert.Empty(Mensajes)
            Assert.Equal(120, Forma.GridArtOC.Rows.Count)
        Finally
            Escalar("DELETE FROM PedidosDet WHERE Pedido = 'OC-T120'")
        End Try
    End Sub
End Class

Public Class ComisionesTests

    <Fact>
    Public Sub CalculaLasComisionesDelMecanicoConSusTotales()
        Escalar("INSERT INTO RecepcionMaquinaria (Movimiento, Estatus, TipoServicio, Id_Empresa) VALUES ('T-COM-1', 'TERMINADO', 'FACTURABLE', (SELECT Id FROM Gob_Empresas WHERE Id_Empresa = 'DZA'))")
        Escalar("INSERT INTO PedidosTaller (Pedido, Movimiento, Moneda) VALUES ('PT-COM-1', 'T-COM-1', 'Pesos')")
        Escalar("INSERT INTO PedidosTallerMO (Pedido, Renglon, Fecha, Tipo, Clasificacion, Descripcion, Horas, HorasFacturables, PrecioVenta, ImportePrecioVenta, SubtotalPrecioVenta, Id_Empleado) VALUES" &
                " ('PT-COM-1', 1, '2026-03-10', 'MECANICA', 'CORRECTIVO', 'Ajuste', 2, 2, 500, 1000, 1160, 1)," &
                " ('PT-COM-1', 2, '2026-03-11', 'ELECTRICA', 'CORRECTIVO', 'Arnes', 3, 2, 500, 1000, 1160, 1)," &
                " ('PT-COM-1', 3, '2026-03-11', 'MECANICA', 'CORRECTIVO', 'Otro mecanico', 1, 1, 500, 500, 580, 2)")
        Escalar("INSERT INTO Facturas (Movimiento, MovimientoTaller, Estatus, TipoDocto) VALUES ('F-COM-1', 'T-COM-1', 'NORMAL', 'FACTURA')")
        Try
            Dim Forma = AbrirDesdeMenu(Of frmComisionesMecanicosTaller)("Comisiones de Mecanicos")
            Responder(New Action(Of Form)(Sub(f)
                                              Dim Sel = CType(f, frmSelEmpleado)
                                              ' Picks Juan Perez by name; his id, 1, is the
                                              ' Id_Empleado of the first two labour lines.
                                              Sel.Grid.CurrentCell = Sel.Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColNombre").Value) = "Juan Perez").Cells("ColNombre")
                                              Clic(Sel, "CmdAceptar")
                                          End Sub))
            Clic(Forma, "cmdBuscaEmpleadoFiltro")
            Assert.Equal("1", Forma.txtId_EmpleadoFiltro.Text)
            Forma.DpFechaIni.Value = #3/1/2026#
            Forma.DpFechaFin.Value = #3/31/2026#
            Forma.CboMoneda.Text = "Pesos"
            Responder()
            Clic(Forma, "cmdRefrescar")
            Assert.Empty(Mensajes)
            ' Two labour rows of employee 1, plus a totals row at index 2.
            Assert.Equal(3, Forma.Grid.Rows.Count)
            Dim Totales = Forma.Grid.Rows(2)
            ' Totals traced from the inserted lines: 2+3 gives 5 real hours, 1000+1000 gives
            ' 2,000.00, 2+2 gives 4 billable hours and 1160+1160 gives 2,320.00; the commission
            ' total is 220.00.
            Assert.Equal("5.00", Totales.Cells("ColHorasReales").Value)
            Assert.Equal("2,000.00", Totales.Cells("ColImporteMOServicio").Value)
            Assert.Equal("4.00", Totales.Cells("ColHorasFacturadas").Value)
            Assert.Equal("2,320.00", Totales.Cells("ColTotalMOFactura").Value)
            Assert.Equal("220.00", Totales.Cells("ColComision").Value)
            Assert.Equal("F-COM-1", Forma.Grid.Rows(0).Cells("ColFacturaActual").Value)
            ' FormatCurrency follows the current culture, so the expected text is built the same
            ' way instead of being written out.
            Assert.Equal(FormatCurrency(220, 2), Forma.txtComision.Text)
            ' A month without labour leaves no totals of the earlier query.
            Forma.DpFechaIni.Value = #4/1/2026#
            Forma.DpFechaFin.Value = #4/30/2026#
            Clic(Forma, "cmdRefrescar")
            Assert.Equal(0, Forma.Grid.Rows.Count)
            Assert.Equal("", Forma.txtTotalMO.Text & Forma.txtComision.Text)
        Finally
            ' The deletes run in the reverse order of the inserts.
            Escalar("DELETE FROM Facturas WHERE Movimiento = 'F-COM-1'")
            Escalar("DELETE FROM PedidosTallerMO WHERE Pedido = 'PT-COM-1'")
            Escalar("DELETE FROM PedidosTaller WHERE Pedido = 'PT-COM-1'")
            Escalar("DELETE FROM RecepcionMaquinaria WHERE Movimiento = 'T-COM-1'")
        End Try
    End Sub
End Class
