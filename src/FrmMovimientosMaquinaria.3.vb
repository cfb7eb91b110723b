Partial Public Class FrmMovimientosMaquinaria
    Inherits System.Windows.Forms.Form

    Public WithEvents Label8 As Label
    Private WithEvents CmdReporte As Button
    Public WithEvents Label15 As Label

    '////////////////////////////////////////////////////////////////////////////////
    '/////////    C O D I G O    P A R A    E L    F O R M U L A R I O      //////////
    '////////////////////////////////////////////////////////////////////////////////
    Private Sub FrmMovimientosMaquinaria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaMarcasMaquinaria(CboMarcaFiltro, True)
        ' The entry list passes False and the query list passes True. The same False/True split is
        ' used for the other loaders and for the branch list.
        CargaTiposMovimientoMaquinaria(CboTipoMovimiento, False)
        CargaTiposMovimientoMaquinaria(cboTipoDoctoConsulta, True)
        CargaTiposMaquinaria(CboTipoFiltro, True)
        pubRellenarCboSucursales(CboSucursalConsulta, False, Glb_TipoSucursales_Maquinaria)
        ' This must run after the type and brand lists are filled, because it reads their selected
        ' values to choose which models to list.
        CargaModelosMaquinaria(CboModeloFiltro, CStr(CboTipoFiltro.SelectedValue), CStr(CboMarcaFiltro.SelectedValue), True)
    End Sub

    Private Sub cmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuevo.Click
        ' 1 is the value this handler sets when starting a new entry. It is set before the
        ' controls are enabled and reset.
        iAccionMovMaq = 1
        Call ActivaOpciones()
        Call ActivaControles()
        Resetear()
        Call ResetTABS()

        ' The fractional seconds are dropped, so 14:05:09.734 becomes 14:05:09. The date is built
        ' from its parts, so the current culture does not affect the order of day and month.
        Dim dAhora As Date = Date.Now
        DpFecha.Value = New Date(dAhora.Year, dAhora.Month, dAhora.Day, dAhora.Hour, dAhora.Minute, dAhora.Second)

        Me.Text = My.Application.Info.ProductName & " ( Nuevo Regsitro de Recepcion de Maquinaria )"
    End Sub

    ''' <summary>
    ''' Turns on the accept, cancel and exit buttons for the entry that has just been started.
    ''' </summary>
    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = True
    End Sub

    '////////////////////////////////////////////////////////////////////////////////
    '/////////    F I N    D E L    C O D I G O  F O R M U L A R I O      /////////
    '////////////////////////////////////////////////////////////////////////////////
End Class
