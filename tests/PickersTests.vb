Public Class PickersTests
    ''' <summary>
    ''' Opens frmSupervisor for the permission as its callers do, types the user and password and
    ''' clicks Aceptar (a refusal's message box is answered, then the dialog is cancelled).
    ''' </summary>
    Private Function Autoriza(permiso As String, usuario As String, password As String) As String
        Dim Forma As New frmSupervisor
        Forma.txtPermisoAutorizacion.Text = permiso
        Responder(CType(Sub(f As Form)
                            Dim s = CType(f, frmSupervisor)
                            s.TxtUsuario.Text = usuario
                            s.TxtPassword.Text = password
                            s.CmdAceptar.PerformClick()
                        End Sub, Action(Of Form)), "OK")
        Forma.ShowDialog()
        Forma.Dispose()
        Return Supervisor
    End Function

    <Fact>
    Public Sub SupervisorRechazaUnPasswordIncorrecto()
        Assert.Equal("NO", Autoriza("MODIFICAR_SERVICIO", "SUPER", "SUPER"))
        Assert.Equal({"Usuario o Password Incorrecto"}, Mensajes)
    End Sub

    <Fact>
    Public Sub SupervisorAutorizaSoloLosPermisosQueTieneElUsuario()
        Assert.Equal("SI", Autoriza("MODIFICAR_SERVICIO", "SUPER", "super"))
        Assert.Empty(Mensajes)
        Assert.Equal("NO", Autoriza("MODIFICAR_SERVICIO", "ADMIN", "admin"))
        Assert.Equal({"El Usuario ADMIN no tiene el Permiso MODIFICAR_SERVICIO"}, Mensajes)
    End Sub
End Class
