' Defines the designer half of a Windows Forms form for machinery records: edit controls for
' ownership, classification, codes, VAT and serial numbers, filter controls, a sale button and
' grid column fields. All are WithEvents, so handlers elsewhere in the partial class can bind with
' Handles clauses. Three Shared integers hold state that all instances of the form share.
' Construction runs InitializeComponent, and disposal releases the components container before the
' base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMaquinaria
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chk_EsPropia As System.Windows.Forms.CheckBox
    Friend WithEvents CboClasificacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' These filter controls are separate from the classification combo and ownership checkbox
    ''' above, so each pair keeps its own value.
    ''' </summary>
    Friend WithEvents CboClasificacionFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents chk_EsPropiaFiltro As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Division, family and department text boxes come in two sets, suffixed Mnueva and Musada,
    ''' each with the same three fields.
    ''' </summary>
    Friend WithEvents txtDivisionMnueva As System.Windows.Forms.TextBox
    Friend WithEvents txtFamiliaMnueva As System.Windows.Forms.TextBox
    Friend WithEvents txtDeptoMnueva As System.Windows.Forms.TextBox
    Friend WithEvents txtIVA As System.Windows.Forms.TextBox
    Friend WithEvents txtFamiliaMusada As System.Windows.Forms.TextBox
    Friend WithEvents txtDeptoMusada As System.Windows.Forms.TextBox
    Friend WithEvents txtDivisionMusada As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSerieTransmision As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSerieMotor As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmdVenta As System.Windows.Forms.Button
    ''' <summary>
    ''' ColVerFoto is the only button column among these grid columns, so it is the only one whose
    ''' cells render as clickable buttons.
    ''' </summary>
    Friend WithEvents ColId_Maquinaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColImagen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColVerFoto As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColAlta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId_Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMarca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColModelo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerieMotor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerieTransmision As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRecPed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCosto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAcondicionamiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCostoFinal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHrsMO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUltUbicacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColComentarios As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Because these are Shared, one value serves every FrmMaquinaria instance and outlives a
    ''' closed form, so a newly opened form sees whatever the last one left.
    ''' </summary>
    Private Shared iAccion As Integer
    Private Shared Id_Maquinaria As Integer
    Private Shared iChange As Integer

    ''' <summary>
    ''' InitializeComponent runs first, so any setup added here must follow it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs MyBase.Dispose even if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True) and only if
            ' it was created, skipping it during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
