' Maintains machinery records through a form with a catalog grid tab and a data tab. The Modificar
' and Consultar buttons load the grid's selected machine into the data tab through TraerDatos, and
' they set iAccion. CmdAceptar validates the fields and then dispatches on iAccion to
' InsertarMaquinaria, Modificar, a plain return, or Eliminar. InsertarMaquinaria writes the
' Maquinaria row inside one transaction on the shared Glb_cnnServer connection. For owned units,
' the same transaction also creates or updates a warehouse article in alm.Articulos keyed by "M"
' plus the serial. The class relies on form-level and global state such as iAccion,
' iId_Maquinaria, Id_Maquinaria, Supervisor and Glb_IdCliente, which the dialogs and handlers read
' and reset in turn.
Partial Public Class FrmMaquinaria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens frmSelCliente modally and reads its choice back from the global Glb_IdCliente, then
    ''' resolves the name with TraeCliente. Because of On Error Resume Next, a failing step is
    ''' skipped silently and the next one still runs, so the name box may keep stale text.
    ''' </summary>
    Private Sub BtnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaCliente.Click
        On Error Resume Next
        frmSelCliente.ShowDialog()
        TxtId_Cliente.Text = Glb_IdCliente
        TxtNomCliente.Text = TraeCliente(Trim(TxtId_Cliente.Text))
        TxtId_Cliente.Focus()
    End Sub
    ''' <summary>
    ''' Fills every data-tab control from one Maquinaria row and returns True if the query produced
    ''' any row, False otherwise; on False no control is touched. The inner joins mean that a
    ''' machine whose client, brand, model, type or user row is missing is reported as not found.
    ''' </summary>
    Private Function TraerDatos(ByVal IdMaquinaria As Integer) As Boolean


        Dim strSQL As String = ""

        strSQL = strSQL & " Select M.id_Maquinaria,   "
        strSQL = strSQL & " M.id_Cliente,             "
        ' Coalesce turns NULL engine and transmission serials into empty strings, so the Trim
        ' calls below receive text.
        strSQL = strSQL & " M.Serie,Coalesce(M.SerieMotor,'') as SerieMotor,Coalesce(M.SerieTransmision,'') as SerieTransmision ,"
        strSQL = strSQL & " M.id_Marca,               "
        strSQL = strSQL & " M.id_Modelo,              "
        strSQL = strSQL & " M.Comentarios,            "
        strSQL = strSQL & " M.FechaAlta,              "
        strSQL = strSQL & " M.id_usuario,             "
        strSQL = strSQL & " M.Es_Propia,              "
        strSQL = strSQL & " M.Clasificacion,          "
        strSQL = strSQL & " M.Fum,                    "
        strSQL = strSQL & " C.nombre as Cliente,      "
        strSQL = strSQL & " M2.Marca,                 "
        strSQL = strSQL & " M3.Modelo,M3.MNuevaDivision,M3.MNuevaDepto,M3.MNuevaFamilia,M3.MUsadaDivision,M3.MUsadaDepto,M3.MUsadaFamilia, "
        strSQL = strSQL & " M3.Id_TipoMaquinaria,     "
        ' A NULL image comes back as an empty string, which the length test on Imagen below treats
        ' as "no picture".
        strSQL = strSQL & " T.TipoMaquinaria ,  coalesce(M.Imagen,'') as Imagen,      "
        strSQL = strSQL & " u.Usuario                 "
        strSQL = strSQL & " From Maquinaria M         "
        strSQL = strSQL & " inner join  Clientes C on M.id_cliente    =   C.Id_cliente    "
        strSQL = strSQL & " inner join Marcas M2 on M.id_marca        =   M2.Id_marca     "
        strSQL = strSQL & " inner join ModeloMaquinaria  M3 on M.Id_Modelo = M3.Id_modelo "
        strSQL = strSQL & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria "
        strSQL = strSQL & " inner join Gob_Usuarios  U on U.id = M.id_usuario                    "
        strSQL = strSQL & " Where M.Id_Maquinaria = @Id_Maquinaria                      "

        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Maquinaria", IdMaquinaria)
        ' The reader occupies the shared connection until dr.Close at the end of the function.
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim K As Integer = 0
        If dr.HasRows = True Then
            ' The filter is on the key, so one row is expected; if several came back, each would
            ' overwrite the controls and the last one would remain.
            Do While dr.Read = True
                K = K + 1
                DpFecha.Value = CDate(dr.Item("FechaAlta")).Date
                CboTipoMaquinaria.Text = dr.Item("TipoMaquinaria")
                ' Text is set first so the combo shows the name even if the id is not among its
                ' items; setting SelectedValue then selects the matching item when one exists.
                CboTipoMaquinaria.SelectedValue = dr.Item("id_TipoMaquinaria")
                CboMarca.SelectedValue = dr.Item("id_Marca")
                CboMarca.Text = dr.Item("Marca")
                CboClasificacion.SelectedValue = dr.Item("Clasificacion")
                ' A stored 0 leaves the box unchecked; any other value checks it.
                chk_EsPropia.Checked = IIf(dr.Item("Es_Propia") = 0, False, True)
                ' The model list is reloaded for the type and brand just selected, so that the
                ' next line can find id_Modelo among its items.
                CargaModelosMaquinaria(CboModelo, CboTipoMaquinaria.SelectedValue, CboMarca.SelectedValue, False)
                CboModelo.SelectedValue = dr.Item("id_Modelo")
                CboModelo.Text = dr.Item("Modelo")
                TxtSerie.Text = Trim(dr.Item("Serie"))
                txtSerieMotor.Text = Trim(dr.Item("SerieMotor"))
                txtSerieTransmision.Text = Trim(dr.Item("SerieTransmision"))
                TxtId_Cliente.Text = Trim(dr.Item("Id_Cliente"))
                TxtNomCliente.Text = Trim(dr.Item("Cliente"))
                TxtId_Maquinaria.Text = dr.Item("Id_Maquinaria")
                TxtUsuario.Text = Trim(dr.Item("Usuario"))
                TxtComentarios.Text = Trim(dr.Item("Comentarios"))
                ' Fum is shown as day/month/year with 24-hour time; for example, 5 March at
                ' 14:07:09 appears as 05/03/yyyy 14:07:09.
                TxtFum.Text = Format(dr.Item("Fum"), "dd/MM/yyyy HH:mm:ss")

                txtDivisionMnueva.Text = Trim(dr.Item("MNuevaDivision"))
                txtDeptoMnueva.Text = Trim(dr.Item("MNuevaDepto"))
                txtFamiliaMnueva.Text = Trim(dr.Item("MNuevaFamilia"))
                txtDivisionMusada.Text = Trim(dr.Item("MUsadaDivision"))
                txtDeptoMusada.Text = Trim(dr.Item("MUsadaDepto"))
                txtFamiliaMusada.Text = Trim(dr.Item("MUsadaFamilia"))

                ' The picture is replaced only when the column holds data; otherwise the picture
                ' box keeps whatever image it already showed.
                If dr.Item("Imagen").ToString().Trim().Length > 0 Then
                    Me.pictureBox1.Image = ByteArrayToImage(dr.Item("Imagen"))
                    Me.pictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
                End If
            Loop
            TraerDatos = True
        Else
            TraerDatos = False
        End If
        dr.Close() : dr = Nothing

    End Function
    ''' <summary>
    ''' Returns True only when the transaction commits. The flag is set to True after the Maquinaria
    ''' insert, but any later error jumps to L0, which rolls back and sets it to False again.
    ''' </summary>
    Private Function InsertarMaquinaria() As Boolean
        On Error GoTo L0
        Dim cont As Integer


        ' For owned units, counts the articles whose code is "M" plus the trimmed serial; for
        ' example, serial " AB12 " gives "MAB12". The count, cont, later chooses between inserting
        ' and updating the article. For units that are not owned, cont stays 0 and is never read.
        If chk_EsPropia.Checked = True Then
            Dim qry As String = " Select Count(Articulo) as C From alm.Articulos Where Articulo=@articulo"
            Dim cmdArt As SqlClient.SqlCommand = New SqlClient.SqlCommand(qry, Glb_cnnServer)
            cmdArt.Parameters.AddWithValue("@articulo", "M" & Trim(Me.TxtSerie.Text))
            Dim drArt As SqlClient.SqlDataReader = cmdArt.ExecuteReader
            If drArt.HasRows = True Then
                Do While drArt.Read = True
                    cont = drArt.Item("C")
                Loop
            End If
            drArt.Close()
        End If

        Glb_cnnServer.Dispose()
        ' Every command that follows is enlisted in this transaction, so the machine and its
        ' article are saved together or not at all.
        Dim sqlTran As SqlClient.SqlTransaction = Glb_cnnServer.BeginTransaction
        InsertarMaquinaria = False

        ' ImaArray stays Nothing when there is no picture, and that drops the Imagen column, its
        ' value placeholder and its parameter below.
        Dim ImaArray() As Byte
        If Not IsNothing(Me.pictureBox1.Image) Then
            ImaArray = ImageToByteArray(Me.pictureBox1.Image)
        End If

        Dim strSQL As String = ""

        ' The column list and the value list are built in parallel. Articulo and Imagen must be
        ' appended under the same conditions in both lists and in the parameters, or the column
        ' and value counts would not match.
        strSQL = strSQL & " Insert into Maquinaria        "
        strSQL = strSQL & " (id_cliente,                  "
        strSQL = strSQL & " Serie,                        "
        strSQL = strSQL & " SerieMotor,                   "
        strSQL = strSQL & " SerieTransmision,             "
        strSQL = strSQL & " Id_Marca,                     "
        strSQL = strSQL & " Id_Modelo,                    "
        strSQL = strSQL & " Comentarios,                  "
        strSQL = strSQL & " Es_Propia,    "
        strSQL = strSQL & " Clasificacion,"

        If chk_EsPropia.Checked = True Then
            strSQL = strSQL & " Articulo,       "
        End If
        If Not IsNothing(ImaArray) Then
            strSQL = strSQL & " Imagen,      "
        End If

        strSQL = strSQL & " FechaAlta,                    "
        strSQL = strSQL & " Fum,                          "
        strSQL = strSQL & " Id_Usuario )                  "
        strSQL = strSQL & " Values     (                  "
        strSQL = strSQL & "@id_cliente,            "
        strSQL = strSQL & "@serie,                 "
        strSQL = strSQL & "@serie_motor,                 "
        strSQL = strSQL & "@serie_transmision,                 "
        strSQL = strSQL & "@id_marca,"
        strSQL = strSQL & "@id_modelo,"
        strSQL = strSQL & "@comentarios,           "
        ' Es_Propia is written as a literal 1 or 0 taken from the check box rather than as a
        ' parameter.
        strSQL = strSQL & IIf(chk_EsPropia.Checked = True, 1, 0) & ","
        strSQL = strSQL & "@clasificacion,"

        If chk_EsPropia.Checked = True Then
            strSQL = strSQL & "@articulo,"
        End If
        If Not IsNothing(ImaArray) Then
            strSQL = strSQL & "@imagen,"
        End If


        ' FechaAlta takes only the date part of the picker, and Fum takes the local clock time.
        ' Both are embedded as quoted yyyy/MM/dd text.
        strSQL = strSQL & "'" & Format(DpFecha.Value, "yyyy/MM/dd ") & "',"
        strSQL = strSQL & "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "', "
        strSQL = strSQL & "@id_usuario) "
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@id_cliente", Trim(TxtId_Cliente.Text))
        cmd.Parameters.AddWithValue("@serie", Trim(TxtSerie.Text))
        cmd.Parameters.AddWithValue("@serie_motor", Trim(txtSerieMotor.Text))
        cmd.Parameters.AddWithValue("@serie_transmision", Trim(txtSerieTransmision.Text))
        cmd.Parameters.AddWithValue("@id_marca", CboMarca.SelectedValue)
        cmd.Parameters.AddWithValue("@id_modelo", CboModelo.SelectedValue)
        cmd.Parameters.AddWithValue("@comentarios", Trim(TxtComentarios.Text))
        cmd.Parameters.AddWithValue("@clasificacion", CboClasificacion.SelectedValue)
        If chk_EsPropia.Checked = True Then
            cmd.Parameters.AddWithValue("@articulo", "M" & TxtSerie.Text.Trim())
        End If
        If Not IsNothing(ImaArray) Then
            cmd.Parameters.AddWithValue("@imagen", ImaArray)
        End If
        cmd.Parameters.AddWithValue("@id_usuario", Trim(Glb_Id_Usuario))
        ' With a local transaction pending on the connection, SqlClient requires each command on
        ' that connection to carry the transaction before it executes.
        cmd.Transaction = sqlTran
        cmd.ExecuteNonQuery()
        InsertarMaquinaria = True

        ' Solo para unidades Propias
        ' -----------------------------------------------------------------------------
        If chk_EsPropia.Checked = True Then
            ' When no article "M"+serial exists yet, a new one is created; otherwise only the
            ' classification of the existing article is refreshed.
            If cont <= 0 Then
                strSQL = "Insert alm.Articulos ("
                strSQL = strSQL & "articulo, "
                strSQL = strSQL & "estatus, "
                strSQL = strSQL & "codigo, "
                strSQL = strSQL & "CodigoProveedor, "
                strSQL = strSQL & "division, "
                strSQL = strSQL & "depto, "
                strSQL = strSQL & "familia, "
                strSQL = strSQL & "nombre, "
                strSQL = strSQL & "iva, "
                strSQL = strSQL & "marca, "
                strSQL = strSQL & "unidadvta, "
                strSQL = strSQL & "tipo, "
                strSQL = strSQL & "origen, "
                strSQL = strSQL & "fecha, "
                strSQL = strSQL & "NombreIngles, "
                strSQL = strSQL & "fum, "
                strSQL = strSQL & "id_usuario, "
                strSQL = strSQL & "unidad_empaque, "
                strSQL = strSQL & "capacidad_empaque, "
                strSQL = strSQL & "unidad_operacion, "
                strSQL = strSQL & "capacidad_operacion, "
                strSQL = strSQL & "codigobarra, "
                strSQL = strSQL & "Es_KIT, "
                strSQL = strSQL & "Inventariable)"
                strSQL = strSQL & "Values ("
                strSQL = strSQL & "@articulo,"
                strSQL = strSQL & "'ACTIVO',"
                ' The new codigo is computed by the server inside the same statement as the
                ' highest existing codigo plus one.
                strSQL = strSQL & "(Select max(codigo+1) from alm.Articulos ),"
                strSQL = strSQL & "@codigo_proveedor,"
                strSQL = strSQL & "@division,"
                strSQL = strSQL & "@depto,"
                strSQL = strSQL & "@familia,"
                strSQL = strSQL & "@nombre,"
                strSQL = strSQL & "'16',"
                strSQL = strSQL & "@marca,"
                strSQL = strSQL & "'PZA',"
                strSQL = strSQL & "'AC FIJO',"
                strSQL = strSQL & "'NACIONAL',"
                strSQL = strSQL & "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "', "
                strSQL = strSQL & "'',"
                strSQL = strSQL & "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "', "
                strSQL = strSQL & "@id_usuario,"
                strSQL = strSQL & "'PZA',"
                strSQL = strSQL & "1,"
                strSQL = strSQL & "'PZA',"
                strSQL = strSQL & "1,"
                strSQL = strSQL & "'',"
                strSQL = strSQL & "0,"
                strSQL = strSQL & "1 )"


                cmd = New SqlClient.SqlCommand(strSQL, Glb_cnnServer)
                cmd.Parameters.AddWithValue("@articulo", "M" & Trim(TxtSerie.Text))
                cmd.Parameters.AddWithValue("@codigo_proveedor", Trim(TxtSerie.Text))
                ' Clasificacion 1 takes division, depto and familia from the "Mnueva" boxes; any
                ' other value takes them from the "Musada" boxes. CmdAceptar validates using the
                ' same rule.
                If CboClasificacion.SelectedValue = 1 Then
                    cmd.Parameters.AddWithValue("@division", txtDivisionMnueva.Text.Trim())
                    cmd.Parameters.AddWithValue("@depto", txtDeptoMnueva.Text.Trim())
                    cmd.Parameters.AddWithValue("@familia", txtFamiliaMnueva.Text.Trim())
                Else
                    cmd.Parameters.AddWithValue("@division", txtDivisionMusada.Text.Trim())
                    cmd.Parameters.AddWithValue("@depto", txtDeptoMusada.Text.Trim())
                    cmd.Parameters.AddWithValue("@familia", txtFamiliaMusada.Text.Trim())
                End If
                ' The article name joins type, brand, model and serial with single spaces; for
                ' example, type "T", brand "B", model "M1" and serial "123" give "T B M1 123". The
                ' type and serial are not trimmed here.
                cmd.Parameters.AddWithValue("@nombre", CboTipoMaquinaria.Text & " " & CboMarca.Text.Trim() & " " & CboModelo.Text.Trim() & " " & TxtSerie.Text)
                cmd.Parameters.AddWithValue("@marca", CboMarca.SelectedValue)
                ' The article's id_usuario comes from Glb_Usuario, while the Maquinaria row above
                ' uses Glb_Id_Usuario.
                cmd.Parameters.AddWithValue("@id_usuario", Trim(Glb_Usuario))
                cmd.Transaction = sqlTran
                cmd.ExecuteNonQuery()
            Else
                strSQL = ""

                ' For an existing article only the classification, fum and id_usuario change; its
                ' name, code, status and other columns stay as they were.
                strSQL = strSQL & " Update alm.Articulos Set "
                strSQL = strSQL & " division   = @division, "
                strSQL = strSQL & " depto      = @depto, "
                strSQL = strSQL & " familia    = @familia, "
                strSQL = strSQL & " fum        = @fum, "
                strSQL = strSQL & " id_usuario = @id_usuario "

                strSQL = strSQL & " Where Articulo = @articulo "
                Dim cmd2 As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, Glb_cnnServer)
                If CboClasificacion.SelectedValue = 1 Then
                    cmd2.Parameters.AddWithValue("@division", txtDivisionMnueva.Text.Trim())
                    cmd2.Parameters.AddWithValue("@depto", txtDeptoMnueva.Text.Trim())
                    cmd2.Parameters.AddWithValue("@familia", txtFamiliaMnueva.Text.Trim())
                Else
                    cmd2.Parameters.AddWithValue("@division", txtDivisionMusada.Text.Trim())
                    cmd2.Parameters.AddWithValue("@depto", txtDeptoMusada.Text.Trim())
                    cmd2.Parameters.AddWithValue("@familia", txtFamiliaMusada.Text.Trim())
                End If
                cmd2.Parameters.AddWithValue("@fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
                cmd2.Parameters.AddWithValue("@id_usuario", Trim(Glb_Usuario))
                cmd2.Parameters.AddWithValue("@articulo", "M" & Trim(TxtSerie.Text))
                cmd2.Transaction = sqlTran
                cmd2.ExecuteNonQuery()

            End If
        End If

        ' The commit happens only after both the machine statement and the article statement
        ' succeed; Exit Function keeps execution from falling into the handler below.
        sqlTran.Commit()
        Exit Function
' Reached on any error after On Error GoTo. The transaction, once begun, is undone and the caller
' sees False, so the form is not reset.
L0:
        Me.Cursor = Cursors.Default
        If Not sqlTran Is Nothing Then sqlTran.Rollback()
        InsertarMaquinaria = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( InsertarMaquinaria )")
    End Function

    ''' <summary>
    ''' Needs at least one grid row and a supervisor grant for MODIFICA_MAQUINARIA. frmSupervisor
    ''' reports the grant through the global Supervisor, which is set back to "NO" at once so the
    ''' next operation asks again.
    ''' </summary>
    Private Sub CmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click

        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If

        frmSupervisor.txtPermisoAutorizacion.Text = "MODIFICA_MAQUINARIA"
        frmSupervisor.ShowDialog()
        If Supervisor <> "SI" Then
            MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Moficiar Registro ) ", vbCritical, "Permiso Denegado")
            Exit Sub
        Else
            Supervisor = "NO"
        End If

        ' Value 2 makes CmdAceptar confirm and then call Modificar.
        iAccion = 2 'Modificar Registro
        ' The id is read from column 0 of the row holding the current cell; the string is kept in
        ' iId_Maquinaria and passed to TraerDatos, whose parameter is an Integer.
        iId_Maquinaria = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString() 'Identificador del Producto de Datagrid 
        ' On success the fields are enabled for editing and the action buttons are disabled, so
        ' that only Aceptar or the options remain available.
        If TraerDatos(iId_Maquinaria) = True Then
            ActivaControles()
            SSTab.SelectedTab = TabDatos
            ActivaOpciones()
            DesActivaAcciones()
            Text = My.Application.Info.ProductName & "( Modificar Maquinaria : " & iId_Maquinaria & " )"
        Else
            MsgBox("La Maquinaria : " & iId_Maquinaria & " No Ha Sido Localizada, Refresca Los Datos", vbCritical, "Registro no Localizado")
        End If

    End Sub
    ''' <summary>
    ''' Same flow as the client picker on the data tab, but it fills the filter boxes, puts a
    ''' leading space before the name and then moves focus to CmdRefrescar.
    ''' </summary>
    Private Sub cmdBuscaClienteFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaClienteFiltro.Click
        On Error Resume Next
        frmSelCliente.ShowDialog()
        txtId_ClienteFiltro.Text = Glb_IdCliente
        txtClienteFiltro.Text = " " & TraeCliente(Trim(txtId_ClienteFiltro.Text))
        txtId_ClienteFiltro.Text = Glb_IdCliente
        CmdRefrescar.Focus()
    End Sub

    ''' <summary>
    ''' For insert (1) and modify (2), each required field is checked in turn and the first failure
    ''' stops the handler. For owned units, the warehouse family is checked as well. The handler
    ''' then dispatches on iAccion.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        If iAccion = 1 Or iAccion = 2 Then

            If Len(Trim(CboTipoMaquinaria.Text)) <= 0 Then
                MsgBox("El Tipo de Maquinaria es obligatoria Para Realizar el alta, Verifica la informacion", vbInformation, "Tipo Maquinaria Incorrecta")
                Exit Sub
            End If

            If Len(Trim(CboMarca.Text)) <= 0 Then
                MsgBox("La Marca es obligatoria Para Realizar el alta, verifica la informacion", vbInformation, "Marca Incorrecta")
                Exit Sub
            End If

            If Len(Trim(CboModelo.Text)) <= 0 Then
                MsgBox("El Modelo  es obligatorio Para Realizar el alta, Verifica la informacion", vbInformation, "Modelo Incorrecto")
                Exit Sub
            End If

            If Len(Trim(TxtId_Cliente.Text)) <= 0 Then
                MsgBox("El cliente Especificado es obligatoria para realizar el alta, Verifica la informacion", vbInformation, "Cliente Incorrecto")
                Exit Sub
            End If

            If Trim(TxtSerie.Text) = "" Then
                MsgBox("El numero de Serie de la Maquina es obligatorio , Verifica la informacion", vbInformation, "Serie Incorrecta")
                Exit Sub
            End If

            If chk_EsPropia.Checked = True Then
                ' For owned units, the family in the set chosen by the classification (1 means
                ' "Mnueva", anything else means "Musada") must not be blank.
                If IIf(CboClasificacion.SelectedValue = 1, txtFamiliaMnueva.Text, txtFamiliaMusada.Text).Trim().Length <= 0 Then
                    MsgBox("Debes seleccionar la familia de la estructura de almacen a la que corresponde el articulo que se generara", vbInformation, "Familia de Articulo Incorrecta")
                    Exit Sub
                Else
                    If CboClasificacion.SelectedValue = 1 Then
                        ' A family whose text contains "XX" in any letter case is rejected the
                        ' same way as a blank one.
                        If (txtFamiliaMnueva.Text.ToUpper.Contains("XX") = True) Or ((txtFamiliaMnueva.Text.Trim = "")) Then
                            MsgBox("Debes seleccionar la familia de la estructura de almacen a la que corresponde el articulo que se generara", vbInformation, "Familia de Articulo Incorrecta")
                            Exit Sub
                        End If
                    Else
                        If (txtFamiliaMusada.Text.ToUpper.Contains("XX") = True) Or ((txtFamiliaMusada.Text.Trim = "")) Then
                            MsgBox("Debes seleccionar la familia de la estructura de almacen a la que corresponde el articulo que se generara", vbInformation, "Familia de Articulo Incorrecta")
                            Exit Sub
                        End If
                    End If

                    Dim division As String = ""
                    Dim depto As String = ""
                    Dim familia As String = ""
                    If CboClasificacion.SelectedValue = 1 Then
                        division = txtDivisionMnueva.Text.Trim()
                        depto = txtDeptoMnueva.Text.Trim()
                        familia = txtFamiliaMnueva.Text.Trim()
                    Else
                        division = txtDivisionMusada.Text.Trim()
                        depto = txtDeptoMusada.Text.Trim()
                        familia = txtFamiliaMusada.Text.Trim()
                    End If


                    If Len(familia) > 0 Then

                        ' The catalog's structure for the family is compared with "division /
                        ' depto". For example, division "D1" and depto "P2" give "D1 / P2", and
                        ' the comparison ignores case.
                        Dim estructuraAlmacenCatalogo As String = EstructuraAlmacenDeLaFamilia(familia)

                        Dim msg As String = ""
                        ' An empty result means the family is not in the catalog, and a differing
                        ' result means the model's classification disagrees with it; in both cases
                        ' the user is warned but may still continue.
                        If Len(estructuraAlmacenCatalogo) = 0 Then

                            msg = "La familia " & familia & " no esta dada de alta en el catalogo de familias de almacen." & vbCrLf & vbCrLf
                            msg = msg & "El articulo de esta maquina quedara con una clasificacion que contabilidad no podra afectar." & vbCrLf & vbCrLf
                            msg = msg & "Continuar de todos modos ?"

                        ElseIf UCase(estructuraAlmacenCatalogo) <> UCase(division & " / " & depto) Then                        'Revision del catalogo de Familias
                            msg = "La clasificacion de almacen del modelo NO coincide con el catalogo de familias:" & vbCrLf & vbCrLf
                            msg = msg & "     El modelo dice   : " & division & " / " & depto & " / " & familia & vbCrLf
                            msg = msg & "     El catalogo dice : " & estructuraAlmacenCatalogo & " / " & familia & vbCrLf & vbCrLf
                            msg = msg & "El articulo se creara con lo que dice el modelo, y contabilidad puede no poder hacerle la afectacion de almacen." & vbCrLf & vbCrLf
                            msg = msg & "Lo correcto es corregir la clasificacion del MODELO en el catalogo de Modelos de Maquinaria." & vbCrLf & vbCrLf
                            msg = msg & "Continuar de todos modos ?"
                        End If

                        If Len(msg) > 0 Then
                            ' vbDefaultButton2 makes No the default, so pressing Enter cancels the
                            ' save.
                            If MsgBox(msg, vbQuestion + vbCritical + vbYesNo + vbDefaultButton2, "Clasificacion de Almacen Inconsistente") = vbNo Then
                                Exit Sub
                            End If
                        End If
                    End If

                End If
            End If

        End If

        ' Each branch that succeeds resets the form, restores the button states, returns to the
        ' catalog tab and refreshes the grid. When an insert, modify or delete fails, the form
        ' stays on the data tab with the entered values.
        Select Case iAccion
            Case 1
                If InsertarMaquinaria() = True Then
                    MsgBox("La Maquinaria  Ha Sido Dado De Alta Satisfactoriamente", vbInformation, "Alta de Maquinaria")
                    Reset()

                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()

                    SSTab.SelectedTab = TabCatalogo
                    RellenaGrid()
                End If

            Case 2
                ' Modification asks for confirmation first, and answering No leaves the form as it
                ' is.
                If MsgBox("Deseas Modificar La Maquinaria con ID: " & TxtId_Maquinaria.Text & " ?", vbQuestion + vbYesNo, "Confirmar") = vbNo Then Exit Sub
                If Modificar(Trim(TxtId_Maquinaria.Text)) = True Then
                    MsgBox("Los Datos se Actualizaron Satisfactoriamente ", vbInformation, "Actualizacion de Datos de Maquinaria ")
                    Reset()

                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()

                    SSTab.SelectedTab = TabCatalogo
                    RellenaGrid()
                End If

            ' Case 3 comes from Consultar, which loads a record read-only, so Aceptar only returns
            ' to the catalog without saving anything.
            Case 3
                Reset()

                SSTab.SelectedTab = TabCatalogo

                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()

                RellenaGrid()
            Case 4
                ' Deletion needs its own supervisor grant, ELIMINAR_MAQUINARIA, checked and reset
                ' the same way as in CmdModificar.
                frmSupervisor.txtPermisoAutorizacion.Text = "ELIMINAR_MAQUINARIA"
                frmSupervisor.ShowDialog()
                If Supervisor <> "SI" Then
                    MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Eliminar Registro ) ", vbCritical, "Permiso Denegado")
                    Exit Sub
                Else
                    Supervisor = "NO"
                End If

                ' Eliminar receives Id_Maquinaria, the variable that CmdConsultar sets, not
                ' iId_Maquinaria, which CmdModificar sets.
                If Eliminar(Id_Maquinaria) = True Then
                    MsgBox("La Maquinaria con ID : " & TxtId_Maquinaria.Text & " Ha Sido Eliminado Correctamente", vbInformation, "Maquinaria Eliminada")
                    Reset()
                    SSTab.SelectedTab = TabCatalogo
                    DesActivaControles()

                    ActivaAcciones()
                    DesActivaOpciones()
                    RellenaGrid()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Sets iAccion back to 0 before disposing the form.
    ''' </summary>
    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        iAccion = 0
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A blank filter id clears both boxes; otherwise the name is looked up again, this time
    ''' without the leading space the filter button adds. On Error Resume Next hides any lookup
    ''' failure.
    ''' </summary>
    Private Sub txtId_ClienteFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId_ClienteFiltro.LostFocus
        On Error Resume Next
        If txtId_ClienteFiltro.Text.Trim.Length <= 0 Then
            txtId_ClienteFiltro.Text = ""
            txtClienteFiltro.Text = ""
        Else
            txtClienteFiltro.Text = TraeCliente(Trim(txtId_ClienteFiltro.Text))
        End If
    End Sub
    ''' <summary>
    ''' Loads the selected record like CmdModificar, but it needs no supervisor grant and leaves the
    ''' fields disabled, so the data can only be viewed.
    ''' </summary>
    Private Sub CmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdConsultar.Click

        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If

        ' Value 3 makes CmdAceptar simply return to the catalog, and Id_Maquinaria set here is
        ' also the id that the delete branch uses.
        iAccion = 3 'Consultar Actividades
        Id_Maquinaria = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString() 'Identificador del Producto de Datagrid 
        If TraerDatos(Id_Maquinaria) = True Then

            DesActivaControles()
            SSTab.SelectedTab = TabDatos
            ActivaOpciones()
            DesActivaAcciones()

            Text = My.Application.Info.ProductName & "( Consultando Maquinaria " & Trim(Id_Maquinaria) & " )"
        Else
            MsgBox("El Registro de la Maquinaria ID : " & Trim(Id_Maquinaria) & " No Ha Sido Localizada, Refresca Los Datos", vbCritical, "Registro no Localizado")
        End If
    End Sub

End Class
