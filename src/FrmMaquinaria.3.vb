' Maintains machinery records for a Windows form against the shared SQL Server connection in
' Conexiones.Glb_cnnServer. Modificar updates a machine row and, when chk_EsPropia is checked,
' keeps a matching warehouse article in alm.Articulos in the same transaction, updating it or
' inserting it if none exists. Eliminar marks a machine inactive, and RellenaGrid lists only
' active machines, so a deleted record drops out of the grid on the next refresh. The new-record
' handler and the client-id LostFocus handler fill form controls that Modificar later reads; the
' client id "000000" sets the flag that drives the article step.
Imports System.Data.SqlClient

Partial Public Class FrmMaquinaria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only after every statement in the transaction has run and been committed. A
    ''' missing machine row, a blocked classification or any runtime error ends in the L1 handler or
    ''' the early return with False, and no changes are kept.
    ''' </summary>
    Private Function Modificar(ByVal IdMaquinaria As Integer) As Boolean
        On Error GoTo L1
        Conexiones.Glb_cnnServer.Dispose()

        Dim Trans As SqlClient.SqlTransaction

        ' Every command below joins this transaction through its Transaction property, so the
        ' machine update and the article upsert commit or roll back together.
        Trans = Conexiones.Glb_cnnServer.BeginTransaction
        Dim sSQL As String
        Dim bTrans As Boolean
        Dim bImagen() As Byte

        ' The picture is converted to bytes once and reused for the image parameter of up to three
        ' commands, so the machine row and its article store the same image.
        If Not IsNothing(PictureBox1.Image) Then
            bImagen = Conexiones.ImageToByteArray(PictureBox1.Image)
        Else
            bImagen = Nothing
        End If

        bTrans = False

        sSQL = ""

        sSQL += " Update  Maquinaria Set "
        sSQL += " id_cliente    = @id_cliente ,"
        sSQL += " Serie     = @Serie ,"
        sSQL += " SerieMotor     =@SerieMotor ,"
        sSQL += " SerieTransmision  =@SerieTransmision ,"
        ' The articulo column is only written for own machines; for others its stored value is
        ' left as it was.
        If chk_EsPropia.Checked Then
            sSQL += " articulo  =  @articulo ,"
        End If
        sSQL += " imagen         =@imagen ,"
        sSQL += " Id_Marca      = @Id_Marca ,"
        sSQL += " Id_Modelo     = @Id_Modelo ,"
        sSQL += " Comentarios   = @Comentarios ,"
        sSQL += " Id_usuario    = @Id_usuario, "
        sSQL += " Es_Propia     = @Es_Propia ,"
        sSQL += " Clasificacion = @Clasificacion ,"
        sSQL += " Fum         =@Fum "
        sSQL += " Where Id_Maquinaria =@Id_Maquinaria "
        Dim cmd As SqlCommand = New SqlCommand(sSQL, Conexiones.Glb_cnnServer)

        cmd.Parameters.AddWithValue("@id_cliente", Trim(TxtId_Cliente.Text))
        cmd.Parameters.AddWithValue("@Serie", Trim(TxtSerie.Text))
        cmd.Parameters.AddWithValue("@SerieMotor", Trim(txtSerieMotor.Text))
        cmd.Parameters.AddWithValue("@SerieTransmision", Trim(txtSerieTransmision.Text))
        If chk_EsPropia.Checked Then
            ' The article key is "M" plus the upper-cased, trimmed serial, so a serial of " ab12 "
            ' gives "MAB12".
            cmd.Parameters.AddWithValue("@articulo", "M" & Trim(TxtSerie.Text.ToUpper))
        End If
        cmd.Parameters.AddWithValue("@Id_Marca", CboMarca.SelectedValue)
        cmd.Parameters.AddWithValue("@Id_Modelo", CboModelo.SelectedValue)
        cmd.Parameters.AddWithValue("@Comentarios", Trim(TxtComentarios.Text))
        cmd.Parameters.AddWithValue("@Id_usuario", Trim(Glb_Id_Usuario))
        ' The check box is stored as 1 or 0 in Es_Propia.
        cmd.Parameters.AddWithValue("@Es_Propia", IIf(chk_EsPropia.Checked, 1, 0))
        cmd.Parameters.AddWithValue("@Clasificacion", Trim(CboClasificacion.SelectedValue))
        cmd.Parameters.AddWithValue("@Id_Maquinaria", IdMaquinaria)
        ' The modification stamp is sent as text in year/month/day order with 24-hour time.
        cmd.Parameters.AddWithValue("@fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        ' With no picture the column is set to DBNull, so clearing the PictureBox also clears the
        ' stored image.
        If IsNothing(bImagen) Then
            cmd.Parameters.Add("@Imagen", SqlDbType.Image).Value = DBNull.Value
        Else
            cmd.Parameters.Add("@Imagen", SqlDbType.Image).Value = bImagen

        End If


        cmd.Transaction = Trans

        ' Zero affected rows means no machine has this IdMaquinaria; the transaction is rolled
        ' back and the method returns False before any article work.
        If cmd.ExecuteNonQuery <= 0 Then
            Trans.Rollback()
            MsgBox("Ocurrió Un Error Al Actualizar los Datos", MsgBoxStyle.Critical, "Error En Proceso de Actualización")
            Return bTrans
        End If

        If chk_EsPropia.Checked Then
            ' Classification 1 reads the three "Mnueva" text boxes and any other value reads the
            ' "Musada" ones. The three codes are joined and searched for "X": division "01", depto
            ' "X2" and familia "300" give "01X2300", InStr returns 3, and the article step is
            ' refused.
            If InStr(IIf(CboClasificacion.SelectedValue = 1, txtDivisionMnueva.Text & txtDeptoMnueva.Text & txtFamiliaMnueva.Text, txtDivisionMusada.Text & txtDeptoMusada.Text & txtFamiliaMusada.Text), "X") > 0 Then
                MsgBox("Reviza la Clasificacion de la Maquinaria para generar el articulo de Almacen [Division,Depto,Familia] , en el catalogo del modelo especificado", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Clasificacion del Modelo de la Maquina no Valido")
                ' Jumping to L1 rolls back the transaction, so the machine update already run
                ' above is undone as well.
                GoTo L1
            End If
            'actualizando el articulo
            sSQL = "Update alm.Articulos set "
            ' Both branches build the same SQL text; the classification only changes which text
            ' boxes supply the parameter values below.
            If CboClasificacion.SelectedValue = 1 Then
                sSQL += "division =@division ,"
                sSQL += "depto=@depto ,"
                sSQL += "familia=@familia ,"
            Else
                sSQL += "division =@division ,"
                sSQL += "depto=@depto ,"
                sSQL += "familia=@familia,"
            End If


            sSQL += " imagen         =@imagen ,"
            sSQL += "nombre =@nombre "
            sSQL += " Where Articulo =@Articulo "
            ' The update targets the article by its key, so it affects zero rows when this serial
            ' has no article yet.
            Dim cmarticulo As SqlCommand = New SqlCommand(sSQL, Conexiones.Glb_cnnServer)
            If CboClasificacion.SelectedValue = 1 Then
                cmarticulo.Parameters.AddWithValue("@division", Trim(txtDivisionMnueva.Text))
                cmarticulo.Parameters.AddWithValue("@depto", Trim(txtDeptoMnueva.Text))
                cmarticulo.Parameters.AddWithValue("@familia", Trim(txtFamiliaMnueva.Text))
            Else
                cmarticulo.Parameters.AddWithValue("@division", Trim(txtDivisionMusada.Text))
                cmarticulo.Parameters.AddWithValue("@depto", Trim(txtDeptoMusada.Text))
                cmarticulo.Parameters.AddWithValue("@familia", Trim(txtFamiliaMusada.Text))
            End If
            ' The article name joins type, brand, model and serial with single spaces, in the form
            ' "Tipo Marca Modelo Serie".
            cmarticulo.Parameters.AddWithValue("@nombre", Trim(CboTipoMaquinaria.Text & " " & CboMarca.Text.Trim() & " " & CboModelo.Text.Trim() & " " & TxtSerie.Text))
            cmarticulo.Parameters.AddWithValue("@Articulo", Trim("M" & TxtSerie.Text.ToUpper))
            If IsNothing(bImagen) Then
                cmarticulo.Parameters.Add("@Imagen", SqlDbType.Image).Value = DBNull.Value
            Else
                cmarticulo.Parameters.Add("@Imagen", SqlDbType.Image).Value = bImagen

            End If
            cmarticulo.Transaction = Trans

            ' When the update found no article, one is inserted instead, which gives
            ' update-or-insert behaviour keyed on "M" plus the serial.
            If cmarticulo.ExecuteNonQuery <= 0 Then
                'creando el articulo
                sSQL = "Insert alm.Articulos ("
                sSQL += "articulo, "
                sSQL += "estatus, "
                sSQL += "codigo, "
                sSQL += "CodigoProveedor, "
                sSQL += "division, "
                sSQL += "depto, "
                sSQL += "familia, "
                sSQL += "nombre, "
                sSQL += "iva, "
                sSQL += "marca, "
                sSQL += "unidadvta, "
                sSQL += "tipo, "
                sSQL += "origen, "
                sSQL += "fecha, "
                sSQL += "NombreIngles, "
                sSQL += "fum, "
                sSQL += "id_usuario, "
                sSQL += "unidad_empaque, "
                sSQL += "capacidad_empaque, "
                sSQL += "unidad_operacion, "
                sSQL += "capacidad_operacion, "
                sSQL += "codigobarra, "
                sSQL += "Es_KIT, "
                sSQL += "Imagen,      "
                sSQL += "Inventariable)"
                sSQL += "Values ("
                sSQL += "@articulo, "
                sSQL += "@estatus, "
                ' The new code is one more than the highest existing code; if the largest codigo
                ' is 1500, the new article gets 1501.
                sSQL += "(Select max(codigo+1) from alm.Articulos ), "
                sSQL += "@CodigoProveedor, "
                sSQL += "@division, "
                sSQL += "@depto, "
                sSQL += "@familia, "
                sSQL += "@nombre, "
                sSQL += "@iva, "
                sSQL += "@marca, "
                sSQL += "@unidadvta, "
                sSQL += "@tipo, "
                sSQL += "@origen, "
                sSQL += "@fecha, "
                sSQL += "@NombreIngles, "
                sSQL += "@fum, "
                sSQL += "@id_usuario, "
                sSQL += "@unidad_empaque, "
                sSQL += "@capacidad_empaque, "
                sSQL += "@unidad_operacion, "
                sSQL += "@capacidad_operacion, "
                sSQL += "@codigobarra, "
                sSQL += "@Es_KIT, "
                sSQL += "@Imagen,      "
                sSQL += "@Inventariable)"


                Dim comando As SqlCommand = New SqlCommand(sSQL, Conexiones.Glb_cnnServer)
                ' Unlike the update above, this key is built from the serial without upper-casing
                ' it.
                comando.Parameters.AddWithValue("@Articulo", "M" & Trim(TxtSerie.Text))
                comando.Parameters.AddWithValue("@estatus", "ACTIVO")
                comando.Parameters.AddWithValue("@CodigoProveedor", Trim(TxtSerie.Text))
                If CboClasificacion.SelectedValue = 1 Then
                    comando.Parameters.AddWithValue("@division", txtDivisionMnueva.Text.Trim)
                    comando.Parameters.AddWithValue("@depto", txtDeptoMnueva.Text.Trim)
                    comando.Parameters.AddWithValue("@familia", txtFamiliaMnueva.Text.Trim)

                Else
                    comando.Parameters.AddWithValue("@division", txtDivisionMusada.Text.Trim)
                    comando.Parameters.AddWithValue("@depto", txtDeptoMusada.Text.Trim)
                    comando.Parameters.AddWithValue("@familia", txtFamiliaMusada.Text.Trim)
                End If
                comando.Parameters.AddWithValue("@nombre", CboTipoMaquinaria.Text & " " & CboMarca.Text.Trim() & " " & CboModelo.Text.Trim() & " " & TxtSerie.Text)
                ' A blank IVA box is sent as 0; otherwise the box text is passed through as
                ' entered.
                comando.Parameters.AddWithValue("@iva", IIf(Len(Trim(txtIVA.Text)) <= 0, 0, txtIVA.Text))
                comando.Parameters.AddWithValue("@marca", CboMarca.SelectedValue)
                comando.Parameters.AddWithValue("@unidadvta", "PZA")
                comando.Parameters.AddWithValue("@tipo", "AC FIJO")
                comando.Parameters.AddWithValue("@origen", "NACIONAL")
                comando.Parameters.AddWithValue("@fecha", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
                comando.Parameters.AddWithValue("@NombreIngles", "")
                comando.Parameters.AddWithValue("@fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
                ' The insert records Glb_Usuario, while the machine update above records
                ' Glb_Id_Usuario.
                comando.Parameters.AddWithValue("@id_usuario", Trim(Glb_Usuario))
                comando.Parameters.AddWithValue("@unidad_empaque", "PZA")
                comando.Parameters.AddWithValue("@capacidad_empaque", 1)
                comando.Parameters.AddWithValue("@unidad_operacion", "PZA")
                comando.Parameters.AddWithValue("@capacidad_operacion", 1)
                comando.Parameters.AddWithValue("@codigobarra", "")
                comando.Parameters.AddWithValue("@Es_KIT", 0)
                If IsNothing(bImagen) Then
                    comando.Parameters.Add("@Imagen", SqlDbType.Image).Value = DBNull.Value
                Else
                    comando.Parameters.Add("@Imagen", SqlDbType.Image).Value = bImagen

                End If
                comando.Parameters.AddWithValue("@Inventariable", 1)
                comando.Transaction = Trans
                ' The insert's row count is not checked; the commit below follows once it runs
                ' without an error.
                comando.ExecuteNonQuery()

            End If
        End If

        Trans.Commit()
        Return True

' Reached by a runtime error or by the classification check. The cursor is restored, the
' transaction is rolled back and Err.Description is shown before returning False.
L1:
        Me.Cursor = Cursors.Default
        If Not Trans Is Nothing Then Trans.Rollback()
        bTrans = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ActualizaMaquinaria )")
        Return bTrans


    End Function

    ''' <summary>
    ''' Performs a soft delete by setting estatus to 0 rather than removing the row. RellenaGrid
    ''' filters on Estatus = 1, so the machine disappears from the list but its data stays in the
    ''' table.
    ''' </summary>
    Private Function Eliminar(ByVal Id As Integer) As Boolean
        Dim SQL As String
        Try
            SQL = " Update  Maquinaria set estatus = 0 "
            SQL = SQL + " Where Id_Maquinaria = @Id"
            Dim comando As SqlCommand = New SqlCommand(SQL, Conexiones.Glb_cnnServer)
            comando.Parameters.AddWithValue("@Id", Id)
            ' Zero affected rows means the Id did not match a machine, which is reported as a
            ' failure.
            If comando.ExecuteNonQuery <= 0 Then
                MsgBox("No Se Pudo Eliminar El Registro ", MsgBoxStyle.Critical, "Error Elimina Maquinaria")
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            ' Errors are shown to the user and turned into a False result, so callers only need to
            ' check the return value.
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( EliminaMaquinaria )")
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Returns "Division / Depto" for a warehouse family, with trailing spaces removed from each
    ''' part. Division "01   " and Depto "20" give "01 / 20". Blank input, a family with no row, a
    ''' NULL result or any error all give an empty string.
    ''' </summary>
    Private Function EstructuraAlmacenDeLaFamilia(ByVal sFam As String) As String
        On Error GoTo L0
        ' Blank input returns early, so no query is sent for an empty family code.
        If Len(Trim(sFam)) <= 0 Then
            Return ""
        End If

        Dim SQL As String

        SQL = " Select Top 1 RTrim(Division) + ' / ' + RTrim(Depto) From alm.Familias Where Familia = @Familia"
        Dim cmd As New SqlCommand(SQL, Conexiones.Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Familia", Trim(sFam))
        Dim obj As Object
        obj = cmd.ExecuteScalar
        ' ExecuteScalar returns Nothing when no row matches and DBNull when the concatenation is
        ' NULL; both cases map to an empty string.
        If IsNothing(obj) Then
            Return ""
        Else
            If IsDBNull(obj) Then
                Return ""
            End If
        End If

        Return Trim(obj)

' Any error during the lookup is absorbed here and reported as an empty string, never as an
' exception.
L0:
        Return ""
    End Function

    ''' <summary>
    ''' Builds a query over active machines, appends one parameterised condition per filled filter,
    ''' and reloads Grid row by row. Each row is colour-coded by cost, labour hours and
    ''' conditioning, and a yellow blank row is added at the end.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo L0
        Dim SQL As String = ""
        SQL += " Select M.id_Maquinaria,   "

        ' Missing costs become 0, and CostoFinal is their sum: a purchase cost of 1000 with 250 of
        ' conditioning gives 1250.
        SQL += " M.id_Cliente, M.Articulo,Coalesce(M.CostoCompra,0) as CostoCompra ,Coalesce(M.Acondicionamiento,0) as Acondicionamiento,Coalesce(M.CostoCompra,0) + Coalesce(M.Acondicionamiento,0) as CostoFinal , Coalesce(M.Oc,'') as OC, Coalesce(M.RecPEd,'') as RecPed,M.Imagen,"
        SQL += " Coalesce(M.Hrs_MO,0) as Hrs_MO,"
        ' The last location comes from the newest movement, ordered by date descending, whose
        ' linked inspection has a non-blank TipoTransporte; machines with no such movement get an
        ' empty string.
        SQL += " Coalesce((Select Top 1 I.A + ' ' + I.ACiudad + ', ' + I.AEdo + ', '+ I.APais  From  MovimientosMaquinaria U "
        SQL += " Inner Join InspeccionMaq I On U.SerieCheckList = I.Serie and U.FolioCheckList= I.Folio"
        SQL += " Where U.Id_Maquinaria = M.Id_Maquinaria  and Len(rTrim(I.TipoTransporte)) >0 order by U.Fecha desc"
        SQL += " ),'') as UltimaUbicacion,"
        SQL += " M.Serie,Coalesce(M.SerieMotor,'') as SerieMotor,Coalesce(M.SerieTransmision,'') as SerieTransmision ,"
        SQL += " M.id_Marca,   "
        SQL += " M.id_Modelo,  "
        SQL += " M.Comentarios,"
        SQL += " M.FechaAlta,  "
        SQL += " M.id_usuario, "
        SQL += " M.Fum,        "
        SQL += " C.nombre as Cliente,  "
        SQL += " M2.Marca,     "
        SQL += " M3.Modelo,    "
        SQL += " M3.Id_TipoMaquinaria, "
        SQL += " T.TipoMaquinaria ,    "
        SQL += " Coalesce(u.Usuario,'')Usuario"
        SQL += " From Maquinaria M     "
        SQL += " inner join  Clientes C on M.id_cliente            = C.Id_cliente      "
        SQL += " inner join Marcas M2 on M.id_marca                = M2.Id_marca       "
        SQL += " inner join ModeloMaquinaria  M3 on M.Id_Modelo    = M3.Id_modelo      "
        SQL += " inner join TipoMaquinaria T on T.Id_TipoMaquinaria= M3.Id_TipoMaquinaria "
        SQL += " left join Gob_Usuarios  U on U.id = M.id_usuario                "
        ' Id 0 is always excluded, and only rows with Estatus 1 are listed, so records
        ' soft-deleted by Eliminar are hidden.
        SQL += " Where M.Id_Maquinaria <> 0    AND                                        "
        SQL += " M.Estatus = 1  "

        ' The command is created before the SQL text is finished so each filter can add its
        ' parameter while appending its condition.
        Dim cmd As New SqlClient.SqlCommand

        If Not Trim(TxtIdMaquinariaFiltro.Text) = "" Then
            SQL += " And M.id_Maquinaria  = @IdMaquinariaFiltro "
            cmd.Parameters.AddWithValue("@IdMaquinariaFiltro", Trim(TxtIdMaquinariaFiltro.Text))
        End If

        If Not Trim(txtId_ClienteFiltro.Text) = "" Then
            SQL += " And M.id_cliente  = @IdClienteFiltro      "
            cmd.Parameters.AddWithValue("@IdClienteFiltro", Trim(txtId_ClienteFiltro.Text))
        End If

        If Not Trim(TxtSerieFiltro.Text) = "" Then
            ' The serial filter is a substring match: "12" finds both "A123" and "X912".
            SQL += " And M.Serie       Like('%' + @SerieFiltro + '%')     "
            cmd.Parameters.AddWithValue("@SerieFiltro", Trim(TxtSerieFiltro.Text))
        End If

        ' The brand filter is applied only when the selected value is neither "0" nor 0 and the
        ' combo text is not blank.
        If CboMarcaFiltro.SelectedValue <> "0" And CboMarcaFiltro.SelectedValue <> 0 And Not Trim(CboMarcaFiltro.Text) = "" Then
            SQL += " And M.id_marca    = @IdMarcaFiltro"
            cmd.Parameters.AddWithValue("@IdMarcaFiltro", CboMarcaFiltro.SelectedValue)
        End If

        If Not Trim(CboTipoMaquinariaFiltro.Text) = "TODOS" And Not Trim(CboTipoMaquinariaFiltro.Text) = "TODAS" And Not Trim(CboTipoMaquinariaFiltro.Text) = "" Then
            SQL += " And M3.id_TipoMaquinaria = @IdTipoMaquinariaFiltro"
            cmd.Parameters.AddWithValue("@IdTipoMaquinariaFiltro", CboTipoMaquinariaFiltro.SelectedValue)
        End If

        If Not Trim(CboModeloFiltro.Text) = "TODOS" And Not Trim(CboModeloFiltro.Text) = "TODAS" And Not Trim(CboModeloFiltro.Text) = "" Then
            SQL += " And M.id_modelo = @IdModeloFiltro"
            cmd.Parameters.AddWithValue("@IdModeloFiltro", CboModeloFiltro.SelectedValue)
        End If
        ' A classification value of 0 means no classification filter.
        If CboClasificacionFiltro.SelectedValue <> 0 Then
            SQL += " And M.Clasificacion= @ClasificacionFiltro"
            cmd.Parameters.AddWithValue("@ClasificacionFiltro", CboClasificacionFiltro.SelectedValue)
        End If
        ' When checked, only own machines are listed; when unchecked, own and other machines both
        ' appear.
        If chk_EsPropiaFiltro.Checked Then SQL += " And M.Es_Propia = 1"
        SQL += " Order By M.Id_Maquinaria                                                                  "


        cmd.CommandText = SQL
        cmd.Connection = Conexiones.Glb_cnnServer
        Dim rs As SqlClient.SqlDataReader
        ' The reader stays open on the shared connection until it is closed below or in the error
        ' handler.
        rs = cmd.ExecuteReader
        Dim cont As Integer = 0
        Barra.Value = 0
        Me.Cursor = Cursors.WaitCursor
        Grid.Rows.Clear()
        If rs.HasRows Then
            While rs.Read
                Dim sUsa As String
                ' The third column shows "Ver Foto" only when the row has an image; the image
                ' bytes themselves go into the second column.
                If IsDBNull(rs.Item("Imagen")) Then
                    sUsa = ""
                Else
                    sUsa = "Ver Foto"
                End If
                ' The column order here must match the grid's column layout, because values are
                ' added by position rather than by name.
                Grid.Rows.Add(Convert.ToInt32(rs.Item("Id_Maquinaria")),
                              rs.Item("imagen"),
                              sUsa, Format(rs.Item("FechaAlta"), "dd/MM/yyyy"),
                               Trim(rs.Item("Id_Cliente")),
                               Trim(rs.Item("Cliente")),
                               Trim(rs.Item("Marca")),
                               Trim(rs.Item("TipoMaquinaria")),
                               Trim(rs.Item("Modelo")),
                               Trim(rs.Item("Articulo")),
                                Trim(rs.Item("Serie")), Trim(rs.Item("SerieMotor")), Trim(rs.Item("SerieTransmision")),
                               Trim(rs.Item("OC")), Trim(rs.Item("RecPed")),
                               FormatCurrency(rs.Item("CostoCompra"), 2),
                               FormatCurrency(rs.Item("Acondicionamiento"), 2),
                               FormatCurrency(rs.Item("CostoFinal"), 2),
                               rs.Item("Hrs_MO"), Trim(rs.Item("UltimaUbicacion")),
                                Format(rs.Item("fum"), "dd/MM/yyyy HH:mm:ss"), Trim(rs.Item("Usuario")), Trim(rs.Item("Comentarios")))
                ' A purchase cost of zero or less marks the cost cell light coral, and a positive
                ' cost marks it light green; labour hours use the same colours, and conditioning
                ' uses gray or yellow.
                If CDbl(rs.Item("CostoCompra")) <= 0 Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColCosto").Style.BackColor = Color.LightCoral
                Else
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColCosto").Style.BackColor = Color.LightGreen
                End If
                If CDbl(rs.Item("Hrs_MO")) <= 0 Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColHrsMO").Style.BackColor = Color.LightCoral
                Else
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColHrsMO").Style.BackColor = Color.LightGreen
                End If
                If CDbl(rs.Item("Acondicionamiento")) <= 0 Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColAcondicionamiento").Style.BackColor = Color.LightGray
                Else
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColAcondicionamiento").Style.BackColor = Color.LightYellow
                End If
                cont = cont + 1
                ' Raising Maximum to the running count before incrementing keeps Value equal to
                ' Maximum, so Value never goes beyond Maximum.
                Barra.Maximum = cont
                Barra.Value = Barra.Value + 1

            End While
        End If

        ' A blank yellow row is always added after the data, even when no records match, and it is
        ' not included in the count shown in the title.
        Grid.Rows.Add("", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow
        ' The form title shows the product name and the number of data rows loaded.
        Me.Text = My.Application.Info.ProductName & " (" & cont & ") Registros Encontrados "
        Me.Cursor = Cursors.Default
        rs.Close()
        rs = Nothing

        Exit Sub

' On error the reader is closed if it was opened, the cursor is reset and the bar is filled before
' the message is shown.
L0:
        If Not rs Is Nothing Then rs.Close()
        rs = Nothing
        Me.Cursor = Cursors.Default
        Barra.Value = Barra.Maximum
        MsgBox(Err.Description, vbOKOnly, "Error ( RellenaGrid )")

    End Sub
    ''' <summary>
    ''' Reloads the grid with whatever filter values are currently on the form.
    ''' </summary>
    Private Sub CmdRefrescar_Click(sender As System.Object, e As System.EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Sets iAccion to 1 and prepares the form and its controls for entering a new machine, then
    ''' moves to the data tab.
    ''' </summary>
    Private Sub CmdNuevo_Click(sender As System.Object, e As System.EventArgs) Handles CmdNuevo.Click
        iAccion = 1
        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        Reset()
        SSTab.SelectedTab = TabDatos

        TxtUsuario.Text = Glb_Usuario
        ' Brand and type are set to their first entries before the models are loaded, because
        ' CargaModelosMaquinaria receives both selected values.
        CboMarca.SelectedIndex = 0
        CboTipoMaquinaria.SelectedIndex = 0
        CargaModelosMaquinaria(CboModelo, CboTipoMaquinaria.SelectedValue, CboMarca.SelectedValue, False)
        TxtFum.Text = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
        DpFecha.Value = Date.Now
        Me.Text = My.Application.Info.ProductName & " ( Nuevo Regsitro de Maquinaria )"
        TxtId_Cliente.Focus()

    End Sub
    ''' <summary>
    ''' Looks up the client name when the id box loses focus and sets the own-machine flag that
    ''' Modificar uses for the article step.
    ''' </summary>
    Private Sub TxtId_Cliente_LostFocus(sender As Object, e As System.EventArgs) Handles TxtId_Cliente.LostFocus
        ' Any error here, including one raised by the name lookup, is skipped, and the handler
        ' continues with the next line.
        On Error Resume Next
        If Not TxtId_Cliente.Text.Trim.Length > 0 Then
            TxtId_Cliente.Text = ""
            TxtNomCliente.Text = ""
            Exit Sub
        Else
            TxtNomCliente.Text = TraeCliente(Trim(TxtId_Cliente.Text))
            ' Only the exact id "000000" after trimming checks chk_EsPropia; any other non-blank
            ' id unchecks it.
            If TxtId_Cliente.Text.Trim = "000000" Then
                chk_EsPropia.Checked = True
            Else
                chk_EsPropia.Checked = False
            End If
        End If

    End Sub

End Class
