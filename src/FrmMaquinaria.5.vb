' Handlers for a machinery catalog form with a grid list and an edit area. Grid buttons record the
' pending operation in iAccion and the selected row's ID, then hand control to CmdAceptar_Click or
' a modal form; cancelling resets iAccion to 0. Dialogs such as frmSelMaquinaria and FrmSelImagen
' exchange data through shared variables set before or read after ShowDialog. The model combo
' fills six classification boxes from ModeloMaquinaria over the shared connection, and
' CboClasificacion decides which group of three is visible.
Imports System.Data.SqlClient
Imports Guifreaks.NavigationBar

Partial Public Class FrmMaquinaria
    Inherits System.Windows.Forms.Form


    Private Sub CmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEliminar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Celda Invalida")
            Exit Sub
        End If

        ' Code 4 marks a delete, so CmdAceptar_Click and CmdCancela_Click treat this as a
        ' deletion; it is set before the prompt and stays set if the user answers No.
        iAccion = 4
        ' Column 0 of the current row holds the machinery ID; CInt throws if that cell's text is
        ' not numeric.
        Id_Maquinaria = CInt(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)
        ' With a YesNo box, anything other than No can only be Yes, which is the only answer that
        ' continues to the delete.
        If MsgBox("Desea Eliminar el Registro de la Maquinaria ID: " & Id_Maquinaria & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar el Registro '" & Trim(Id_Maquinaria) & "'") <> MsgBoxResult.No Then
            Me.Text = My.Application.Info.ProductName & "( Eliminar Resgistro Maquinaria ID : " & Trim(Id_Maquinaria) & " )"
            ' The delete is carried out through CmdAceptar_Click, which reads the iAccion and
            ' Id_Maquinaria values set above.
            CmdAceptar_Click(sender, e)
        End If
    End Sub

    Private Sub CmdReporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReporte.Click
        GenerarReporte()
    End Sub

    Private Sub GenerarReporte()
        If Grid.Rows.Count = 0 Then Exit Sub
    End Sub

    Private Function EstableceSqlReporte() As String
        Dim sSql As String = ""


        Return sSql
    End Function

    Private Sub CmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        ' Cases 1, 2 and 4 also disable the edit controls and show a message. Case 3 only resets
        ' and re-enables the actions, and any other value just falls through to the reset below.
        Select Case iAccion
            Case 1, 2, 4
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Cancelar")
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                CmdSalir.Enabled = True
            Case 3
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                CmdSalir.Enabled = True
        End Select
        iAccion = 0
        SSTab.SelectedTab = TabCatalogo
    End Sub

    Private Sub BtnBuscaMaquinaria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaMaquinaria.Click
        ' On Error Resume Next makes any failure in this handler skip to the next line, so the
        ' dialog still opens after the missing-client warning.
        On Error Resume Next
        If TxtId_Cliente.Text.Trim.Length <= 0 Then
            MsgBox("Indica el Id De Cliente Para Seleccionar la Unidad", MsgBoxStyle.Information, "Atencion")
            TxtId_Cliente.Focus()
        End If
        ' The client ID is passed to the selection dialog by setting its text box before
        ' ShowDialog.
        frmSelMaquinaria.TxtId_cliente.Text = TxtId_Cliente.Text
        frmSelMaquinaria.ShowDialog()

        ' After the modal dialog closes, the chosen ID, model and serial are read back from the
        ' shared variables iId_MaquinariaSel, sModelo and sSerieMaquinaria.
        TxtIdMaquinariaFiltro.Text = iId_MaquinariaSel
        TxtModelo.Text = sModelo
        TxtNumeroSerie.Text = sSerieMaquinaria
        TxtIdMaquinariaFiltro.Focus()
    End Sub

    Private Sub CboMarca_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMarca.LostFocus
        ' The model list depends on both type and brand, so leaving either combo reloads
        ' CboModelo. The edit-area combos pass False and the filter combos pass True.
        dalneZa.Conexiones.CargaModelosMaquinaria(CboModelo, CboTipoMaquinaria.SelectedValue, CboMarca.SelectedValue, False)
    End Sub

    Private Sub CboTipoMaquinaria_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboTipoMaquinaria.LostFocus
        dalneZa.Conexiones.CargaModelosMaquinaria(CboModelo, CboTipoMaquinaria.SelectedValue, CboMarca.SelectedValue, False)
        ' Changing the machinery type also refreshes the IVA box from TraerIVA_TipoMaquinaria;
        ' CInt fails if no type is selected.
        Me.txtIVA.Text = TraerIVA_TipoMaquinaria(CInt(CboTipoMaquinaria.SelectedValue))
    End Sub

    Private Sub CboTipoMaquinariaFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboTipoMaquinariaFiltro.LostFocus
        dalneZa.Conexiones.CargaModelosMaquinaria(CboModeloFiltro, CboTipoMaquinariaFiltro.SelectedValue, CboMarcaFiltro.SelectedValue, True)
    End Sub

    Private Sub CboMarcaFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMarcaFiltro.LostFocus
        dalneZa.Conexiones.CargaModelosMaquinaria(CboModeloFiltro, CboTipoMaquinariaFiltro.SelectedValue, CboMarcaFiltro.SelectedValue, True)
    End Sub

    Private Sub TxtIdMaquinariaFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIdMaquinariaFiltro.LostFocus
        ' IsNumeric("") is False, so the filter box ends up either empty or holding a number.
        If Not IsNumeric(TxtIdMaquinariaFiltro.Text) Then
            TxtIdMaquinariaFiltro.Text = ""
        End If
    End Sub

    Private Sub chk_EsPropia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_EsPropia.CheckedChanged
        If chk_EsPropia.Checked = True Then
            ' "000000" is the client ID used for machinery marked as own, and its name is looked
            ' up immediately.
            TxtId_Cliente.Text = "000000"
            TxtNomCliente.Text = TraeCliente(Trim(TxtId_Cliente.Text))
            txtDivisionMnueva.Visible = True
            txtDeptoMnueva.Visible = True
            txtFamiliaMnueva.Visible = True
            ' In mode 2 the serial box stays locked even for own machinery; any other mode unlocks
            ' it.
            If iAccion = 2 Then
                TxtSerie.Enabled = False
            Else
                TxtSerie.Enabled = True
            End If
        Else
            TxtId_Cliente.Text = ""
            TxtNomCliente.Text = ""
            txtDivisionMnueva.Visible = False
            txtDeptoMnueva.Visible = False
            txtFamiliaMnueva.Visible = False

        End If

    End Sub

    Private Sub TxtSerie_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSerie.LostFocus


        TxtSerie.Text.Split("0", 6, StringSplitOptions.None)
    End Sub


    Private Sub CboClasificacion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboClasificacion.SelectedIndexChanged
        ' Visibility only follows the classification once iChange is above zero; before that the
        ' boxes keep their current state.
        If iChange > 0 Then
            ' Value 1 shows the three MNueva boxes and hides the MUsada ones; every other value
            ' does the opposite.
            If CboClasificacion.SelectedValue = 1 Then
                txtDivisionMnueva.Visible = True
                txtDeptoMnueva.Visible = True
                txtFamiliaMnueva.Visible = True
                txtDivisionMusada.Visible = False
                txtDeptoMusada.Visible = False
                txtFamiliaMusada.Visible = False
            Else
                txtDivisionMnueva.Visible = False
                txtDeptoMnueva.Visible = False
                txtFamiliaMnueva.Visible = False
                txtDivisionMusada.Visible = True
                txtDeptoMusada.Visible = True
                txtFamiliaMusada.Visible = True
            End If
        End If
    End Sub

    Private Sub CboModelo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboModelo.SelectedIndexChanged
        If iChange > 0 Then
            Dim x As String = ""
            x = " select M.MNuevaDivision,M.MNuevaDepto,M.MNuevaFamilia,M.MUsadaDivision,M.MUsadaDepto,M.MUsadaFamilia from ModeloMaquinaria M "
            x = x & " Where M.Id_Modelo = @Id_Modelo"

            Dim cmd As SqlCommand = New SqlCommand(x, dalneZa.Conexiones.Glb_cnnServer)
            ' If no model is selected, SelectedValue is Nothing and DBNull is sent instead, which
            ' an = comparison never matches, so the Else branch clears all six boxes.
            cmd.Parameters.AddWithValue("@Id_Modelo", If(CboModelo.SelectedValue, DBNull.Value))

            ' Glb_cnnServer must already be open; the reader is closed in Finally so the shared
            ' connection is free for the next command even if filling the boxes throws.
            Dim reader As SqlDataReader = cmd.ExecuteReader
            Try
                If reader.HasRows Then
                    ' If several rows matched, each pass overwrites the boxes, so the last row
                    ' read wins.
                    While reader.Read()
                        txtDivisionMnueva.Text = Trim(reader.Item("MNuevaDivision"))
                        txtDeptoMnueva.Text = Trim(reader.Item("MNuevaDepto"))
                        txtFamiliaMnueva.Text = Trim(reader.Item("MNuevaFamilia"))

                        txtDivisionMusada.Text = Trim(reader.Item("MUsadaDivision"))
                        txtDeptoMusada.Text = Trim(reader.Item("MUsadaDepto"))
                        txtFamiliaMusada.Text = Trim(reader.Item("MUsadaFamilia"))


                    End While

                Else
                    txtDivisionMnueva.Text = ""
                    txtDeptoMnueva.Text = ""
                    txtFamiliaMnueva.Text = ""

                    txtDivisionMusada.Text = ""
                    txtDeptoMusada.Text = ""
                    txtFamiliaMusada.Text = ""

                End If
            Finally
                reader.Close()
                reader = Nothing
            End Try
        End If

        ' This visibility block runs even when iChange is 0, so choosing a model always re-applies
        ' the current classification.
        If CboClasificacion.SelectedValue = 1 Then
            txtDivisionMnueva.Visible = True
            txtDeptoMnueva.Visible = True
            txtFamiliaMnueva.Visible = True
            txtDivisionMusada.Visible = False
            txtDeptoMusada.Visible = False
            txtFamiliaMusada.Visible = False
        Else
            txtDivisionMnueva.Visible = False
            txtDeptoMnueva.Visible = False
            txtFamiliaMnueva.Visible = False
            txtDivisionMusada.Visible = True
            txtDeptoMusada.Visible = True
            txtFamiliaMusada.Visible = True
        End If
    End Sub

    Private Sub btnbuscar_Click(sender As Object, e As EventArgs) Handles btnbuscar.Click
        Dim ofd As New OpenFileDialog

        ' The "*.*" group lets any file through, and Image.FromStream throws if the file is not an
        ' image. The file is read into memory, so it is not kept locked.
        ofd.Filter = "Image (*.jpg) |*.jpg;*.jpeg|(*.png) |*.png|(*.*) |*.* "
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim nueva As Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(ofd.FileName)))
            Dim anterior As Image = pictureBox1.Image
            pictureBox1.Image = nueva
            ' The old image is disposed only after the PictureBox points at the new one, so it is
            ' never left showing a disposed image.
            If anterior IsNot Nothing Then anterior.Dispose()
            pictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    Private Sub btnBorrarImg_Click(sender As Object, e As EventArgs) Handles btnBorrarImg.Click
        Dim anterior As Image = pictureBox1.Image
        pictureBox1.Image = Nothing
        ' The image is detached before being disposed, for the same reason as in btnbuscar_Click.
        If anterior IsNot Nothing Then anterior.Dispose()
    End Sub

    Private Sub txtId_ClienteFiltro_TextChanged(sender As Object, e As EventArgs) Handles txtId_ClienteFiltro.TextChanged

    End Sub

    Private Sub CboTipoMaquinariaFiltro_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboTipoMaquinariaFiltro.SelectedIndexChanged

    End Sub

    Private Sub CmdVenta_Click(sender As Object, e As EventArgs) Handles CmdVenta.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Celda Invalida")
            Exit Sub
        Else
            ' Code 3 marks a sale; the ID goes into iId_Maquinaria, not the Id_Maquinaria used for
            ' deletes, before FrmAntMaquinariaVenta opens modally.
            iAccion = 3
            iId_Maquinaria = CInt(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)

            FrmAntMaquinariaVenta.ShowDialog()
        End If

    End Sub

    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
        ' A RowIndex of -1 is the header row, so header clicks are ignored.
        If e.RowIndex >= 0 Then
            If Grid.Columns(e.ColumnIndex).Name = "ColVerFoto" And Grid.CurrentCell.RowIndex <= Grid.Rows.Count - 1 And Grid.Rows.Count >= 1 Then
                ' Only rows whose ColVerFoto cell reads "Ver Foto" open the viewer; the image
                ' bytes from the hidden ColImagen column are handed over through selImagen.
                If Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColVerFoto").Value = "Ver Foto" Then
                    selImagen = CType(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColImagen").Value, Byte())

                    FrmSelImagen.ShowDialog()
                Else
                    Exit Sub
                End If

            End If

        End If
    End Sub

    Public Function MycallBack() As Boolean
        ' Returns False on every call.
        Return False
    End Function
End Class
