Imports System.Data.SqlClient

''' <summary>
''' The inspection checklist of a machine (InspeccionMaq) for the movement that opens it. The caller
''' fills the origin (lbl_Origen, lblMovimientoOrigen, lblTipo), the machine's texts, txtSerie and
''' txtFolio of the checklist, and txtAccion: 3 only shows it; any other value lets it be saved.
''' </summary>
Public Class FrmInspeccionMaquinaria

    ''' <summary>
    ''' Each time the form is shown (the default instance is shown again and again) the checklist
    ''' is read anew.
    ''' </summary>
    Private Sub FrmInspeccionMaquinaria_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        TraerInspeccion()
        FrameCheckList.Enabled = (Trim(txtAccion.Text) <> "3")
        CmdAceptar.Enabled = (Trim(txtAccion.Text) <> "3")
    End Sub

    ''' <summary>
    ''' Reads the checklist by its serie and folio, or, when the caller has no folio, the one of the
    ''' movement and type of origin. Leaves the fields empty when there is none.
    ''' </summary>
    Private Sub TraerInspeccion()
        On Error GoTo ErrFunc
        Dim Sql As String = ""
        Sql &= " Select I.Serie, I.Folio, I.Fecha, Coalesce(I.Horas,0) as Horas, Coalesce(I.TipoTransporte,'') as TipoTransporte,"
        Sql &= " Coalesce(I.Transporte,'') as Transporte, Coalesce(I.Placas,'') as Placas, Coalesce(I.Chofer,'') as Chofer,"
        Sql &= " Coalesce(I.DeDir,'') as DeDir, Coalesce(I.DeCiudad,'') as DeCiudad, Coalesce(I.DeEdo,'') as DeEdo, Coalesce(I.DePais,'') as DePais,"
        Sql &= " Coalesce(I.ADir,'') as ADir, Coalesce(I.ACiudad,'') as ACiudad, Coalesce(I.AEdo,'') as AEdo, Coalesce(I.APais,'') as APais,"
        Sql &= " Coalesce(I.Puntos,'') as Puntos, Coalesce(I.Observaciones,'') as Observaciones, Coalesce(E.Nombre,'') as Responsable"
        Sql &= " From InspeccionMaq I"
        Sql &= " left join Folios_InspeccionMAQ F on F.Serie = I.Serie and F.Folio = I.Folio"
        Sql &= " left join Nom_Empleados E on E.Id_Empleado = F.Id_Empleado"
        Dim Cmd As New SqlCommand("", Glb_cnnServer)
        If Val(txtFolio.Text) > 0 Then
            Sql &= " Where I.Serie = @Serie and I.Folio = @Folio"
            Cmd.Parameters.AddWithValue("@Serie", Trim(txtSerie.Text))
            Cmd.Parameters.AddWithValue("@Folio", CInt(Val(txtFolio.Text)))
        Else
            Sql &= " Where I.Movimiento = @Movimiento and I.Tipo = @Tipo"
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(lblMovimientoOrigen.Text))
            Cmd.Parameters.AddWithValue("@Tipo", Trim(lblTipo.Text))
        End If
        Cmd.CommandText = Sql

        dpFecha.Value = Now.Date
        txtResponsable.Text = ""
        txtHoras.Text = ""
        cboTipoTransporte.SelectedIndex = -1
        txtTransporte.Text = ""
        txtPlacas.Text = ""
        txtChofer.Text = ""
        txtDeDir.Text = ""
        txtDeCiudad.Text = ""
        txtDeEdo.Text = ""
        txtDePais.Text = ""
        txtADir.Text = ""
        txtACiudad.Text = ""
        txtAEdo.Text = ""
        txtAPais.Text = ""
        txtObservaciones.Text = ""
        For i As Integer = 0 To lstPuntos.Items.Count - 1
            lstPuntos.SetItemChecked(i, False)
        Next
        Me.Text = "Check List de Inspeccion de Maquinaria (Sin Check List registrado)"

        Dim Rs As SqlDataReader = Cmd.ExecuteReader
        If Rs.Read Then
            txtSerie.Text = Trim(Rs!Serie)
            txtFolio.Text = Rs!Folio
            dpFecha.Value = Rs!Fecha
            txtResponsable.Text = Trim(Rs!Responsable)
            txtHoras.Text = Rs!Horas
            cboTipoTransporte.Text = UCase(Trim(Rs!TipoTransporte))
            txtTransporte.Text = Trim(Rs!Transporte)
            txtPlacas.Text = Trim(Rs!Placas)
            txtChofer.Text = Trim(Rs!Chofer)
            txtDeDir.Text = Trim(Rs!DeDir)
            txtDeCiudad.Text = Trim(Rs!DeCiudad)
            txtDeEdo.Text = Trim(Rs!DeEdo)
            txtDePais.Text = Trim(Rs!DePais)
            txtADir.Text = Trim(Rs!ADir)
            txtACiudad.Text = Trim(Rs!ACiudad)
            txtAEdo.Text = Trim(Rs!AEdo)
            txtAPais.Text = Trim(Rs!APais)
            txtObservaciones.Text = Trim(Rs!Observaciones)
            ' The points checked are kept as their names separated by "|".
            For Each Punto As String In Split(Trim(Rs!Puntos), "|")
                If lstPuntos.Items.IndexOf(Punto) >= 0 Then lstPuntos.SetItemChecked(lstPuntos.Items.IndexOf(Punto), True)
            Next
            Me.Text = "Check List de Inspeccion de Maquinaria " & Trim(txtSerie.Text) & "-" & Trim(txtFolio.Text)
        End If
        Rs.Close()
        Exit Sub
ErrFunc:
        MsgBox(Err.Description, vbOKOnly, "Error (TraerInspeccion)")
    End Sub

    ''' <summary>
    ''' Saves the checklist for the machine and the movement of origin: the row of its serie and
    ''' folio is updated, or created (with its folio) when it does not exist yet.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        If Len(Trim(txtSerie.Text)) <= 0 Or Val(txtFolio.Text) <= 0 Then
            MsgBox("Debes especificar la Serie y el Folio del Check List de Inspeccion", vbOKOnly + vbInformation, "Check List No Especificado")
            Exit Sub
        End If
        Dim Puntos As String = ""
        For Each Punto As Object In lstPuntos.CheckedItems
            Puntos &= IIf(Puntos = "", "", "|") & Punto.ToString
        Next

        Dim Trans As SqlTransaction = Nothing
        Try
            Glb_cnnServer.Dispose()
            Trans = Glb_cnnServer.BeginTransaction
            Dim Cmd As New SqlCommand("Select Count(*) From InspeccionMaq Where Serie = @Serie And Folio = @Folio", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Serie", Trim(txtSerie.Text))
            Cmd.Parameters.AddWithValue("@Folio", CInt(Val(txtFolio.Text)))
            Dim Sql As String
            If CInt(Cmd.ExecuteScalar()) > 0 Then
                Sql = "Update InspeccionMaq Set Id_Maquinaria = @Maquinaria, Movimiento = @Movimiento, Tipo = @Tipo, Fecha = @Fecha, Horas = @Horas,"
                Sql &= " TipoTransporte = @TipoTransporte, Transporte = @Transporte, Placas = @Placas, Chofer = @Chofer,"
                Sql &= " DeDir = @DeDir, DeCiudad = @DeCiudad, DeEdo = @DeEdo, DePais = @DePais, ADir = @ADir, ACiudad = @ACiudad,"
                Sql &= " AEdo = @AEdo, APais = @APais, Puntos = @Puntos, Observaciones = @Observaciones"
                Sql &= " Where Serie = @Serie And Folio = @Folio"
            Else
                Sql = "Insert Into InspeccionMaq (Serie, Folio, Id_Maquinaria, Movimiento, Tipo, Fecha, Horas, TipoTransporte, Transporte, Placas,"
                Sql &= " Chofer, DeDir, DeCiudad, DeEdo, DePais, ADir, ACiudad, AEdo, APais, Puntos, Observaciones)"
                Sql &= " Values (@Serie, @Folio, @Maquinaria, @Movimiento, @Tipo, @Fecha, @Horas, @TipoTransporte, @Transporte, @Placas,"
                Sql &= " @Chofer, @DeDir, @DeCiudad, @DeEdo, @DePais, @ADir, @ACiudad, @AEdo, @APais, @Puntos, @Observaciones)"
            End If
            Cmd = New SqlCommand(Sql, Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Serie", Trim(txtSerie.Text))
            Cmd.Parameters.AddWithValue("@Folio", CInt(Val(txtFolio.Text)))
            Cmd.Parameters.AddWithValue("@Maquinaria", CInt(Val(TxtId_Maquinaria.Text)))
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(lblMovimientoOrigen.Text))
            Cmd.Parameters.AddWithValue("@Tipo", Trim(lblTipo.Text))
            Cmd.Parameters.AddWithValue("@Fecha", Format(dpFecha.Value, "yyyy-MM-dd"))
            Cmd.Parameters.AddWithValue("@Horas", Val(txtHoras.Text))
            Cmd.Parameters.AddWithValue("@TipoTransporte", cboTipoTransporte.Text)
            Cmd.Parameters.AddWithValue("@Transporte", Trim(txtTransporte.Text))
            Cmd.Parameters.AddWithValue("@Placas", Trim(txtPlacas.Text))
            Cmd.Parameters.AddWithValue("@Chofer", Trim(txtChofer.Text))
            Cmd.Parameters.AddWithValue("@DeDir", Trim(txtDeDir.Text))
            Cmd.Parameters.AddWithValue("@DeCiudad", Trim(txtDeCiudad.Text))
            Cmd.Parameters.AddWithValue("@DeEdo", Trim(txtDeEdo.Text))
            Cmd.Parameters.AddWithValue("@DePais", Trim(txtDePais.Text))
            Cmd.Parameters.AddWithValue("@ADir", Trim(txtADir.Text))
            Cmd.Parameters.AddWithValue("@ACiudad", Trim(txtACiudad.Text))
            Cmd.Parameters.AddWithValue("@AEdo", Trim(txtAEdo.Text))
            Cmd.Parameters.AddWithValue("@APais", Trim(txtAPais.Text))
            Cmd.Parameters.AddWithValue("@Puntos", Puntos)
            Cmd.Parameters.AddWithValue("@Observaciones", Trim(txtObservaciones.Text))
            Cmd.ExecuteNonQuery()
            ' A new checklist also takes its folio.
            Cmd = New SqlCommand("Select Count(*) From Folios_InspeccionMAQ Where Serie = @Serie And Folio = @Folio", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Serie", Trim(txtSerie.Text))
            Cmd.Parameters.AddWithValue("@Folio", CInt(Val(txtFolio.Text)))
            If CInt(Cmd.ExecuteScalar()) = 0 Then
                Cmd.CommandText = "Insert Into Folios_InspeccionMAQ (Serie, Folio) Values (@Serie, @Folio)"
                Cmd.ExecuteNonQuery()
            End If
            Trans.Commit()
        Catch ex As Exception
            If Trans IsNot Nothing Then Trans.Rollback()
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error (Guardar Check List)")
            Exit Sub
        End Try
        MsgBox("El Check List de Inspeccion " & Trim(txtSerie.Text) & "-" & Trim(txtFolio.Text) & " se Guardo Correctamente", vbOKOnly + vbInformation, "Check List de Inspeccion")
        Close()
    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Close()
    End Sub
End Class
