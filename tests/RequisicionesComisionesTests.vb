Public Class RequisicionesComisionesTests

    Private Function AbrirRelacion() As FrmRel_OC_Requisicion
        Escalar("DELETE FROM RelOC_Requisicion WHERE Requisicion IN ('REQ-1', 'REQ-2')")
        Dim Forma = AbrirDesdeMenu(Of FrmRel_OC_Requisicion)("Relacion OC - Requisiciones")
        Forma.CboSucursalConsulta.Text = "TODAS"
        Forma.cmdRefrescar.PerformClick()
        Return Forma
    End Function

    Private Sub Marcar(forma As FrmRel_OC_Requisicion, grid As DataGridView, columna As String, fila As Integer, manejador As String)
        grid.CurrentCell = grid.Rows(fila).Cells(columna)
        Manejar(forma, manejador, New DataGridViewCellEventArgs(grid.Columns(columna).Index, fila))
    End Sub

    Private Function FilaReq(forma As FrmRel_OC_Requisicion, requisicion As String, renglon As Integer) As Integer
        Return forma.GridArtiReq.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Requisicion").Value = requisicion AndAlso r.Cells("RenglonReq").Value = renglon.ToString).Index
    End Function

    <Fact>
    Public Sub RelacionaRequisicionesConLaOrdenElegida()
        Dim Forma = AbrirRelacion()
        Assert.Equal(3, Forma.GridArtiReq.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells("Requisicion").Value).StartsWith("REQ-")))
        Forma.TxtProovedor.Text = "101"
        Manejar(Forma, "TxtProovedor_LostFocus")
        Assert.Equal("Refacciones del Norte", Forma.TxtNombreProveedor.Text)

        Responder(New Action(Of Form)(Sub(f)
                                          Dim Sel = CType(f, frmSelOC_SinRequisicion)
                                          Sel.Grid.CurrentCell = Sel.Grid.Rows(0).Cells(0)
                                          Sel.CmdAceptar.PerformClick()
                                      End Sub))
        Forma.btnBuscaOC.PerformClick()
        Assert.Equal("OC-1001", Forma.txtOC.Text)
        Assert.Equal(2, Forma.GridArtOC.Rows.Count)

        Marcar(Forma, Forma.GridArtiReq, "ColSelReq", FilaReq(Forma, "REQ-1", 1), "GridArtiReq_CellClick")
        Marcar(Forma, Forma.GridArtiReq, "ColSelReq", FilaReq(Forma, "REQ-2", 1), "GridArtiReq_CellClick")
        Marcar(Forma, Forma.GridArtOC, "ColSelPedido", 0, "GridArtOC_CellClick")
        Responder("OK")
        Forma.btnRelacionar.PerformClick()

        Assert.Contains("Los Movimientos han sido Relacionados Satisfactoriamente ", Mensajes)
        Assert.Equal(4D, Escalar("SELECT Cantidad FROM RelOC_Requisicion WHERE Requisicion = 'REQ-1' AND Pedido = 'OC-1001' AND RenglonOC = 1"))
        Assert.Equal(3D, Escalar("SELECT Cantidad FROM RelOC_Requisicion WHERE Requisicion = 'REQ-2' AND Pedido = 'OC-1001' AND RenglonOC = 1"))
        ' the fully linked lines are no longer offered, and the order line shows what is left
        Assert.Equal(1, Forma.GridArtiReq.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells("Requisicion").Value).StartsWith("REQ-")))
        Assert.Equal(3, CInt(Forma.GridArtOC.Rows(0).Cells("ArtSinRel").Value))
        Escalar("DELETE FROM RelOC_Requisicion WHERE Requisicion IN ('REQ-1', 'REQ-2')")
    End Sub

    <Fact>
    Public Sub NoRelacionaSinRenglonDeOrdenNiConProveedorSuspendido()
        Dim Forma = AbrirRelacion()
        Marcar(Forma, Forma.GridArtiReq, "ColSelReq", FilaReq(Forma, "REQ-1", 1), "GridArtiReq_CellClick")
        Responder("OK")
        Forma.btnRelacionar.PerformClick()
        Assert.Equal({"No ahi Pedido de Compra para Relacionar"}, Mensajes)
        Assert.Equal(0L, Escalar("SELECT count(*) FROM RelOC_Requisicion WHERE Requisicion = 'REQ-1'"))

        Forma.TxtProovedor.Text = "102"
        Responder("OK")
        Manejar(Forma, "TxtProovedor_LostFocus")
        Assert.Single(Mensajes)
        Assert.Contains("No Presenta un Estatus NORMAL", Mensajes(0))
        Assert.Equal("", Forma.TxtProovedor.Text)
    End Sub

    <Fact>
    Public Sub ListaOrdenesDeMasDeCienRenglones()
        Escalar("INSERT INTO PedidosDet (Pedido, Renglon, Id_Empresa, Articulo, Descripcion, Pedida) SELECT 'OC-T120', g, 'MIDAZA', 'A' || g, 'Art', 1 FROM generate_series(1, 120) g")
        Try
            Dim Forma = AbrirRelacion()
            Responder()
            Forma.RellenaGridDetallePedidos("OC-T120")
            Assert.Empty(Mensajes)
            Assert.Equal(120, Forma.GridArtOC.Rows.Count)
        Finally
            Escalar("DELETE FROM PedidosDet WHERE Pedido = 'OC-T120'")
        End Try
    End Sub
End Class
