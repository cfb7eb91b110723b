Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Machinery movements (FrmMovimientosMaquinaria) and daily inspection (FrmInspeccionDiaria),
''' opened from the menu. Each test uses its own machine, checklist and contract, and deletes them
''' at the end.
''' </summary>
Public Class MovimientosInspeccionTests
    Implements IDisposable

    ''' <summary>
    ''' A new instance runs for each test, so each test gets its own serie ("MV-" plus eight hex
    ''' digits), contract "K" &amp; Serie and driver name. Its rows carry these values, and Dispose
    ''' uses them.
    ''' </summary>
    Private ReadOnly Serie As String = "MV-" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
    Private ReadOnly Contrato As String = "K" & Serie
    Private ReadOnly Chofer As String = "Chofer " & Serie
    Private ReadOnly IdMaq As Integer
    Private ReadOnly Folio As Integer
    Private ReadOnly Modelo As String

    ''' <summary>
    ''' Opens the main window first, which sets globals such as Glb_Id_Usuario that NuevaInspeccion
    ''' uses.
    ''' </summary>
    Public Sub New()
        AbrirPrincipal()
        Try
            ' The machine takes the lowest marca and model ids; its model name is read back for
            ' the filter test.
            IdMaq = Escalar("INSERT INTO Maquinaria (Id_Cliente, Id_Marca, Id_Modelo, Serie) SELECT '000001', (SELECT min(Id_Marca) FROM Marcas), min(Id_Modelo), @p0 FROM ModeloMaquinaria RETURNING Id_Maquinaria", Serie)
            Modelo = Escalar("SELECT Mo.Modelo FROM Maquinaria M JOIN ModeloMaquinaria Mo ON Mo.Id_Modelo = M.Id_Modelo WHERE M.Id_Maquinaria = @p0", IdMaq)
            ' The checklist folio is the next one in series 'MV': with a largest folio of 7 it
            ' gets 8, and coalesce makes it 1 when the series is empty.
            Folio = Escalar("INSERT INTO InspeccionMaq (Serie, Folio, Id_Maquinaria, Fecha, Horas, DeCiudad, ACiudad, Chofer, TipoTransporte) SELECT 'MV', coalesce(max(Folio), 0) + 1, @p0, now(), 10, 'Monterrey', 'Saltillo', @p1, 'OTRO' FROM InspeccionMaq WHERE Serie = 'MV' RETURNING Folio", IdMaq, Chofer)
            Escalar("INSERT INTO Folios_InspeccionMAQ (Serie, Folio, Id_Empleado) VALUES ('MV', @p0, 1)", Folio)
            Escalar("INSERT INTO Contratos (Contrato, Id_Cliente, Descripcion) VALUES (@p0, '000001', 'Prueba')", Contrato)
        Catch
            ' A failed constructor leaves no instance to dispose, so the rows written so far are
            ' removed here before the error goes on.
            Dispose()
            Throw
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Report windows are closed before the early exit, so they are closed even when the
        ' constructor failed.
        For Each Forma In Application.OpenForms.OfType(Of FrmReporte).ToList
            Forma.Close()
        Next
        ' IdMaq is still 0 when the machine insert never ran, and then none of the rows below
        ' exist.
        If IdMaq = 0 Then Exit Sub
        ' Rows naming the machine, folio or contract go first, and the machine goes last.
        Escalar("DELETE FROM MovimientosMaquinaria WHERE Id_Maquinaria = @p0", IdMaq)
        Escalar("DELETE FROM ServiciosContratoInspeccion WHERE Id_Maquinaria = @p0", IdMaq)
        Escalar("DELETE FROM Folios_InspeccionMAQ WHERE Serie = 'MV' AND Folio = @p0", Folio)
        Escalar("DELETE FROM InspeccionMaq WHERE Serie = 'MV' AND Folio = @p0", Folio)
        Escalar("DELETE FROM Contratos WHERE Contrato = @p0", Contrato)
        Escalar("DELETE FROM Maquinaria WHERE Id_Maquinaria = @p0", IdMaq)
    End Sub

    ' ---- helpers ----
    ''' <summary>Answer for a picker: filter it, choose the row with a cell equal to texto, accept.</summary>
    Private Shared Function Elegir(texto As String) As Action(Of Form)
        Return Sub(d)
                   ' A picker without a filter box is used as it is.
                   Dim Filtro = d.Controls.Find("TxtFiltro", True)
                   If Filtro.Length > 0 Then Filtro(0).Text = texto
                   Dim Grid = d.Controls.Find("Grid", True).OfType(Of DataGridView).First
                   ' A row matches when any of its cells, trimmed, equals texto. First throws when
                   ' no row matches, which fails the test.
                   Dim Fila = Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) Trim("" & Convert.ToString(c.Value)) = texto))
                   Grid.CurrentCell = Fila.Cells(0)
                   Clic(d, "CmdAceptar")
               End Sub
    End Function

    Private Function NuevoMovimiento(Optional estatus As String = "CAPTURA") As String
        ' Writes the movement through the program's own insert routine with this test's client,
        ' machine and folio. Index 1 of the result is taken as the movement key. The status is
        ' then set straight in the table: CAPTURA unless the caller gives another.
        Dim Mov = SP_InsertaMovtosMaquinaria({"DZA", "000001", IdMaq, "E", "TRASLADO", "Solicita", "Autoriza", "Concepto " & Serie, "Luis Soto", Format(Date.Today, "dd/MM/yyyy"), "MV", Folio, Folio, "Comentario"})(1)
        Escalar("UPDATE MovimientosMaquinaria SET Estatus = @p1 WHERE Movimiento = @p0", Mov, estatus)
        Return Mov
    End Function

    ''' <summary>Opens the movements form listing only this test's movements, first row current.</summary>
    Private Function ListaMovimientos() As FrmMovimientosMaquinaria
        Dim F = AbrirDesdeMenu(Of FrmMovimientosMaquinaria)("Movimientos de Maquinaria")
        F.TxtSerieFiltro.Text = Serie
        Clic(F, "cmdRefrescar")
        ' Cell 1, not 0, is made current. A content click on column 0 is what confirms a movement,
        ' as ConfirmaMovimientoDesdeLaLista shows.
        If F.Grid.Rows.Count > 0 Then F.Grid.CurrentCell = F.Grid.Rows(0).Cells(1)
        Return F
    End Function

    Private Function NuevaInspeccion() As Integer
        ' V(35) holds 36 values, indices 0 to 35.
        Dim V(35) As String
        V(0) = Contrato : V(1) = IdMaq : V(2) = Format(Date.Today, "yyyy/MM/dd") : V(3) = 1 : V(4) = "08:00" : V(5) = "17:00"
        V(6) = "1" : V(7) = "2" : V(8) = "1"
        ' Indices 9 to 31 are 23 flags: only index 9 gets True, and the rest get False (for i = 10
        ' the comparison gives False).
        For i = 9 To 31 : V(i) = (i = 9) : Next
        V(32) = "Ninguno" : V(33) = Glb_Id_Usuario : V(34) = Format(Date.Now, "yyyy/MM/dd HH:mm:ss") : V(35) = "8"
        ' Index 0 of the routine's result is the new inspection id.
        Return CInt(SP_InsertaInspeccionesDiarias(V)(0))
    End Function

    Private Function ListaInspecciones() As FrmInspeccionDiaria
        Dim F = AbrirDesdeMenu(Of FrmInspeccionDiaria)("Inspeccion Diaria")
        F.TxtContratoFiltro.Text = Contrato
        Clic(F, "CmdRefrescar")
        If F.Grid.Rows.Count > 0 Then F.Grid.CurrentCell = F.Grid.Rows(0).Cells(1)
        Return F
    End Function

    Private Shared Function Reporte() As String
        ' The newest report window's document is exported as PDF and read as text with
        ' StreamReader's default encoding; the tests search that text.
        Dim Documento = CType(Application.OpenForms.OfType(Of FrmReporte).Last.Visor.ReportSource, ReportDocument)
        Return New IO.StreamReader(Documento.ExportToStream(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)).ReadToEnd
    End Function

    ' ---- movimientos ----
    <Fact>
    Public Sub ListaMovimientosDeLaSerie()
        Dim Captura = NuevoMovimiento()
        ' One movement per status, so the status filter below can tell them apart.
        Dim Actualizado = NuevoMovimiento("ACTUALIZADO")
        Dim F = ListaMovimientos()
        Assert.Equal(2, F.Grid.Rows.Count)
        Dim Fila = F.Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("ColMovimiento").Value = Captura)
        ' A movement still in capture shows ACTUALIZAR in its action column.
        Assert.Equal("ACTUALIZAR", Fila.Cells("ColActualizar").Value)
        F.CboMarcaFiltro.SelectedValue = Escalar("SELECT Id_Marca FROM Maquinaria WHERE Id_Maquinaria = @p0", IdMaq)
        F.CboEstatusConsulta.Text = "ACTUALIZADO"
        Clic(F, "cmdRefrescar")
        ' Single throws unless the marca and status filters leave exactly the updated movement.
        Assert.Equal(Actualizado, F.Grid.Rows.Cast(Of DataGridViewRow).Single.Cells("ColMovimiento").Value)
    End Sub

    <Fact>
    Public Sub NuevoMovimientoConClienteMaquinaYCheckList()
        Dim F = AbrirDesdeMenu(Of FrmMovimientosMaquinaria)("Movimientos de Maquinaria")
        Clic(F, "cmdNuevo")
        ' Responder empties the queue on each call, so each picker gets its answer just before the
        ' click that opens it.
        Responder(Elegir("000001")) : Clic(F, "BtnBuscaCliente")
        Responder(Elegir(Serie)) : Clic(F, "BtnBuscarMaq")
        Responder(Elegir(Chofer)) : Clic(F, "btnBuscaFolioInsMaq")
        ' The checklist, picked by its driver, fills the destination city from its InspeccionMaq
        ' row.
        Assert.Equal("Saltillo", F.txtACiudad.Text)
        ' Leaving the picker without a checklist clears what the earlier one filled in.
        Responder(CType(Sub(d As Form) Clic(d, "CmdCancelar"), Action(Of Form))) : Clic(F, "btnBuscaFolioInsMaq")
        Assert.Equal("", F.txtChofer.Text & F.txtACiudad.Text)
        Responder(Elegir(Chofer)) : Clic(F, "btnBuscaFolioInsMaq")
        ' Picking the checklist again restores its data, including the transport type 'OTRO'.
        Assert.True(F.rbOtro.Checked)
        F.CmbE_S.Text = "SALIDA"
        ' The query below expects this choice to be saved as TRASLADO.
        F.CboTipoMovimiento.SelectedValue = 2
        F.TxtConcepto.Text = "Traslado a obra"
        F.TxtSolicita.Text = "Ventas"
        Responder("OK") : Clic(F, "CmdAceptar")
        Assert.Contains("Ha Sido Dado De Alta Correctamente", Mensajes.Single)
        Assert.Equal(1L, Escalar("SELECT count(*) FROM MovimientosMaquinaria WHERE Id_Maquinaria = @p0 AND Estatus = 'CAPTURA' AND Entrada_Salida = 'S' AND TipoMovimiento = 'TRASLADO' AND Concepto = 'Traslado a obra' AND Id_Cliente = '000001' AND SerieCheckList = 'MV' AND FolioCheckList = @p1 AND Fecha::date = current_date", IdMaq, Folio))
        ' After saving, the list tab is back in the tab control.
        Assert.True(F.SSTab.TabPages.Contains(F.TabConsulta))
    End Sub

    <Fact>
    Public Sub ModificaMovimientoEnCaptura()
        Dim Mov = NuevoMovimiento()
        Dim F = ListaMovimientos()
        Clic(F, "cmdModificar")
        ' Modificar loads the movement together with its checklist, whose driver the form shows.
        Assert.Equal(Chofer, F.txtChofer.Text)
        F.TxtConcepto.Text = "Concepto cambiado"
        Responder("Yes", "OK") : Clic(F, "CmdAceptar")
        ' Entrego keeps the value NuevoMovimiento gave it.
        Assert.Equal("Concepto cambiado Luis Soto", Escalar("SELECT Concepto || ' ' || Entrego FROM MovimientosMaquinaria WHERE Movimiento = @p0", Mov))
    End Sub

    <Fact>
    Public Sub ConsultaMovimiento()
        NuevoMovimiento()
        Dim F = ListaMovimientos()
        Clic(F, "cmdConsultar")
        Assert.Equal("Concepto " & Serie, F.TxtConcepto.Text)
        Assert.Equal("Luis Soto", F.CboEntrego.Text)
        ' Consultar disables the fields and removes the list tab until Aceptar.
        Assert.False(F.TxtConcepto.Enabled)
        Assert.False(F.SSTab.TabPages.Contains(F.TabConsulta))
        Clic(F, "CmdAceptar")
        Assert.True(F.SSTab.TabPages.Contains(F.TabConsulta))
    End Sub

    <Fact>
    Public Sub ConfirmaMovimientoDesdeLaLista()
        Dim Mov = NuevoMovimiento()
        Dim F = ListaMovimientos()
        Responder("OK")
        ' The content click on column 0 of row 0 confirms a movement in capture, with one OK
        ' message.
        Manejar(F, "Grid_CellContentClick", New DataGridViewCellEventArgs(0, 0))
        Assert.Contains("se Actualizo Correctamente", Mensajes.Single)
        Assert.Equal("ACTUALIZADO", Escalar("SELECT Estatus::text FROM MovimientosMaquinaria WHERE Movimiento = @p0", Mov))
        ' a confirmed movement is neither confirmed again nor opened to be modified
        Responder()
        F.Grid.CurrentCell = F.Grid.Rows(0).Cells(1)
        Manejar(F, "Grid_CellContentClick", New DataGridViewCellEventArgs(0, 0))
        Clic(F, "cmdModificar")
        Assert.Empty(Mensajes)
        ' Modificar left the list tab in place, so the confirmed movement was not opened.
        Assert.True(F.SSTab.TabPages.Contains(F.TabConsulta))
    End Sub

    <Fact>
    Public Sub ImprimeMovimientoConfirmado()
        Dim Mov = NuevoMovimiento("ACTUALIZADO")
        Dim F = ListaMovimientos()
        Clic(F, "CmdReporte")
        ' The report names the movement and the checklist's driver.
        Dim Texto = Reporte()
        Assert.StartsWith("rptMovtosMaquinaria.rpt", Texto)
        Assert.Contains(Mov, Texto)
        Assert.Contains(Chofer, Texto)
    End Sub

    <Fact>
    Public Sub FiltroDeCliente()
        Dim F = AbrirDesdeMenu(Of FrmMovimientosMaquinaria)("Movimientos de Maquinaria")
        Responder(Elegir("000001")) : Clic(F, "cmdBuscaClienteFiltro")
        Assert.Equal("000001", F.txtId_ClienteFiltro.Text)
        ' The picker fills the client's id and its name as stored in Clientes, compared trimmed.
        Assert.Equal(Escalar("SELECT Nombre::text FROM Clientes WHERE Id_Cliente = '000001'"), Trim(F.txtClienteFiltro.Text))
    End Sub

    <Fact>
    Public Sub CancelaYSale()
        Dim F = AbrirDesdeMenu(Of FrmMovimientosMaquinaria)("Movimientos de Maquinaria")
        Clic(F, "cmdNuevo")
        F.TxtConcepto.Text = "no se guarda"
        Responder("OK") : Clic(F, "CmdCancela")
        Assert.Equal("Accion Cancelada", Mensajes.Single)
        Assert.True(F.SSTab.TabPages.Contains(F.TabConsulta))
        ' Cancelling discards the typed concept and goes back to the list tab.
        Assert.Equal("", F.TxtConcepto.Text)
        Clic(F, "CmdSalir")
        Assert.True(F.IsDisposed)
    End Sub

    <Fact>
    Public Sub MovimientoSinDatosObligatoriosNoSeGuarda()
        Dim F = AbrirDesdeMenu(Of FrmMovimientosMaquinaria)("Movimientos de Maquinaria")
        Clic(F, "cmdNuevo")
        ' Four OKs for four Aceptar clicks. Each try fills one more field and so meets the next
        ' check, which gives the messages in the order asserted below.
        Responder("OK", "OK", "OK", "OK")
        Clic(F, "CmdAceptar")
        F.TxtId_Cliente.Text = "000001" : Clic(F, "CmdAceptar")
        F.TxtConcepto.Text = "Sin maquina" : Clic(F, "CmdAceptar")
        F.TxtIdMaquinaria.Text = IdMaq : Clic(F, "CmdAceptar")
        Assert.Equal(4, Mensajes.Count)
        Assert.Contains("sin haber especificado el cliente", Mensajes(0))
        Assert.Equal("El Campo Concepto es obligatorio", Mensajes(1))
        Assert.Equal("La Maquinaria es obligatoria", Mensajes(2))
        Assert.Equal("Debes especificar un Folio de Inspeccion de Maquinaria Valido", Mensajes(3))
        ' None of the tries wrote a movement for the machine.
        Assert.Equal(0L, Escalar("SELECT count(*) FROM MovimientosMaquinaria WHERE Id_Maquinaria = @p0", IdMaq))
    End Sub

    ' ---- inspeccion diaria ----
    <Fact>
    Public Sub ListaInspeccionesDelContrato()
        Dim Id = NuevaInspeccion()
        Dim F = ListaInspecciones()
        Dim Fila = F.Grid.Rows.Cast(Of DataGridViewRow).Single
        Assert.Equal(Id, Fila.Cells("ID").Value)
        ' The user column shows the user's id as text.
        Assert.Equal(CStr(Glb_Id_Usuario), Fila.Cells("ColUsuario").Value)
        ' The last-change date is formatted day first and compared on its leading date only.
        Assert.StartsWith(Format(Date.Today, "dd/MM/yyyy"), Fila.Cells("ColFum").Value)
    End Sub

    <Fact>
    Public Sub FiltraPorLaMaquinaElegida()
        NuevaInspeccion()
        Dim F = AbrirDesdeMenu(Of FrmInspeccionDiaria)("Inspeccion Diaria")
        ' The search first shows a message box, answered OK, and then the picker.
        Responder("OK", Elegir(Serie)) : F.BtnBuscaMaquinaria.PerformClick()
        Assert.Equal(CStr(IdMaq), F.TxtIdMaquinariaFiltro.Text)
        Assert.Equal(Modelo, F.TxtModeloFiltro.Text)
        F.TxtContratoFiltro.Text = Contrato
        ' another machine of the same model in the contract is not listed
        Dim Otra As Integer = Escalar("INSERT INTO Maquinaria (Id_Cliente, Id_Marca, Id_Modelo, Serie) SELECT Id_Cliente, Id_Marca, Id_Modelo, @p1 FROM Maquinaria WHERE Id_Maquinaria = @p0 RETURNING Id_Maquinaria", IdMaq, Serie & "B")
        Escalar("INSERT INTO ServiciosContratoInspeccion (Contrato, Id_Maquinaria, Id_Empleado, Fecha, Id_Usuario, Fum) VALUES (@p0, @p1, 1, now(), 1, now())", Contrato, Otra)
        Try
            Responder()
            Clic(F, "CmdRefrescar")
            ' The refresh opens no message box.
            Assert.Empty(Mensajes)
        Finally
            ' The extra rows are removed before the asserts below, so a failure can't leave them
            ' behind.
            Escalar("DELETE FROM ServiciosContratoInspeccion WHERE Id_Maquinaria = @p0", Otra)
            Escalar("DELETE FROM Maquinaria WHERE Id_Maquinaria = @p0", Otra)
        End Try
        Assert.Equal(1, F.Grid.Rows.Count)
        F.TxtModeloFiltro.Text = "OTRO MODELO"
        Clic(F, "CmdRefrescar")
        ' A model filter that matches nothing empties the grid.
        Assert.Equal(0, F.Grid.Rows.Count)
    End Sub

    <Fact>
    Public Sub RegistraInspeccionNueva()
        Dim F = AbrirDesdeMenu(Of FrmInspeccionDiaria)("Inspeccion Diaria")
        Clic(F, "CmdNuevo")
        Responder(Elegir("000001")) : F.BtnBuscaCliente.PerformClick()
        Responder(Elegir(Serie)) : F.BtnBuscaMaquina.PerformClick()
        Responder(Elegir("1")) : F.BtnBuscaEmpleado.PerformClick()
        ' Button1 opens the contract picker.
        Responder(Elegir(Contrato)) : F.Button1.PerformClick()
        ' Times are typed without the colon and stored as 08:00, as the query below checks.
        F.TxtInicio.Text = "0800" : F.TxtFin.Text = "1700"
        F.txtExtrasInicio.Text = "17" : F.txtExtrasFin.Text = "19" : F.txtExtrasTotal.Text = "2" : F.txtHoras.Text = "8"
        ' The query below expects NivelesAceite and Engrasado to be set through this box and
        ' Frenos to be left off.
        F.ChkTodasDiaria.Checked = True
        ' Two message boxes follow the save, each answered OK.
        Responder("OK", "OK") : Clic(F, "CmdAceptar")
        Dim Id = Escalar("SELECT Id FROM ServiciosContratoInspeccion WHERE Id_Maquinaria = @p0 AND Contrato = @p1 AND Id_Empleado = 1 AND HoraEnrada = '08:00' AND Horas = '8' AND NivelesAceite AND Engrasado AND NOT Frenos AND Fecha = current_date", IdMaq, Contrato)
        Assert.NotNull(Id)
        ' The first message names the new id followed by a space, so an id that only starts the
        ' same way doesn't match.
        Assert.Contains("La inspeccion diaria de " & Id & " ", Mensajes(0))
        ' The saved inspection appears once in the refreshed list.
        Assert.Equal(1, F.Grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells("ID").Value = Id))
    End Sub

    <Fact>
    Public Sub ModificaInspeccion()
        Dim Id = NuevaInspeccion()
        Dim F = ListaInspecciones()
        Clic(F, "CmdModificar")
        Assert.Equal(Contrato, F.txtContrato.Text)
        F.txtHoras.Text = "9"
        F.ChkFrenos.Checked = True
        ' Yes to confirm, then OK to two messages.
        Responder("Yes", "OK", "OK") : Clic(F, "CmdAceptar")
        ' Horas and Frenos changed, while NivelesAceite, set at creation, is kept.
        Assert.Equal(1L, Escalar("SELECT count(*) FROM ServiciosContratoInspeccion WHERE Id = @p0 AND Horas = '9' AND Frenos AND NivelesAceite", Id))
    End Sub

    <Fact>
    Public Sub ConsultaInspeccion()
        NuevaInspeccion()
        Dim F = ListaInspecciones()
        Clic(F, "CmdConsultar")
        ' Consultar shows the data tab with the stored checks and hours, and the fields disabled.
        Assert.Same(F.TabDatos, F.SSTab.SelectedTab)
        Assert.True(F.ChkAceite.Checked)
        Assert.False(F.ChkMotor.Checked)
        Assert.Equal("8", F.txtHoras.Text)
        Assert.False(F.txtHoras.Enabled)
    End Sub

    <Fact>
    Public Sub CancelaInspeccion()
        Dim Id = NuevaInspeccion()
        Dim F = ListaInspecciones()
        ' Eliminar asks for confirmation, then marks the inspection CANCELADO instead of deleting
        ' it.
        Responder("Yes", "OK") : Clic(F, "CmdEliminar")
        Assert.Equal("CANCELADO", Escalar("SELECT Estatus::text FROM ServiciosContratoInspeccion WHERE Id = @p0", Id))
    End Sub

    <Fact>
    Public Sub ImprimeInspeccion()
        NuevaInspeccion()
        Dim F = ListaInspecciones()
        Clic(F, "CmdReporte")
        Dim Texto = Reporte()
        Assert.StartsWith("rptInspeccionDiaria.rpt", Texto)
        ' The report shows this test's contract.
        Assert.Contains(Contrato, Texto)
    End Sub

    <Fact>
    Public Sub CancelaLimpiaYSale()
        Dim F = AbrirDesdeMenu(Of FrmInspeccionDiaria)("Inspeccion Diaria")
        Clic(F, "CmdNuevo")
        F.TxtId_Cliente.Text = "000001" : F.txtExtrasInicio.Text = "5" : F.txtMttoCorrectivo.Text = "x"
        Responder("OK") : Clic(F, "CmdCancela")
        Assert.Equal("Accion Cancelada", Mensajes.Single)
        Assert.Same(F.TabCatalogo, F.SSTab.SelectedTab)
        ' Cancelling empties the typed fields and goes back to the catalogue tab.
        Assert.Equal("", F.TxtId_Cliente.Text & F.txtExtrasInicio.Text & F.txtMttoCorrectivo.Text)
        Clic(F, "CmdSalir")
        Assert.True(F.IsDisposed)
    End Sub

    <Fact>
    Public Sub InspeccionSinDatosObligatoriosNoSeGuarda()
        Dim F = AbrirDesdeMenu(Of FrmInspeccionDiaria)("Inspeccion Diaria")
        Clic(F, "CmdNuevo")
        ' Six OKs for six Aceptar clicks. Each click adds one field, so each meets the next
        ' missing one, ending with the empty hours.
        Responder("OK", "OK", "OK", "OK", "OK", "OK")
        Clic(F, "CmdAceptar")
        F.TxtId_Cliente.Text = "000001" : Clic(F, "CmdAceptar")
        F.TxtIdMaquinaria.Text = IdMaq : Clic(F, "CmdAceptar")
        F.txtIDEmpleado.Text = "1" : Clic(F, "CmdAceptar")
        F.txtExtrasInicio.Text = "1" : Clic(F, "CmdAceptar")
        F.txtExtrasFin.Text = "2" : Clic(F, "CmdAceptar")
        Assert.Equal({"Ingrese el cliente.", "Ingrese la maquina.", "Ingrese el empleado.", "Ingrese las horas extras inicio.", "Ingrese las horas extras fin.", "Ingrese las horas."}, Mensajes.ToArray)
        ' No inspection was written for the machine.
        Assert.Equal(0L, Escalar("SELECT count(*) FROM ServiciosContratoInspeccion WHERE Id_Maquinaria = @p0", IdMaq))
    End Sub
End Class
