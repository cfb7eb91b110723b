''' <summary>
''' Checks the main MDI window at start-up. Its company combo lists one item per Gob_Empresas row
''' and shows the global company, and the globals hold ADMIN with its id and group. With ADMIN
''' renamed, showing a new window reports the missing user and leaves the window disposed.
''' </summary>
Public Class InicioTests
    <Fact>
    Public Sub ElProgramaAbreConLasEmpresasYElUsuario()
        Dim Mdi = AbrirPrincipal()
        Assert.True(Mdi.IsMdiContainer)
        Dim Empresas = Mdi.CboEmpresas.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Id_Empresa"))).ToList
        Assert.Equal(Escalar("SELECT count(*) FROM Gob_Empresas"), CLng(Empresas.Count))
        Assert.Contains("DZA", Empresas)
        Assert.Equal(Mdi.CboEmpresas.Text, Glb_Id_Empresa)
        Assert.Equal("ADMIN", Glb_Usuario)
        Assert.Equal(Escalar("SELECT Id FROM Gob_Usuarios WHERE Usuario = 'ADMIN'"), Glb_Id_Usuario)
        Assert.Equal("TALLER", Glb_GrupoUsuario)
    End Sub

    <Fact>
    Public Sub UnUsuarioQueNoExisteCierraElPrograma()
        Escalar("UPDATE Gob_Usuarios SET Usuario = 'ADMIN-FUERA' WHERE Usuario = 'ADMIN'")
        Try
            Dim Mdi As New MdiPrincipal
            Responder("OK")
            Mdi.Show()
            Application.DoEvents()
            Assert.Equal({"El usuario ADMIN no existe"}, Mensajes)
            Assert.True(Mdi.IsDisposed)
        Finally
            ' Renames the user back even when an assertion fails, since the other tests rely on
            ' ADMIN.
            Escalar("UPDATE Gob_Usuarios SET Usuario = 'ADMIN' WHERE Usuario = 'ADMIN-FUERA'")
        End Try
    End Sub
End Class
