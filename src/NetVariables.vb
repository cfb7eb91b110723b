''' <summary>
''' The program's globals: the signed-in user and company, and the values the pickers hand back.
''' </summary>
Public Module NetVariables
    ' the signed-in user (read at start from App.config's user) and the company
    Public Glb_Id_Usuario As Integer
    Public Glb_Usuario As String = ""
    Public Glb_NombreUsuario As String = ""
    Public Glb_GrupoUsuario As String = ""
    Public Glb_MailUsuario As String = ""
    ''' <summary>
    ''' Set by the main window's company combo to the shown Id_Empresa code; FrmServicioTaller
    ''' passes it to its branch lists.
    ''' </summary>
    Public Glb_Id_Empresa As String = ""
    Public GlbEmpresaIva As String = ""
    Public GlbId_Solicitante As Integer
    Public GLb_NombreEmpresa, Glb_CiudadEdoPaisEmpresa, Glb_DomicilioEmpresa, Glb_Rfc_Empresa, Glb_TelefonoEmpresa As String
    Public GlbRutaAccesoReportes As String = ""
    Public NombreReporteCrystal As String = ""
    Public Glb_TipoSucursales_Maquinaria As String = "TALLER"

    ' form state shared between forms
    Public AccionPedidos As Integer
    Public BtnCancelar As Boolean
    Public EstatusPedido As Boolean
    Public FechaInicial, FechaFinal As Date
    Public NumPedido As String = ""
    Public iAccion As Integer
    Public Supervisor As String = "NO"
    Public Fila, Columna As Integer
    ''' <summary>
    ''' A local named Sql in FrmSelArtTaldedex.RellenaGrid hides this one inside that method.
    ''' </summary>
    Public Sql As String = ""
    Public Insert As String = ""
    Public Existe As Boolean
    ''' <summary>
    ''' FrmSelImagen turns these bytes into its picture each time it becomes visible; Nothing shows
    ''' an empty picture.
    ''' </summary>
    Public selImagen As Byte()
    ''' <summary>
    ''' EnviarCorreo sets it False first and True only after Smtp.Send returns, so a failed send
    ''' leaves it False.
    ''' </summary>
    Public CorreoEnviado As Boolean
    Public EstatusCasoNew As String = ""
    Public RefrescaEstatusCasoNew As Boolean

    ' values the pickers hand back
    Public Glb_IdCliente As String = ""
    Public Glb_NombreCliente As String = ""
    Public Glb_EstatusCliente As String = ""
    Public Glb_Proveedor As String = ""
    Public Glb_EstatusProveedor As String = ""
    ''' <summary>
    ''' Declared without a value, so both are Nothing until FrmSelArtTaldedex sets them to "" when
    ''' it is shown; a caller then reads "" when nothing was chosen.
    ''' </summary>
    Public Glb_Articulo, Glb_NombreArticulo As String
    Public Glb_Contrato As String = ""
    Public Glb_ContactosEmail As String()
    Public iContactosSeleccionados As Integer
    Public iId_EmpleadoSel As Integer
    Public sNombreEmpleadoSel, sClave_EmpleadoSel As String
    Public iId_MaquinariaSel As Integer
    Public sMarca, sModelo, sSerieMaquinaria, sTipoMaquinaria As String
    Public iId_Maquinaria As Integer
    Public iFolioCheckList As Integer
    Public dFechaCheckList As Date
    Public sSerieCheckList, sResponsableCheckList, sDeDir, sDeCiudad, sDeEdo, sDePais, sADir, sACiudad, sAEdo, sAPais, sChofer, sTransporte, sPlacas, sHorasMaq, sTipoTransprte As String
    Public nCasoServicio As Integer
    Public nMovimientoServicio, sAsuntoCasoServicio, sPedidoTallerMO As String
    Public sOC_Sel, sConcepto_OC_Sel As String
    Public sPedidoServicioTaller, sInfoServicioTaller As String
End Module
