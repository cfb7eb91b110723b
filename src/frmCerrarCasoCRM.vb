Imports System.Data.SqlClient

''' <summary>
''' Sets a case's status (ACTIVO, DETENIDO, CANCELADO, RECHAZADO, FINALIZADO). frmAbcCasos fills the case
''' boxes (and, to close it, checks OptFinalizado), then ShowDialog; afterwards it reads EstatusCasoNew when
''' RefrescaEstatusCasoNew is True.
''' </summary>
Public Class frmCerrarCasoCRM

    Private Sub frmCerrarCasoCRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RefrescaEstatusCasoNew = False
        EstatusCasoNew = ""
    End Sub

    Private Sub OptActivo_CheckedChanged(sender As Object, e As EventArgs) Handles OptActivo.CheckedChanged, OptDetenido.CheckedChanged, OptCancelado.CheckedChanged, OptRechazado.CheckedChanged, OptFinalizado.CheckedChanged
        If sender.Checked Then txtNuevoEstatus.Text = sender.Text
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        If Trim(txtNuevoEstatus.Text) = "" Then
            MsgBox("Selecciona el Nuevo Estatus del Caso", MsgBoxStyle.Information, "Verifica la Informacion")
            Exit Sub
        End If

        On Error GoTo Falla
        Dim Cmd As New SqlCommand("UPDATE Casos SET EstatusCaso = @Estatus, Fum = @Fum, id_Usuario = @Usuario WHERE Caso = @Caso", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Estatus", Trim(txtNuevoEstatus.Text))
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Caso", Trim(txtFolioCaso.Text))
        If Cmd.ExecuteNonQuery() <> 1 Then
            MsgBox("El Caso Con Folio : " & Trim(txtFolioCaso.Text) & " No Ha Sido Localizado, Refresca Los Datos", MsgBoxStyle.Critical, "Folio Caso no Localizado")
            Exit Sub
        End If
        EstatusCasoNew = Trim(txtNuevoEstatus.Text)
        RefrescaEstatusCasoNew = True
        MsgBox("El Caso " & Trim(txtFolioCaso.Text) & " Cambio al Estatus " & EstatusCasoNew, MsgBoxStyle.Information, "Estatus del Caso")
        Me.Close()
        Exit Sub
Falla:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Estatus del Caso )")
    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The callers use the default instance: it is disposed on closing so the next call starts clean.
    ''' </summary>
    Private Sub frmCerrarCasoCRM_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
