' Drives a data-entry form for machinery records. It styles the grid and switches between browsing
' and editing by toggling the action buttons, the confirm buttons and the input controls as
' groups. Reset clears the edit fields, and the load handler fills the paired filter and edit
' combo boxes. iChange stays 0 while the combos are being filled and becomes 1 only when loading
' finishes. iAccion decides whether the client can be edited, and the form's height is passed down
' to the tab control and the grid when the size changes.
Partial Public Class FrmMaquinaria
    Inherits System.Windows.Forms.Form

    Private WithEvents btnbuscar As System.Windows.Forms.Button
    Private WithEvents pictureBox1 As PictureBox
    Private WithEvents btnBorrarImg As Button

#Region " Variables "
#End Region

#Region " Sub FormateaGrid "
    Private Sub FormateaGrid()
        ' Identifier, date and FUM columns are centered, while the three cost columns are
        ' right-aligned so their figures line up.
        Grid.Columns("ColId_Maquinaria").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColId_Cliente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColAlta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFum").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColCosto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColAcondicionamiento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColCostoFinal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Column-level styles take precedence over the grid's DefaultCellStyle, so setting the
        ' grid-wide regular font last does not undo these bold column fonts.
        Grid.Columns("ColCosto").DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        Grid.Columns("ColAcondicionamiento").DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        Grid.Columns("ColCostoFinal").DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        Grid.Columns("ColHrsMO").DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)

        Grid.Columns("ColOC").DefaultCellStyle.Font = New Font("Arial", 8.5, FontStyle.Bold)
        Grid.Columns("ColRecPed").DefaultCellStyle.Font = New Font("Arial", 8.5, FontStyle.Bold)
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
    End Sub
#End Region

#Region " Sub ActivaAcciones "
    Private Sub ActivaAcciones()
        CmdNuevo.Enabled = True
        CmdModificar.Enabled = True
        CmdConsultar.Enabled = True
        CmdEliminar.Enabled = True
        CmdRefrescar.Enabled = True
        CmdReporte.Enabled = True
    End Sub
#End Region

#Region " Sub ActivaOpciones "
    ''' <summary>
    ''' The paired DesActivaOpciones disables only Aceptar and Cancela, so once Salir is enabled
    ''' here it stays enabled.
    ''' </summary>
    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = True
    End Sub
#End Region

#Region " Sub DesActivaAcciones "
    Private Sub DesActivaAcciones()
        CmdNuevo.Enabled = False
        CmdModificar.Enabled = False
        CmdConsultar.Enabled = False
        CmdEliminar.Enabled = False
        CmdReporte.Enabled = False
        CmdRefrescar.Enabled = False
    End Sub
#End Region

#Region " Sub DesActivaOpciones "
    Private Sub DesActivaOpciones()
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub
#End Region

#Region " Sub Reset "
    ''' <summary>
    ''' FUM is refilled with the current timestamp in day/month/year, 24-hour form, and IVA is reset
    ''' to the text "0". CboClasificacion is not touched and keeps its last selection.
    ''' </summary>
    Private Sub Reset()
        TxtId_Maquinaria.Text = ""
        TxtId_Cliente.Text = ""
        TxtNomCliente.Text = ""
        DpFecha.Value = Date.Today
        CboMarca.Text = ""
        CboTipoMaquinaria.Text = ""
        CboModelo.Text = ""
        TxtSerie.Text = ""
        txtSerieMotor.Text = ""
        txtSerieTransmision.Text = ""
        TxtComentarios.Text = ""
        TxtFum.Text = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
        TxtUsuario.Text = ""
        txtIVA.Text = CStr(0)
        chk_EsPropia.Checked = False
    End Sub
#End Region

#Region " Sub ActivaControles "
    Private Sub ActivaControles()
        CboMarca.Enabled = True
        CboModelo.Enabled = True
        CboTipoMaquinaria.Enabled = True
        ' The client ID field and search button are editable only when iAccion is 1. Any other
        ' value locks them, so the client cannot be changed in that mode.
        If iAccion = 1 Then
            TxtId_Cliente.Enabled = True
            BtnBuscaCliente.Enabled = True
        Else
            TxtId_Cliente.Enabled = False
            BtnBuscaCliente.Enabled = False
        End If
        ' The serial fields are locked when chk_EsPropia is checked. This is evaluated only when
        ' ActivaControles runs, so ticking the box afterwards does not change them here.
        If chk_EsPropia.Checked = True Then
            TxtSerie.Enabled = False
            txtSerieMotor.Enabled = False
            txtSerieTransmision.Enabled = False
        Else
            TxtSerie.Enabled = True
            txtSerieMotor.Enabled = True
            txtSerieTransmision.Enabled = True
        End If

        TxtComentarios.Enabled = True
        chk_EsPropia.Enabled = True
        CboClasificacion.Enabled = True
    End Sub
#End Region

#Region " Sub DesActivaControles "
    ''' <summary>
    ''' Locks every input regardless of iAccion, including the checkbox and the classification
    ''' combo.
    ''' </summary>
    Private Sub DesActivaControles()
        CboMarca.Enabled = False
        CboModelo.Enabled = False
        CboTipoMaquinaria.Enabled = False
        TxtId_Cliente.Enabled = False
        BtnBuscaCliente.Enabled = False
        TxtSerie.Enabled = False
        txtSerieMotor.Enabled = False
        txtSerieTransmision.Enabled = False
        TxtComentarios.Enabled = False
        chk_EsPropia.Enabled = False
        CboClasificacion.Enabled = False
    End Sub
#End Region

#Region " Form Load "
    Private Sub FrmMaquinaria_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        iChange = 0
        FormateaGrid()

        Conexiones.CargaMarcasMaquinaria(CboMarcaFiltro, True)
        Conexiones.CargaMarcasMaquinaria(CboMarca, False)

        Conexiones.CargaTiposMaquinaria(CboTipoMaquinariaFiltro, True)
        Conexiones.CargaTiposMaquinaria(CboTipoMaquinaria, False)

        ' Models are loaded after brands and types because they are filtered by the type and brand
        ' currently selected in the matching combos. Reversing the order would pass no selection.
        Conexiones.CargaModelosMaquinaria(CboModeloFiltro, CStr(CboTipoMaquinariaFiltro.SelectedValue), CStr(CboMarcaFiltro.SelectedValue), True)
        Conexiones.CargaModelosMaquinaria(CboModelo, CStr(CboTipoMaquinaria.SelectedValue), CStr(CboMarca.SelectedValue), False)


        ' The classification list is built in memory as 1 NUEVA and 2 USADA. DisplayMember and
        ' ValueMember come from the column captions, which default to the column names
        ' "Clasificaicon" and "Id".
        Dim dt As New DataTable("Temp")

        dt.Columns.Add("Id", GetType(Integer))
        dt.Columns.Add("Clasificaicon", GetType(String))

        dt.Rows.Add(New Object() {1, "NUEVA"})
        dt.Rows.Add(New Object() {2, "USADA"})

        Me.CboClasificacion.DataSource = dt
        Me.CboClasificacion.DisplayMember = dt.Columns(1).Caption.ToString
        Me.CboClasificacion.ValueMember = dt.Columns(0).Caption.ToString.Trim
        Me.CboClasificacion.SelectedValue = 1


        Dim dt2 As New DataTable("Temp")

        dt2.Columns.Add("Id", GetType(Integer))
        dt2.Columns.Add("Clasificaicon", GetType(String))

        ' The filter list adds an extra row, 0 TODAS, ahead of the two classifications. That row
        ' is the one selected by default.
        dt2.Rows.Add(New Object() {0, "TODAS"})
        dt2.Rows.Add(New Object() {1, "NUEVA"})
        dt2.Rows.Add(New Object() {2, "USADA"})

        Me.CboClasificacionFiltro.DataSource = dt2
        ' Reuses dt's captions for the member names, which works only because dt2 declares columns
        ' with identical names.
        Me.CboClasificacionFiltro.DisplayMember = dt.Columns(1).Caption.ToString
        Me.CboClasificacionFiltro.ValueMember = dt.Columns(0).Caption.ToString.Trim
        Me.CboClasificacionFiltro.SelectedValue = 0
        Me.CboClasificacionFiltro.Text = "TODAS"


        iChange = 1

    End Sub
#End Region

    Private Sub FrmMaquinaria_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Any error raised by the resize arithmetic is skipped, so the grid line still runs.
        On Error Resume Next
        ' The tab control takes the form height minus the options frame plus a margin, and the
        ' grid takes the tab height minus the query frame. For example, a form height of 600 with
        ' an 80-pixel options frame gives a tab height of 480, and a 100-pixel query frame then
        ' leaves a grid height of 340.
        Me.SSTab.Height = Me.Height - Me.FrameOpciones.Height - 40
        Me.Grid.Height = Me.SSTab.Height - Me.FrameConsultas.Height - 40
    End Sub

End Class
