Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' The shared connection to the database, and the look-ups and loaders the forms call.
''' </summary>
Public Module Conexiones
    Private cnnServer As SqlConnection

    ''' <summary>
    ''' The program's connection, open at each access (callers Dispose it and use it again).
    ''' </summary>
    Public Function Glb_cnnServer() As SqlConnection
        If cnnServer Is Nothing Then
            cnnServer = New SqlConnection(ConfigurationManager.ConnectionStrings("Taller").ConnectionString)
        End If
        If cnnServer.State <> ConnectionState.Open Then cnnServer.Open()
        Return cnnServer
    End Function

    ''' <summary>
    ''' Reads the user named in App.config into the user's globals. False when no such user exists.
    ''' </summary>
    Public Function IniciaSesion() As Boolean
        Dim Cmd As New SqlCommand("SELECT Id, Usuario, Nombre, Grupo, Coalesce(Mail,'') AS Mail FROM Gob_Usuarios WHERE Usuario = @Usuario", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Usuario", ConfigurationManager.AppSettings("Usuario"))
        Dim Lector As SqlDataReader = Cmd.ExecuteReader
        IniciaSesion = Lector.Read
        If IniciaSesion Then
            Glb_Id_Usuario = Lector("Id")
            Glb_Usuario = Lector("Usuario")
            Glb_NombreUsuario = Lector("Nombre")
            Glb_GrupoUsuario = Lector("Grupo")
            Glb_MailUsuario = Lector("Mail")
        End If
        Lector.Close()
        GlbRutaAccesoReportes = ConfigurationManager.AppSettings("RutaReportes")
    End Function
End Module
