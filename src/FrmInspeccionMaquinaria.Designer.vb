<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInspeccionMaquinaria
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.FrameOrigen = New System.Windows.Forms.GroupBox()
        Me.lbl_Origen = New System.Windows.Forms.Label()
        Me.lblTipo = New System.Windows.Forms.Label()
        Me.lblMovimientoOrigen = New System.Windows.Forms.Label()
        Me.txtAccion = New System.Windows.Forms.TextBox()
        Me.FrameMaquinaria = New System.Windows.Forms.GroupBox()
        Me.FrameCheckList = New System.Windows.Forms.GroupBox()
        Me.dpFecha = New System.Windows.Forms.DateTimePicker()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.FrameOrigen.SuspendLayout()
        Me.FrameMaquinaria.SuspendLayout()
        Me.FrameCheckList.SuspendLayout()
        Me.SuspendLayout()
        '
        'FrameOrigen
        '
        Me.FrameOrigen.Location = New System.Drawing.Point(8, 4)
        Me.FrameOrigen.Size = New System.Drawing.Size(760, 52)
        Me.FrameOrigen.Text = "Origen"
        Me.lbl_Origen.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_Origen.Location = New System.Drawing.Point(10, 20)
        Me.lbl_Origen.Size = New System.Drawing.Size(470, 22)
        Me.lbl_Origen.Name = "lbl_Origen"
        Me.lblTipo.Location = New System.Drawing.Point(490, 22)
        Me.lblTipo.Size = New System.Drawing.Size(100, 20)
        Me.lblTipo.Name = "lblTipo"
        Me.lblMovimientoOrigen.Location = New System.Drawing.Point(600, 22)
        Me.lblMovimientoOrigen.Size = New System.Drawing.Size(150, 20)
        Me.lblMovimientoOrigen.Name = "lblMovimientoOrigen"
        Me.txtAccion.Name = "txtAccion"
        Me.txtAccion.Visible = False
        Me.FrameOrigen.Controls.Add(Me.lbl_Origen)
        Me.FrameOrigen.Controls.Add(Me.lblTipo)
        Me.FrameOrigen.Controls.Add(Me.lblMovimientoOrigen)
        Me.FrameOrigen.Controls.Add(Me.txtAccion)
        '
        'FrameMaquinaria
        '
        Me.FrameMaquinaria.Location = New System.Drawing.Point(8, 60)
        Me.FrameMaquinaria.Size = New System.Drawing.Size(760, 110)
        Me.FrameMaquinaria.Text = "Maquinaria"
        Me.TxtId_Maquinaria = Campo(Me.FrameMaquinaria, "TxtId_Maquinaria", "ID", 10, 18, 70)
        Me.txtNomCliente = Campo(Me.FrameMaquinaria, "txtNomCliente", "Cliente", 90, 18, 290)
        Me.txtTipoMaquinaria = Campo(Me.FrameMaquinaria, "txtTipoMaquinaria", "Tipo", 390, 18, 170)
        Me.txtMarca = Campo(Me.FrameMaquinaria, "txtMarca", "Marca", 570, 18, 180)
        Me.txtModelo = Campo(Me.FrameMaquinaria, "txtModelo", "Modelo", 10, 62, 180)
        Me.txtSerieChasis = Campo(Me.FrameMaquinaria, "txtSerieChasis", "Serie Chasis", 200, 62, 180)
        Me.txtSerieMotor = Campo(Me.FrameMaquinaria, "txtSerieMotor", "Serie Motor", 390, 62, 170)
        Me.txtSerieTransmision = Campo(Me.FrameMaquinaria, "txtSerieTransmision", "Serie Transmision", 570, 62, 180)
        Me.FrameMaquinaria.Enabled = False
        '
        'FrameCheckList
        '
        Me.FrameCheckList.Location = New System.Drawing.Point(8, 174)
        Me.FrameCheckList.Size = New System.Drawing.Size(760, 196)
        Me.FrameCheckList.Text = "Check List de Inspeccion"
        Me.txtSerie = Campo(Me.FrameCheckList, "txtSerie", "Serie", 10, 18, 80)
        Me.txtFolio = Campo(Me.FrameCheckList, "txtFolio", "Folio", 100, 18, 70)
        Etiqueta(Me.FrameCheckList, "Fecha", 180, 18)
        Me.dpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFecha.Location = New System.Drawing.Point(180, 34)
        Me.dpFecha.Size = New System.Drawing.Size(110, 21)
        Me.dpFecha.Name = "dpFecha"
        Me.FrameCheckList.Controls.Add(Me.dpFecha)
        Me.txtResponsable = Campo(Me.FrameCheckList, "txtResponsable", "Responsable", 300, 18, 250)
        Me.txtHoras = Campo(Me.FrameCheckList, "txtHoras", "Horas Maquina", 560, 18, 90)
        Me.txtTipoTransporte = Campo(Me.FrameCheckList, "txtTipoTransporte", "Transporte", 10, 62, 100)
        Me.txtTransporte = Campo(Me.FrameCheckList, "txtTransporte", "Unidad", 120, 62, 200)
        Me.txtPlacas = Campo(Me.FrameCheckList, "txtPlacas", "Placas", 330, 62, 100)
        Me.txtChofer = Campo(Me.FrameCheckList, "txtChofer", "Chofer", 440, 62, 310)
        Me.txtDeDir = Campo(Me.FrameCheckList, "txtDeDir", "De: Direccion", 10, 106, 300)
        Me.txtDeCiudad = Campo(Me.FrameCheckList, "txtDeCiudad", "Ciudad", 320, 106, 150)
        Me.txtDeEdo = Campo(Me.FrameCheckList, "txtDeEdo", "Estado", 480, 106, 130)
        Me.txtDePais = Campo(Me.FrameCheckList, "txtDePais", "Pais", 620, 106, 130)
        Me.txtA = Campo(Me.FrameCheckList, "txtA", "A", 10, 150, 140)
        Me.txtADir = Campo(Me.FrameCheckList, "txtADir", "Direccion", 160, 150, 150)
        Me.txtACiudad = Campo(Me.FrameCheckList, "txtACiudad", "Ciudad", 320, 150, 150)
        Me.txtAEdo = Campo(Me.FrameCheckList, "txtAEdo", "Estado", 480, 150, 130)
        Me.txtAPais = Campo(Me.FrameCheckList, "txtAPais", "Pais", 620, 150, 130)
        Me.FrameCheckList.Enabled = False
        '
        'CmdSalir
        '
        Me.CmdSalir.Location = New System.Drawing.Point(678, 378)
        Me.CmdSalir.Size = New System.Drawing.Size(90, 30)
        Me.CmdSalir.Text = "&Salir"
        Me.CmdSalir.Name = "CmdSalir"
        '
        'FrmInspeccionMaquinaria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(776, 416)
        Me.Controls.Add(Me.FrameOrigen)
        Me.Controls.Add(Me.FrameMaquinaria)
        Me.Controls.Add(Me.FrameCheckList)
        Me.Controls.Add(Me.CmdSalir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInspeccionMaquinaria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Check List de Inspeccion de Maquinaria"
        Me.FrameOrigen.ResumeLayout(False)
        Me.FrameMaquinaria.ResumeLayout(False)
        Me.FrameCheckList.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' A caption at (X, Y) of the container.
    ''' </summary>
    Private Sub Etiqueta(ByVal Contenedor As Control, ByVal Titulo As String, ByVal X As Integer, ByVal Y As Integer)
        Contenedor.Controls.Add(New System.Windows.Forms.Label With {.Text = Titulo, .AutoSize = True, .Location = New System.Drawing.Point(X, Y)})
    End Sub

    ''' <summary>
    ''' A captioned text box (named Nombre) of the given width at (X, Y) of the container.
    ''' </summary>
    Private Function Campo(ByVal Contenedor As Control, ByVal Nombre As String, ByVal Titulo As String, ByVal X As Integer, ByVal Y As Integer, ByVal Ancho As Integer) As System.Windows.Forms.TextBox
        Etiqueta(Contenedor, Titulo, X, Y)
        Dim Txt As New System.Windows.Forms.TextBox With {.Name = Nombre, .Location = New System.Drawing.Point(X, Y + 16), .Size = New System.Drawing.Size(Ancho, 21), .CharacterCasing = CharacterCasing.Upper}
        Contenedor.Controls.Add(Txt)
        Return Txt
    End Function

    Friend WithEvents FrameOrigen As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Origen As System.Windows.Forms.Label
    Friend WithEvents lblTipo As System.Windows.Forms.Label
    Friend WithEvents lblMovimientoOrigen As System.Windows.Forms.Label
    Friend WithEvents txtAccion As System.Windows.Forms.TextBox
    Friend WithEvents FrameMaquinaria As System.Windows.Forms.GroupBox
    Friend WithEvents TxtId_Maquinaria As System.Windows.Forms.TextBox
    Friend WithEvents txtNomCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtTipoMaquinaria As System.Windows.Forms.TextBox
    Friend WithEvents txtMarca As System.Windows.Forms.TextBox
    Friend WithEvents txtModelo As System.Windows.Forms.TextBox
    Friend WithEvents txtSerieChasis As System.Windows.Forms.TextBox
    Friend WithEvents txtSerieMotor As System.Windows.Forms.TextBox
    Friend WithEvents txtSerieTransmision As System.Windows.Forms.TextBox
    Friend WithEvents FrameCheckList As System.Windows.Forms.GroupBox
    Friend WithEvents txtSerie As System.Windows.Forms.TextBox
    Friend WithEvents txtFolio As System.Windows.Forms.TextBox
    Friend WithEvents dpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtResponsable As System.Windows.Forms.TextBox
    Friend WithEvents txtHoras As System.Windows.Forms.TextBox
    Friend WithEvents txtTipoTransporte As System.Windows.Forms.TextBox
    Friend WithEvents txtTransporte As System.Windows.Forms.TextBox
    Friend WithEvents txtPlacas As System.Windows.Forms.TextBox
    Friend WithEvents txtChofer As System.Windows.Forms.TextBox
    Friend WithEvents txtDeDir As System.Windows.Forms.TextBox
    Friend WithEvents txtDeCiudad As System.Windows.Forms.TextBox
    Friend WithEvents txtDeEdo As System.Windows.Forms.TextBox
    Friend WithEvents txtDePais As System.Windows.Forms.TextBox
    Friend WithEvents txtA As System.Windows.Forms.TextBox
    Friend WithEvents txtADir As System.Windows.Forms.TextBox
    Friend WithEvents txtACiudad As System.Windows.Forms.TextBox
    Friend WithEvents txtAEdo As System.Windows.Forms.TextBox
    Friend WithEvents txtAPais As System.Windows.Forms.TextBox
    Private WithEvents CmdSalir As System.Windows.Forms.Button
End Class
