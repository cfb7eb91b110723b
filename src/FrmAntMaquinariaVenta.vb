' Edits the sale listing of one machine in the MaquinariaEnVenta table. On load, the form fills
' the location list and then looks up the row whose Id_MaquinariaEnVta equals the shared
' iId_Maquinaria. It shows that row's price, currency, year, hours, location and up to four
' photos. The shared Accion field carries the mode between calls: the lookup sets 1 when no row
' exists and 2 when one does, and the save button sends the fields to InsertarMaquinaria or
' ModificarMaquinaria to match. Four browse buttons load photos from disk into the picture boxes,
' and every save reads them back as byte arrays through ImageToByteArray on the shared connection
' Glb_cnnServer.
Imports System.Data.SqlClient

Public Class FrmAntMaquinariaVenta
    'Variables Locales 
    'Accion:    1 = Insertar
    '           2 = Modificar
    Private Shared Accion As Integer
    Private Sub btnbuscar_Click(sender As Object, e As EventArgs) Handles btnbuscar.Click
        Dim [OF] As New OpenFileDialog

        ' Three description and pattern pairs: jpg plus jpeg, png only, and all files. The first
        ' pair is the one selected when the dialog opens.
        [OF].Filter = "Image (*.jpg) |*.jpg;*.jpeg|(*.png) |*.png|(*.*) |*.* "

        If [OF].ShowDialog = DialogResult.OK Then
            Dim Previa As Image = pictureBox1.Image
            ' Image.FromFile keeps the file open for as long as the Image lives, so the chosen
            ' file stays locked until this image is disposed.
            pictureBox1.Image = Image.FromFile([OF].FileName)
            ' The old image is disposed only after the PictureBox already holds the new one, so
            ' the control never paints a disposed bitmap.
            If Previa IsNot Nothing Then Previa.Dispose()
            pictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnbuscar_Click, for PictureBox2, whose bytes are saved as ImgTrasera.
    ''' </summary>
    Private Sub btnbuscar2_Click(sender As Object, e As EventArgs) Handles btnbuscar2.Click
        Dim [OF] As New OpenFileDialog

        [OF].Filter = "Image (*.jpg) |*.jpg;*.jpeg|(*.png) |*.png|(*.*) |*.* "

        If [OF].ShowDialog = DialogResult.OK Then
            Dim Previa As Image = PictureBox2.Image
            PictureBox2.Image = Image.FromFile([OF].FileName)
            If Previa IsNot Nothing Then Previa.Dispose()
            PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnbuscar_Click, for PictureBox3, whose bytes are saved as ImgLateralDer.
    ''' </summary>
    Private Sub btnbuscar3_Click(sender As Object, e As EventArgs) Handles btnbuscar3.Click
        Dim [OF] As New OpenFileDialog

        [OF].Filter = "Image (*.jpg) |*.jpg;*.jpeg|(*.png) |*.png|(*.*) |*.* "

        If [OF].ShowDialog = DialogResult.OK Then
            Dim Previa As Image = PictureBox3.Image
            PictureBox3.Image = Image.FromFile([OF].FileName)
            If Previa IsNot Nothing Then Previa.Dispose()
            PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnbuscar_Click, for PictureBox4, whose bytes are saved as ImgLateralIzq.
    ''' </summary>
    Private Sub btnbuscar4_Click(sender As Object, e As EventArgs) Handles btnbuscar4.Click
        Dim [OF] As New OpenFileDialog

        [OF].Filter = "Image (*.jpg) |*.jpg;*.jpeg|(*.png) |*.png|(*.*) |*.* "

        If [OF].ShowDialog = DialogResult.OK Then
            Dim Previa As Image = PictureBox4.Image
            PictureBox4.Image = Image.FromFile([OF].FileName)
            If Previa IsNot Nothing Then Previa.Dispose()
            PictureBox4.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' Adds a new row keyed by TxtId_maquinaria and returns True. Any runtime error jumps through
    ''' On Error to Err_, which restores the cursor, shows Err.Description and returns False. An
    ''' empty picture box leaves its byte array as Nothing, which becomes a NULL column. For
    ''' example, with only the front photo loaded, ImgFrontal gets bytes and the other three image
    ''' columns are NULL.
    ''' </summary>
    Private Function InsertarMaquinaria() As Boolean

        'verifica ke no pase nada
        On Error GoTo Err_
        '
        Cursor = Cursors.WaitCursor
        '
        Existe = False

        Dim ImageBytes As Byte()
        Dim ImageBytes2 As Byte()
        Dim ImageBytes3 As Byte()
        Dim ImageBytes4 As Byte()

        Conexiones.Glb_cnnServer.Dispose()
        '
        '
        'instruccion sql
        Insert = ""

        If Not IsNothing(pictureBox1.Image) Then
            ImageBytes = ImageToByteArray(pictureBox1.Image)
        End If

        If Not IsNothing(PictureBox2.Image) Then
            ImageBytes2 = ImageToByteArray(PictureBox2.Image)
        End If

        If Not IsNothing(PictureBox3.Image) Then
            ImageBytes3 = ImageToByteArray(PictureBox3.Image)
        End If

        If Not IsNothing(PictureBox4.Image) Then
            ImageBytes4 = ImageToByteArray(PictureBox4.Image)
        End If

        Sql = ""
        Sql += " Insert into MaquinariaEnVenta "
        Sql += " (Id_MaquinariaEnVta, "
        Sql += " ImgFrontal, "
        Sql += " ImgTrasera, "
        Sql += " ImgLateralDer, "
        Sql += " ImgLateralIzq, "
        Sql += " Precio, "
        Sql += " Moneda, "
        Sql += " Anio, "
        Sql += " Horas, "
        Sql += " Ubicacion, "
        Sql += " Id_Usuario, "
        Sql += " Fum )"
        Sql += " Values ("
        Sql += "@Id_Maquinaria, "
        Sql += "@ImgFrontal, "
        Sql += "@ImgTrasera, "
        Sql += "@ImgLateralDer, "
        Sql += "@ImgLateralIzq, "
        Sql += "@Precio, "
        Sql += "@Moneda, "
        Sql += "@Anio, "
        Sql += "@Horas, "
        Sql += "@Ubicacion, "
        Sql += "@Id_Usuario, "
        Sql += "@Fum) "

        'ejecuta sql
        Dim insertCmd As SqlCommand = New SqlCommand(Sql, Glb_cnnServer)
        insertCmd.Parameters.AddWithValue("@Id_Maquinaria", TxtId_maquinaria.Text)

        ' The parameter type is fixed explicitly rather than inferred from the value, so the NULL
        ' branch and the byte-array branch send the same binary type.
        If IsNothing(ImageBytes) Then
            insertCmd.Parameters.Add("@ImgFrontal", SqlDbType.Image).Value = DBNull.Value
        Else
            insertCmd.Parameters.Add("@ImgFrontal", SqlDbType.Image).Value = ImageBytes
        End If

        If IsNothing(ImageBytes2) Then
            insertCmd.Parameters.Add("@ImgTrasera", SqlDbType.Image).Value = DBNull.Value
        Else
            insertCmd.Parameters.Add("@ImgTrasera", SqlDbType.Image).Value = ImageBytes2
        End If

        If IsNothing(ImageBytes3) Then
            insertCmd.Parameters.Add("@ImgLateralDer", SqlDbType.Image).Value = DBNull.Value
        Else
            insertCmd.Parameters.Add("@ImgLateralDer", SqlDbType.Image).Value = ImageBytes3
        End If

        If IsNothing(ImageBytes4) Then
            insertCmd.Parameters.Add("@ImgLateralIzq", SqlDbType.Image).Value = DBNull.Value
        Else
            insertCmd.Parameters.Add("@ImgLateralIzq", SqlDbType.Image).Value = ImageBytes4
        End If

        ' Precio, Anio and Horas go in as the raw text of their boxes. CmbInsertar_Click only
        ' checks that they are not empty, so text the server cannot convert to the column type
        ' fails at ExecuteNonQuery and ends in Err_.
        insertCmd.Parameters.AddWithValue("@Precio", TxtPrecio.Text)
        insertCmd.Parameters.AddWithValue("@Moneda", CmbMoneda.Text)
        insertCmd.Parameters.AddWithValue("@Anio", TxtAno.Text)
        insertCmd.Parameters.AddWithValue("@Horas", TxtHoras.Text)
        insertCmd.Parameters.AddWithValue("@Ubicacion", CmbUbicacion.Text)
        insertCmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
        ' The modification stamp is sent as text built from the local clock, with slash separators
        ' and a 24-hour time, not as a DateTime parameter.
        insertCmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        insertCmd.ExecuteNonQuery()

        insertCmd = Nothing

        InsertarMaquinaria = True
        ' Switching to modify mode means that pressing save again on this form updates the row
        ' just inserted instead of inserting the same Id a second time.
        Accion = 2
        '
        Cursor = Cursors.Default
        MsgBox("La maquinaria se inserto exitosamente.", MsgBoxStyle.OkOnly, "Operacion exitosa")
        ' Exit Function keeps the success path from falling into the Err_ block below it.
        Exit Function
Err_:
        Cursor = Cursors.Default
        '
        InsertarMaquinaria = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( InsertarMaquinaria )")

    End Function

    ''' <summary>
    ''' Overwrites every data column of the row whose Id_MaquinariaEnVta equals TxtId_maquinaria,
    ''' using the same parameter set as InsertarMaquinaria. Errors follow the same Err_ path and
    ''' return False. Accion is not changed here.
    ''' </summary>
    Private Function ModificarMaquinaria() As Boolean

        On Error GoTo Err_
        '
        Dim ImageBytes As Byte()
        Dim ImageBytes2 As Byte()
        Dim ImageBytes3 As Byte()
        Dim ImageBytes4 As Byte()

        Cursor = Cursors.WaitCursor
        '
        Existe = False
        Conexiones.Glb_cnnServer.Dispose()
        '
        ImageBytes = ImageToByteArray(pictureBox1.Image)
        ImageBytes2 = ImageToByteArray(PictureBox2.Image)
        ImageBytes3 = ImageToByteArray(PictureBox3.Image)
        ImageBytes4 = ImageToByteArray(PictureBox4.Image)
        '
        '
        Sql = ""
        Sql += " Update MaquinariaEnVenta set"
        Sql += " ImgFrontal        = @ImgFrontal, "
        Sql += " ImgTrasera        = @ImgTrasera, "
        Sql += " ImgLateralDer     = @ImgLateralDer, "
        Sql += " ImgLateralIzq     = @ImgLateralIzq, "
        Sql += " Precio            = @Precio, "
        Sql += " Moneda            = @Moneda, "
        Sql += " Anio              = @Anio, "
        Sql += " Horas             = @Horas, "
        Sql += " Ubicacion         = @Ubicacion, "
        Sql += " Id_Usuario        = @Id_Usuario, "
        Sql += " Fum               = @Fum "
        ' The Id appears only in the WHERE clause, so this path never changes a row's key.
        Sql += " Where Id_MaquinariaEnVta = @Id_Maquinaria "

        'ejecuta sql
        Dim updateCmd As SqlCommand = New SqlCommand(Sql, Glb_cnnServer)
        updateCmd.Parameters.AddWithValue("@Id_Maquinaria", TxtId_maquinaria.Text)

        If IsNothing(ImageBytes) Then
            updateCmd.Parameters.Add("@ImgFrontal", SqlDbType.Image).Value = DBNull.Value
        Else
            updateCmd.Parameters.Add("@ImgFrontal", SqlDbType.Image).Value = ImageBytes
        End If

        If IsNothing(ImageBytes2) Then
            updateCmd.Parameters.Add("@ImgTrasera", SqlDbType.Image).Value = DBNull.Value
        Else
            updateCmd.Parameters.Add("@ImgTrasera", SqlDbType.Image).Value = ImageBytes2
        End If

        If IsNothing(ImageBytes3) Then
            updateCmd.Parameters.Add("@ImgLateralDer", SqlDbType.Image).Value = DBNull.Value
        Else
            updateCmd.Parameters.Add("@ImgLateralDer", SqlDbType.Image).Value = ImageBytes3
        End If

        If IsNothing(ImageBytes4) Then
            updateCmd.Parameters.Add("@ImgLateralIzq", SqlDbType.Image).Value = DBNull.Value
        Else
            updateCmd.Parameters.Add("@ImgLateralIzq", SqlDbType.Image).Value = ImageBytes4
        End If

        updateCmd.Parameters.AddWithValue("@Precio", TxtPrecio.Text)
        updateCmd.Parameters.AddWithValue("@Moneda", CmbMoneda.Text)
        updateCmd.Parameters.AddWithValue("@Anio", TxtAno.Text)
        updateCmd.Parameters.AddWithValue("@Horas", TxtHoras.Text)
        updateCmd.Parameters.AddWithValue("@Ubicacion", CmbUbicacion.Text)
        updateCmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)

        updateCmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        updateCmd.ExecuteNonQuery()

        updateCmd = Nothing

        ModificarMaquinaria = True
        '
        Cursor = Cursors.Default
        MsgBox("La maquinaria se modifico exitosamente.", MsgBoxStyle.OkOnly, "Operacion exitosa")
        Exit Function
Err_:
        Cursor = Cursors.Default
        '
        ModificarMaquinaria = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( ModificarMaquinaria )")

    End Function

    ''' <summary>
    ''' Saves the form. The Id, price, location, hours and year must be non-empty, and the front
    ''' photo must be present. The currency and the other three photos are optional. Or evaluates
    ''' every test, which is harmless because each one is a plain text comparison.
    ''' </summary>
    Private Sub CmdInsertar_Click(sender As Object, e As EventArgs) Handles CmdInsertar.Click
        'Valida que no exista ningun campo en blanco
        If TxtId_maquinaria.Text = "" Or TxtPrecio.Text = "" Or CmbUbicacion.Text = "" Or TxtHoras.Text = "" Or TxtAno.Text = "" Then
            MsgBox("Por favor llene todos los campos.", MsgBoxStyle.Information, "Campos vacios")
            Exit Sub
        End If

        If IsNothing(pictureBox1.Image) Then
            MsgBox("Por favor cargue al menos la imagen frontal.", MsgBoxStyle.Information, "Falta imagen")
            Exit Sub
        End If

        ' The mode set by CargaDatosVenta or by a previous insert picks the statement. The Boolean
        ' results are ignored because each method already shows its own message.
        If Accion = 1 Then
            InsertarMaquinaria()
        ElseIf Accion = 2 Then
            ModificarMaquinaria()
        End If

    End Sub

    ''' <summary>
    ''' Returns the inputs to their empty state: text boxes cleared, both combos back to their first
    ''' item, and all four photos removed.
    ''' </summary>
    Public Sub LimpiaCampos()
        TxtHoras.Clear()
        TxtAno.Clear()
        TxtId_maquinaria.Clear()
        TxtPrecio.Clear()

        CmbMoneda.SelectedIndex = 0

        CmbUbicacion.SelectedIndex = 0

        pictureBox1.Image = Nothing
        PictureBox2.Image = Nothing
        PictureBox3.Image = Nothing
        PictureBox4.Image = Nothing
    End Sub

    ''' <summary>
    ''' Fills the location list with the Ubicacion values already stored in MaquinariaEnVenta. The
    ''' GROUP BY makes each location appear once.
    ''' </summary>
    Public Sub CargaCmbUbicacion()
        'Carga CmbUbicacion

        'Formar cadena
        Sql = " Select Ubicacion from MaquinariaEnVenta group by ubicacion"

        'Ejecuta consulta
        Dim adpt = New SqlDataAdapter(Sql, Glb_cnnServer)
        Dim Ds = New DataSet("ds")
        adpt.Fill(Ds)
        ' A blank row is appended after the query results. With no stored locations the list still
        ' has one item, so SelectedIndex 0 is valid; otherwise index 0 is the first location
        ' returned.
        Ds.Tables(0).Rows.Add("")

        'Asigna a la propiedad DataSource el Ds
        CmbUbicacion.DataSource = Ds.Tables(0)

        ' The value member is the caption of the only column, Ubicacion, so SelectedValue is the
        ' location text itself.
        CmbUbicacion.ValueMember = Ds.Tables(0).Columns(0).Caption.ToString

        'Coloca la posicion inicial del cursor
        CmbUbicacion.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Copies the row for the shared iId_Maquinaria into the form, then sets Accion to 2 if the row
    ''' exists or 1 if not. It returns True when the query completes either way. After an error it
    ''' returns False and Accion keeps its earlier value.
    ''' </summary>
    Function CargaDatosVenta() As Boolean
        On Error GoTo Err_

        'Inicializacion de variables
        Sql = ""
        CargaDatosVenta = False

        Sql += "Select Precio, "
        ' COALESCE replaces a NULL image with '', so the reader yields a byte array instead of
        ' DBNull. The Length tests below can then treat a missing photo as zero bytes.
        Sql += "coalesce(ImgFrontal,'') as ImgFrontal, "
        Sql += "coalesce(ImgTrasera,'') as ImgTrasera, "
        Sql += "coalesce(ImgLateralDer,'') as ImgLateralDer, "
        Sql += "coalesce(ImgLateralIzq,'') as ImgLateralIzq, "
        Sql += "Horas, "
        Sql += "Anio, "
        Sql += "Moneda, "
        Sql += "Ubicacion "
        Sql += "from MaquinariaEnVenta where Id_MaquinariaEnVta = @Id_Maquinaria"

        Dim LsCommand As SqlCommand = New SqlCommand(Sql, Conexiones.Glb_cnnServer)
        ' Trim drops surrounding spaces from the key, matching the trimmed value the Load handler
        ' placed in TxtId_maquinaria.
        LsCommand.Parameters.AddWithValue("@Id_Maquinaria", Trim(iId_Maquinaria))

        Dim LsDRead As SqlDataReader = LsCommand.ExecuteReader()

        Existe = False

        If LsDRead.HasRows Then

            ' Only the first row is read, because the key is expected to identify a single
            ' listing.
            LsDRead.Read()

            TxtPrecio.Text = Trim(LsDRead("Precio"))
            TxtAno.Text = Trim(LsDRead("Anio"))
            TxtHoras.Text = Trim(LsDRead("Horas"))
            CmbMoneda.Text = Trim(LsDRead("Moneda"))
            CmbUbicacion.Text = Trim(LsDRead("Ubicacion"))

            ' An empty array leaves the picture box as it was. Only a non-empty array is converted
            ' with ByteArrayToImage and stretched; the same test repeats for the other three
            ' photos.
            If Not DirectCast(LsDRead("ImgFrontal"), Byte()).Length > 0 Then

            Else
                pictureBox1.Image = ByteArrayToImage(LsDRead("ImgFrontal"))
                pictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            End If

            If Not DirectCast(LsDRead("ImgTrasera"), Byte()).Length > 0 Then

            Else
                PictureBox2.Image = ByteArrayToImage(LsDRead("ImgTrasera"))
                PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If

            If Not DirectCast(LsDRead("ImgLateralDer"), Byte()).Length > 0 Then

            Else
                PictureBox3.Image = ByteArrayToImage(LsDRead("ImgLateralDer"))
                PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
            End If

            If Not DirectCast(LsDRead("ImgLateralIzq"), Byte()).Length > 0 Then

            Else
                PictureBox4.Image = ByteArrayToImage(LsDRead("ImgLateralIzq"))
                PictureBox4.SizeMode = PictureBoxSizeMode.StretchImage
            End If

            Accion = 2

            LsDRead.Close()
        Else
            LsDRead.Close()
            Accion = 1
        End If

        LsDRead = Nothing

        CargaDatosVenta = True
        Exit Function
Err_:
        ' The reader is closed here as well. An error while filling the controls would otherwise
        ' leave it open on the shared connection, and an open reader blocks the next command on
        ' that connection.
        If LsDRead IsNot Nothing Then LsDRead.Close()
        LsDRead = Nothing
        '
        CargaDatosVenta = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraerDatosSucursal )")
        '
    End Function

    ''' <summary>
    ''' The order matters: the location list is bound before CargaDatosVenta assigns the stored
    ''' location to CmbUbicacion.Text, so that text can match a loaded item. TxtId_maquinaria is
    ''' filled from the same iId_Maquinaria that the lookup uses.
    ''' </summary>
    Private Sub FrmAntMaquinariaVenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CmbMoneda.SelectedIndex = 0

        CmbUbicacion.SelectedIndex = 0

        TxtId_maquinaria.Text = Trim(iId_Maquinaria)

        CargaCmbUbicacion()

        CargaDatosVenta()

    End Sub

    ''' <summary>
    ''' Clears the form before closing. Accion is left as it is; the next load sets it again.
    ''' </summary>
    Private Sub CmdCancelar_Click(sender As Object, e As EventArgs) Handles CmdCancelar.Click
        LimpiaCampos()
        Close()
    End Sub
End Class
