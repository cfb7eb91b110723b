Imports System.IO

''' <summary>
''' FrmServicioTaller, part 1: the service list, its actions and the machinery receptions.
''' The seed (db/seed.sql) has ST0100000081 (FACTURABLE, checklist IM-81, case 81, parts and labour
''' orders) and ST0100000082 (GARANTIA, no checklist, case 82); checklist IM-83 of machine 83 is free.
''' </summary>
Public Class ServicioTallerTests
    Private Const Servicio As String = "ST0100000081"
    ''' <summary>
    ''' Besides lacking a checklist, this service has no labour, so it can't be pre-invoiced, and it
    ''' is the own machine of mechanic 2.
    ''' </summary>
    Private Const SinCheckList As String = "ST0100000082"

    ''' <summary>
    ''' The form as the program opens it, from the main window's menu.
    ''' </summary>
    Private Function Abrir() As FrmServicioTaller
        ' Every test starts without supervisor rights; actions that need them are answered with
        ' ComoSupervisor.
        Supervisor = "NO"
        Return AbrirDesdeMenu(Of FrmServicioTaller)("Servicios de Taller")
    End Function

    ''' <summary>
    ''' Opens the form and fills the service list (Refrescar).
    ''' </summary>
    Private Function AbrirConLista() As FrmServicioTaller
        Dim Forma = Abrir()
        ' No answers are given, so the list must load without any message box.
        Responder()
        Clic(Forma, "CmdRefrescar")
        Assert.Empty(Mensajes)
        Return Forma
    End Function

    ''' <summary>
    ''' A mouse click on a cell of the service's row: CellClick, then CellContentClick.
    ''' </summary>
    Private Sub ClicCelda(forma As FrmServicioTaller, movimiento As String, columna As String)
        ' First throws when the service isn't listed, so the list's default filters must include
        ' it.
        Dim Fila = forma.GridServicios.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColMovimiento").Value) = movimiento)
        forma.GridServicios.CurrentCell = Fila.Cells(columna)
        Dim e As New DataGridViewCellEventArgs(forma.GridServicios.Columns(columna).Index, Fila.Index)
        Manejar(forma, "GridServicios_CellContextMenuStripChanged", e)
        Manejar(forma, "GridServicios_CellContentClick", e)
        ' Lets pending window messages run, so forms shown by the handlers are in place before the
        ' test reads them.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The answer to frmSupervisor: the SUPER user with its password.
    ''' </summary>
    Private Function ComoSupervisor() As Action(Of Form)
        ' The lambda is returned, not run; it is passed to Responder alongside string answers.
        Return Sub(f)
                   Dim s = CType(f, frmSupervisor)
                   s.TxtUsuario.Text = "SUPER"
                   s.TxtPassword.Text = "super"
                   s.CmdAceptar.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' The rows the report window shows (the window is closed).
    ''' </summary>
    Private Function RenglonesDelReporte() As List(Of Dictionary(Of String, Object))
        ' Last takes the most recently opened report window.
        Dim Visor = Application.OpenForms.OfType(Of FrmReporte).Last
        Dim Grid = CType(Visor.Visor.Controls("Grid"), DataGridView)
        ' One dictionary per grid row, keyed by column name without regard to case, so a lookup
        ' such as r("Movimiento") finds the column however it is cased.
        Dim Renglones = Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) Grid.Columns.Cast(Of DataGridViewColumn).ToDictionary(Function(c) c.Name, Function(c) r.Cells(c.Index).Value, StringComparer.OrdinalIgnoreCase)).ToList
        ' Closing the window after its rows are copied keeps report windows from piling up between
        ' tests.
        Visor.Close()
        Return Renglones
    End Function

    <Fact>
    Public Sub ListaLosServiciosDeLaEmpresaConSusFiltros()
        Dim Forma = AbrirConLista()
        Dim Fila = Forma.GridServicios.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColMovimiento").Value) = Servicio)
        ' The checklist, the pending action and the client's name all come from the seeded
        ' reception; the name is compared in upper case.
        Assert.Equal("IM--81", Fila.Cells("ColCheckList").Value)
        Assert.Equal("PRE-FACTURAR", Fila.Cells("ColFacturar").Value)
        Assert.Equal("CONSTRUCTORA ALFA", UCase(Fila.Cells("ColNomCliente2").Value))
        ' Every type but GARANTIA is unchecked, so the refresh must list only warranty services.
        For Each Tipo In {Forma.chk_SeFacturable, Forma.chk_SePropio, Forma.chk_SeReproceso, Forma.chk_SeConcesion, Forma.chk_SePDI, Forma.chk_VtaAnticipada}
            Tipo.Checked = False
        Next
        Clic(Forma, "CmdRefrescar")
        Assert.Empty(Mensajes)
        Assert.Contains(Forma.GridServicios.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells("ColMovimiento").Value) = SinCheckList)
        Assert.All(Forma.GridServicios.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal("GARANTIA", r.Cells("ColTipoServicio").Value))
        ' The window title carries the number of rows found.
        Assert.Contains("(" & Forma.GridServicios.Rows.Count & ") Registros Encontrados", Forma.Text)
        ' Switching to FACTURABLE with the serial and movement filters must narrow the list to the
        ' single seeded service.
        Forma.chk_SeGarantia.Checked = False
        Forma.chk_SeFacturable.Checked = True
        Forma.TxtSerieFiltro.Text = "416-0081"
        Forma.txtMovFiltro.Text = "0081"
        Clic(Forma, "CmdRefrescar")
        Assert.Equal({Servicio}, Forma.GridServicios.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ColMovimiento").Value)))
        Forma.Close()
    End Sub

    <Fact>
    Public Sub ListaSoloLaMaquinariaPropiaDelMecanico()
        Dim Forma = Abrir()
        ' The own-machinery filter with mechanic 2 must list only the warranty service.
        Forma.chk_EsPropiaFiltro.Checked = True
        Forma.CboMecanico.SelectedValue = 2
        Responder()
        Clic(Forma, "CmdRefrescar")
        Assert.Empty(Mensajes)
        Assert.Equal({SinCheckList}, Forma.GridServicios.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ColMovimiento").Value)))
        Forma.Close()
    End Sub

    <Fact>
    Public Sub ExportaElGridAExcel()
        Dim Forma = AbrirConLista()
        ' The start is set one second back, so a file written in the same second as the click
        ' still passes the LastWriteTime check.
        Dim Antes = Now.AddSeconds(-1)
        Responder("Yes")
        Clic(Forma, "BtnExportarAExcel")
        ' The newest .xls in the export folder written since the click is taken as the export.
        Dim Archivo = New DirectoryInfo(Excel.Application.Carpeta).GetFiles("*.xls").Where(Function(a) a.LastWriteTime >= Antes).OrderBy(Function(a) a.LastWriteTime).Last
        Assert.Contains(File.ReadAllLines(Archivo.FullName), Function(l) l.Contains(Servicio) And l.Contains("FACTURABLE"))
        Forma.Close()
    End Sub

    <Fact>
    Public Sub ImprimeLosMovimientosDelServicio()
        Dim Forma = AbrirConLista()
        ' Selecting the row is enough for CmdReporte to print that service's movements.
        ClicCelda(Forma, Servicio, "ColMovimiento")
        Clic(Forma, "CmdReporte")
        Dim Renglones = RenglonesDelReporte()
        Assert.All(Renglones, Sub(r) Assert.Equal(Servicio, r("Movimiento")))
        ' Every report row belongs to the service, and its parts include FIL-ACE-416.
        Assert.Contains(Renglones, Function(r) CStr(r("Articulo")) = "FIL-ACE-416")
        Forma.Close()
    End Sub

    <Fact>
    Public Sub ImprimirSinServicioSeleccionadoLoAvisa()
        ' Without a refresh no row is selected, so printing is refused with a single message.
        Dim Forma = Abrir()
        Responder("OK")
        Clic(Forma, "CmdReporte")
        Assert.Equal({"No ahi ningun registro seleccionado, verifica la informacion"}, Mensajes)
        Forma.Close()
    End Sub

    <Fact>
    Public Sub ImprimeLaHojaDeTrabajo()
        Dim Forma = AbrirConLista()
        ClicCelda(Forma, Servicio, "ColMovimiento")
        ' Yes answers the question asked before the work sheet is printed.
        Responder("Yes")
        Clic(Forma, "btnHojaTrabajo")
        ' Single asserts that the work sheet has exactly one row.
        Dim Renglon = RenglonesDelReporte().Single
        Assert.Equal(Servicio, Renglon("Movimiento"))
        Assert.Equal("CONSTRUCTORA ALFA", Renglon("Cliente"))
        Assert.Equal("81", Renglon("Caso"))
        Forma.Close()
    End Sub

    <Fact>
    Public Sub AbreElServicioConSusPedidos()
        Dim Forma = AbrirConLista()
        ' A click on the folio opens the service on the orders tab, with its labour and parts
        ' orders.
        ClicCelda(Forma, Servicio, "ColFolioServicio")
        Assert.Same(Forma.TabPedidos, Forma.SSTab.SelectedTab)
        Assert.Equal(Servicio, Forma.TxtMovimiento.Text)
        Assert.Equal("MTY", Forma.TxtProveedor.Text)
        Dim Pedidos = Forma.GridPedidos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ColPedido").Value)).ToList
        ' The orders are sorted so the check doesn't depend on grid order.
        Assert.Equal({"MO0100000081", "PR0100000081"}, Pedidos.OrderBy(Function(p) p))
        Forma.Close()
    End Sub

    <Fact>
    Public Sub ServicioSinCheckListSinPermisoSeRechaza()
        Dim Forma = AbrirConLista()
        ' The first OK closes the missing-checklist warning; the second answer, which
        ' ComoSupervisor fills below, is Nothing here, so permission is refused.
        Responder("OK", Nothing, "OK")
        ClicCelda(Forma, SinCheckList, "ColFolioServicio")
        Assert.Equal({"El Registro no tiene cargado ningun CheckList de Inspeccion de Maquinaria, no es posible continuar, revise su informacion",
                      "No Tienes Permiso de Realizar Esta Operacion ( Servicio Taller sin Check List ) "}, Mensajes)
        ' After the refusal the list tab stays selected.
        Assert.Same(Forma.TabServicios, Forma.SSTab.SelectedTab)
        ' With supervisor credentials the same click opens the service.
        Responder("OK", ComoSupervisor())
        ClicCelda(Forma, SinCheckList, "ColFolioServicio")
        Assert.Equal(SinCheckList, Forma.TxtMovimiento.Text)
        Forma.Close()
    End Sub

    <Fact>
    Public Sub PrefacturaElServicio()
        Dim Forma = AbrirConLista()
        Try
            ' Yes confirms the pre-invoice and OK closes its result message.
            Responder("Yes", "OK")
            ClicCelda(Forma, Servicio, "ColFacturar")
            Assert.Equal("Se ha generado la cotizacion para facturar el servicio de taller ", Mensajes.Last)
            ' Pre-invoicing marks AutorizaFactura on the reception.
            Assert.Equal(1, Escalar("SELECT AutorizaFactura FROM RecepcionMaquinaria WHERE Movimiento = @p0", Servicio))
            Responder("OK")
            ClicCelda(Forma, Servicio, "ColFolioServicio")
            Forma.SSTab.SelectedTab = Forma.TabServicios
        Finally
            ' Restores AutorizaFactura and Accion, because the list test expects PRE-FACTURAR.
            Escalar("UPDATE RecepcionMaquinaria SET AutorizaFactura = 0, Accion = 'PRE-FACTURAR' WHERE Movimiento = @p0", Servicio)
        End Try
        Forma.Close()
    End Sub

    <Fact>
    Public Sub ServicioSinManoDeObraNoSeFactura()
        Dim Forma = AbrirConLista()
        Responder("OK")
        ' The warranty service has no labour, so pre-invoicing is refused.
        ClicCelda(Forma, SinCheckList, "ColFacturar")
        Assert.Equal({"Es obligatorio registrar la mano de obra en el servicio para poder continuar,favor de revizar la informacion"}, Mensajes)
        Forma.Close()
    End Sub

    <Fact>
    Public Sub FinalizaElServicioConElComentarioDelCaso()
        ' With Accion set to FINALIZAR, the same column click opens the case comment dialog in
        ' finalize mode.
        Escalar("UPDATE RecepcionMaquinaria SET Accion = 'FINALIZAR' WHERE Movimiento = @p0", Servicio)
        Try
            Dim Forma = AbrirConLista()
            Dim Datos As String = ""
            Responder(CType(Sub(f As Form)
                                Dim d = CType(f, frmRegistrarComentarioCaso)
                                ' Captures the case folio, the movement, the case status, whether
                                ' Finalizado is preselected and whether the service option is
                                ' visible.
                                Datos = d.txtFolioCaso.Text & "|" & d.lblMovimiento.Text & "|" & d.lblEstatusCaso.Text & "|" & d.OptFinalizado.Checked & "|" & d.OptServicio.Visible
                                d.TxtComentario.Text = "SERVICIO TERMINADO DE PRUEBA"
                                d.cmdAceptar.PerformClick()
                            End Sub, Action(Of Form)), "OK")
            ClicCelda(Forma, Servicio, "ColFacturar")
            Assert.Equal("81|" & Servicio & "|ACTIVO|True|False", Datos)
            Assert.Equal({"El Comentario se Registro Correctamente"}, Mensajes)
            ' Finishing sets the reception to TERMINADO and stores the comment as an observation
            ' of the case.
            Assert.Equal("TERMINADO", Escalar("SELECT Estatus::text FROM RecepcionMaquinaria WHERE Movimiento = @p0", Servicio))
            Assert.Equal(1L, Escalar("SELECT count(*) FROM Casos_Observaciones WHERE Caso = 81 AND Observacion = 'SERVICIO TERMINADO DE PRUEBA'"))
            Forma.Close()
        Finally
            Escalar("DELETE FROM Casos_Observaciones WHERE Caso = 81 AND Observacion = 'SERVICIO TERMINADO DE PRUEBA'")
            ' Restores both the Accion and the Estatus of the seed.
            Escalar("UPDATE RecepcionMaquinaria SET Accion = 'PRE-FACTURAR', Estatus = 'SERVICIO' WHERE Movimiento = @p0", Servicio)
        End Try
    End Sub

    <Fact>
    Public Sub MuestraElCasoDelServicio()
        Dim Forma = AbrirConLista()
        ClicCelda(Forma, Servicio, "ColidFolioCaso")
        ' Read through the default instance in My.Forms, the form the handler showed.
        Dim Casos = dalneZa.My.MyProject.Forms.frmAbcCasos
        Assert.Same(dalneZa.My.MyProject.Forms.MdiPrincipal, Casos.MdiParent)
        Assert.Equal("81", Casos.TxtFiltro.Text)
        ' The cases window is filtered to case 81, with Nuevo disabled.
        Assert.False(Casos.CmdNuevo.Enabled)
        Casos.Close()
        Forma.Close()
    End Sub

    <Fact>
    Public Sub RegistraUnaLlamadaDelCaso()
        Dim Forma = AbrirConLista()
        Dim Datos As String = ""
        Responder(CType(Sub(f As Form)
                            Dim d = CType(f, frmRegistrarLlamadaCaso)
                            ' Captures the folio, the case status and the machine description the
                            ' dialog is filled with.
                            Datos = d.txtFolioCaso.Text & "|" & d.lblEstatusCaso.Text & "|" & d.txtMaquinaria.Text
                            d.TxtObservaciones.Text = "LLAMADA DE PRUEBA"
                            d.cmdAceptar.PerformClick()
                        End Sub, Action(Of Form)), "OK")
        Try
            ClicCelda(Forma, Servicio, "ColLlamadas")
            Assert.Equal("81|ACTIVO|CATERPILLAR-RETROEXCAVADORA-416F-CAT416-0081", Datos)
            Assert.Equal({"La Llamada se Registro Correctamente"}, Mensajes)
            Assert.Equal("ADMIN", Escalar("SELECT Id_Usuario::text FROM Casos_Llamadas WHERE Caso = 81 AND Observaciones = 'LLAMADA DE PRUEBA'"))
        Finally
            Escalar("DELETE FROM Casos_Llamadas WHERE Caso = 81 AND Observaciones = 'LLAMADA DE PRUEBA'")
        End Try
        Forma.Close()
    End Sub

    <Fact>
    Public Sub RegistraUnComentarioOCambiaElEstatus()
        Dim Forma = AbrirConLista()
        Dim Datos As String = ""
        Responder(CType(Sub(f As Form)
                            Dim d = CType(f, frmRegistrarComentarioCaso)
                            ' Captures the movement and which status options the dialog offers:
                            ' Detenido but not Finalizado.
                            Datos = d.lblMovimiento.Text & "|" & d.OptDetenido.Visible & "|" & d.OptFinalizado.Visible
                            d.OptDetenido.Checked = True
                            d.TxtComentario.Text = "ESPERA DE REFACCIONES DE PRUEBA"
                            d.cmdAceptar.PerformClick()
                        End Sub, Action(Of Form)), "OK")
        Try
            ClicCelda(Forma, Servicio, "ColComentarios")
            Assert.Equal(Servicio & "|True|False", Datos)
            Assert.Equal({"El Comentario se Registro Correctamente"}, Mensajes)
            ' Choosing Detenido sets the reception's status to DETENIDO.
            Assert.Equal("DETENIDO", Escalar("SELECT Estatus::text FROM RecepcionMaquinaria WHERE Movimiento = @p0", Servicio))
            Assert.Equal(1L, Escalar("SELECT count(*) FROM Casos_Observaciones WHERE Caso = 81 AND Observacion = 'ESPERA DE REFACCIONES DE PRUEBA'"))
        Finally
            Escalar("DELETE FROM Casos_Observaciones WHERE Caso = 81 AND Observacion = 'ESPERA DE REFACCIONES DE PRUEBA'")
            ' Puts back the seed's SERVICIO status.
            Escalar("UPDATE RecepcionMaquinaria SET Estatus = 'SERVICIO' WHERE Movimiento = @p0", Servicio)
        End Try
        Forma.Close()
    End Sub

    <Fact>
    Public Sub MuestraElCheckListDeInspeccion()
        Dim Forma = AbrirConLista()
        Dim Datos As String = ""
        Responder(CType(Sub(f As Form)
                            Dim d = CType(f, FrmInspeccionMaquinaria)
                            ' FrameCheckList being disabled means the checklist is shown without
                            ' editing.
                            Datos = d.lbl_Origen.Text & "|" & d.txtChofer.Text & "|" & d.txtA.Text & "|" & d.FrameCheckList.Enabled
                            f.Close()
                        End Sub, Action(Of Form)))
        ClicCelda(Forma, Servicio, "ColCheckList")
        Assert.Equal("Servicio Taller " & Servicio & " Caso 81|LUIS SOTO|AV. INDUSTRIAL 100|False", Datos)
        Forma.Close()
    End Sub

    ''' <summary>
    ''' Nuevo, and the reception's client (as typed, then left).
    ''' </summary>
    Private Function NuevaRecepcion(cliente As String) As FrmServicioTaller
        Dim Forma = AbrirConLista()
        Clic(Forma, "CmdNuevo")
        Forma.TxtId_Cliente.Text = cliente
        ' Leaving the client box loads the client's data and status.
        Manejar(Forma, "TxtId_Cliente_LostFocus")
        Return Forma
    End Function

    <Fact>
    Public Sub RegistraUnaRecepcionDeMaquinaria()
        Dim Forma = NuevaRecepcion("000001")
        Try
            ' Two answers, in the order the buttons are clicked: machine 83 first, then inspection
            ' folio 83.
            Responder(CType(Sub(f As Form)
                                Dim s = CType(f, frmSelMaquinaria)
                                s.Grid.CurrentCell = s.Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = 83).Cells(0)
                                s.CmdAceptar.PerformClick()
                            End Sub, Action(Of Form)),
                      CType(Sub(f As Form)
                                Dim s = CType(f, frmSelFolioInspeccionMaq)
                                s.Grid.CurrentCell = s.Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("Folio").Value) = 83).Cells(0)
                                s.CmdAceptar.PerformClick()
                            End Sub, Action(Of Form)))
            Clic(Forma, "BtnBuscaMaquinaria")
            Clic(Forma, "btnBuscaFolioInsMaq")
            Assert.Equal("CAT416-0083", Forma.TxtSerie_R.Text)
            Assert.Equal("83", Forma.txtFolioInspeccionMaq.Text)
            Forma.CboTaller.Text = "MTY"
            Forma.CboTipoServicio.Text = "PROPIO"
            Forma.CboClasificacionServ.Text = "CORRECTIVO"
            Forma.TxtConcepto_R.Text = "REVISION DE FRENOS"
            ' Received by user 3, with mechanic 2; the saved row must show these as
            ' id_usuario_Recibio and id_Empleado.
            Forma.CboRecibio.SelectedValue = 3
            Forma.CboMecanico_R.SelectedValue = 2
            Forma.txtHorasServicio.Text = "3"
            ' One OK for each of the two confirmation messages.
            Responder("OK", "OK")
            Clic(Forma, "CmdAceptar")
            ' The movement number is generated, so it is read back through the machine.
            Dim Movimiento = CStr(Escalar("SELECT Movimiento FROM RecepcionMaquinaria WHERE Id_Maquinaria = 83"))
            Assert.Equal({"La Recepcion de Maquinaria " & Movimiento & "   Ha Sido Generada Satisfactoriamente ", "La Maquinaria  Ha Sido Dado De Alta Satisfactoriamente"}, Mensajes)
            ' A new PROPIO reception is saved with Accion set to FINALIZAR.
            Assert.Equal("PROPIO|CORRECTIVO|REVISION DE FRENOS|2|3|FINALIZAR", Escalar("SELECT TipoServicio || '|' || Clasificacion || '|' || Concepto || '|' || id_Empleado || '|' || id_usuario_Recibio || '|' || Accion FROM RecepcionMaquinaria WHERE Movimiento = @p0", Movimiento))
            ' A case is opened as ACTIVO, linked both ways with the reception and assigned to the
            ' current user.
            Assert.Equal("ACTIVO", Escalar("SELECT C.EstatusCaso FROM Casos C INNER JOIN RecepcionMaquinaria R ON R.Caso = C.Caso WHERE R.Movimiento = @p0 AND C.ServicioTaller = @p0", Movimiento))
            Assert.Equal(Glb_Id_Usuario, CInt(Escalar("SELECT AsignadoA FROM Casos WHERE ServicioTaller = @p0", Movimiento)))
            ' The inspection checklist is bound to the new movement with type SERVICIO.
            Assert.Equal(Movimiento, Escalar("SELECT Movimiento FROM InspeccionMaq WHERE Serie = 'IM' AND Folio = 83 AND Tipo = 'SERVICIO'"))
            Assert.Same(Forma.TabServicios, Forma.SSTab.SelectedTab)
        Finally
            ' Cases are deleted first because they are found through the reception; then the
            ' checklist is freed again for other tests.
            Escalar("DELETE FROM Casos WHERE ServicioTaller IN (SELECT Movimiento FROM RecepcionMaquinaria WHERE Id_Maquinaria = 83)")
            Escalar("DELETE FROM RecepcionMaquinaria WHERE Id_Maquinaria = 83")
            Escalar("UPDATE InspeccionMaq SET Movimiento = NULL, Tipo = NULL WHERE Serie = 'IM' AND Folio = 83")
        End Try
        Forma.Close()
    End Sub

    <Fact>
    Public Sub RecepcionSinClienteOSinMecanicoSeRechaza()
        ' An empty client fails the first check.
        Dim Forma = NuevaRecepcion("")
        Responder("OK")
        Clic(Forma, "CmdAceptar")
        Assert.Equal({"El cliente Especificado es obligatoria para realizar el alta, Verifica la informacion"}, Mensajes)
        ' With a client and a serial but no mechanic, the next check fails, the data tab stays
        ' selected and nothing is saved.
        Forma.TxtId_Cliente.Text = "000001"
        Forma.TxtSerie_R.Text = "CAT416-0083"
        Responder("OK")
        Clic(Forma, "CmdAceptar")
        Assert.Equal({"El Mecanico para realizar el servicio es obligatorio , Verifica la informacion"}, Mensajes)
        Assert.Same(Forma.TabDatos, Forma.SSTab.SelectedTab)
        Assert.Equal(0L, Escalar("SELECT count(*) FROM RecepcionMaquinaria WHERE Id_Maquinaria = 83"))
        Forma.Close()
    End Sub

    <Fact>
    Public Sub ClienteConEstatusDistintoDeNormalBloqueaLaRecepcion()
        Dim Forma = NuevaRecepcion("000002")
        ' A SUSPENDIDO client turns the group box red and disables Aceptar.
        Assert.Equal("SUSPENDIDO", Forma.txtEstatusCli.Text)
        Assert.Equal(Color.Red, Forma.GroupBox1.BackColor)
        ' Find with True searches nested containers, so the button is found wherever it sits on
        ' the form.
        Assert.False(Forma.Controls.Find("CmdAceptar", True).First.Enabled)
        Forma.TxtId_Cliente.Text = "000001"
        ' Switching to a NORMAL client enables the button again.
        Manejar(Forma, "TxtId_Cliente_LostFocus")
        Assert.True(Forma.Controls.Find("CmdAceptar", True).First.Enabled)
        Forma.Close()
    End Sub

    <Fact>
    Public Sub ModificaUnaRecepcionConPermisoDelSupervisor()
        Dim Forma = AbrirConLista()
        Try
            ' Only CurrentCell is set; Modificar works from that row.
            Forma.GridServicios.CurrentCell = Forma.GridServicios.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColMovimiento").Value) = Servicio).Cells("ColMovimiento")
            ' The supervisor form grants the permission and Yes confirms editing.
            Responder(ComoSupervisor(), "Yes")
            Clic(Forma, "CmdModificar")
            Assert.Same(Forma.TabDatos, Forma.SSTab.SelectedTab)
            Assert.Equal("81", Forma.TxtId_Recepcion.Text)
            ' Mechanic 1 is loaded from the saved reception.
            Assert.Equal(1, Forma.CboMecanico_R.SelectedValue)
            Forma.TxtConcepto_R.Text = "SERVICIO DE 1250 HORAS Y ENGRASE"
            ' Yes confirms saving, and the two OKs close the messages that follow.
            Responder("Yes", "OK", "OK")
            Clic(Forma, "CmdAceptar")
            Assert.Equal("Los Datos se Actualizaron Satisfactoriamente ", Mensajes.Last)
            Assert.Equal("SERVICIO DE 1250 HORAS Y ENGRASE", Escalar("SELECT Concepto FROM RecepcionMaquinaria WHERE Movimiento = @p0", Servicio))
            ' The update keeps the checklist bound to the service.
            Assert.Equal(Servicio, Escalar("SELECT Movimiento FROM InspeccionMaq WHERE Serie = 'IM' AND Folio = 81"))
        Finally
            ' Restores the seeded concept.
            Escalar("UPDATE RecepcionMaquinaria SET Concepto = 'SERVICIO DE 1250 HORAS' WHERE Movimiento = @p0", Servicio)
        End Try
        Forma.Close()
    End Sub

    <Fact>
    Public Sub ConsultaUnaRecepcionSinPoderEditarla()
        Dim Forma = AbrirConLista()
        ' The warranty service is opened for reading only.
        Forma.GridServicios.CurrentCell = Forma.GridServicios.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColMovimiento").Value) = SinCheckList).Cells("ColMovimiento")
        Clic(Forma, "CmdConsultar")
        Assert.Same(Forma.TabDatos, Forma.SSTab.SelectedTab)
        Assert.Equal("82", Forma.TxtId_Recepcion.Text)
        Assert.Equal("FALLA EN TOMA DE FUERZA", Forma.TxtConcepto_R.Text)
        Assert.Equal("JD6110-0082", Forma.TxtSerie_R.Text)
        ' Fields are disabled in query mode.
        Assert.False(Forma.CboMecanico_R.Enabled)
        Assert.False(Forma.TxtConcepto_R.Enabled)
        Forma.Close()
    End Sub

    <Fact>
    Public Sub CancelaRegresaYSale()
        Dim Forma = AbrirConLista()
        ' Nuevo switches to the data tab; Cancela returns to the list and disables the client box
        ' again.
        Clic(Forma, "CmdNuevo")
        Assert.Same(Forma.TabDatos, Forma.SSTab.SelectedTab)
        Responder("OK")
        Clic(Forma, "CmdCancela")
        Assert.Equal({"Accion Cancelada"}, Mensajes)
        Assert.Same(Forma.TabServicios, Forma.SSTab.SelectedTab)
        Assert.False(Forma.TxtId_Cliente.Enabled)
        ' Salir closes the form and disposes it.
        Clic(Forma, "CmdSalir")
        Assert.True(Forma.IsDisposed)
    End Sub
End Class
