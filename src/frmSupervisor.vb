''' <summary>
''' Asks a supervisor's user and password and checks in the database that the user holds the
''' permission key the caller puts in txtPermisoAutorizacion. Leaves Supervisor "SI" when granted,
''' "NO" otherwise (also on Cancelar).
''' </summary>
Public Class frmSupervisor

    ' Opened as a default instance, the form is only hidden between uses: each show starts anew.
    Private Sub frmSupervisor_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Supervisor = "NO"
        TxtUsuario.Text = ""
        TxtPassword.Text = ""
        TxtUsuario.Focus()
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        Supervisor = "NO"
        Dim Usuarios As DataTable = LeeTablaParam("SELECT Password FROM Gob_Usuarios WHERE Usuario = @p0", Trim(TxtUsuario.Text))
        ' The password is compared here, with its case, not by the citext column.
        If Usuarios.Rows.Count = 0 OrElse CStr(Usuarios.Rows(0)("Password")) <> TxtPassword.Text Then
            MsgBox("Usuario o Password Incorrecto", MsgBoxStyle.Critical, "Autorizacion")
            TxtPassword.Text = ""
            TxtPassword.Focus()
            Exit Sub
        End If
        If Not ChecaPermisoDeUsuario(TxtUsuario.Text, txtPermisoAutorizacion.Text) Then
            MsgBox("El Usuario " & Trim(TxtUsuario.Text) & " no tiene el Permiso " & Trim(txtPermisoAutorizacion.Text), MsgBoxStyle.Critical, "Permiso Denegado")
            TxtPassword.Text = ""
            TxtUsuario.Focus()
            Exit Sub
        End If
        Supervisor = "SI"
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        Supervisor = "NO"
        Close()
    End Sub
End Class
