Imports System.Data.SqlClient

''' <summary>
''' Logs a comment on a case (Casos_Observaciones). When the case has a workshop service (lblMovimiento),
''' the checked option changes the service's status in RecepcionMaquinaria (FINALIZADO ends it as TERMINADO),
''' and a user picked in CmbAsignar takes over the case. frmAbcCasos and FrmServicioTaller fill the boxes,
''' choose which options show, then ShowDialog.
''' </summary>
Public Class frmRegistrarComentarioCaso

    Private Sub frmRegistrarComentarioCaso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pubRellenarCboUsuarios(CmbAsignar, True)
        ' Without a service there is no status to change
        FrameEstatus.Visible = Trim(lblMovimiento.Text) <> "" And Trim(lblMovimiento.Text) <> "0"
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Dim sEstatusServicio As String = ""
        Dim Trans As SqlTransaction = Nothing
        Dim Cmd As SqlCommand

        If Not IsNumeric(txtFolioCaso.Text) Then
            MsgBox("Selecciona Un Caso Valido e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Caso Invalido")
            Exit Sub
        End If
        If Trim(TxtComentario.Text) = "" Then
            MsgBox("El Comentario es Obligatorio Para Registrarlo, Verifica Informacion", MsgBoxStyle.Information, "Verifica la Informacion")
            Exit Sub
        End If

        If FrameEstatus.Visible Then
            If OptServicio.Visible And OptServicio.Checked Then sEstatusServicio = "SERVICIO"
            If OptDetenido.Visible And OptDetenido.Checked Then sEstatusServicio = "DETENIDO"
            If OptCancelado.Visible And OptCancelado.Checked Then sEstatusServicio = "CANCELADO"
            If OptPintura.Visible And OptPintura.Checked Then sEstatusServicio = "PINTURA"
            If OptFinalizado.Visible And OptFinalizado.Checked Then sEstatusServicio = "TERMINADO"
        End If

        On Error GoTo Falla
        Trans = Glb_cnnServer.BeginTransaction
        Cmd = New SqlCommand("INSERT INTO Casos_Observaciones (Caso, Fecha, Observacion, id_Usuario, Fum) VALUES (@Caso, @Fecha, @Observacion, @Usuario, @Fum)", Glb_cnnServer)
        Cmd.Transaction = Trans
        Cmd.Parameters.AddWithValue("@Caso", Trim(txtFolioCaso.Text))
        Cmd.Parameters.AddWithValue("@Fecha", Format(Date.Today, "yyyy/MM/dd"))
        Cmd.Parameters.AddWithValue("@Observacion", Trim(TxtComentario.Text))
        Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        Cmd.ExecuteNonQuery()

        If sEstatusServicio <> "" Then
            Cmd = New SqlCommand("UPDATE RecepcionMaquinaria SET Estatus = @Estatus WHERE Movimiento = @Movimiento", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Estatus", sEstatusServicio)
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(lblMovimiento.Text))
            Cmd.ExecuteNonQuery()
        End If

        If CmbAsignar.Enabled And Val(CmbAsignar.SelectedValue & "") <> 0 Then
            Cmd = New SqlCommand("UPDATE Casos SET AsignadoA = @AsignadoA WHERE Caso = @Caso", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@AsignadoA", CmbAsignar.SelectedValue)
            Cmd.Parameters.AddWithValue("@Caso", Trim(txtFolioCaso.Text))
            Cmd.ExecuteNonQuery()
        End If
        Trans.Commit()

        MsgBox("El Comentario se Registro Correctamente", MsgBoxStyle.Information, "Comentario Registrado")
        Me.Close()
        Exit Sub
Falla:
        If Trans IsNot Nothing Then Trans.Rollback()
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Registrar Comentario )")
    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The callers use the default instance: it is disposed on closing so the next call starts clean.
    ''' </summary>
    Private Sub frmRegistrarComentarioCaso_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
