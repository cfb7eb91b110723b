Imports System.IO

''' <summary>
''' The machinery catalogue (FrmMaquinaria, opened from the main menu) and the sale listing
''' of a machine (FrmAntMaquinariaVenta, opened from the catalogue's Venta button). Each test works
''' on machines of its own serie and deletes them (with their article and listing) at the end.
''' </summary>
Public Class MaquinariaTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own serie: "MQ-" plus eight
    ''' upper-case hex digits of a new Guid, for instance "MQ-3F9A0C12". Every row a test writes
    ''' carries this serie, directly or as the article "M" &amp; Serie, and that is how Dispose
    ''' finds them.
    ''' </summary>
    Private ReadOnly Serie As String = "MQ-" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after each test. The listing delete finds its rows through the machines of this
        ' serie, so the machines must be deleted last.
        Escalar("DELETE FROM MovimientosMaquinaria WHERE Movimiento = @p0", Serie)
        Escalar("DELETE FROM MaquinariaEnVenta WHERE Id_MaquinariaEnVta IN (SELECT Id_Maquinaria FROM Maquinaria WHERE Serie = @p0)", Serie)
        Escalar("DELETE FROM alm.Articulos WHERE Articulo = @p0", "M" & Serie)
        Escalar("DELETE FROM Maquinaria WHERE Serie = @p0", Serie)
    End Sub

    ' A machine of this test's serie written straight to the table (model 1 = TRACTOR JOHN DEERE 6110J).
    Private Function Alta(ByVal Cliente As String, Optional ByVal Imagen As Byte() = Nothing) As Integer
        ' Client "000000" is taken as an owned unit: it gets the article "M" & Serie and Es_Propia
        ' 1, while any other client gets an empty article and 0. For example, Alta("000001")
        ' writes Articulo '' and Es_Propia 0. A missing image reaches the table as NULL through
        ' Escalar, and RETURNING hands back the new id.
        Return CInt(Escalar("INSERT INTO Maquinaria (Id_Cliente, Serie, Articulo, Id_Marca, Id_Modelo, Comentarios, Id_Usuario, Es_Propia, Clasificacion, FechaAlta, Fum, Imagen) " &
                            "VALUES (@p0, @p1, @p2, 1, 1, '', (SELECT Id FROM Gob_Usuarios WHERE Usuario = 'ADMIN'), @p3, 1, now(), now(), @p4) RETURNING Id_Maquinaria",
                            Cliente, Serie, If(Cliente = "000000", "M" & Serie, ""), If(Cliente = "000000", 1, 0), Imagen))
    End Function

    ''' <summary>
    ''' A blank 16x16 PNG as bytes; the photo tests only check that an image is there and that it is
    ''' 16 pixels wide.
    ''' </summary>
    Private Shared Function Foto() As Byte()
        Using Imagen As New Bitmap(16, 16), ms As New MemoryStream
            Imagen.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray
        End Using
    End Function

    ''' <summary>
    ''' Answer for the supervisor prompt: it fills user and password and presses Aceptar, as a
    ''' person would. The cast throws if the window being answered is another form.
    ''' </summary>
    Private Shared Function Autoriza(ByVal Usuario As String, ByVal Password As String) As Action(Of Form)
        Return Sub(f As Form)
                   Dim s = CType(f, frmSupervisor)
                   s.TxtUsuario.Text = Usuario
                   s.TxtPassword.Text = Password
                   s.CmdAceptar.PerformClick()
               End Sub
    End Function

    ' The catalogue as the menu opens it, listing this test's serie.
    Private Function Catalogo() As FrmMaquinaria
        ' AbrirDesdeMenu first closes any catalogue left open, so the form returned is a fresh
        ' one.
        Dim F = AbrirDesdeMenu(Of FrmMaquinaria)("Catalogo de Maquinaria")
        F.TxtSerieFiltro.Text = Serie
        Clic(F, "CmdRefrescar")
        ' One machine gives two grid rows, as ListaYFiltraLaMaquinaria asserts, so the first row
        ' is made current only when a machine is listed. The buttons act on that current row.
        If F.Grid.Rows.Count > 1 Then F.Grid.CurrentCell = F.Grid.Rows(0).Cells(0)
        Return F
    End Function

    ''' <summary>
    ''' Setting Text moves no focus, so each combo's LostFocus handler is run by hand. It runs right
    ''' after its text is set and before the next combo is touched, in the order type, marca,
    ''' modelo.
    ''' </summary>
    Private Shared Sub Escoge(ByVal F As FrmMaquinaria, ByVal Tipo As String, ByVal Marca As String, ByVal Modelo As String)
        F.CboTipoMaquinaria.Text = Tipo
        Manejar(F, "CboTipoMaquinaria_LostFocus")
        F.CboMarca.Text = Marca
        Manejar(F, "CboMarca_LostFocus")
        F.CboModelo.Text = Modelo
    End Sub

    <Fact>
    Public Sub ListaYFiltraLaMaquinaria()
        Dim Id = Alta("000001")
        ' moved with the seed's checklist CHK-1, whose destination is the last location
        Escalar("INSERT INTO MovimientosMaquinaria (Movimiento, Id_Maquinaria, SerieCheckList, FolioCheckList, Fecha) VALUES (@p0, @p1, 'CHK', 1, now())", Serie, Id)
        Dim F = Catalogo()
        Assert.Equal(2, F.Grid.Rows.Count)
        Assert.Equal(Id, F.Grid.Rows(0).Cells("ColId_Maquinaria").Value)
        Assert.Equal("Calle 1 #10 Monterrey, Nuevo Leon, Mexico", F.Grid.Rows(0).Cells("ColUltUbicacion").Value)
        Assert.Equal("Constructora Alfa", F.Grid.Rows(0).Cells("ColCliente").Value)
        Assert.Equal("6110J", F.Grid.Rows(0).Cells("ColModelo").Value)
        ' The row after the machine is painted yellow, and the title counts one record, not two.
        Assert.Equal(Color.Yellow, F.Grid.Rows(1).DefaultCellStyle.BackColor)
        Assert.Contains("(1) Registros Encontrados", F.Text)
        ' A marca this machine doesn't have leaves only the extra row.
        F.CboMarcaFiltro.Text = "CATERPILLAR"
        Clic(F, "CmdRefrescar")
        Assert.Equal(1, F.Grid.Rows.Count)
    End Sub

    <Fact>
    Public Sub FiltraPorElClienteEscogido()
        Alta("000001")
        Dim F = Catalogo()
        ' Answer for the client picker: it makes the row of client 000002 current and accepts, so
        ' the filter gets that client's id and name.
        Responder(CType(Sub(v As Form)
                            Dim s = CType(v, frmSelCliente)
                            s.Grid.CurrentCell = s.Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("ColId_Cliente").Value = "000002").Cells(0)
                            s.CmdAceptar.PerformClick()
                        End Sub, Action(Of Form)))
        Clic(F, "cmdBuscaClienteFiltro")
        Assert.Equal("000002", F.txtId_ClienteFiltro.Text)
        Assert.Equal("Agricola Beta", Trim(F.txtClienteFiltro.Text))
        ' This test's machine belongs to 000001, so filtering by 000002 leaves only the extra row;
        ' typing 000001 back lists the machine again.
        Clic(F, "CmdRefrescar")
        Assert.Equal(1, F.Grid.Rows.Count)
        F.txtId_ClienteFiltro.Text = "000001"
        Clic(F, "CmdRefrescar")
        Assert.Equal(2, F.Grid.Rows.Count)
    End Sub

    <Fact>
    Public Sub AltaDeUnidadPropiaCreaSuArticulo()
        Dim F = Catalogo()
        Clic(F, "CmdNuevo")
        ' Marking the unit as owned fills client 000000, as
        ' UnidadPropiaYClasificacionCambianLosDatos checks.
        F.chk_EsPropia.Checked = True
        Escoge(F, "TRACTOR", "JOHN DEERE", "6110J")
        F.TxtSerie.Text = Serie
        Responder("OK")
        Clic(F, "CmdAceptar")
        ' The double space is in the form's own message and must match exactly.
        Assert.Equal({"La Maquinaria  Ha Sido Dado De Alta Satisfactoriamente"}, Mensajes)
        Assert.Equal(1L, Escalar("SELECT count(*) FROM Maquinaria WHERE Serie = @p0 AND Id_Cliente = '000000' AND Es_Propia = 1 AND Articulo = @p1 AND Id_Modelo = 1", Serie, "M" & Serie))
        ' PostgreSQL's || joins the article's fields with spaces, so one string checks all five.
        Assert.Equal("MAQ NUE TRACN 16 ACTIVO", Escalar("SELECT Division || ' ' || Depto || ' ' || Familia || ' ' || IVA || ' ' || Estatus FROM alm.Articulos WHERE Articulo = @p0", "M" & Serie))
        Assert.Equal(2, F.Grid.Rows.Count)
    End Sub

    <Fact>
    Public Sub AltaDeUnidadUsadaSinFamiliaDeNueva()
        ' Blanks the new-unit family of model 2, so the save can only use the used-unit family
        ' chosen below. The Finally puts 'RETRN' back for the other tests.
        Escalar("UPDATE ModeloMaquinaria SET MNuevaFamilia = '' WHERE Id_Modelo = 2")
        Try
            Dim F = Catalogo()
            Clic(F, "CmdNuevo")
            F.chk_EsPropia.Checked = True
            Escoge(F, "RETROEXCAVADORA", "CATERPILLAR", "416F")
            ' Classification 2 brings up the used-unit family field, as
            ' UnidadPropiaYClasificacionCambianLosDatos asserts.
            F.CboClasificacion.SelectedValue = 2
            F.TxtSerie.Text = Serie
            Responder("OK")
            Clic(F, "CmdAceptar")
            Assert.Equal({"La Maquinaria  Ha Sido Dado De Alta Satisfactoriamente"}, Mensajes)
            Assert.Equal("MAQ USA RETRU", Escalar("SELECT Division || ' ' || Depto || ' ' || Familia FROM alm.Articulos WHERE Articulo = @p0", "M" & Serie))
        Finally
            Escalar("UPDATE ModeloMaquinaria SET MNuevaFamilia = 'RETRN' WHERE Id_Modelo = 2")
        End Try
    End Sub

    <Fact>
    Public Sub AltaRechazaLosDatosQueFaltan()
        Dim F = Catalogo()
        Clic(F, "CmdNuevo")
        F.TxtId_Cliente.Text = "000001"
        Escoge(F, "TRACTOR", "JOHN DEERE", "6110J")
        Responder("OK")
        ' No serie yet, so the serie message comes first and nothing is saved.
        Clic(F, "CmdAceptar")
        Assert.Equal({"El numero de Serie de la Maquina es obligatorio , Verifica la informacion"}, Mensajes)
        F.chk_EsPropia.Checked = True
        ' The second try is an owned unit with another model and a serie; this time the family
        ' message stops the save.
        Escoge(F, "TRACTOR", "NEW HOLLAND", "TS6000")
        F.TxtSerie.Text = Serie
        Responder("OK")
        Clic(F, "CmdAceptar")
        Assert.Equal({"Debes seleccionar la familia de la estructura de almacen a la que corresponde el articulo que se generara"}, Mensajes)
        ' Neither attempt wrote a machine.
        Assert.Equal(0L, Escalar("SELECT count(*) FROM Maquinaria WHERE Serie = @p0", Serie))
    End Sub

    <Fact>
    Public Sub ModificaConPermisoYPasaElArticuloAUsada()
        Dim Id = Alta("000000")
        ' The owned unit's article starts as new (NUE, TRACN), so the test can see the change to
        ' classification 2 move it to USA, TRACU.
        Escalar("INSERT INTO alm.Articulos (Articulo, Codigo, Division, Depto, Familia) VALUES (@p0, 1, 'MAQ', 'NUE', 'TRACN')", "M" & Serie)
        Escalar("UPDATE Maquinaria SET SerieMotor = 'MOT-1', SerieTransmision = 'TRA-1' WHERE Id_Maquinaria = @p0", Id)
        Dim F = Catalogo()
        ' Modificar asks for a supervisor before loading the unit. The answer is queued before the
        ' click because the prompt is modal and the click returns only after it closes.
        Responder(Autoriza("SUPER", "super"))
        Clic(F, "CmdModificar")
        Assert.Equal(Serie, F.TxtSerie.Text)
        Assert.Contains("Modificar Maquinaria : " & Id & " ", F.Text)
        F.CboClasificacion.SelectedValue = 2
        F.TxtComentarios.Text = "Cambio de prueba"
        ' Yes confirms the change and OK closes the result message, in that order.
        Responder("Yes", "OK")
        Clic(F, "CmdAceptar")
        Assert.Equal({"Deseas Modificar La Maquinaria con ID: " & Id & " ?", "Los Datos se Actualizaron Satisfactoriamente "}, Mensajes)
        ' The motor and transmission series written straight to the table survive the save, though
        ' the form never touched them.
        Assert.Equal("Cambio de prueba 2 MOT-1 TRA-1", Escalar("SELECT Comentarios || ' ' || Clasificacion || ' ' || SerieMotor || ' ' || SerieTransmision FROM Maquinaria WHERE Id_Maquinaria = @p0", Id))
        Assert.Equal("MAQ USA TRACU", Escalar("SELECT Division || ' ' || Depto || ' ' || Familia FROM alm.Articulos WHERE Articulo = @p0", "M" & Serie))
    End Sub

    <Fact>
    Public Sub ConsultaLaUnidadSinEditarla()
        Dim Id = Alta("000001")
        Dim F = Catalogo()
        ' Consultar opens the data tab with the fields disabled; Aceptar only goes back to the
        ' list.
        Clic(F, "CmdConsultar")
        Assert.Same(F.TabDatos, F.SSTab.SelectedTab)
        Assert.Equal(CStr(Id), F.TxtId_Maquinaria.Text)
        Assert.Equal("Constructora Alfa", F.TxtNomCliente.Text)
        Assert.Equal("6110J", F.CboModelo.Text)
        Assert.False(F.TxtSerie.Enabled)
        Clic(F, "CmdAceptar")
        Assert.Same(F.TabCatalogo, F.SSTab.SelectedTab)
        ' the seed's workshop machine 81 is found as well, with its motor serie
        F.TxtSerieFiltro.Text = "CAT416-0081"
        ' This serie is not the test's own, so nothing here changes that row and Dispose leaves it
        ' alone.
        Clic(F, "CmdRefrescar")
        F.Grid.CurrentCell = F.Grid.Rows(0).Cells(0)
        Clic(F, "CmdConsultar")
        Assert.Equal("MOT-C7-0081", F.txtSerieMotor.Text)
    End Sub

    <Fact>
    Public Sub EliminaConPermisoDelSupervisor()
        Dim Id = Alta("000001")
        Dim F = Catalogo()
        ' a wrong password is refused and the prompt stays for another try
        Responder("Yes", Autoriza("SUPER", "SUPER"), "OK", Autoriza("SUPER", "super"), "OK")
        Clic(F, "CmdEliminar")
        Assert.Equal("Usuario o Password Incorrecto", Mensajes(1))
        ' Deleting sets Estatus to 0 rather than removing the row, and the machine leaves the
        ' listing, so only the extra row remains.
        Assert.Equal(0, Escalar("SELECT Estatus FROM Maquinaria WHERE Id_Maquinaria = @p0", Id))
        Assert.Equal(1, F.Grid.Rows.Count)
    End Sub

    <Fact>
    Public Sub EliminarSinPermisoNoCambiaNada()
        Dim Id = Alta("000001")
        Dim F = Catalogo()
        Responder("Yes", Autoriza("ADMIN", "admin"), "OK")
        Clic(F, "CmdEliminar")
        Assert.Contains("No Tienes Permiso de Realizar Esta Operacion ( Eliminar Registro ) ", Mensajes)
        ' ADMIN's password is accepted but the permission check fails, so Estatus stays at 1.
        Assert.Equal(1, Escalar("SELECT Estatus FROM Maquinaria WHERE Id_Maquinaria = @p0", Id))
    End Sub

    <Fact>
    Public Sub VentaAbreElAnuncioDeLaUnidadEscogida()
        Dim Id = Alta("000001")
        Dim F = Catalogo()
        Dim Visto As String = Nothing
        Responder(CType(Sub(v As Form)
                            ' Read while the sale form is shown. Cancelling ends its modal loop,
                            ' so the Venta click returns and the value can be checked.
                            Visto = CType(v, FrmAntMaquinariaVenta).TxtId_maquinaria.Text
                            CType(v, FrmAntMaquinariaVenta).CmdCancelar.PerformClick()
                        End Sub, Action(Of Form)))
        Clic(F, "CmdVenta")
        Assert.Equal(CStr(Id), Visto)
    End Sub

    <Fact>
    Public Sub VerFotoMuestraLaImagenDeLaUnidad()
        Alta("000001", Foto())
        Dim F = Catalogo()
        Assert.Equal("Ver Foto", F.Grid.Rows(0).Cells("ColVerFoto").Value)
        Dim Imagen As Image = Nothing
        Responder(CType(Sub(v As Form)
                            Imagen = CType(v, FrmSelImagen).PicImagen.Image
                            v.Close()
                        End Sub, Action(Of Form)))
        ' The test can't click the link cell, so the grid handler is run with the photo column's
        ' index and row 0. The answer keeps the viewer's image and closes the viewer.
        Manejar(F, "Grid_CellContentClick", New DataGridViewCellEventArgs(F.Grid.Columns("ColVerFoto").Index, 0))
        Assert.Equal(16, Imagen.Width)
    End Sub

    <Fact>
    Public Sub UnidadPropiaYClasificacionCambianLosDatos()
        Dim F = Catalogo()
        Clic(F, "CmdNuevo")
        F.chk_EsPropia.Checked = True
        Assert.Equal("000000", F.TxtId_Cliente.Text)
        Assert.Equal("Maquinaria del Norte (propia)", F.TxtNomCliente.Text)
        Escoge(F, "TRACTOR", "JOHN DEERE", "6110J")
        Assert.Equal("16", F.txtIVA.Text)
        F.CboClasificacion.SelectedValue = 2
        ' Classification 2 swaps the new-unit family field for the used one and fills it for this
        ' model.
        Assert.True(F.txtFamiliaMusada.Visible)
        Assert.False(F.txtFamiliaMnueva.Visible)
        Assert.Equal("TRACU", F.txtFamiliaMusada.Text)
        F.chk_EsPropia.Checked = False
        ' Unchecking the owned flag clears client 000000 again.
        Assert.Equal("", F.TxtId_Cliente.Text)
    End Sub

    <Fact>
    Public Sub CancelarYSalir()
        Dim F = Catalogo()
        Clic(F, "CmdNuevo")
        Responder("OK")
        Clic(F, "CmdCancela")
        Assert.Equal({"Accion Cancelada"}, Mensajes)
        Assert.Same(F.TabCatalogo, F.SSTab.SelectedTab)
        ' Aceptar is disabled after the cancel; it is found by name through the nested controls.
        Assert.False(F.Controls.Find("CmdAceptar", True)(0).Enabled)
        Clic(F, "CmdSalir")
        Assert.True(F.IsDisposed)
    End Sub

    ' The sale listing as the catalogue's Venta button opens it; Llenar runs on it while it is shown.
    Private Sub Venta(ByVal Llenar As Action(Of FrmAntMaquinariaVenta), ParamArray Mas() As Object)
        ' Responder clears its queue on each call, so every answer for a run must be given at
        ' once. The sale form's answer comes first, then, in Mas, the message boxes and dialogs
        ' that open while Llenar runs, in their order.
        Dim F = Catalogo()
        Dim Orden As New List(Of Object) From {CType(Sub(v As Form) Llenar(CType(v, FrmAntMaquinariaVenta)), Action(Of Form))}
        Orden.AddRange(Mas)
        Responder(Orden.ToArray)
        Clic(F, "CmdVenta")
    End Sub

    Private Shared Function Cuadro(ByVal V As FrmAntMaquinariaVenta, ByVal Nombre As String) As PictureBox
        ' Fetches a picture box by name through the nested controls and takes the first match.
        Return CType(V.Controls.Find(Nombre, True)(0), PictureBox)
    End Function

    <Fact>
    Public Sub VentaGuardaYModificaElAnuncio()
        Dim Id = Alta("000001")
        Venta(Sub(v)
                  v.TxtPrecio.Text = "150000"
                  v.CmbMoneda.Text = "PESOS"
                  v.TxtAno.Text = "2020"
                  v.TxtHoras.Text = "1200"
                  v.CmbUbicacion.Text = "MONTERREY"
                  ' Only the first picture box gets an image, so the listing has a front image and
                  ' no rear one.
                  Cuadro(v, "pictureBox1").Image = New Bitmap(16, 16)
                  v.CmdInsertar.PerformClick()
                  ' Aceptar again on the same window updates the listing just inserted.
                  v.CmdInsertar.PerformClick()
                  v.CmdCancelar.PerformClick()
              End Sub, "OK", "OK")
        Assert.Equal({"La maquinaria se inserto exitosamente.", "La maquinaria se modifico exitosamente."}, Mensajes)
        ' PostgreSQL turns the IS NOT NULL booleans into 'true' and 'false' when they are joined
        ' into text.
        Assert.Equal("150000 PESOS 2020 1200 MONTERREY true false", Escalar("SELECT Precio || ' ' || Moneda || ' ' || Anio || ' ' || Horas || ' ' || Ubicacion || ' ' || (ImgFrontal IS NOT NULL) || ' ' || (ImgTrasera IS NOT NULL) FROM MaquinariaEnVenta WHERE Id_MaquinariaEnVta = @p0", Id))
        ' Opening the sale form again loads the saved listing, so one Aceptar updates it and only
        ' the modify message appears.
        Venta(Sub(v)
                  v.TxtPrecio.Text = "175000"
                  v.CmdInsertar.PerformClick()
                  v.CmdCancelar.PerformClick()
              End Sub, "OK")
        Assert.Equal({"La maquinaria se modifico exitosamente."}, Mensajes)
        ' Npgsql returns the numeric Precio as a Decimal, hence 175000D.
        Assert.Equal(175000D, Escalar("SELECT Precio FROM MaquinariaEnVenta WHERE Id_MaquinariaEnVta = @p0", Id))
    End Sub

    <Fact>
    Public Sub VentaCargaElAnuncioGuardado()
        Dim Id = Alta("000001")
        ' A listing with only the front image, written straight to the table.
        Escalar("INSERT INTO MaquinariaEnVenta (Id_MaquinariaEnVta, ImgFrontal, Precio, Moneda, Anio, Horas, Ubicacion, Fum) VALUES (@p0, @p1, 99000, 'DOLARES', 2018, 3000, 'SALTILLO', now())", Id, Foto())
        Dim Leido As String = Nothing
        Venta(Sub(v)
                  Leido = String.Join(" ", v.TxtPrecio.Text, v.CmbMoneda.Text, v.TxtAno.Text, v.TxtHoras.Text, v.CmbUbicacion.Text,
                                      Cuadro(v, "pictureBox1").Image IsNot Nothing, Cuadro(v, "PictureBox2").Image IsNot Nothing)
                  v.CmdCancelar.PerformClick()
              End Sub)
        ' String.Join renders the VB Booleans as True and False, capitalised unlike the PostgreSQL
        ' text above.
        Assert.Equal("99000 DOLARES 2018 3000 SALTILLO True False", Leido)
    End Sub

    <Fact>
    Public Sub VentaEscogeLasFotos()
        ' A real PNG in the temp folder, named by this test's serie, for the file dialog to open.
        Dim Archivo = Path.Combine(Path.GetTempPath, Serie & ".png")
        File.WriteAllBytes(Archivo, Foto())
        Alta("000001")
        Dim Cargada As Boolean
        Venta(Sub(v)
                  ' btnbuscar4 opens a file dialog, which the second Action below answers before
                  ' this line returns.
                  Clic(v, "btnbuscar4")
                  Cargada = Cuadro(v, "PictureBox4").Image IsNot Nothing
                  v.CmdCancelar.PerformClick()
              End Sub, CType(Sub(d As Form)
                                 ' Answer for the file dialog: its editable combo takes the path,
                                 ' and its accept button opens the file.
                                 d.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Archivo
                                 d.AcceptButton.PerformClick()
                             End Sub, Action(Of Form)))
        ' Deleted before the assertion, so the file also goes away when the picture failed to
        ' load.
        File.Delete(Archivo)
        Assert.True(Cargada)
    End Sub

    <Fact>
    Public Sub VentaPideLosCamposYLaFotoFrontal()
        Dim Id = Alta("000001")
        Venta(Sub(v)
                  ' The first Aceptar comes with every field empty. The fields are then filled but
                  ' no picture is set, which brings the front-image message.
                  v.CmdInsertar.PerformClick()
                  v.TxtPrecio.Text = "1"
                  v.TxtAno.Text = "2020"
                  v.TxtHoras.Text = "1"
                  v.CmbUbicacion.Text = "MONTERREY"
                  v.CmdInsertar.PerformClick()
                  v.CmdCancelar.PerformClick()
              End Sub, "OK", "OK")
        Assert.Equal({"Por favor llene todos los campos.", "Por favor cargue al menos la imagen frontal."}, Mensajes)
        ' Neither attempt saved a listing.
        Assert.Equal(0L, Escalar("SELECT count(*) FROM MaquinariaEnVenta WHERE Id_MaquinariaEnVta = @p0", Id))
    End Sub
End Class
