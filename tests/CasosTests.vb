Imports System.IO

''' <summary>
''' Cases (frmAbcCasos, frmAltaCasos) with their call, comment and status dialogs. Every test
''' works on its own cases (Descripcion starting with Marca) and service rows, removed in Dispose.
''' </summary>
Public Class CasosTests
    Implements IDisposable

    ''' <summary>
    ''' The random eight-hex-digit suffix makes the marker unique to each test instance (for example
    ''' "prueba casos 3f9a0c12"). Dispose's LIKE match on Marca therefore deletes only the rows this
    ''' instance inserted, even when other runs share the database.
    ''' </summary>
    Private ReadOnly Marca As String = "prueba casos " & Guid.NewGuid.ToString("N").Substring(0, 8)
    ''' <summary>
    ''' Movimiento stays empty until NuevoServicio runs, and Dispose uses the empty value to skip
    ''' cleaning the service tables.
    ''' </summary>
    Private Movimiento As String = ""

    ''' <summary>
    ''' Inserts one case for client 000001 and returns its Caso number as text. The INSERT…SELECT
    ''' takes Genera, AsignadoA and id_Usuario from the ADMIN row of Gob_Usuarios. The defaults
    ''' Servicio "0" and Folio 0 give a case tied to no workshop service.
    ''' </summary>
    Private Function NuevoCaso(ByVal Estatus As String, Optional ByVal Tipo As String = "PROBLEMA", Optional ByVal Servicio As String = "0", Optional ByVal Folio As Integer = 0) As String
        ' The parameters bind by position: @p0 Servicio, @p1 Tipo, @p2 Estatus, @p3 Folio and @p4
        ' Marca. Descripcion is exactly Marca, which is what Dispose's LIKE 'Marca%' finds.
        Return CStr(Escalar("INSERT INTO Casos (Id_Empresa, Sucursal, id_Cliente, ServicioTaller, TipoCaso, EstatusCaso, id_FolioServicio, Origen, Prioridad, Descripcion, Genera, AsignadoA, id_Usuario)" &
                            " SELECT 'DZA', 'MTY', '000001', @p0, @p1, @p2, @p3, 'TELEFONO', 'ALTA', @p4, Id, Id, Usuario FROM Gob_Usuarios WHERE Usuario = 'ADMIN' RETURNING Caso",
                            Servicio, Tipo, Estatus, Folio, Marca))
    End Function

    ''' <summary>
    ''' A workshop service of machine 1 (client 000001), received by the seed's receiver (employee 3),
    ''' with one updated parts order of one line, and its case.
    ''' </summary>
    Private Function NuevoServicio() As String
        ' Takes the last eight characters of Marca, for example "PC-3f9a0c12". The same value keys
        ' the reception, article, order, order line and log rows, and the tests compare against
        ' it.
        Movimiento = "PC-" & Marca.Substring(Marca.Length - 8)
        ' The Folio from RETURNING is later stored in the case's id_FolioServicio, linking the
        ' case to this reception.
        Dim Folio As Integer = Escalar("INSERT INTO RecepcionMaquinaria (Movimiento, Estatus, TipoServicio, Id_Maquinaria, Concepto, id_Empleado, id_usuario_Recibio, Id_Empresa, Id_sucursal_Taller, Id_sucursal_Proveedor)" &
                                       " VALUES (@p0, 'SERVICIO', 'FACTURABLE', 1, 'cambio de bomba', 1, 3, 1, 1, 1) RETURNING Folio", Movimiento)
        ' The article code equals Movimiento so that the order line's Articulo column can refer to
        ' it.
        Escalar("INSERT INTO alm.Articulos (Articulo) VALUES (@p0)", Movimiento)
        ' @p0 is used twice, so the order's Pedido and Movimiento both equal Movimiento.
        Escalar("INSERT INTO PedidosTaller (Pedido, Movimiento, Tipo, Estatus) VALUES (@p0, @p0, 'REFACCIONES', 'ACTUALIZAD')", Movimiento)
        ' One line of 2 pieces at cost 100 and price 150, giving the amounts 200 and 300.
        Escalar("INSERT INTO PedidosTallerDet (Pedido, Renglon, Articulo, Descripcion, Factura, Cotizacion, Estatus, Costo, PrecioVenta, ImporteCosto, ImportePrecioVenta, Pedida, Recibida)" &
                " VALUES (@p0, 1, @p0, 'bomba hidraulica', '', '', 'ACTUALIZADO', 100, 150, 200, 300, 2, 2)", Movimiento)
        ' The work runs from 08:00 to 09:45, which is 1.75 hours, the total that
        ' ImprimeMovimientosDelServicio expects in txtTotalHrs.
        Escalar("INSERT INTO Bitacora (Id_Empleado, HrInicio, HrFin, Descripcion, Servicio, id_Usuario) SELECT 1, '08:00', '09:45', 'desmontaje', @p0, Id FROM Gob_Usuarios WHERE Usuario = 'ADMIN'", Movimiento)
        ' The case is of type SERVICIO TALLER and points at both Movimiento and the reception's
        ' Folio.
        Return NuevoCaso("ACTIVO", "SERVICIO TALLER", Movimiento, Folio)
    End Function

    ''' <summary>
    ''' xUnit builds a new instance for each test and calls Dispose after it, so cleanup covers only
    ''' that test's Marca and Movimiento.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Calls and observations refer to cases by Caso, so they go first; the subquery still
        ' finds the cases because those are deleted only afterwards.
        For Each Tabla In {"Casos_Llamadas", "Casos_Observaciones"}
            Escalar("DELETE FROM " & Tabla & " WHERE Caso IN (SELECT Caso FROM Casos WHERE Descripcion LIKE @p0)", Marca & "%")
        Next
        Escalar("DELETE FROM Casos WHERE Descripcion LIKE @p0", Marca & "%")
        ' Service rows are removed in reverse order of creation: log, order lines, order, article,
        ' then the reception.
        If Movimiento <> "" Then
            Escalar("DELETE FROM Bitacora WHERE Servicio = @p0", Movimiento)
            Escalar("DELETE FROM PedidosTallerDet WHERE Pedido = @p0", Movimiento)
            Escalar("DELETE FROM PedidosTaller WHERE Pedido = @p0", Movimiento)
            Escalar("DELETE FROM alm.Articulos WHERE Articulo = @p0", Movimiento)
            Escalar("DELETE FROM RecepcionMaquinaria WHERE Movimiento = @p0", Movimiento)
        End If
        ' ToList takes a snapshot first, because closing a form changes Application.OpenForms
        ' while the loop runs.
        For Each Forma In Application.OpenForms.OfType(Of FrmReporte).ToList
            Forma.Close()
        Next
    End Sub

    ''' <summary>
    ''' frmAbcCasos from the menu, listing case Caso (filter CASO), with the list's first row current.
    ''' </summary>
    Private Function AbreCaso(ByVal Caso As String) As frmAbcCasos
        Dim F = AbrirDesdeMenu(Of frmAbcCasos)("Casos CRM")
        ' The filter is chosen before the text and the refresh, so the refresh queries by case
        ' number.
        F.CboFiltrar.SelectedIndex = 0
        F.TxtFiltro.Text = Caso
        F.CmdRefrescar.PerformClick()
        ' Row 0 is the only case found; making it current selects it for commands such as
        ' CmdModificarCaso.
        F.Grid.CurrentCell = F.Grid.Rows(0).Cells("ColFolio")
        Return F
    End Function

    ''' <summary>
    ''' Opens the case's detail by simulating a content click on cell (0,0). Responder gets no
    ''' answers here, so opening the detail is expected to raise no prompt, and the tests then check
    ''' that Mensajes is empty.
    ''' </summary>
    Private Function DetalleCaso(ByVal Caso As String) As frmAbcCasos
        Dim F = AbreCaso(Caso)
        Responder()
        Manejar(F, "Grid_CellContentClick", New DataGridViewCellEventArgs(0, 0))
        Return F
    End Function

    ''' <summary>
    ''' Wraps a typed action as Action(Of Form) for Responder. If the form that appears is not a T,
    ''' CType throws InvalidCastException, so an unexpected dialog fails the test.
    ''' </summary>
    Private Shared Function Dialogo(Of T As Form)(ByVal Accion As Action(Of T)) As Action(Of Form)
        Return Sub(f) Accion(CType(f, T))
    End Function

    <Fact>
    Public Sub ListaFiltraYBuscaCliente()
        Dim Caso = NuevoCaso("ACTIVO")
        Dim F = AbreCaso(Caso)
        ' Two rows: the case and the grid's blank closing row.
        Assert.Equal(2, F.Grid.Rows.Count)
        Assert.Equal(Caso, F.Grid.Rows(0).Cells("ColFolio").Value)
        Assert.Equal("ACTIVO", F.Grid.Rows(0).Cells("ColEstatus").Value)
        Assert.Contains("(1) Casos Encontrados", F.Text)

        F.TxtFiltro.Text = ""
        F.chkEstatusTodos.Checked = True
        Assert.False(F.chkEstatusActivo.Checked)
        F.chkEstatusActivo.Checked = True
        Assert.False(F.chkEstatusTodos.Checked)
        F.chkTipoProblema.Checked = True
        F.chkTipoTodos.Checked = True
        ' Setting Checked in code does not raise Click, so the handler is invoked directly to
        ' clear the individual type boxes.
        Manejar(F, "chkTipoTodos_Click")
        Assert.False(F.chkTipoProblema.Checked)
        F.TxtIdClienteConsulta.Text = "000001"
        ' No focus change happens in the test, so the LostFocus handler is called directly to look
        ' up the client's name.
        Manejar(F, "TxtIdClienteConsulta_LostFocus")
        Assert.Equal("Constructora Alfa", F.txtNomCliente.Text)
        ' made this afternoon by a user no longer in the catalogue, in a range that ends today
        Escalar("UPDATE Casos SET FechaCreacion = current_date + time '15:00', Genera = -1 WHERE Caso = @p0", CInt(Caso))
        ' The date range is today only; the case moved to 15:00 today must still be listed even
        ' though Genera matches no user.
        F.chkPorFechas.Checked = True
        F.DpFechaIni.Value = Date.Today
        F.DpFechaFin.Value = Date.Today
        F.CmdRefrescar.PerformClick()
        ' Folios are collected as strings so they can be compared with the Caso text returned by
        ' NuevoCaso.
        Dim Folios = F.Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ColFolio").Value)).ToList
        Assert.Contains(Caso, Folios)
        ' Take(Count - 1) skips the blank closing row, whose client cell is empty.
        Assert.All(F.Grid.Rows.Cast(Of DataGridViewRow).Take(F.Grid.Rows.Count - 1), Sub(r) Assert.Equal("000001", r.Cells("ColId_Cliente").Value))
    End Sub

    <Fact>
    Public Sub DetalleYRegreso()
        Dim Caso = NuevoCaso("ACTIVO")
        ' A call with contact 1 gives GridActividades one row; its contact's name appears in
        ' ColPrioridadActividad.
        Escalar("INSERT INTO Casos_Llamadas (Caso, Tipo, Id_Contacto, Observaciones, id_Usuario) VALUES (@p0, 'LLAMADA ENTRANTE', 1, 'reporta fuga', 'ADMIN')", CInt(Caso))
        Dim F = DetalleCaso(Caso)
        Assert.Empty(Mensajes)
        Assert.True(F.TabDetalles.Visible)
        Assert.Equal(Caso, F.TxtFolioCaso.Text)
        Assert.Equal("Constructora Alfa", F.TxtNombreCliente.Text)
        Assert.Equal("ACTIVO", F.lblEstatus.Text)
        Assert.Equal("Ing. Roberto Salinas", F.GridActividades.Rows(0).Cells("ColPrioridadActividad").Value)
        Assert.NotNull(F.GridActividades.Rows(0).Cells("ColTipoImagen").Value)
        ' Going back shows the index tab and clears the folio field, as the next two assertions
        ' check.
        Manejar(F, "cmdRegresar_Click")
        Assert.True(F.TabIndice.Visible)
        Assert.Equal("", F.TxtFolioCaso.Text)

        ' the list's blank closing row is no case
        F.Grid.CurrentCell = F.Grid.Rows(1).Cells("ColFolio")
        ' A single OK answers the not-found message that the blank row produces.
        Responder("OK")
        Manejar(F, "Grid_CellContentClick", New DataGridViewCellEventArgs(0, 1))
        ' The blank row has no folio, so the message has nothing between the colon and "No Ha".
        Assert.Equal({"El Caso Con Folio :  No Ha Sido Localizado, Refresca Los Datos"}, Mensajes)
    End Sub

    <Fact>
    Public Sub NuevoCasoDesdeLaLista()
        Dim F = AbrirDesdeMenu(Of frmAbcCasos)("Casos CRM")
        ' The action fills the new-case dialog and accepts it; the following "OK" answers the
        ' confirmation message.
        Responder(Dialogo(Of frmAltaCasos)(Sub(A)
                                               A.TxtIdCliente.Text = "000001"
                                               A.CmbUsuarioAsignado.SelectedIndex = 1
                                               A.TxtDescripcion.Text = Marca & " alta"
                                               Manejar(A, "cmdAceptar_Click")
                                           End Sub), "OK")
        F.CmdNuevo.PerformClick()
        Assert.Equal({"El Caso se Registro Correctamente"}, Mensajes)
        ' No type is chosen in the dialog, so the stored TipoCaso is INFORMACION.
        Assert.Equal("INFORMACION", Escalar("SELECT TipoCaso::text FROM Casos WHERE Descripcion = @p0", Marca & " alta"))
        ' Genera is the logged-in ADMIN's Id, not the Id of the user chosen in CmbUsuarioAsignado.
        Assert.Equal(Escalar("SELECT Id FROM Gob_Usuarios WHERE Usuario = 'ADMIN'"), Escalar("SELECT Genera FROM Casos WHERE Descripcion = @p0", Marca & " alta"))
    End Sub

    <Theory>
    <InlineData(-1, "000001", "Fecha Menor a la Fecha Actual")>
    <InlineData(0, "999999", "no se Localizao en la Base de Datos")>
    Public Sub AltaRechazaFechaPasadaYClienteDesconocido(ByVal Dias As Integer, ByVal Cliente As String, ByVal Mensaje As String)
        Dim F = AbrirDesdeMenu(Of frmAbcCasos)("Casos CRM")
        Responder(Dialogo(Of frmAltaCasos)(Sub(A)
                                               ' With Dias = -1 the date is yesterday, which is
                                               ' rejected; with 0 it is today and the unknown
                                               ' client 999999 causes the rejection.
                                               A.DpFechaCreacion.Value = Date.Today.AddDays(Dias)
                                               A.TxtIdCliente.Text = Cliente
                                               A.CmbUsuarioAsignado.SelectedIndex = 1
                                               A.TxtDescripcion.Text = Marca & " rechazado"
                                               Manejar(A, "cmdAceptar_Click")
                                               ' A rejected accept leaves the dialog open, so the
                                               ' action closes it itself.
                                               A.Close()
                                           End Sub), "OK")
        F.CmdNuevo.PerformClick()
        Assert.Contains(Mensajes, Function(m) m.Contains(Mensaje))
        ' count(*) comes back as a 64-bit value, hence 0L; no case with the marker may exist.
        Assert.Equal(0L, Escalar("SELECT count(*) FROM Casos WHERE Descripcion LIKE @p0", Marca & "%"))
    End Sub

    <Fact>
    Public Sub CambiaEstatusDelCaso()
        Dim Caso = NuevoCaso("ACTIVO")
        Dim F = AbreCaso(Caso)
        Responder(Dialogo(Of frmCerrarCasoCRM)(Sub(C)
                                                   C.OptDetenido.Checked = True
                                                   Manejar(C, "cmdAceptar_Click")
                                               End Sub), "OK")
        F.CmdModificarCaso.PerformClick()
        ' The change is checked both in the database and in the refreshed list row.
        Assert.Equal("DETENIDO", Escalar("SELECT EstatusCaso::text FROM Casos WHERE Caso = @p0", CInt(Caso)))
        Assert.Equal("DETENIDO", F.Grid.Rows(0).Cells("ColEstatus").Value)
    End Sub

    <Fact>
    Public Sub CambioDeCasoCerradoSinPermisoSeRechaza()
        Dim Caso = NuevoCaso("FINALIZADO")
        Dim F = AbreCaso(Caso)
        ' The answers are given in the order the prompts appear while the button runs.
        Responder("OK", Nothing, "OK")
        F.CmdModificarCaso.PerformClick()
        Assert.Contains(Mensajes, Function(m) m.StartsWith("No Tienes Permiso de Realizar Esta Operacion"))
        ' The refusal leaves the stored status unchanged.
        Assert.Equal("FINALIZADO", Escalar("SELECT EstatusCaso::text FROM Casos WHERE Caso = @p0", CInt(Caso)))
    End Sub

    <Fact>
    Public Sub CierraElCaso()
        Dim Caso = NuevoCaso("ACTIVO")
        Dim F = DetalleCaso(Caso)
        Responder(Dialogo(Of frmCerrarCasoCRM)(Sub(C)
                                                   ' Opened from the detail's conclude button, the
                                                   ' dialog already has OptFinalizado selected.
                                                   Assert.True(C.OptFinalizado.Checked)
                                                   Manejar(C, "cmdAceptar_Click")
                                               End Sub), "OK")
        Manejar(F, "BtnConcluirCaso_Click")
        Assert.Equal("FINALIZADO", Escalar("SELECT EstatusCaso::text FROM Casos WHERE Caso = @p0", CInt(Caso)))
        Assert.Equal("FINALIZADO", F.Grid.Rows(0).Cells("ColEstatus").Value)
    End Sub

    <Fact>
    Public Sub RegistraLlamada()
        Dim Caso = NuevoCaso("ACTIVO")
        Dim F = DetalleCaso(Caso)
        Responder(Dialogo(Of frmRegistrarLlamadaCaso)(Sub(L)
                                                          L.CmbTipoLlamada.SelectedIndex = 1
                                                          ' Contact 2, unlike the contact 1 used in
                                                          ' DetalleYRegreso, shows that the chosen contact is
                                                          ' what gets stored.
                                                          L.CmbContacto.SelectedValue = 2
                                                          L.TxtObservaciones.Text = "pide fecha de entrega"
                                                          Manejar(L, "cmdAceptar_Click")
                                                      End Sub), "OK")
        Manejar(F, "BtnAgregarLlamada_Click")
        ' Index 1 of the call-type list is stored as LLAMADA ENTRANTE.
        Assert.Equal(2, Escalar("SELECT Id_Contacto FROM Casos_Llamadas WHERE Caso = @p0 AND Tipo = 'LLAMADA ENTRANTE'", CInt(Caso)))
        ' The new call is the first row of GridActividades, with its contact's name in
        ' ColPrioridadActividad.
        Assert.Equal("pide fecha de entrega", F.GridActividades.Rows(0).Cells("ColDescripcionActividad").Value)
        Assert.Equal("Lic. Ana Torres", F.GridActividades.Rows(0).Cells("ColPrioridadActividad").Value)
    End Sub

    <Fact>
    Public Sub RegistraComentario()
        Dim Caso = NuevoCaso("ACTIVO")
        Dim F = DetalleCaso(Caso)
        Responder(Dialogo(Of frmRegistrarComentarioCaso)(Sub(C)
                                                             C.TxtComentario.Text = "se espera la refaccion"
                                                             Manejar(C, "cmdAceptar_Click")
                                                         End Sub), "OK")
        Manejar(F, "BtnRegistraComentario_Click")
        Assert.Equal(1L, Escalar("SELECT count(*) FROM Casos_Observaciones WHERE Caso = @p0 AND Observacion = 'se espera la refaccion'", CInt(Caso)))
        ' The comment is read from column index 3 of GridComentarios.
        Assert.Equal("se espera la refaccion", F.GridComentarios.Rows(0).Cells(3).Value)
    End Sub

    ''' <summary>
    ''' FrmServicioTaller's FINALIZAR path: only OptFinalizado, checked; the service ends TERMINADO.
    ''' </summary>
    <Fact>
    Public Sub ImprimeMovimientosDelServicio()
        ' The service's parts and labour grids are filled from the order line and the log that
        ' NuevoServicio inserted.
        Dim F = DetalleCaso(NuevoServicio())
        Assert.Empty(Mensajes)
        Assert.Equal(Movimiento, F.txtServicio.Text)
        Assert.Equal("bomba hidraulica", F.GridArti.Rows(0).Cells("Descripcion").Value)
        Assert.Equal("desmontaje", F.GridMO.Rows(0).Cells("ColDescripcion").Value)
        ' FormatNumber follows the current culture, so the expected 1.75 is formatted the same way
        ' the form formats it.
        Assert.Equal(FormatNumber(1.75, 2), F.txtTotalHrs.Text)
        Manejar(F, "btnRptServicio_Click")
        ' Last takes the most recently opened report; Dispose closes them all.
        Dim Reporte = Application.OpenForms.OfType(Of FrmReporte).Last
        Dim Renglones = CType(Reporte.Controls.Find("Grid", True)(0), DataGridView).Rows
        ' The report has exactly one row, for this service.
        Assert.Equal(1, Renglones.Count)
        Assert.Equal(Movimiento, Renglones(0).Cells("Movimiento").Value)
        Assert.Equal("Maria Garza", Renglones(0).Cells("Recibio").Value)
    End Sub

    <Fact>
    Public Sub ReporteResumidoDeCasosDeServicio()
        Dim F = AbreCaso(NuevoServicio())
        F.CmdResumidoServicio.PerformClick()
        Dim Reporte = Application.OpenForms.OfType(Of FrmReporte).Last
        ' The report header text carries the company-name assignment.
        Assert.Contains("GLb_NombreEmpresa = 'Maquinaria del Norte SA de CV'", CType(Reporte.Controls.Find("Encabezado", True)(0), TextBox).Text)
        Dim Renglones = CType(Reporte.Controls.Find("Grid", True)(0), DataGridView).Rows
        Assert.Equal(1, Renglones.Count)
        Assert.Equal(Movimiento, Renglones(0).Cells("ServicioTaller").Value)
    End Sub

    <Fact>
    Public Sub CancelarSinCasosPideCelda()
        Dim F = AbrirDesdeMenu(Of frmAbcCasos)("Casos CRM")
        Responder("OK")
        Manejar(F, "CmdCancelar_Click")
        Assert.Contains("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", Mensajes)
    End Sub

    <Fact>
    Public Sub Salir()
        Dim F = AbrirDesdeMenu(Of frmAbcCasos)("Casos CRM")
        F.CmdSalir.PerformClick()
        ' The exit button must dispose the form, not just hide it.
        Assert.True(F.IsDisposed)
    End Sub
    <Fact>
    Public Sub ExportaLaListaAExcel()
        Dim Caso = NuevoCaso("ACTIVO")
        Dim F = AbreCaso(Caso)
        ' One second earlier, so a file written within the same second still passes the
        ' LastWriteTime test.
        Dim Antes = Now.AddSeconds(-1)
        Responder("Yes")
        Manejar(F, "btnExportarExcel_Click")
        ' Picks the newest .xls written since Antes in the export folder, so older files there are
        ' ignored.
        Dim Archivo = New DirectoryInfo(Excel.Application.Carpeta).GetFiles("*.xls").Where(Function(a) a.LastWriteTime >= Antes).OrderBy(Function(a) a.LastWriteTime).Last
        Assert.StartsWith(Caso & vbTab, File.ReadAllLines(Archivo.FullName)(1))
    End Sub

    ''' <summary>
    ''' The SMTP stand-in (stubs/Mail, built when missing) storing in Carpeta; waits while another run holds its port.
    ''' </summary>
    Private Function IniciaServidorCorreo(ByVal Carpeta As String) As Process
        ' Goes four directories up from the test binaries to the repository's stubs/Mail project.
        Dim Proyecto = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "Mail"))
        Dim Exe = Path.Combine(Proyecto, "bin", "Debug", "net48", "ServidorCorreo.exe")
        ' The project is built with dotnet build only when its executable is missing.
        If Not File.Exists(Exe) Then Process.Start("dotnet", "build """ & Path.Combine(Proyecto, "Mail.vbproj") & """").WaitForExit()
        For Intento = 1 To 30
            ' Runs under mono with the storage folder and port as arguments; output is redirected
            ' so the first printed line can signal readiness.
            Dim P = Process.Start(New ProcessStartInfo("mono", """" & Exe & """ """ & Carpeta & """ 2525") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim Linea = P.StandardOutput.ReadLineAsync
            ' Waits up to 10 seconds for a first line; Nothing means output ended without one.
            If Linea.Wait(10000) AndAlso Linea.Result IsNot Nothing Then Return P
            ' A failed start is killed and retried after one second, up to 30 times, and then an
            ' exception is thrown.
            If Not P.HasExited Then P.Kill()
            Threading.Thread.Sleep(1000)
        Next
        Throw New InvalidOperationException("El servidor de correo no pudo escuchar en 127.0.0.1:2525")
    End Function

    <Fact>
    Public Sub AltaAvisaPorCorreoAlResponsable()
        ' The folder name uses the same eight-character suffix as Marca, so parallel runs do not
        ' share it.
        Dim Carpeta = Path.Combine(Path.GetTempPath, "correo-" & Marca.Substring(Marca.Length - 8))
        Dim Servidor = IniciaServidorCorreo(Carpeta)
        Try
            Dim F = AbrirDesdeMenu(Of frmAbcCasos)("Casos CRM")
            Responder(Dialogo(Of frmAltaCasos)(Sub(A)
                                                   A.TxtIdCliente.Text = "000001"
                                                   ' The assigned user is chosen by the SUPER user's
                                                   ' Id, so the notice goes to that user.
                                                   A.CmbUsuarioAsignado.SelectedValue = Escalar("SELECT Id FROM Gob_Usuarios WHERE Usuario = 'SUPER'")
                                                   A.TxtDescripcion.Text = Marca & " correo"
                                                   A.ChkEnviarCorreo.Checked = True
                                                   Manejar(A, "cmdAceptar_Click")
                                               End Sub), "OK", "OK")
            F.CmdNuevo.PerformClick()
            Assert.Equal({"El Caso se Registro Correctamente", "El Mail Con la Informacion del Nuevo Caso Asignado Se Envio Correctamente a : Supervisor del Taller"}, Mensajes)
            ' Single also asserts that exactly one message was stored.
            Dim Correo = File.ReadAllText(Directory.GetFiles(Carpeta, "*.eml").Single)
            ' Both the assigned user's address and ADMIN's address must appear in the stored
            ' message.
            Assert.Contains("super@taller.local", Correo)
            Assert.Contains("admin@taller.local", Correo)
        Finally
            ' The server is killed and its folder removed even when an assertion fails.
            Servidor.Kill()
            Directory.Delete(Carpeta, True)
        End Try
    End Sub
End Class
