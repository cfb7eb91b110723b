Imports System.IO

''' <summary>
''' The mechanics' logbook (FrmBitacora, jobs B1-B8) and the tool assignment
''' (FrmAsigHerramienta, jobs A1-A9), opened from MdiPrincipal's menu. Logbook rows of the tests
''' are dated in 2001; tool rows are employee 3's (Maria Garza, branch MTY). Both are deleted after.
''' </summary>
Public Class BitacoraHerramientaTests
    Implements IDisposable

    ''' <summary>
    ''' The one day every logbook row of the tests is given. Registro writes the same day as a
    ''' literal, so the tests that set both date pickers to Dia find exactly the rows they made.
    ''' </summary>
    Private Shared ReadOnly Dia As New Date(2001, 3, 5)

    ''' <summary>
    ''' xUnit disposes the class after each test. This clears the test rows so that every count an
    ''' assertion makes starts from zero. It clears logbook rows of the whole year, so rows the form
    ''' itself saves are removed too, not only those made by Registro. It also clears every
    ''' assignment of employee 3, the only employee Asignacion writes.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Escalar("DELETE FROM Bitacora WHERE Fecha BETWEEN '2001-01-01' AND '2001-12-31'")
        Escalar("DELETE FROM AsigHerramienta WHERE id_empleado = 3")
    End Sub

    ''' <summary>
    ''' Each logbook test gets a fresh form, opened through the menu item with this caption.
    ''' </summary>
    Private Shared Function Bitacora() As FrmBitacora
        Responder() ' an unexpected message box is closed instead of waiting
        Return AbrirDesdeMenu(Of FrmBitacora)("Bitacora de Mecanicos")
    End Function

    Private Shared Function Herramienta() As FrmAsigHerramienta
        Responder()
        Return AbrirDesdeMenu(Of FrmAsigHerramienta)("Asignacion de Herramienta")
    End Function

    ''' <summary>
    ''' A logbook row of the day; its Id_Registro.
    ''' </summary>
    Private Shared Function Registro(empleado As Integer, clasificacion As Integer, inicio As String, fin As String, descripcion As String, Optional servicio As String = "") As Integer
        ' Parameters go in argument order: @p0 employee, @p1 start, @p2 end, @p3 description, @p4
        ' service, @p5 classification. The classification's Descripcion is copied into
        ' Clasificacion, the way the form stores it (see the check for 'SERVICIO DE TALLER'
        ' below). If the classification id has no row, nothing is inserted and RETURNING yields no
        ' Id.
        Return Escalar("INSERT INTO Bitacora (Id_Empleado, Id_Clasificacion, Fecha, HrInicio, HrFin, Descripcion, Servicio, Codigo, Id_Usuario, Fum, Clasificacion)" &
                       " SELECT @p0, Id_ClasificacionBitacora, DATE '2001-03-05', CAST(@p1 AS time), CAST(@p2 AS time), @p3, @p4, '', (SELECT Id FROM Gob_Usuarios WHERE Usuario = 'ADMIN'), now(), Descripcion" &
                       " FROM ClasificacionBitacora WHERE Id_ClasificacionBitacora = @p5 RETURNING Id_Registro", empleado, inicio, fin, descripcion, servicio, clasificacion)
    End Function

    ''' <summary>
    ''' A tool assignment of employee 3; its ID.
    ''' </summary>
    Private Shared Function Asignacion(articulo As String, cantidad As Integer, estatus As Integer) As Integer
        ' The name and description come from alm.Articulos, so an unknown article inserts nothing.
        ' @p0 is the article, @p1 the quantity and @p2 the status. The listing test treats 1 as
        ' active and 0 as inactive.
        Return Escalar("INSERT INTO AsigHerramienta (id_empleado, nom_empleado, id_articulo, descripcion, cantidad, comentarios, fum, usuario, estatus)" &
                       " SELECT 3, 'Maria Garza', Articulo, Nombre, @p1, '', now(), 'ADMIN', @p2 FROM alm.Articulos WHERE Articulo = @p0 RETURNING ID", articulo, cantidad, estatus)
    End Function

    ''' <summary>
    ''' Makes current the first row whose cell in that column has this text. First throws when no
    ''' row matches, which fails the test at that step. Integer ids passed here are turned into text
    ''' by VB's implicit conversion.
    ''' </summary>
    Private Shared Sub Elige(grid As DataGridView, columna As Integer, valor As String)
        grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(columna).Value) = valor).Cells(columna)
    End Sub

    ''' <summary>
    ''' Adapts an action on one form type to the Action(Of Form) that Responder takes. If a
    ''' different form shows up, the CType throws and the test fails there.
    ''' </summary>
    Private Shared Function Eligiendo(Of T As Form)(accion As Action(Of T)) As Action(Of Form)
        Return Sub(f) accion(CType(f, T))
    End Function

    ''' <summary>
    ''' Answers the employee picker by choosing the row whose first column holds the id, then
    ''' accepting.
    ''' </summary>
    Private Shared Function EligeEmpleado(id As String) As Action(Of Form)
        Return Eligiendo(Of frmSelEmpleado)(Sub(s)
                                                Elige(s.Grid, 0, id)
                                                s.CmdAceptar.PerformClick()
                                            End Sub)
    End Function

    ''' <summary>
    ''' Answers the supervisor prompt with the supervisor's user and password, which authorizes the
    ''' operation that asked for it.
    ''' </summary>
    Private Shared Function Autoriza() As Action(Of Form)
        Return Eligiendo(Of frmSupervisor)(Sub(s)
                                               s.TxtUsuario.Text = "SUPER"
                                               s.TxtPassword.Text = "super"
                                               s.CmdAceptar.PerformClick()
                                           End Sub)
    End Function

    ''' <summary>
    ''' Returns the text of column n, row by row in grid order, for comparing whole result lists.
    ''' </summary>
    Private Shared Function Columna(grid As DataGridView, n As Integer) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(n).Value)).ToList
    End Function

    ''' <summary>
    ''' Antes is taken a second before the click, so a file stamped within the same second still
    ''' passes the &gt;= test. "Yes" answers the export's question. The newest .xls written since
    ''' then is the export. Last throws if none was written.
    ''' </summary>
    Private Shared Function Exporta(forma As Form) As String()
        Dim Antes = Now.AddSeconds(-1)
        Responder("Yes")
        Clic(forma, "BtnExportarAExcel")
        Dim Archivo = New DirectoryInfo(Excel.Application.Carpeta).GetFiles("*.xls").Where(Function(a) a.LastWriteTime >= Antes).OrderBy(Function(a) a.LastWriteTime).Last
        Return File.ReadAllLines(Archivo.FullName)
    End Function

    ' ---------------------------------------------------------------- FrmBitacora

    <Fact>
    Public Sub BitacoraBuscaPorFechaEmpleadoClasificacionTipoYMovimiento()
        ' Three rows on the day: employee 2 under classifications 2 and 3, and employee 1 under
        ' classification 1 with a workshop service. With only the date filter set, all three are
        ' listed.
        Registro(2, 2, "08:00", "12:00", "PERMISO MEDIO DIA")
        Registro(2, 3, "13:00", "15:00", "CURSO DE HIDRAULICA")
        Registro(1, 1, "09:00", "11:00", "AJUSTE DE VALVULAS", "ST0100000041")
        Dim F = Bitacora()
        F.dpInicio.Value = Dia : F.dpFin.Value = Dia
        Clic(F, "CmdRefrescar")
        Assert.Equal(3, F.Grid.Rows.Count)

        ' Employee 2 with classification 2 leaves only the permission entry. Column 12 is the
        ' description.
        F.txtId_EmpleadoFiltro.Text = "2"
        F.CboClasificacionFiltro.SelectedValue = 2
        Clic(F, "CmdRefrescar")
        Assert.Equal({"PERMISO MEDIO DIA"}, Columna(F.Grid, 12))

        ' An empty employee id and classification 0 turn those filters off. FACTURABLE keeps only
        ' the entry that has a service, and column 7 shows its branch.
        F.txtId_EmpleadoFiltro.Text = ""
        F.CboClasificacionFiltro.SelectedValue = 0
        F.CboTipoServicio.Text = "FACTURABLE"
        Clic(F, "CmdRefrescar")
        Assert.Equal({"AJUSTE DE VALVULAS"}, Columna(F.Grid, 12))
        Assert.Equal("MTY", F.Grid.Rows(0).Cells(7).Value)

        ' The movement filter also brings a row already in the database whose workshop, quote and
        ' invoice numbers end in that digit sequence. The inserted entry is still listed beside
        ' it.
        F.txtMovFiltro.Text = "0000041"
        Clic(F, "CmdRefrescar")
        Dim Fila = F.Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(12).Value = "CAMBIO DE BUJIAS Y FILTROS")
        Assert.Equal("CO0100000041", Fila.Cells(10).Value)
        Assert.Equal("FA0100000041", Fila.Cells(11).Value)
        Assert.Contains("AJUSTE DE VALVULAS", Columna(F.Grid, 12))
    End Sub

    <Fact>
    Public Sub BitacoraEligeElEmpleadoDelFiltro()
        ' Picking from the dialog fills both the filter id and the employee's name.
        Dim F = Bitacora()
        Responder(EligeEmpleado("2"))
        F.cmdBuscaEmpleadoFiltro.PerformClick()
        Assert.Equal("2", F.txtId_EmpleadoFiltro.Text)
        Assert.Equal("Pedro Lopez", F.txtEmpleadoFiltro.Text)

        ' while browsing (the data panel empty) a typed id replaces the name
        F.txtId_EmpleadoFiltro.Text = "1"
        Manejar(F, "txtId_EmpleadoFiltro_LostFocus")
        Assert.Equal("Juan Perez", F.txtEmpleadoFiltro.Text)
    End Sub

    <Fact>
    Public Sub BitacoraAgregaUnRegistroDeServicioDeTaller()
        ' The employee is chosen before the service. The service picker is expected to open
        ' already filtered to that employee, which the captured Empleado checks.
        Dim F = Bitacora()
        Clic(F, "CmdNuevo")
        Responder(EligeEmpleado("1"))
        F.BtnBuscaEmpleado.PerformClick()
        F.CboClasificacion.SelectedValue = 1
        Dim Empleado As String = Nothing
        Responder(Eligiendo(Of frmSelServicioTaller)(Sub(s)
                                                         Empleado = s.txtId_Empleado.Text
                                                         Elige(s.Grid, 0, "ST0100000041")
                                                         s.CmdAceptar.PerformClick()
                                                     End Sub))
        F.BtnBuscaServicioTaller.PerformClick()
        Assert.Equal("1", Empleado)
        Assert.Equal("ST0100000041", F.TxtServicio.Text)
        Assert.StartsWith("AFINACION DE MOTOR", F.txtDescripcionServicio.Text)
        F.DpFecha.Value = Dia
        F.TxtInicio.Text = "15:00"
        F.TxtFin.Text = "16:30"
        F.TxtDescripcion.Text = "REVISION DE INYECTORES"
        ' The single "OK" closes the success message. Any other message would show up in Mensajes
        ' and fail the next assertion.
        Responder("OK")
        Clic(F, "BtnAgregar")

        Assert.Equal({"El Registro de Bitacora Ha Sido Dado De Alta Satisfactoriamente"}, Mensajes)
        ' One row must hold every field typed, the classification's text copied from its id, and
        ' the id of the logged-in user.
        Assert.Equal(1L, Escalar("SELECT count(*) FROM Bitacora WHERE Id_Empleado = 1 AND Fecha = '2001-03-05' AND Id_Clasificacion = 1" &
                                 " AND Clasificacion = 'SERVICIO DE TALLER' AND Servicio = 'ST0100000041' AND HrInicio = '15:00' AND HrFin = '16:30'" &
                                 " AND Descripcion = 'REVISION DE INYECTORES' AND Id_Usuario = @p0", Glb_Id_Usuario))
        ' Fum must be the time of saving, within two minutes either way.
        Dim Fum As Date = Escalar("SELECT Fum FROM Bitacora WHERE Fecha = '2001-03-05'")
        Assert.InRange(Fum, Now.AddMinutes(-2), Now.AddMinutes(2))
        Assert.Equal({"REVISION DE INYECTORES"}, Columna(F.Grid, 12))
    End Sub

    <Fact>
    Public Sub BitacoraRechazaCamposFaltantesYHorasEncimadas()
        ' An existing entry from 08:00 to 10:00 for employee 1 gives the overlap checks something
        ' to collide with.
        Registro(1, 3, "08:00", "10:00", "CURSO DE SEGURIDAD")
        Dim F = Bitacora()
        ' With no times filled, the start time is the first thing reported missing.
        Clic(F, "CmdNuevo")
        F.TxtId_Empleado.Text = "1"
        F.CboClasificacion.SelectedValue = 4
        F.DpFecha.Value = Dia
        F.TxtDescripcion.Text = "LIMPIEZA DE BAHIA"
        Responder("OK")
        Clic(F, "BtnAgregar")
        Assert.Equal({"La hora de inicio es obligatoria Para Realizar el alta, Verifica la informacion"}, Mensajes)

        ' 09:00 to 09:30 lies wholly inside 08:00 to 10:00, so it is refused as an overlap.
        F.TxtInicio.Text = "09:00"
        F.TxtFin.Text = "09:30"
        Responder("OK")
        Clic(F, "BtnAgregar")
        Assert.Equal({"Ya existe un Registro de Bitacora con un periodo de tiempo interferido con el que se desea registrar, Verifica la informacion"}, Mensajes)
        ' a range that starts before the entry and ends inside it overlaps too
        F.TxtInicio.Text = "07:00"
        F.TxtFin.Text = "08:30"
        Responder("OK")
        Clic(F, "BtnAgregar")
        Assert.Equal({"Ya existe un Registro de Bitacora con un periodo de tiempo interferido con el que se desea registrar, Verifica la informacion"}, Mensajes)

        ' 11:00 to 12:00 overlaps nothing. Classification 1 still needs a workshop service order,
        ' and none was chosen.
        F.CboClasificacion.SelectedValue = 1
        F.TxtInicio.Text = "11:00"
        F.TxtFin.Text = "12:00"
        Responder("OK")
        Clic(F, "BtnAgregar")
        Assert.Equal({"Debe Seleccionar un Pedido de Servicio de Taller Para Esta Clasificacion de Registro de Bitacora "}, Mensajes)
        ' None of the rejected attempts saved a row; only the seeded entry is there.
        Assert.Equal(1L, Escalar("SELECT count(*) FROM Bitacora WHERE Fecha = '2001-03-05'"))
    End Sub

    <Fact>
    Public Sub BitacoraModificaUnRegistro()
        ' Classification 2 makes the form show CmbPermisos. The subclass chosen there is stored as
        ' Subclasificacion.
        Dim Id = Registro(1, 2, "08:00", "09:00", "CITA MEDICA")
        Dim F = Bitacora()
        F.dpInicio.Value = Dia : F.dpFin.Value = Dia
        Clic(F, "CmdRefrescar")
        Elige(F.Grid, 0, Id)
        Clic(F, "CmdModificar")
        Assert.Equal("CITA MEDICA", F.TxtDescripcion.Text)
        Assert.Equal("08:00", F.TxtInicio.Text)
        Assert.True(F.CmbPermisos.Visible)
        F.CmbPermisos.Text = "INCAPACIDADES"
        F.TxtFin.Text = "13:00"
        F.TxtDescripcion.Text = "CITA MEDICA IMSS"
        ' "Yes" confirms the change and "OK" closes the success message, in that order.
        Responder("Yes", "OK")
        Clic(F, "CmdAceptar")

        Assert.Equal({"Deseas Modificar Registro de Bitacora con ID: " & Id & " ?", "Los Datos se Actualizaron Satisfactoriamente "}, Mensajes)
        Assert.Equal(1L, Escalar("SELECT count(*) FROM Bitacora WHERE Id_Registro = @p0 AND Descripcion = 'CITA MEDICA IMSS' AND HrInicio = '08:00'" &
                                 " AND HrFin = '13:00' AND Id_Clasificacion = 2 AND Clasificacion = 'PERMISOS' AND Subclasificacion = 'INCAPACIDADES'", Id))
    End Sub

    <Fact>
    Public Sub BitacoraEliminaSoloConPermisoDelSupervisor()
        ' Responder's answers are used in order: two confirmations, the supervisor prompt, then
        ' the final message.
        Dim Id = Registro(2, 3, "08:00", "09:00", "PLATICA DE SEGURIDAD")
        Dim F = Bitacora()
        F.dpInicio.Value = Dia : F.dpFin.Value = Dia
        Clic(F, "CmdRefrescar")
        Elige(F.Grid, 0, Id)
        ' Nothing in place of Autoriza gives the supervisor prompt no credentials, so the deletion
        ' is refused and the row stays.
        Responder("Yes", "Yes", Nothing, "OK")
        Clic(F, "CmdEliminar")
        Assert.Equal("No Tienes Permiso de Realizar Esta Operacion ( Eliminar Registro Bitacora) ", Mensajes.Last)
        Assert.Equal(1L, Escalar("SELECT count(*) FROM Bitacora WHERE Id_Registro = @p0", Id))

        Responder("Yes", "Yes", Autoriza(), "OK")
        Clic(F, "CmdEliminar")
        Assert.Equal("El Registro de Bitacora con ID : " & Id & " Ha Sido Eliminado Correctamente", Mensajes.Last)
        Assert.Equal(0L, Escalar("SELECT count(*) FROM Bitacora WHERE Id_Registro = @p0", Id))
        Assert.Equal(0, F.Grid.Rows.Count)
    End Sub

    <Fact>
    Public Sub BitacoraExportaElGridAExcel()
        ' One row on the day exports as two lines: a header and that row.
        Registro(2, 3, "08:00", "09:00", "CURSO DE SOLDADURA")
        Dim F = Bitacora()
        F.dpInicio.Value = Dia : F.dpFin.Value = Dia
        Clic(F, "CmdRefrescar")
        Dim Lineas = Exporta(F)
        Assert.Equal(2, Lineas.Length)
        Assert.Contains("CURSO DE SOLDADURA", Lineas(1))
    End Sub

    <Fact>
    Public Sub BitacoraCancelaYSale()
        ' Cancelling hides the data panel and enables New again. Salir must dispose the form, not
        ' just hide it.
        Dim F = Bitacora()
        Clic(F, "CmdNuevo")
        Assert.True(F.FrmDatos.Visible)
        Responder("OK")
        Clic(F, "CmdCancela")
        Assert.Equal({"Accion Cancelada"}, Mensajes)
        Assert.False(F.FrmDatos.Visible)
        Assert.True(F.Controls.Find("CmdNuevo", True)(0).Enabled)
        Clic(F, "CmdSalir")
        Assert.True(F.IsDisposed)
    End Sub

    ' ---------------------------------------------------------------- FrmAsigHerramienta

    <Fact>
    Public Sub AsignacionListaActivasEInactivasPorEmpleadoYArticulo()
        ' Two assignments of the same tool, one active and one inactive, plus a different tool.
        ' The default listing shows only active rows, so one row matches.
        Asignacion("HER-TORQUI-42", 1, 1)
        Asignacion("HER-TORQUI-42", 1, 0)
        Asignacion("HER-LLAVES-41", 1, 1)
        Dim F = Herramienta()
        F.txtId_EmpleadoFiltro.Text = "3"
        F.txtFiltroArticulo.Text = "HER-TORQUI-42"
        Clic(F, "CmdRefrescar")
        Assert.Equal(1, F.Grid.Rows.Count)
        F.CboTipoServicio.Text = "TODOS"
        Clic(F, "CmdRefrescar")
        Assert.Equal(2, F.Grid.Rows.Count)
        Assert.Equal(Color.Pink, F.Grid.Rows(1).DefaultCellStyle.BackColor)
        Assert.NotEqual(Color.Pink, F.Grid.Rows(0).DefaultCellStyle.BackColor)
        ' INACTIVOS with the article filter cleared leaves only the inactive tool. Column 3 is the
        ' article.
        F.CboTipoServicio.Text = "INACTIVOS"
        F.txtFiltroArticulo.Text = ""
        Clic(F, "CmdRefrescar")
        Assert.Equal({"HER-TORQUI-42"}, Columna(F.Grid, 3))
    End Sub

    <Fact>
    Public Sub AsignacionEligeElEmpleadoDelFiltro()
        Dim F = Herramienta()
        Responder(EligeEmpleado("3"))
        F.cmdBuscaEmpleadoFiltro.PerformClick()
        Assert.Equal("3", F.txtId_EmpleadoFiltro.Text)
        Assert.Equal("Maria Garza", F.txtEmpleadoFiltro.Text)

        F.txtId_EmpleadoFiltro.Text = "2"
        Manejar(F, "txtId_EmpleadoFiltro_LostFocus")
        Assert.Equal("Pedro Lopez", F.txtEmpleadoFiltro.Text)
    End Sub

    <Fact>
    Public Sub AsignacionEligeLaHerramientaDelFiltro()
        ' The list is captured before choosing, to check which articles the picker offers: tools
        ' are offered, the REF- article is not.
        Dim F = Herramienta()
        Dim Listados As List(Of String) = Nothing
        Responder(Eligiendo(Of FrmSelArtTaldedex)(Sub(s)
                                                      Listados = Columna(s.Grid, 0)
                                                      Elige(s.Grid, 0, "HER-LLAVES-41")
                                                      s.CmdAceptar.PerformClick()
                                                  End Sub))
        F.BtnFiltroArticulo.PerformClick()
        Assert.Contains("HER-TORQUI-42", Listados)
        Assert.DoesNotContain("REF-BANDA-44", Listados)
        Assert.Equal("HER-LLAVES-41", F.txtFiltroArticulo.Text)
        Assert.Equal("JUEGO DE LLAVES COMBINADAS", F.txtFiltroDescripcion.Text)
    End Sub

    ''' <summary>
    ''' On this form the button named BtnBuscaServicioTaller opens the article picker.
    ''' </summary>
    Private Shared Sub EligeArticulo(F As FrmAsigHerramienta, articulo As String)
        Responder(Eligiendo(Of FrmSelArtTaldedex)(Sub(s)
                                                      Elige(s.Grid, 0, articulo)
                                                      s.CmdAceptar.PerformClick()
                                                  End Sub))
        F.BtnBuscaServicioTaller.PerformClick()
    End Sub

    <Fact>
    Public Sub AsignaUnaHerramienta()
        Dim F = Herramienta()
        Clic(F, "CmdNuevo")
        Responder(EligeEmpleado("3"))
        F.BtnBuscaEmpleado.PerformClick()
        Assert.Equal("MTY", F.txt_Id_Sucursal.Text)
        EligeArticulo(F, "HER-LLAVES-41")
        Assert.Equal("5", F.txtExistencia.Text)
        ' Available is the stock of 5 less the quantities in active assignments to employees of
        ' the same branch. It is computed at test time, so rows already in the database don't
        ' break it. For example, 1 assigned elsewhere gives "4".
        Assert.Equal(CStr(5 - CDbl(Escalar("SELECT coalesce(sum(cantidad), 0) FROM AsigHerramienta A JOIN Nom_Empleados E ON E.Id_Empleado = A.id_empleado" &
                                       " WHERE id_articulo = 'HER-LLAVES-41' AND A.estatus = 1 AND E.Id_Sucursal = 'MTY'"))), F.txtDisponible.Text)
        F.txtCantidad.Text = "2"
        F.txtComentarios.Text = "PARA LA BAHIA 3"
        Responder("OK")
        Clic(F, "BtnAgregar")

        Assert.Equal({"La herramienta se asigno satisfactoriamente"}, Mensajes)
        Assert.Equal(1L, Escalar("SELECT count(*) FROM AsigHerramienta WHERE id_empleado = 3 AND nom_empleado = 'Maria Garza' AND id_articulo = 'HER-LLAVES-41'" &
                                 " AND descripcion = 'JUEGO DE LLAVES COMBINADAS' AND cantidad = 2 AND comentarios = 'PARA LA BAHIA 3' AND usuario = 'ADMIN' AND estatus = 1"))
    End Sub

    <Fact>
    Public Sub AsignacionRechazaMasDeLoDisponible()
        ' Leaving the quantity box before an article is chosen, and then with 1.5, must not raise
        ' an error. Only the add reports the decimal.
        Dim F = Herramienta()
        Clic(F, "CmdNuevo")
        Responder(EligeEmpleado("3"))
        F.BtnBuscaEmpleado.PerformClick()
        ' leaving the quantity before an article is chosen, or with a decimal quantity
        Manejar(F, "txtCantidad_LostFocus")
        EligeArticulo(F, "HER-TORQUI-42")
        F.txtCantidad.Text = "1.5"
        Manejar(F, "txtCantidad_LostFocus")
        Responder("OK")
        Clic(F, "BtnAgregar")
        Assert.Equal({"Por favor ingrese una cantidad entera."}, Mensajes)
        ' One more than the displayed available quantity must be refused.
        F.txtCantidad.Text = CStr(CInt(F.txtDisponible.Text) + 1)
        Responder("OK")
        Clic(F, "BtnAgregar")
        Assert.Equal({"La cantidad deseada excede a la cantidad disponible."}, Mensajes)

        ' This article has nothing available, so even a quantity of 1 is refused with its own
        ' message.
        EligeArticulo(F, "HER-MULTIM-43")
        F.txtCantidad.Text = "1"
        Responder("OK")
        Clic(F, "BtnAgregar")
        Assert.Equal({"No hay articulos disponibles (Cantidad disponible = 0)."}, Mensajes)
        Assert.Equal(0L, Escalar("SELECT count(*) FROM AsigHerramienta WHERE id_empleado = 3"))
    End Sub

    <Fact>
    Public Sub ModificaLaAsignacionCargadaAunqueSeElijaOtroRenglon()
        ' The form must update the record loaded by Modificar, even after the user selects another
        ' row. The other record must come out untouched.
        Dim Id = Asignacion("HER-LLAVES-41", 1, 1)
        Dim Otro = Asignacion("HER-TORQUI-42", 1, 1)
        Dim F = Herramienta()
        F.txtId_EmpleadoFiltro.Text = "3"
        Clic(F, "CmdRefrescar")
        Elige(F.Grid, 0, Id)
        Clic(F, "CmdModificar")
        Assert.Equal("HER-LLAVES-41", F.TxtArticulo.Text)
        F.txtCantidad.Text = "3"
        F.txtComentarios.Text = "SE AGREGAN DOS JUEGOS"
        Elige(F.Grid, 0, Otro)
        Responder("Yes", "OK")
        Clic(F, "CmdAceptar")

        Assert.Equal("Los Datos se Actualizaron Satisfactoriamente ", Mensajes.Last)
        Assert.Equal(1L, Escalar("SELECT count(*) FROM AsigHerramienta WHERE ID = @p0 AND id_articulo = 'HER-LLAVES-41' AND cantidad = 3 AND comentarios = 'SE AGREGAN DOS JUEGOS'", Id))
        Assert.Equal(1L, Escalar("SELECT count(*) FROM AsigHerramienta WHERE ID = @p0 AND id_articulo = 'HER-TORQUI-42' AND cantidad = 1 AND comentarios = ''", Otro))
    End Sub

    <Fact>
    Public Sub AsignacionDesactivaConElSupervisor()
        ' Eliminar on an assignment sets estatus to 0 instead of deleting the row. It reuses the
        ' logbook's message, and the row leaves the default listing of active assignments.
        Dim Id = Asignacion("HER-LLAVES-41", 1, 1)
        Dim F = Herramienta()
        F.txtId_EmpleadoFiltro.Text = "3"
        Clic(F, "CmdRefrescar")
        Elige(F.Grid, 0, Id)
        Responder("Yes", "Yes", Autoriza(), "OK")
        Clic(F, "CmdEliminar")
        Assert.Equal("El Registro de Bitacora con ID : " & Id & " Ha Sido Eliminado Correctamente", Mensajes.Last)
        Assert.Equal(0, Escalar("SELECT estatus FROM AsigHerramienta WHERE ID = @p0", Id))
        Assert.Equal(0, F.Grid.Rows.Count)
    End Sub

    <Fact>
    Public Sub AsignacionExportaElGridAExcel()
        ' The exported row carries the article's description, taken from alm.Articulos when the
        ' assignment was made.
        Asignacion("HER-TORQUI-42", 1, 1)
        Dim F = Herramienta()
        F.txtId_EmpleadoFiltro.Text = "3"
        Clic(F, "CmdRefrescar")
        Dim Lineas = Exporta(F)
        Assert.Equal(2, Lineas.Length)
        Assert.Contains("TORQUIMETRO 1/2", Lineas(1))
    End Sub

    <Fact>
    Public Sub AsignacionCancelaYSale()
        ' Cancelling hides the data panel, and Salir disposes the form.
        Dim F = Herramienta()
        Clic(F, "CmdNuevo")
        Assert.True(F.FrmDatos.Visible)
        Responder("OK")
        Clic(F, "CmdCancela")
        Assert.Equal({"Accion Cancelada"}, Mensajes)
        Assert.False(F.FrmDatos.Visible)
        Clic(F, "CmdSalir")
        Assert.True(F.IsDisposed)
    End Sub
End Class
