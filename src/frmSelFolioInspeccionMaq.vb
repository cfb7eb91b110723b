''' <summary>
''' Picker of a machine's checklist (inspection folio). The caller puts the machine's id in
''' txtId_Maquinaria and the title in FrameOpciones; Aceptar leaves the folio and its data in
''' iFolioCheckList, sSerieCheckList, sResponsableCheckList, dFechaCheckList, sDe*/sA*, sChofer,
''' sTransporte, sPlacas, sHorasMaq and sTipoTransprte. iFolioCheckList = 0 when none was chosen.
''' </summary>
Public Class frmSelFolioInspeccionMaq
    Inherits System.Windows.Forms.Form

    Friend WithEvents FrameOpciones As System.Windows.Forms.GroupBox
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtId_Maquinaria As System.Windows.Forms.TextBox
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.FrameOpciones = New System.Windows.Forms.GroupBox()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtId_Maquinaria = New System.Windows.Forms.TextBox()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.FrameOpciones.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrameOpciones
        '
        Me.FrameOpciones.Controls.Add(Me.Grid)
        Me.FrameOpciones.Location = New System.Drawing.Point(6, 6)
        Me.FrameOpciones.Name = "FrameOpciones"
        Me.FrameOpciones.Size = New System.Drawing.Size(848, 300)
        Me.FrameOpciones.TabIndex = 0
        Me.FrameOpciones.TabStop = False
        Me.FrameOpciones.Text = "Check List"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.Location = New System.Drawing.Point(6, 19)
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(836, 275)
        Me.Grid.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 321)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Maquinaria"
        '
        'txtId_Maquinaria
        '
        Me.txtId_Maquinaria.Location = New System.Drawing.Point(80, 318)
        Me.txtId_Maquinaria.Name = "txtId_Maquinaria"
        Me.txtId_Maquinaria.ReadOnly = True
        Me.txtId_Maquinaria.Size = New System.Drawing.Size(80, 20)
        Me.txtId_Maquinaria.TabIndex = 1
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(654, 314)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(95, 28)
        Me.CmdAceptar.TabIndex = 2
        Me.CmdAceptar.Text = "&Aceptar"
        '
        'CmdCancelar
        '
        Me.CmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancelar.Location = New System.Drawing.Point(759, 314)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(95, 28)
        Me.CmdCancelar.TabIndex = 3
        Me.CmdCancelar.Text = "&Cancelar"
        '
        'frmSelFolioInspeccionMaq
        '
        Me.AcceptButton = Me.CmdAceptar
        Me.CancelButton = Me.CmdCancelar
        Me.ClientSize = New System.Drawing.Size(860, 350)
        Me.Controls.Add(Me.FrameOpciones)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtId_Maquinaria)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.CmdCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelFolioInspeccionMaq"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleccionar Check List de Inspeccion de Maquinaria"
        Me.FrameOpciones.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Each time it is shown: nothing chosen yet, and the list of the machine's checklists.
    ''' </summary>
    Private Sub frmSelFolioInspeccionMaq_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding the form also raises VisibleChanged, so this exit keeps the reset and the query
        ' to the moment it is shown.
        If Not Visible Then Exit Sub
        ' Starts at 0 so that closing without a choice, or a failure in CmdAceptar_Click, still
        ' reads as no folio chosen.
        iFolioCheckList = 0
        ' The Coalesce calls turn NULL columns into '' or 0, so the Trim calls in CmdAceptar_Click
        ' get values they can convert. Rows come newest first; on the same date, folio 12 is
        ' listed above folio 9.
        Dim Sql As String = "SELECT F.Serie, F.Folio, I.Fecha, Coalesce(NE.Nombre, '') AS Responsable, Coalesce(I.Horas, 0) AS Horas," &
            " Coalesce(I.DeDir, '') AS DeDir, Coalesce(I.DeCiudad, '') AS DeCiudad, Coalesce(I.DeEdo, '') AS DeEdo, Coalesce(I.DePais, '') AS DePais," &
            " Coalesce(I.ADir, '') AS ADir, Coalesce(I.ACiudad, '') AS ACiudad, Coalesce(I.AEdo, '') AS AEdo, Coalesce(I.APais, '') AS APais," &
            " Coalesce(I.TipoTransporte, '') AS TipoTransporte, Coalesce(I.Transporte, '') AS Transporte, Coalesce(I.Placas, '') AS Placas, Coalesce(I.Chofer, '') AS Chofer" &
            " FROM Folios_InspeccionMAQ F" &
            " INNER JOIN InspeccionMaq I ON F.Serie = I.Serie AND F.Folio = I.Folio" &
            " LEFT JOIN Nom_Empleados NE ON NE.Id_Empleado = F.Id_Empleado" &
            " WHERE I.Id_Maquinaria = @p0 ORDER BY I.Fecha DESC, F.Folio DESC"
        ' Val then CInt turns the text into the machine id: "7" gives 7, and a blank or
        ' non-numeric box gives 0.
        Grid.DataSource = LeeTablaParam(Sql, CInt(Val(txtId_Maquinaria.Text)))
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' With an empty list there is no current row: nothing is set and the form stays open.
        If Grid.CurrentRow Is Nothing Then Exit Sub
        ' The grid is filled through DataSource with a DataTable, so each bound item is a
        ' DataRowView whose Row holds every column of the query, including the ones hidden from
        ' view.
        Dim Fila As DataRow = CType(Grid.CurrentRow.DataBoundItem, DataRowView).Row
        sSerieCheckList = Trim(Fila("Serie"))
        dFechaCheckList = Fila("Fecha")
        sResponsableCheckList = Trim(Fila("Responsable"))
        sHorasMaq = Fila("Horas").ToString
        sDeDir = Trim(Fila("DeDir"))
        sDeCiudad = Trim(Fila("DeCiudad"))
        sDeEdo = Trim(Fila("DeEdo"))
        sDePais = Trim(Fila("DePais"))
        sADir = Trim(Fila("ADir"))
        sACiudad = Trim(Fila("ACiudad"))
        sAEdo = Trim(Fila("AEdo"))
        sAPais = Trim(Fila("APais"))
        sTipoTransprte = Trim(Fila("TipoTransporte"))
        sTransporte = Trim(Fila("Transporte"))
        sPlacas = Trim(Fila("Placas"))
        sChofer = Trim(Fila("Chofer"))
        ' The folio is assigned last, so if any earlier conversion throws, iFolioCheckList keeps
        ' the 0 set on showing.
        iFolioCheckList = Fila("Folio")
        Me.Close()
    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        ' A double-click on the header row has RowIndex -1 and is ignored; any other row accepts
        ' the current row.
        If e.RowIndex >= 0 Then CmdAceptar.PerformClick()
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        ' Esc also lands here, because CmdCancelar is the form's CancelButton.
        iFolioCheckList = 0
        Me.Close()
    End Sub
End Class
