' Holds the case form's grid formatting, startup, button-state and resize logic. On load the grid
' is formatted, then the combos and activity list are filled through Conexiones and default
' filters are set: start date 30 days back, all types, active and stopped statuses, all
' priorities, and the first tab. The grid is filled right away only when iOpcExterna is 1 or
' TxtFiltro already holds a number. Paired helpers switch the five action buttons and the exit
' button in opposite directions. SizeChanged derives control heights from the form height.
Partial Public Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    Private WithEvents btnRptServicio As System.Windows.Forms.Button
    Public WithEvents CmdResumidoServicio As System.Windows.Forms.Button

    ''' <summary>
    ''' Columns are found by name, so a name missing from Grid.Columns returns Nothing and the
    ''' property access throws; Load calls this first.
    ''' </summary>
    Private Sub FormateaGrid()
        Grid.Columns("ColFolio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColPrioridad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColTipo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFecha").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColId_Cliente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColEstatus").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColVence").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFechaVence").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFum").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
    End Sub

    Private Sub ActivaAcciones()
        CmdNuevo.Enabled = True
        CmdCancelar.Enabled = True
        CmdRefrescar.Enabled = True
        CmdReporteTodos.Enabled = True
        CmdModificarCaso.Enabled = True
    End Sub

    ''' <summary>
    ''' Exit is disabled while options are active and re-enabled by DesActivaOpciones.
    ''' </summary>
    Private Sub ActivaOpciones()
        CmdSalir.Enabled = False
    End Sub

    Private Sub DesActivaAcciones()
        CmdNuevo.Enabled = False
        CmdCancelar.Enabled = False
        CmdReporteTodos.Enabled = False
        CmdRefrescar.Enabled = False
        CmdModificarCaso.Enabled = False
    End Sub

    Private Sub DesActivaOpciones()
        CmdSalir.Enabled = True
    End Sub

    Private Sub frmAbcCasos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If iOpcExterna = 1 Then
        End If
    End Sub


    Private Sub frmAbcCasos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormateaGrid()

        Conexiones.CargaUsuarios(CboGenero, True, "id")
        Conexiones.pubRellenarCboSucursales(CboSucursal, Glb_Id_Empresa, {Glb_GrupoUsuario, False, "sucursal"})
        Conexiones.CargaEmpleados(CboMecanicoResponsable, True, "", "Mecanico")
        DpFechaIni.Value = DateAdd(DateInterval.Day, -30, Date.Today)
        Conexiones.CargaTiposActividadesCRM(LstTiposActividades)

        ' Setting SelectedIndex to 0 on an empty list would throw, so it is guarded.
        If LstTiposActividades.Items.Count >= 1 Then
            LstTiposActividades.SelectedIndex = 0
        End If

        chkTipoTodos.Checked = True
        chkEstatusActivo.Checked = True
        chkEstatusDetenido.Checked = True
        chkPrioridadTodos.Checked = True
        CboFiltrar.SelectedIndex = 0
        ResetTABS(0)

        If iOpcExterna = 1 Then
            RellenaGrid()
        End If
        If IsNumeric(TxtFiltro.Text) Then
            RellenaGrid()
        End If
    End Sub

    Private Sub frmAbcCasos_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Any assignment below that raises is skipped and the later lines still run.
        On Error Resume Next
        SSTab.Height = Me.Height - 40
        ' Grid takes the tab height less the query frame and a 40-pixel margin, e.g. form 700
        ' gives SSTab 660, and with a 120-high frame Grid becomes 500.
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40
        TabDet.Height = SSTab.Height - FrameDetallesCaso.Height - FrameActividades.Height - 40
        ' The three detail grids share TabDet's height.
        GridActividades.Height = TabDet.Height
        GridArti.Height = TabDet.Height
        GridMO.Height = TabDet.Height
        GridActividades.Width = SSTab.Width - FrameDetallesCaso.Width
    End Sub
End Class
