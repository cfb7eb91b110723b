''' <summary>
''' The program's main window: the company in use and a menu that opens each form.
''' </summary>
Public Class MdiPrincipal
    Inherits System.Windows.Forms.Form
    Friend WithEvents CboEmpresas As ComboBox
    ''' <summary>
    ''' Shadows hides the Menu property inherited from Form, so Menu here names this MenuStrip.
    ''' </summary>
    Friend Shadows WithEvents Menu As MenuStrip

    Public Sub New()
        ' Abrir sets MdiParent to this window, which only works on an MDI container.
        IsMdiContainer = True
        Text = My.Application.Info.ProductName
        Size = New Size(1024, 740)
        WindowState = FormWindowState.Maximized
        CboEmpresas = New ComboBox With {.Name = "CboEmpresas", .DropDownStyle = ComboBoxStyle.DropDownList, .Dock = DockStyle.Top}
        Menu = New MenuStrip With {.Name = "Menu"}
        Dim Taller As New ToolStripMenuItem("Taller")
        ' Each click builds a new form, so the same window can be opened more than once.
        Taller.DropDownItems.Add("Servicios de Taller", Nothing, Sub() Abrir(New FrmServicioTaller))
        Taller.DropDownItems.Add("Ordenes de Servicio", Nothing, Sub() Abrir(New frmOrdenServicio))
        Taller.DropDownItems.Add("Bitacora de Mecanicos", Nothing, Sub() Abrir(New FrmBitacora))
        Taller.DropDownItems.Add("Asignacion de Herramienta", Nothing, Sub() Abrir(New FrmAsigHerramienta))
        Taller.DropDownItems.Add("Comisiones de Mecanicos", Nothing, Sub() Abrir(New frmComisionesMecanicosTaller))
        Dim Maquinaria As New ToolStripMenuItem("Maquinaria")
        Maquinaria.DropDownItems.Add("Catalogo de Maquinaria", Nothing, Sub() Abrir(New FrmMaquinaria))
        Maquinaria.DropDownItems.Add("Movimientos de Maquinaria", Nothing, Sub() Abrir(New FrmMovimientosMaquinaria))
        Maquinaria.DropDownItems.Add("Inspeccion Diaria", Nothing, Sub() Abrir(New FrmInspeccionDiaria))
        Dim Compras As New ToolStripMenuItem("Compras")
        Compras.DropDownItems.Add("Solicitudes de Compra", Nothing, Sub() Abrir(New frmBuscarPedido))
        Compras.DropDownItems.Add("Relacion OC - Requisiciones", Nothing, Sub() Abrir(New FrmRel_OC_Requisicion))
        Dim Crm As New ToolStripMenuItem("CRM")
        Crm.DropDownItems.Add("Casos CRM", Nothing, Sub() Abrir(New frmAbcCasos))
        Menu.Items.AddRange({Taller, Maquinaria, Compras, Crm})
        Controls.Add(CboEmpresas)
        Controls.Add(Menu)
        ' Marks the strip as the window's main menu, the one MDI children's menus merge into.
        MainMenuStrip = Menu
    End Sub

    Private Sub MdiPrincipal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' When the session cannot start, the message names the Usuario setting of App.config.
        If Not IniciaSesion() Then
            MsgBox("El usuario " & Configuration.ConfigurationManager.AppSettings("Usuario") & " no existe", MsgBoxStyle.Critical, My.Application.Info.ProductName)
            ' closed once Load has returned: a form closed inside its own Load is used after Dispose
            BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End If
        ' Companies are read only after a session has started, ordered by their code.
        Dim Da As New SqlClient.SqlDataAdapter("SELECT Id, Id_Empresa FROM Gob_Empresas ORDER BY Id_Empresa", Glb_cnnServer)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        CboEmpresas.DisplayMember = "Id_Empresa"
        CboEmpresas.ValueMember = "Id"
        ' Binding comes after DisplayMember and ValueMember are set; once the binding selects a
        ' company, the handler below copies its code to Glb_Id_Empresa.
        CboEmpresas.DataSource = Dt
    End Sub

    Private Sub CboEmpresas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboEmpresas.SelectedIndexChanged
        ' Takes Text, which is the Id_Empresa column shown, not the Id value member, so forms
        ' reading Glb_Id_Empresa get that code.
        Glb_Id_Empresa = CboEmpresas.Text
    End Sub

    ''' <summary>
    ''' Opens a form of the menu as a child of this window.
    ''' </summary>
    Private Sub Abrir(ByVal Forma As Form)
        ' Needs IsMdiContainer, which is set in the constructor.
        Forma.MdiParent = Me
        Forma.Show()
        ' Raises the child above the other open children.
        Forma.BringToFront()
    End Sub
End Class
