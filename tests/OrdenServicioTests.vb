Imports System.IO

''' <summary>
''' Service orders (frmOrdenServicio) as the menu opens them, on this test's own service
''' ZORD-SERV (client 000001), its labour order MOZORD and its SERVICIO TALLER case.
''' </summary>
Public Class OrdenServicioTests
    Implements IDisposable

    ''' <summary>
    ''' Number of the SERVICIO TALLER case made for this test. CreaOrden stores it as each order's
    ''' FolioCaso, and the tests compare it with the grid's reference column and the case picker.
    ''' </summary>
    Private ReadOnly Caso As Integer

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from a machine, service,
    ''' labour order and case of its own. Limpia runs first so that rows left by an interrupted run
    ''' cannot duplicate the fixed keys.
    ''' </summary>
    Public Sub New()
        Limpia()
        ' The new machine's key is read back with RETURNING and passed as @p0, linking the
        ' reception ZORD-SERV to it.
        Dim Maquina = Escalar("INSERT INTO Maquinaria (Id_Cliente, Serie) VALUES ('000001', 'ZORD-SERIE') RETURNING Id_Maquinaria")
        Escalar("INSERT INTO RecepcionMaquinaria (Movimiento, Id_Maquinaria, Concepto) VALUES ('ZORD-SERV', @p0, 'SERVICIO DE PRUEBA')", Maquina)
        ' Labour order MOZORD belongs to service ZORD-SERV. CreaOrden and CreaManoDeObra hang
        ' every order and labour line on it.
        Escalar("INSERT INTO PedidosTaller (Pedido, Movimiento, Tipo, Estatus) VALUES ('MOZORD', 'ZORD-SERV', 'MO', 'ACTUALIZAD')")
        ' The case also names ZORD-SERV, so picking it in the form fills the service and, through
        ' it, the labour order (see GeneraUnaOrdenConElCasoDelServicio).
        Caso = Escalar("INSERT INTO Casos (id_Cliente, ServicioTaller, TipoCaso, EstatusCaso, Descripcion) VALUES ('000001', 'ZORD-SERV', 'SERVICIO TALLER', 'ACTIVO', 'caso de prueba i10') RETURNING Caso")
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test, so each test's rows go before the next one starts.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Limpia()
    End Sub

    ''' <summary>
    ''' Deletes in the reverse order of creation: labour lines, then orders, the case, the labour
    ''' order, the reception and the machine. A row is deleted before the rows it names. Each delete
    ''' matches no rows on a clean database, so running it twice is harmless.
    ''' </summary>
    Private Sub Limpia()
        ' Labour lines are caught either by the labour order or by an order whose concept starts
        ' with "PRUEBA ORD". The second match also covers lines put on the seed service's labour
        ' order by AgregaYEliminaLaManoDeObraDeLaOrden.
        Escalar("DELETE FROM PedidosTallerMO WHERE Pedido = 'MOZORD' OR Orden IN (SELECT Orden FROM OrdenesServicio WHERE Concepto LIKE 'PRUEBA ORD%')")
        ' Only test orders have a concept starting with "PRUEBA ORD": CreaOrden prefixes the
        ' number, and the tests that type a concept use that prefix too.
        Escalar("DELETE FROM OrdenesServicio WHERE Concepto LIKE 'PRUEBA ORD%'")
        Escalar("DELETE FROM Casos WHERE Descripcion = 'caso de prueba i10'")
        Escalar("DELETE FROM PedidosTaller WHERE Pedido = 'MOZORD'")
        Escalar("DELETE FROM RecepcionMaquinaria WHERE Movimiento = 'ZORD-SERV'")
        Escalar("DELETE FROM Maquinaria WHERE Serie = 'ZORD-SERIE'")
    End Sub

    ''' <summary>
    ''' An order of the test's service, for employee 1 unless told, dated Dias days ago.
    ''' </summary>
    Private Sub CreaOrden(orden As String, folio As Integer, estatus As String, accion As String, Optional empleado As Integer = 1, Optional dias As Integer = 0)
        ' @p0 is used twice, as the key and inside the concept, so Limpia's LIKE finds the order
        ' by number. Fecha is set back by dias whole days from the database clock. For example,
        ' dias:=60 gives an order two months old.
        Escalar("INSERT INTO OrdenesServicio (Orden, Folio, Id_Empresa, Tipo, Fecha, Id_Empleado, Concepto, FolioCaso, MovimientoTaller, PedidoTaller, Estatus, tempAccion)" &
                " VALUES (@p0, @p1, 'DZA', 'FACTURABLE', now() - make_interval(days => @p2), @p3, 'PRUEBA ORD ' || @p0, @p4, 'ZORD-SERV', 'MOZORD', @p5, @p6)",
                orden, folio, dias, empleado, Caso, estatus, accion)
    End Sub

    ''' <summary>
    ''' A labour line on MOZORD for employee 1, dated today. Horas fills both real and billable
    ''' hours.
    ''' </summary>
    Private Sub CreaManoDeObra(orden As String, inicio As String, fin As String, horas As Decimal)
        ' Renglon is computed inside the insert as the highest line of MOZORD plus one, so the
        ' first line is 1 and a second call gives 2.
        Escalar("INSERT INTO PedidosTallerMO (Pedido, Renglon, Movimiento, Orden, Fecha, Clasificacion, Tipo, Descripcion, HrInicio, HrFin, Horas, HorasFacturables, Id_Empleado, Estatus)" &
                " VALUES ('MOZORD', (SELECT Coalesce(max(Renglon), 0) + 1 FROM PedidosTallerMO WHERE Pedido = 'MOZORD'), 'ZORD-SERV', @p0, CURRENT_DATE, 'PREVENTIVO', 'MECANICA', 'revision', @p1, @p2, @p3, @p3, 1, 'Activo')",
                orden, inicio, fin, horas)
    End Sub

    ''' <summary>
    ''' The form from the menu of the main window the program starts (its default instance: the
    ''' form reads the company from MdiPrincipal.CboEmpresas).
    ''' </summary>
    Private Function Abrir() As frmOrdenServicio
        ' Opens the form through the main window's menu entry, as a user would, so the form reads
        ' the company the main window has chosen.
        Return AbrirDesdeMenu(Of frmOrdenServicio)("Ordenes de Servicio")
    End Function

    Private Function Boton(forma As Form, nombre As String) As Button
        ' Searches child containers too, because the buttons sit inside frames and tabs. It takes
        ' the first match and fails with an index error if none exists.
        Return CType(forma.Controls.Find(nombre, True)(0), Button)
    End Function

    Private Function Ordenes(forma As frmOrdenServicio) As List(Of String)
        ' Order numbers of the grid rows, top to bottom, as the tests compare them with expected
        ' arrays.
        Return forma.Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ColOrden").Value)).ToList
    End Function

    ''' <summary>
    ''' Lists the order (by its number) and makes its row the current one.
    ''' </summary>
    Private Function Selecciona(forma As frmOrdenServicio, orden As String) As DataGridViewRow
        ' Filters the list by order number and refreshes it. Single then fails the test if the
        ' filter leaves the order missing or repeated.
        forma.txtOCFiltro.Text = orden
        Boton(forma, "cmdRefrescar").PerformClick()
        Dim Fila = forma.Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("ColOrden").Value) = orden)
        ' Setting CurrentCell is what the form's buttons read as the chosen order.
        forma.Grid.CurrentCell = Fila.Cells("ColOrden")
        Return Fila
    End Function

    Private Function Modifica(orden As String) As frmOrdenServicio
        Dim Forma = Abrir()
        Selecciona(Forma, orden)
        ' No answers are queued before the click, so any dialog raised by cmdModificar on an order
        ' in capture goes unanswered.
        Responder()
        Boton(Forma, "cmdModificar").PerformClick()
        Return Forma
    End Function

    <Fact>
    Public Sub ListaLasOrdenesDelEmpleadoYDelCliente()
        CreaOrden("ZORD-OS1", -1, "CAPTURA", "EJECUTAR")
        CreaOrden("ZORD-OS2", -2, "EJECUCION", "COMPROBAR", empleado:=2)
        Dim Forma = Abrir()
        ' Typing an employee number and leaving the box fills the employee's name. The LostFocus
        ' handler is called directly because no real focus change happens in the test.
        Forma.txtId_EmpleadoFiltro.Text = "2"
        Manejar(Forma, "txtId_EmpleadoFiltro_LostFocus")
        Forma.TxtClienteConsulta.Text = "000001"
        Manejar(Forma, "TxtClienteConsulta_LostFocus")
        ' With both filters set, only ZORD-OS2 of employee 2 remains. ZORD-OS1 of employee 1 must
        ' be left out.
        Boton(Forma, "cmdRefrescar").PerformClick()

        Assert.Equal("Pedro Lopez", Forma.txtEmpleadoFiltro.Text)
        Assert.Equal("Constructora Alfa", Forma.TxtNombreClienteConsulta.Text)
        ' Client 000001 owns both test orders, so the employee filter alone decides the result.
        Assert.Equal({"ZORD-OS2"}, Ordenes(Forma))
        Dim Fila = Forma.Grid.Rows(0)
        Assert.Equal("COMPROBAR", Fila.Cells("ColAccion").Value)
        Assert.Equal("EJECUCION", Fila.Cells("ColEstatus").Value)
        Assert.Equal("Pedro Lopez", Fila.Cells("ColEmpleado").Value)
        ' The reference column shows the case number as text, so the integer Caso is converted
        ' before comparing.
        Assert.Equal(CStr(Caso), Fila.Cells("ColReferencia").Value)
        Assert.Equal("ZORD-SERV", Fila.Cells("ColServicioTaller").Value)
        Assert.Equal("Constructora Alfa", Fila.Cells("ColNombreCliente").Value)
    End Sub

    <Fact>
    Public Sub ListaLasOrdenesDelServicioQueLaAbre()
        ' A finished order from 60 days ago must still be listed when the form is opened by
        ' service, so that filter does not also limit status or date.
        CreaOrden("ZORD-OS1", -1, "FINALIZADO", "", dias:=60)
        Dim Lista As List(Of String) = Nothing
        ' ShowDialog blocks the test until the form closes. The callback given to Responder reads
        ' the grid while the form is open and then closes it, which lets ShowDialog return.
        Responder(New Action(Of Form)(Sub(f)
                                          Lista = Ordenes(CType(f, frmOrdenServicio))
                                          f.Close()
                                      End Sub))
        ' as FrmServicioTaller's cmdMO_Click opens it
        Dim Forma = Global.dalneZa.My.MyProject.Forms.frmOrdenServicio
        ' The filter is set on the default instance before it is shown, so the form lists by
        ' service as soon as it loads.
        Forma.CboFiltrar.Text = "SERVICIO TALLER"
        Forma.TxtFiltro.Text = "ZORD-SERV"
        Forma.ShowDialog()
        Assert.Equal({"ZORD-OS1"}, Lista)
    End Sub

    <Fact>
    Public Sub GeneraUnaOrdenConElCasoDelServicio()
        Dim Forma = Abrir()
        Boton(Forma, "cmdNuevo").PerformClick()
        Forma.cboTipoOS.Text = "FACTURABLE"
        Forma.TxtId_Empleado.Text = "1"
        Manejar(Forma, "TxtId_Empleado_LostFocus")
        Forma.TxtConcepto.Text = "PRUEBA ORD NUEVA"
        Responder(New Action(Of Form)(Sub(f)
                                          Dim Sel = CType(f, frmSelCasoServicio)
                                          ' Picks the picker row whose case number equals this
                                          ' test's case. Cells(0) only makes the row current
                                          ' before Aceptar.
                                          Sel.Grid.CurrentCell = Sel.Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("ColCaso").Value = Caso).Cells(0)
                                          Sel.CmdAceptar.PerformClick()
                                      End Sub))
        Forma.BtnBuscarCaso.PerformClick()
        ' Choosing the case fills the case, the service ZORD-SERV and the case description into
        ' the labels.
        Assert.Equal(CStr(Caso), Forma.lblCaso.Text)
        Assert.Equal("ZORD-SERV", Forma.lblServicioTaller.Text)
        Assert.Equal("caso de prueba i10", Forma.lblAsuntoCaso.Text)

        ' One OK for the success message that the save shows.
        Responder("OK")
        Boton(Forma, "CmdAceptar").PerformClick()

        ' The form assigns the order number, and the test reads it back from the screen to query
        ' the new row.
        Dim Orden = Forma.txtMovimiento.Text
        Assert.Equal({"La Orden de Servicio " & Orden & "   Ha Sido Generada Correctamente"}, Mensajes)
        Assert.Equal(Caso, Escalar("SELECT FolioCaso FROM OrdenesServicio WHERE Orden = @p0", Orden))
        ' The new order starts in CAPTURA with EJECUTAR as its next action. Service and labour
        ' order are copied from the case, employee 1 from the capture, and company DZA from the
        ' main window.
        Assert.Equal("CAPTURA|EJECUTAR|ZORD-SERV|MOZORD|1|DZA", Escalar("SELECT concat_ws('|', Estatus, tempAccion, MovimientoTaller, PedidoTaller, Id_Empleado, Id_Empresa) FROM OrdenesServicio WHERE Orden = @p0", Orden))
        Assert.Equal("MOZORD", Forma.lblPedidoMO.Text)
        ' Once the order is saved, the article section is enabled for adding lines to it.
        Assert.True(Forma.FrameArticulos.Enabled)
    End Sub

    <Fact>
    Public Sub AgregaYEliminaLaManoDeObraDeLaOrden()
        ' an order of the seed's service, whose labour order MO0100000081 holds a line of 2.00 hours
        Escalar("INSERT INTO OrdenesServicio (Orden, Folio, Id_Empresa, Tipo, Fecha, Id_Empleado, Concepto, FolioCaso, MovimientoTaller, PedidoTaller, Estatus, tempAccion)" &
                " VALUES ('ZORD-OS1', -1, 'DZA', 'FACTURABLE', now(), 1, 'PRUEBA ORD ZORD-OS1', 81, 'ST0100000081', 'MO0100000081', 'CAPTURA', 'EJECUTAR')")
        ' The order is on the seed service because its labour order already holds a 2.00 hour
        ' line. This lets the test check that the service total adds the new hours to it.
        Dim Forma = Modifica("ZORD-OS1")
        Forma.dtpHrInicio.Text = "08:00"
        Forma.dtpHrFin.Text = "10:45"
        Forma.txtPrecioVta.Text = "150"
        Forma.CboTipoMO.Text = "MECANICA"
        Forma.TxtDescripcion.Text = "cambio de bomba"
        ' 08:00 to 10:45 is 2.75 hours, and 2.75 × 150 = 412.5.
        Assert.Equal("412.5", Forma.txtPrecioTotalHrs.Text)
        ' No answers are queued, so adding a valid line must not show any dialog (Mensajes is
        ' checked empty next).
        Responder()
        Boton(Forma, "BtnAgregarMO").PerformClick()

        Assert.Empty(Mensajes)
        Assert.Equal(1, Forma.GridMO.Rows.Count)
        ' The line takes 16% IVA: 412.50 × 0.16 = 66.00, giving a subtotal of 478.50. Movimiento
        ' is the order's service.
        Assert.Equal("08:00|10:45|2.75|412.50|66.00|478.50|1|ST0100000081", Escalar("SELECT concat_ws('|', HrInicio, HrFin, Horas, ImportePrecioVenta, ImpIvaPrecioVenta, SubtotalPrecioVenta, Id_Empleado, Movimiento) FROM PedidosTallerMO WHERE Orden = 'ZORD-OS1' AND Pedido = 'MO0100000081' AND Estatus = 'Activo'"))
        Assert.Equal("1|2.75", Escalar("SELECT concat_ws('|', Renglones, Horas) FROM OrdenesServicio WHERE Orden = 'ZORD-OS1'"))
        ' The service total is the seed's 2.00 hours plus the new 2.75, which gives 4.75.
        Assert.Equal(4.75D, Escalar("SELECT TotalHorasReales FROM RecepcionMaquinaria WHERE Movimiento = 'ST0100000081'"))
        Assert.Equal("2.75", Forma.Txt_E_TotHorasR.Text)

        Forma.GridMO.CurrentCell = Forma.GridMO.Rows(0).Cells("ColRenglon")
        ' Deleting marks the line Eliminado instead of removing it. The order's line count drops
        ' to 0 and the service total returns to 2.00.
        Boton(Forma, "BtnEliminarMO").PerformClick()
        Assert.Equal(0, Forma.GridMO.Rows.Count)
        Assert.Equal("Eliminado", Escalar("SELECT Estatus FROM PedidosTallerMO WHERE Orden = 'ZORD-OS1'"))
        Assert.Equal(0, Escalar("SELECT Renglones FROM OrdenesServicio WHERE Orden = 'ZORD-OS1'"))
        Assert.Equal("2.00", Escalar("SELECT TotalHorasReales::text FROM RecepcionMaquinaria WHERE Movimiento = 'ST0100000081'"))
    End Sub

    <Fact>
    Public Sub RechazaManoDeObraQueSeEmpalmaConOtra()
        CreaOrden("ZORD-OS1", -1, "CAPTURA", "EJECUTAR")
        ' The existing line covers 09:00 to 10:00.
        CreaManoDeObra("ZORD-OS1", "09:00", "10:00", 1D)
        Dim Forma = Modifica("ZORD-OS1")
        ' 09:30 to 11:00 overlaps the existing line by half an hour, so the add must be refused.
        Forma.dtpHrInicio.Text = "09:30"
        Forma.dtpHrFin.Text = "11:00"
        Forma.txtPrecioVta.Text = "100"
        Forma.TxtDescripcion.Text = "otra revision"
        Responder("OK")
        Boton(Forma, "BtnAgregarMO").PerformClick()
        Assert.Equal({"Ya existe un Registro en el Pedido Taller de MO con un periodo de tiempo interferido con el que se desea registrar, Verifica la informacion"}, Mensajes)
        ' Still one line on MOZORD: the refused line was not written.
        Assert.Equal(1L, Escalar("SELECT count(*) FROM PedidosTallerMO WHERE Pedido = 'MOZORD'"))
    End Sub

    <Fact>
    Public Sub CalculaLasHorasConRelojesDe24Horas()
        CreaOrden("ZORD-OS1", -1, "CAPTURA", "EJECUTAR")
        Dim Forma = Modifica("ZORD-OS1")
        Forma.dtpHrInicio.Text = "13:00"
        Forma.dtpHrFin.Text = "15:30"
        ' 13:00 to 15:30 gives 2.5 hours. Afternoon times must not wrap as if on a 12 hour clock.
        Assert.Equal("2.5", Forma.txtHrsReales.Text)
        Assert.Equal("2.5", Forma.txtHrsFacturables.Text)
        ' a start after the end takes the end with it
        Forma.dtpHrInicio.Text = "16:15"
        Assert.Equal("16:15", Forma.dtpHrFin.Text)
        Assert.Equal("0", Forma.txtHrsReales.Text)
    End Sub

    <Fact>
    Public Sub ElPrecioSoloAceptaNumerosYUnPunto()
        Dim Forma = Abrir()
        ' Handled = False lets the key through and True blocks it. Digits and the point pass,
        ' while a letter and the minus sign are blocked.
        For Each Prueba In {("5"c, False), ("."c, False), ("a"c, True), ("-"c, True)}
            Dim Tecla As New KeyPressEventArgs(Prueba.Item1)
            Manejar(Forma, "txtPrecioVta_KeyPress", Tecla)
            Assert.Equal(Prueba.Item2, Tecla.Handled)
        Next
        ' With a point already in the text, a second point is blocked, so the price holds at most
        ' one.
        Forma.txtPrecioVta.Text = "1.5"
        Dim Punto As New KeyPressEventArgs("."c)
        Manejar(Forma, "txtPrecioVta_KeyPress", Punto)
        Assert.True(Punto.Handled)
    End Sub

    <Fact>
    Public Sub ModificaLaOrdenEnCaptura()
        CreaOrden("ZORD-OS1", -1, "CAPTURA", "EJECUTAR")
        Dim Forma = Modifica("ZORD-OS1")
        Forma.TxtConcepto.Text = "PRUEBA ORD CAMBIADA"
        ' Yes confirms the change and OK closes the success message.
        Responder("Yes", "OK")
        Boton(Forma, "CmdAceptar").PerformClick()
        Assert.Contains("La Ordenes de Servcio ZORD-OS1  se ha modificado satisfactoriamente", Mensajes)
        Assert.Equal("PRUEBA ORD CAMBIADA", Escalar("SELECT Concepto FROM OrdenesServicio WHERE Orden = 'ZORD-OS1'"))
    End Sub

    <Fact>
    Public Sub NoModificaUnaOrdenEnEjecucion()
        ' An order in EJECUCION is not in capture, so modifying it is refused.
        CreaOrden("ZORD-OS1", -1, "EJECUCION", "COMPROBAR")
        Dim Forma = Abrir()
        Selecciona(Forma, "ZORD-OS1")
        Responder("OK")
        Boton(Forma, "cmdModificar").PerformClick()
        Assert.Equal({"El Documento Seleccionado : ZORD-OS1 No Presenta un Estatus de Captura, no es Posible Modificarlo"}, Mensajes)
        ' The capture fields were not loaded: the order number box is still empty.
        Assert.Equal("", Forma.txtMovimiento.Text)
    End Sub

    <Fact>
    Public Sub ConsultaLaOrdenConSuManoDeObra()
        CreaOrden("ZORD-OS1", -1, "EJECUCION", "COMPROBAR")
        CreaManoDeObra("ZORD-OS1", "08:00", "09:30", 1.5D)
        Dim Forma = Abrir()
        Selecciona(Forma, "ZORD-OS1")
        ' Consulting opens the capture tab with the order's data and labour lines. The sale
        ' section stays disabled because nothing may be edited there.
        Boton(Forma, "cmdConsultar").PerformClick()
        Assert.Same(Forma.TabCaptura, Forma.SSTab.SelectedTab)
        Assert.Equal("ZORD-OS1", Forma.txtMovimiento.Text)
        Assert.Equal("Juan Perez", Forma.TxtNomEmpleado.Text)
        Assert.Equal("000001-Constructora Alfa", Forma.lblCliente.Text)
        Assert.Equal("08:00", Forma.GridMO.Rows.Cast(Of DataGridViewRow).Single.Cells("ColInicio").Value)
        ' The 1.5 hours of the single line are shown with two decimals.
        Assert.Equal("1.50", Forma.Txt_E_TotHorasR.Text)
        Assert.False(Forma.FrameVenta.Enabled)
    End Sub

    <Fact>
    Public Sub CancelaLaOrden()
        CreaOrden("ZORD-OS1", -1, "CAPTURA", "EJECUTAR")
        Dim Forma = Abrir()
        Selecciona(Forma, "ZORD-OS1")
        ' Yes confirms the cancel and OK closes the result message.
        Responder("Yes", "OK")
        Boton(Forma, "cmdEliminar").PerformClick()
        Assert.Contains("La Orden de Servicio se cancelo satisfactoriamente ", Mensajes)
        ' Cancelling keeps the order and sets its status to CANCELADO.
        Assert.Equal("CANCELADO", Escalar("SELECT Estatus FROM OrdenesServicio WHERE Orden = 'ZORD-OS1'"))
    End Sub

    <Fact>
    Public Sub AvanzaElEstatusConElBotonDelRenglon()
        CreaOrden("ZORD-OS1", -1, "CAPTURA", "EJECUTAR")
        Dim Forma = Abrir()
        Dim Fila = Selecciona(Forma, "ZORD-OS1")
        Forma.Grid.CurrentCell = Fila.Cells("ColAccion")
        Responder("Yes")
        ' The click is raised on the action column of the selected row, as the grid's button would
        ' raise it.
        Manejar(Forma, "Grid_CellContentClick", New DataGridViewCellEventArgs(Forma.ColAccion.Index, Fila.Index))
        Assert.Equal({"¿Deseas EJECUTAR  la Orden de Servicio ZORD-OS1? "}, Mensajes)
        ' Accepting EJECUTAR moves CAPTURA to EJECUCION, and the next action offered becomes
        ' COMPROBAR.
        Assert.Equal("EJECUCION|COMPROBAR", Escalar("SELECT Estatus || '|' || tempAccion FROM OrdenesServicio WHERE Orden = 'ZORD-OS1'"))
        ' The grid is refreshed after the change, so the row's button now reads COMPROBAR.
        Assert.Equal("COMPROBAR", Forma.Grid.Rows(0).Cells("ColAccion").Value)
    End Sub

    <Fact>
    Public Sub ImprimeLaOrden()
        CreaOrden("ZORD-OS1", -1, "EJECUCION", "COMPROBAR")
        CreaManoDeObra("ZORD-OS1", "08:00", "09:30", 1.5D)
        Dim Forma = Abrir()
        Selecciona(Forma, "ZORD-OS1")
        Responder("Yes")
        Boton(Forma, "CmdReporteDetallado").PerformClick()
        ' The last open FrmReporte is the one this click opened.
        Dim Reporte = Application.OpenForms.OfType(Of FrmReporte).Last
        Dim Grid = CType(Reporte.Visor.Controls("Grid"), DataGridView)
        Assert.Contains("OrdenServicio.rpt", Reporte.Visor.Controls("Encabezado").Text)
        ' The report holds one row, for the order and its single labour line.
        Assert.Equal("ZORD-OS1", Grid.Rows.Cast(Of DataGridViewRow).Single.Cells("Orden").Value)
        Assert.Equal("revision", Grid.Rows(0).Cells("Descripcion").Value)
        Reporte.Close()
    End Sub

    <Fact>
    Public Sub ExportaLasOrdenesAExcel()
        CreaOrden("ZORD-OS1", -1, "CAPTURA", "EJECUTAR")
        Dim Forma = Abrir()
        Selecciona(Forma, "ZORD-OS1")
        ' The cutoff is one second before the click, so a file written during the same second as
        ' the click still counts.
        Dim Antes = Now.AddSeconds(-1)
        Responder("Yes")
        Boton(Forma, "BtnExportarAExcel").PerformClick()
        ' Of the .xls files in the export folder written since the cutoff, the newest is taken as
        ' this export.
        Dim Archivo = New DirectoryInfo(Excel.Application.Carpeta).GetFiles("*.xls").Where(Function(a) a.LastWriteTime >= Antes).OrderBy(Function(a) a.LastWriteTime).Last
        ' Some line of the file must carry the order number together with its next action.
        Assert.Contains(File.ReadAllLines(Archivo.FullName), Function(l) l.Contains("ZORD-OS1") AndAlso l.Contains("EJECUTAR"))
    End Sub

    <Fact>
    Public Sub CancelaLaCapturaYSale()
        Dim Forma = Abrir()
        Boton(Forma, "cmdNuevo").PerformClick()
        Assert.Same(Forma.TabCaptura, Forma.SSTab.SelectedTab)
        ' No answers are queued, so cancelling a new capture must not ask anything.
        Responder()
        Boton(Forma, "CmdCancela").PerformClick()
        ' Cancelling returns to the list tab, disables Aceptar and enables Nuevo again.
        Assert.Same(Forma.TabConsulta, Forma.SSTab.SelectedTab)
        Assert.False(Boton(Forma, "CmdAceptar").Enabled)
        Assert.True(Boton(Forma, "cmdNuevo").Enabled)
        Boton(Forma, "CmdSalir").PerformClick()
        ' CmdSalir closes the form, and closing a form shown without ShowDialog disposes it.
        Assert.True(Forma.IsDisposed)
    End Sub
End Class
