Partial Class FrmMaquinaria
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.FrameOpciones = New System.Windows.Forms.GroupBox()
        Me.CmdNuevo = New System.Windows.Forms.Button()
        Me.CmdModificar = New System.Windows.Forms.Button()
        Me.CmdConsultar = New System.Windows.Forms.Button()
        Me.CmdEliminar = New System.Windows.Forms.Button()
        Me.CmdVenta = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.TabCatalogo = New System.Windows.Forms.TabPage()
        Me.TabDatos = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TxtIdMaquinariaFiltro = New System.Windows.Forms.TextBox()
        Me.BtnBuscaMaquinaria = New System.Windows.Forms.Button()
        Me.TxtModelo = New System.Windows.Forms.TextBox()
        Me.TxtNumeroSerie = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtId_ClienteFiltro = New System.Windows.Forms.TextBox()
        Me.cmdBuscaClienteFiltro = New System.Windows.Forms.Button()
        Me.txtClienteFiltro = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CboMarcaFiltro = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboTipoMaquinariaFiltro = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CboModeloFiltro = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtSerieFiltro = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboClasificacionFiltro = New System.Windows.Forms.ComboBox()
        Me.chk_EsPropiaFiltro = New System.Windows.Forms.CheckBox()
        Me.CmdRefrescar = New System.Windows.Forms.Button()
        Me.CmdReporte = New System.Windows.Forms.Button()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.Frm_Datos = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtId_Maquinaria = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.DpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtId_Cliente = New System.Windows.Forms.TextBox()
        Me.BtnBuscaCliente = New System.Windows.Forms.Button()
        Me.TxtNomCliente = New System.Windows.Forms.TextBox()
        Me.chk_EsPropia = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CboTipoMaquinaria = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtIVA = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CboMarca = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CboModelo = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtSerie = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSerieMotor = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSerieTransmision = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CboClasificacion = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDivisionMnueva = New System.Windows.Forms.TextBox()
        Me.txtDeptoMnueva = New System.Windows.Forms.TextBox()
        Me.txtFamiliaMnueva = New System.Windows.Forms.TextBox()
        Me.txtDivisionMusada = New System.Windows.Forms.TextBox()
        Me.txtDeptoMusada = New System.Windows.Forms.TextBox()
        Me.txtFamiliaMusada = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TxtComentarios = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TxtFum = New System.Windows.Forms.TextBox()
        Me.TxtUsuario = New System.Windows.Forms.TextBox()
        Me.txtId_Usuario = New System.Windows.Forms.TextBox()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnbuscar = New System.Windows.Forms.Button()
        Me.btnBorrarImg = New System.Windows.Forms.Button()
        Me.ColId_Maquinaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImagen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColVerFoto = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColAlta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMarca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColModelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerieMotor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerieTransmision = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRecPed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAcondicionamiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCostoFinal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHrsMO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUltUbicacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColComentarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.SSTab.SuspendLayout()
        Me.FrameOpciones.SuspendLayout()
        Me.TabCatalogo.SuspendLayout()
        Me.TabDatos.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameConsultas.SuspendLayout()
        Me.Frm_Datos.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabCatalogo)
        Me.SSTab.Controls.Add(Me.TabDatos)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1010, 560)
        Me.SSTab.TabIndex = 0
        '
        'FrameOpciones
        '
        Me.FrameOpciones.Controls.Add(Me.CmdNuevo)
        Me.FrameOpciones.Controls.Add(Me.CmdModificar)
        Me.FrameOpciones.Controls.Add(Me.CmdConsultar)
        Me.FrameOpciones.Controls.Add(Me.CmdEliminar)
        Me.FrameOpciones.Controls.Add(Me.CmdVenta)
        Me.FrameOpciones.Controls.Add(Me.CmdAceptar)
        Me.FrameOpciones.Controls.Add(Me.CmdCancela)
        Me.FrameOpciones.Controls.Add(Me.CmdSalir)
        Me.FrameOpciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameOpciones.Location = New System.Drawing.Point(0, 560)
        Me.FrameOpciones.Name = "FrameOpciones"
        Me.FrameOpciones.Size = New System.Drawing.Size(1010, 60)
        Me.FrameOpciones.TabIndex = 1
        Me.FrameOpciones.TabStop = False
        '
        'CmdNuevo
        '
        Me.CmdNuevo.BackColor = System.Drawing.Color.White
        Me.CmdNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdNuevo.Location = New System.Drawing.Point(10, 13)
        Me.CmdNuevo.Name = "CmdNuevo"
        Me.CmdNuevo.Size = New System.Drawing.Size(85, 40)
        Me.CmdNuevo.TabIndex = 0
        Me.CmdNuevo.Text = "&Nuevo"
        Me.CmdNuevo.UseVisualStyleBackColor = False
        '
        'CmdModificar
        '
        Me.CmdModificar.BackColor = System.Drawing.Color.White
        Me.CmdModificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdModificar.Location = New System.Drawing.Point(97, 13)
        Me.CmdModificar.Name = "CmdModificar"
        Me.CmdModificar.Size = New System.Drawing.Size(85, 40)
        Me.CmdModificar.TabIndex = 1
        Me.CmdModificar.Text = "&Modificar"
        Me.CmdModificar.UseVisualStyleBackColor = False
        '
        'CmdConsultar
        '
        Me.CmdConsultar.BackColor = System.Drawing.Color.White
        Me.CmdConsultar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdConsultar.Location = New System.Drawing.Point(184, 13)
        Me.CmdConsultar.Name = "CmdConsultar"
        Me.CmdConsultar.Size = New System.Drawing.Size(85, 40)
        Me.CmdConsultar.TabIndex = 2
        Me.CmdConsultar.Text = "C&onsultar"
        Me.CmdConsultar.UseVisualStyleBackColor = False
        '
        'CmdEliminar
        '
        Me.CmdEliminar.BackColor = System.Drawing.Color.White
        Me.CmdEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEliminar.Location = New System.Drawing.Point(271, 13)
        Me.CmdEliminar.Name = "CmdEliminar"
        Me.CmdEliminar.Size = New System.Drawing.Size(85, 40)
        Me.CmdEliminar.TabIndex = 3
        Me.CmdEliminar.Text = "&Eliminar"
        Me.CmdEliminar.UseVisualStyleBackColor = False
        '
        'CmdVenta
        '
        Me.CmdVenta.BackColor = System.Drawing.Color.White
        Me.CmdVenta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdVenta.Location = New System.Drawing.Point(358, 13)
        Me.CmdVenta.Name = "CmdVenta"
        Me.CmdVenta.Size = New System.Drawing.Size(85, 40)
        Me.CmdVenta.TabIndex = 4
        Me.CmdVenta.Text = "&Venta"
        Me.CmdVenta.UseVisualStyleBackColor = False
        '
        'CmdAceptar
        '
        Me.CmdAceptar.BackColor = System.Drawing.Color.White
        Me.CmdAceptar.Enabled = False
        Me.CmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdAceptar.Location = New System.Drawing.Point(490, 13)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(85, 40)
        Me.CmdAceptar.TabIndex = 5
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'CmdCancela
        '
        Me.CmdCancela.BackColor = System.Drawing.Color.White
        Me.CmdCancela.Enabled = False
        Me.CmdCancela.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancela.Location = New System.Drawing.Point(577, 13)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(85, 40)
        Me.CmdCancela.TabIndex = 6
        Me.CmdCancela.Text = "&Cancelar"
        Me.CmdCancela.UseVisualStyleBackColor = False
        '
        'CmdSalir
        '
        Me.CmdSalir.BackColor = System.Drawing.Color.White
        Me.CmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalir.Location = New System.Drawing.Point(664, 13)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(85, 40)
        Me.CmdSalir.TabIndex = 7
        Me.CmdSalir.Text = "&Salir"
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'TabCatalogo
        '
        Me.TabCatalogo.Controls.Add(Me.Grid)
        Me.TabCatalogo.Controls.Add(Me.FrameConsultas)
        Me.TabCatalogo.Location = New System.Drawing.Point(4, 22)
        Me.TabCatalogo.Name = "TabCatalogo"
        Me.TabCatalogo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCatalogo.Size = New System.Drawing.Size(1002, 534)
        Me.TabCatalogo.TabIndex = 0
        Me.TabCatalogo.Text = "Catalogo"
        Me.TabCatalogo.UseVisualStyleBackColor = True
        '
        'TabDatos
        '
        Me.TabDatos.Controls.Add(Me.Frm_Datos)
        Me.TabDatos.Location = New System.Drawing.Point(4, 22)
        Me.TabDatos.Name = "TabDatos"
        Me.TabDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDatos.Size = New System.Drawing.Size(1002, 534)
        Me.TabDatos.TabIndex = 1
        Me.TabDatos.Text = "Datos"
        Me.TabDatos.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId_Maquinaria, Me.ColImagen, Me.ColVerFoto, Me.ColAlta, Me.ColId_Cliente, Me.ColCliente, Me.ColMarca, Me.ColTipo, Me.ColModelo, Me.ColArticulo, Me.ColSerie, Me.ColSerieMotor, Me.ColSerieTransmision, Me.ColOC, Me.ColRecPed, Me.ColCosto, Me.ColAcondicionamiento, Me.ColCostoFinal, Me.ColHrsMO, Me.ColUltUbicacion, Me.ColFum, Me.ColUsuario, Me.ColComentarios})
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 113)
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersWidth = 25
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(996, 418)
        Me.Grid.TabIndex = 0
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Controls.Add(Me.Label32)
        Me.FrameConsultas.Controls.Add(Me.TxtIdMaquinariaFiltro)
        Me.FrameConsultas.Controls.Add(Me.BtnBuscaMaquinaria)
        Me.FrameConsultas.Controls.Add(Me.TxtModelo)
        Me.FrameConsultas.Controls.Add(Me.TxtNumeroSerie)
        Me.FrameConsultas.Controls.Add(Me.Label12)
        Me.FrameConsultas.Controls.Add(Me.txtId_ClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.cmdBuscaClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label7)
        Me.FrameConsultas.Controls.Add(Me.CboMarcaFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label3)
        Me.FrameConsultas.Controls.Add(Me.CboTipoMaquinariaFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label5)
        Me.FrameConsultas.Controls.Add(Me.CboModeloFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label1)
        Me.FrameConsultas.Controls.Add(Me.TxtSerieFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.CboClasificacionFiltro)
        Me.FrameConsultas.Controls.Add(Me.chk_EsPropiaFiltro)
        Me.FrameConsultas.Controls.Add(Me.CmdRefrescar)
        Me.FrameConsultas.Controls.Add(Me.CmdReporte)
        Me.FrameConsultas.Controls.Add(Me.Barra)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Top
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 3)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(996, 110)
        Me.FrameConsultas.TabIndex = 1
        Me.FrameConsultas.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(8, 21)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Id Maquinaria"
        '
        'TxtIdMaquinariaFiltro
        '
        Me.TxtIdMaquinariaFiltro.Location = New System.Drawing.Point(95, 18)
        Me.TxtIdMaquinariaFiltro.Name = "TxtIdMaquinariaFiltro"
        Me.TxtIdMaquinariaFiltro.Size = New System.Drawing.Size(60, 20)
        Me.TxtIdMaquinariaFiltro.TabIndex = 1
        '
        'BtnBuscaMaquinaria
        '
        Me.BtnBuscaMaquinaria.Location = New System.Drawing.Point(158, 17)
        Me.BtnBuscaMaquinaria.Name = "BtnBuscaMaquinaria"
        Me.BtnBuscaMaquinaria.Size = New System.Drawing.Size(25, 22)
        Me.BtnBuscaMaquinaria.TabIndex = 2
        Me.BtnBuscaMaquinaria.Text = "..."
        Me.BtnBuscaMaquinaria.UseVisualStyleBackColor = True
        '
        'TxtModelo
        '
        Me.TxtModelo.Location = New System.Drawing.Point(186, 18)
        Me.TxtModelo.Name = "TxtModelo"
        Me.TxtModelo.ReadOnly = True
        Me.TxtModelo.Size = New System.Drawing.Size(120, 20)
        Me.TxtModelo.TabIndex = 3
        '
        'TxtNumeroSerie
        '
        Me.TxtNumeroSerie.Location = New System.Drawing.Point(309, 18)
        Me.TxtNumeroSerie.Name = "TxtNumeroSerie"
        Me.TxtNumeroSerie.ReadOnly = True
        Me.TxtNumeroSerie.Size = New System.Drawing.Size(120, 20)
        Me.TxtNumeroSerie.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(440, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Cliente"
        '
        'txtId_ClienteFiltro
        '
        Me.txtId_ClienteFiltro.Location = New System.Drawing.Point(490, 18)
        Me.txtId_ClienteFiltro.Name = "txtId_ClienteFiltro"
        Me.txtId_ClienteFiltro.Size = New System.Drawing.Size(60, 20)
        Me.txtId_ClienteFiltro.TabIndex = 6
        '
        'cmdBuscaClienteFiltro
        '
        Me.cmdBuscaClienteFiltro.Location = New System.Drawing.Point(553, 17)
        Me.cmdBuscaClienteFiltro.Name = "cmdBuscaClienteFiltro"
        Me.cmdBuscaClienteFiltro.Size = New System.Drawing.Size(25, 22)
        Me.cmdBuscaClienteFiltro.TabIndex = 7
        Me.cmdBuscaClienteFiltro.Text = "..."
        Me.cmdBuscaClienteFiltro.UseVisualStyleBackColor = True
        '
        'txtClienteFiltro
        '
        Me.txtClienteFiltro.Location = New System.Drawing.Point(581, 18)
        Me.txtClienteFiltro.Name = "txtClienteFiltro"
        Me.txtClienteFiltro.ReadOnly = True
        Me.txtClienteFiltro.Size = New System.Drawing.Size(220, 20)
        Me.txtClienteFiltro.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Marca"
        '
        'CboMarcaFiltro
        '
        Me.CboMarcaFiltro.FormattingEnabled = True
        Me.CboMarcaFiltro.Location = New System.Drawing.Point(95, 48)
        Me.CboMarcaFiltro.Name = "CboMarcaFiltro"
        Me.CboMarcaFiltro.Size = New System.Drawing.Size(150, 21)
        Me.CboMarcaFiltro.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(255, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Tipo"
        '
        'CboTipoMaquinariaFiltro
        '
        Me.CboTipoMaquinariaFiltro.FormattingEnabled = True
        Me.CboTipoMaquinariaFiltro.Location = New System.Drawing.Point(295, 48)
        Me.CboTipoMaquinariaFiltro.Name = "CboTipoMaquinariaFiltro"
        Me.CboTipoMaquinariaFiltro.Size = New System.Drawing.Size(150, 21)
        Me.CboTipoMaquinariaFiltro.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(455, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Modelo"
        '
        'CboModeloFiltro
        '
        Me.CboModeloFiltro.FormattingEnabled = True
        Me.CboModeloFiltro.Location = New System.Drawing.Point(505, 48)
        Me.CboModeloFiltro.Name = "CboModeloFiltro"
        Me.CboModeloFiltro.Size = New System.Drawing.Size(150, 21)
        Me.CboModeloFiltro.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Serie"
        '
        'TxtSerieFiltro
        '
        Me.TxtSerieFiltro.Location = New System.Drawing.Point(95, 78)
        Me.TxtSerieFiltro.Name = "TxtSerieFiltro"
        Me.TxtSerieFiltro.Size = New System.Drawing.Size(150, 20)
        Me.TxtSerieFiltro.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(255, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Clasificacion"
        '
        'CboClasificacionFiltro
        '
        Me.CboClasificacionFiltro.FormattingEnabled = True
        Me.CboClasificacionFiltro.Location = New System.Drawing.Point(335, 78)
        Me.CboClasificacionFiltro.Name = "CboClasificacionFiltro"
        Me.CboClasificacionFiltro.Size = New System.Drawing.Size(110, 21)
        Me.CboClasificacionFiltro.TabIndex = 18
        '
        'chk_EsPropiaFiltro
        '
        Me.chk_EsPropiaFiltro.AutoSize = True
        Me.chk_EsPropiaFiltro.Location = New System.Drawing.Point(455, 80)
        Me.chk_EsPropiaFiltro.Name = "chk_EsPropiaFiltro"
        Me.chk_EsPropiaFiltro.TabIndex = 19
        Me.chk_EsPropiaFiltro.Text = "Solo Propias"
        Me.chk_EsPropiaFiltro.UseVisualStyleBackColor = True
        '
        'CmdRefrescar
        '
        Me.CmdRefrescar.Location = New System.Drawing.Point(815, 14)
        Me.CmdRefrescar.Name = "CmdRefrescar"
        Me.CmdRefrescar.Size = New System.Drawing.Size(85, 40)
        Me.CmdRefrescar.TabIndex = 20
        Me.CmdRefrescar.Text = "&Refrescar"
        Me.CmdRefrescar.UseVisualStyleBackColor = True
        '
        'CmdReporte
        '
        Me.CmdReporte.Location = New System.Drawing.Point(905, 14)
        Me.CmdReporte.Name = "CmdReporte"
        Me.CmdReporte.Size = New System.Drawing.Size(85, 40)
        Me.CmdReporte.TabIndex = 21
        Me.CmdReporte.Text = "Re&porte"
        Me.CmdReporte.UseVisualStyleBackColor = True
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(815, 78)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(175, 18)
        Me.Barra.TabIndex = 22
        '
        'Frm_Datos
        '
        Me.Frm_Datos.Controls.Add(Me.Label2)
        Me.Frm_Datos.Controls.Add(Me.TxtId_Maquinaria)
        Me.Frm_Datos.Controls.Add(Me.Label27)
        Me.Frm_Datos.Controls.Add(Me.DpFecha)
        Me.Frm_Datos.Controls.Add(Me.Label16)
        Me.Frm_Datos.Controls.Add(Me.TxtId_Cliente)
        Me.Frm_Datos.Controls.Add(Me.BtnBuscaCliente)
        Me.Frm_Datos.Controls.Add(Me.TxtNomCliente)
        Me.Frm_Datos.Controls.Add(Me.chk_EsPropia)
        Me.Frm_Datos.Controls.Add(Me.Label21)
        Me.Frm_Datos.Controls.Add(Me.CboTipoMaquinaria)
        Me.Frm_Datos.Controls.Add(Me.Label45)
        Me.Frm_Datos.Controls.Add(Me.txtIVA)
        Me.Frm_Datos.Controls.Add(Me.Label22)
        Me.Frm_Datos.Controls.Add(Me.CboMarca)
        Me.Frm_Datos.Controls.Add(Me.Label26)
        Me.Frm_Datos.Controls.Add(Me.CboModelo)
        Me.Frm_Datos.Controls.Add(Me.Label34)
        Me.Frm_Datos.Controls.Add(Me.TxtSerie)
        Me.Frm_Datos.Controls.Add(Me.Label8)
        Me.Frm_Datos.Controls.Add(Me.txtSerieMotor)
        Me.Frm_Datos.Controls.Add(Me.Label9)
        Me.Frm_Datos.Controls.Add(Me.txtSerieTransmision)
        Me.Frm_Datos.Controls.Add(Me.Label10)
        Me.Frm_Datos.Controls.Add(Me.CboClasificacion)
        Me.Frm_Datos.Controls.Add(Me.Label6)
        Me.Frm_Datos.Controls.Add(Me.txtDivisionMnueva)
        Me.Frm_Datos.Controls.Add(Me.txtDeptoMnueva)
        Me.Frm_Datos.Controls.Add(Me.txtFamiliaMnueva)
        Me.Frm_Datos.Controls.Add(Me.txtDivisionMusada)
        Me.Frm_Datos.Controls.Add(Me.txtDeptoMusada)
        Me.Frm_Datos.Controls.Add(Me.txtFamiliaMusada)
        Me.Frm_Datos.Controls.Add(Me.Label41)
        Me.Frm_Datos.Controls.Add(Me.TxtComentarios)
        Me.Frm_Datos.Controls.Add(Me.Label42)
        Me.Frm_Datos.Controls.Add(Me.TxtFum)
        Me.Frm_Datos.Controls.Add(Me.TxtUsuario)
        Me.Frm_Datos.Controls.Add(Me.txtId_Usuario)
        Me.Frm_Datos.Controls.Add(Me.pictureBox1)
        Me.Frm_Datos.Controls.Add(Me.btnbuscar)
        Me.Frm_Datos.Controls.Add(Me.btnBorrarImg)
        Me.Frm_Datos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_Datos.Location = New System.Drawing.Point(3, 3)
        Me.Frm_Datos.Name = "Frm_Datos"
        Me.Frm_Datos.Size = New System.Drawing.Size(996, 528)
        Me.Frm_Datos.TabIndex = 0
        Me.Frm_Datos.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Id Maquinaria"
        '
        'TxtId_Maquinaria
        '
        Me.TxtId_Maquinaria.Location = New System.Drawing.Point(130, 20)
        Me.TxtId_Maquinaria.Name = "TxtId_Maquinaria"
        Me.TxtId_Maquinaria.ReadOnly = True
        Me.TxtId_Maquinaria.Size = New System.Drawing.Size(80, 20)
        Me.TxtId_Maquinaria.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(240, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Fecha Alta"
        '
        'DpFecha
        '
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DpFecha.Location = New System.Drawing.Point(310, 20)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.Size = New System.Drawing.Size(110, 20)
        Me.DpFecha.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 53)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Cliente"
        '
        'TxtId_Cliente
        '
        Me.TxtId_Cliente.Location = New System.Drawing.Point(130, 50)
        Me.TxtId_Cliente.Name = "TxtId_Cliente"
        Me.TxtId_Cliente.Size = New System.Drawing.Size(80, 20)
        Me.TxtId_Cliente.TabIndex = 5
        '
        'BtnBuscaCliente
        '
        Me.BtnBuscaCliente.Location = New System.Drawing.Point(213, 49)
        Me.BtnBuscaCliente.Name = "BtnBuscaCliente"
        Me.BtnBuscaCliente.Size = New System.Drawing.Size(25, 22)
        Me.BtnBuscaCliente.TabIndex = 6
        Me.BtnBuscaCliente.Text = "..."
        Me.BtnBuscaCliente.UseVisualStyleBackColor = True
        '
        'TxtNomCliente
        '
        Me.TxtNomCliente.Location = New System.Drawing.Point(241, 50)
        Me.TxtNomCliente.Name = "TxtNomCliente"
        Me.TxtNomCliente.ReadOnly = True
        Me.TxtNomCliente.Size = New System.Drawing.Size(300, 20)
        Me.TxtNomCliente.TabIndex = 7
        '
        'chk_EsPropia
        '
        Me.chk_EsPropia.AutoSize = True
        Me.chk_EsPropia.Location = New System.Drawing.Point(555, 52)
        Me.chk_EsPropia.Name = "chk_EsPropia"
        Me.chk_EsPropia.TabIndex = 8
        Me.chk_EsPropia.Text = "Maquinaria Propia"
        Me.chk_EsPropia.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 83)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "Tipo Maquinaria"
        '
        'CboTipoMaquinaria
        '
        Me.CboTipoMaquinaria.FormattingEnabled = True
        Me.CboTipoMaquinaria.Location = New System.Drawing.Point(130, 80)
        Me.CboTipoMaquinaria.Name = "CboTipoMaquinaria"
        Me.CboTipoMaquinaria.Size = New System.Drawing.Size(200, 21)
        Me.CboTipoMaquinaria.TabIndex = 10
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(350, 83)
        Me.Label45.Name = "Label45"
        Me.Label45.TabIndex = 11
        Me.Label45.Text = "IVA"
        '
        'txtIVA
        '
        Me.txtIVA.Location = New System.Drawing.Point(390, 80)
        Me.txtIVA.Name = "txtIVA"
        Me.txtIVA.Size = New System.Drawing.Size(60, 20)
        Me.txtIVA.TabIndex = 12
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 113)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "Marca"
        '
        'CboMarca
        '
        Me.CboMarca.FormattingEnabled = True
        Me.CboMarca.Location = New System.Drawing.Point(130, 110)
        Me.CboMarca.Name = "CboMarca"
        Me.CboMarca.Size = New System.Drawing.Size(200, 21)
        Me.CboMarca.TabIndex = 14
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 143)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "Modelo"
        '
        'CboModelo
        '
        Me.CboModelo.FormattingEnabled = True
        Me.CboModelo.Location = New System.Drawing.Point(130, 140)
        Me.CboModelo.Name = "CboModelo"
        Me.CboModelo.Size = New System.Drawing.Size(200, 21)
        Me.CboModelo.TabIndex = 16
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(10, 173)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 17
        Me.Label34.Text = "Serie"
        '
        'TxtSerie
        '
        Me.TxtSerie.Location = New System.Drawing.Point(130, 170)
        Me.TxtSerie.Name = "TxtSerie"
        Me.TxtSerie.Size = New System.Drawing.Size(200, 20)
        Me.TxtSerie.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Serie Motor"
        '
        'txtSerieMotor
        '
        Me.txtSerieMotor.Location = New System.Drawing.Point(130, 200)
        Me.txtSerieMotor.Name = "txtSerieMotor"
        Me.txtSerieMotor.Size = New System.Drawing.Size(200, 20)
        Me.txtSerieMotor.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 233)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Serie Transmision"
        '
        'txtSerieTransmision
        '
        Me.txtSerieTransmision.Location = New System.Drawing.Point(130, 230)
        Me.txtSerieTransmision.Name = "txtSerieTransmision"
        Me.txtSerieTransmision.Size = New System.Drawing.Size(200, 20)
        Me.txtSerieTransmision.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 263)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Clasificacion"
        '
        'CboClasificacion
        '
        Me.CboClasificacion.FormattingEnabled = True
        Me.CboClasificacion.Location = New System.Drawing.Point(130, 260)
        Me.CboClasificacion.Name = "CboClasificacion"
        Me.CboClasificacion.Size = New System.Drawing.Size(120, 21)
        Me.CboClasificacion.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 293)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Division/Depto/Familia"
        '
        'txtDivisionMnueva
        '
        Me.txtDivisionMnueva.Location = New System.Drawing.Point(130, 290)
        Me.txtDivisionMnueva.Name = "txtDivisionMnueva"
        Me.txtDivisionMnueva.Size = New System.Drawing.Size(60, 20)
        Me.txtDivisionMnueva.TabIndex = 26
        '
        'txtDeptoMnueva
        '
        Me.txtDeptoMnueva.Location = New System.Drawing.Point(195, 290)
        Me.txtDeptoMnueva.Name = "txtDeptoMnueva"
        Me.txtDeptoMnueva.Size = New System.Drawing.Size(60, 20)
        Me.txtDeptoMnueva.TabIndex = 27
        '
        'txtFamiliaMnueva
        '
        Me.txtFamiliaMnueva.Location = New System.Drawing.Point(260, 290)
        Me.txtFamiliaMnueva.Name = "txtFamiliaMnueva"
        Me.txtFamiliaMnueva.Size = New System.Drawing.Size(80, 20)
        Me.txtFamiliaMnueva.TabIndex = 28
        '
        'txtDivisionMusada
        '
        Me.txtDivisionMusada.Location = New System.Drawing.Point(130, 290)
        Me.txtDivisionMusada.Name = "txtDivisionMusada"
        Me.txtDivisionMusada.Size = New System.Drawing.Size(60, 20)
        Me.txtDivisionMusada.TabIndex = 29
        Me.txtDivisionMusada.Visible = False
        '
        'txtDeptoMusada
        '
        Me.txtDeptoMusada.Location = New System.Drawing.Point(195, 290)
        Me.txtDeptoMusada.Name = "txtDeptoMusada"
        Me.txtDeptoMusada.Size = New System.Drawing.Size(60, 20)
        Me.txtDeptoMusada.TabIndex = 30
        Me.txtDeptoMusada.Visible = False
        '
        'txtFamiliaMusada
        '
        Me.txtFamiliaMusada.Location = New System.Drawing.Point(260, 290)
        Me.txtFamiliaMusada.Name = "txtFamiliaMusada"
        Me.txtFamiliaMusada.Size = New System.Drawing.Size(80, 20)
        Me.txtFamiliaMusada.TabIndex = 31
        Me.txtFamiliaMusada.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 323)
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 32
        Me.Label41.Text = "Comentarios"
        '
        'TxtComentarios
        '
        Me.TxtComentarios.Location = New System.Drawing.Point(130, 320)
        Me.TxtComentarios.Multiline = True
        Me.TxtComentarios.Name = "TxtComentarios"
        Me.TxtComentarios.Size = New System.Drawing.Size(411, 60)
        Me.TxtComentarios.TabIndex = 33
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(10, 393)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 34
        Me.Label42.Text = "Modifico / Usuario"
        '
        'TxtFum
        '
        Me.TxtFum.Location = New System.Drawing.Point(130, 390)
        Me.TxtFum.Name = "TxtFum"
        Me.TxtFum.ReadOnly = True
        Me.TxtFum.Size = New System.Drawing.Size(140, 20)
        Me.TxtFum.TabIndex = 35
        '
        'TxtUsuario
        '
        Me.TxtUsuario.Location = New System.Drawing.Point(275, 390)
        Me.TxtUsuario.Name = "TxtUsuario"
        Me.TxtUsuario.ReadOnly = True
        Me.TxtUsuario.Size = New System.Drawing.Size(150, 20)
        Me.TxtUsuario.TabIndex = 36
        '
        'txtId_Usuario
        '
        Me.txtId_Usuario.Location = New System.Drawing.Point(430, 390)
        Me.txtId_Usuario.Name = "txtId_Usuario"
        Me.txtId_Usuario.Size = New System.Drawing.Size(40, 20)
        Me.txtId_Usuario.TabIndex = 37
        Me.txtId_Usuario.Visible = False
        '
        'pictureBox1
        '
        Me.pictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureBox1.Location = New System.Drawing.Point(570, 80)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(260, 200)
        Me.pictureBox1.TabIndex = 38
        Me.pictureBox1.TabStop = False
        '
        'btnbuscar
        '
        Me.btnbuscar.Location = New System.Drawing.Point(570, 286)
        Me.btnbuscar.Name = "btnbuscar"
        Me.btnbuscar.Size = New System.Drawing.Size(125, 30)
        Me.btnbuscar.TabIndex = 39
        Me.btnbuscar.Text = "Buscar Imagen"
        Me.btnbuscar.UseVisualStyleBackColor = True
        '
        'btnBorrarImg
        '
        Me.btnBorrarImg.Location = New System.Drawing.Point(705, 286)
        Me.btnBorrarImg.Name = "btnBorrarImg"
        Me.btnBorrarImg.Size = New System.Drawing.Size(125, 30)
        Me.btnBorrarImg.TabIndex = 40
        Me.btnBorrarImg.Text = "Borrar Imagen"
        Me.btnBorrarImg.UseVisualStyleBackColor = True
        '
        'ColId_Maquinaria
        '
        Me.ColId_Maquinaria.HeaderText = "Id"
        Me.ColId_Maquinaria.Name = "ColId_Maquinaria"
        Me.ColId_Maquinaria.Width = 50
        '
        'ColImagen
        '
        Me.ColImagen.HeaderText = "Imagen"
        Me.ColImagen.Name = "ColImagen"
        Me.ColImagen.Visible = False
        Me.ColImagen.Width = 50
        '
        'ColVerFoto
        '
        Me.ColVerFoto.HeaderText = "Foto"
        Me.ColVerFoto.Name = "ColVerFoto"
        Me.ColVerFoto.Width = 65
        '
        'ColAlta
        '
        Me.ColAlta.HeaderText = "Alta"
        Me.ColAlta.Name = "ColAlta"
        Me.ColAlta.Width = 75
        '
        'ColId_Cliente
        '
        Me.ColId_Cliente.HeaderText = "Id Cliente"
        Me.ColId_Cliente.Name = "ColId_Cliente"
        Me.ColId_Cliente.Width = 60
        '
        'ColCliente
        '
        Me.ColCliente.HeaderText = "Cliente"
        Me.ColCliente.Name = "ColCliente"
        Me.ColCliente.Width = 180
        '
        'ColMarca
        '
        Me.ColMarca.HeaderText = "Marca"
        Me.ColMarca.Name = "ColMarca"
        Me.ColMarca.Width = 100
        '
        'ColTipo
        '
        Me.ColTipo.HeaderText = "Tipo"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.Width = 100
        '
        'ColModelo
        '
        Me.ColModelo.HeaderText = "Modelo"
        Me.ColModelo.Name = "ColModelo"
        Me.ColModelo.Width = 100
        '
        'ColArticulo
        '
        Me.ColArticulo.HeaderText = "Articulo"
        Me.ColArticulo.Name = "ColArticulo"
        Me.ColArticulo.Width = 90
        '
        'ColSerie
        '
        Me.ColSerie.HeaderText = "Serie"
        Me.ColSerie.Name = "ColSerie"
        Me.ColSerie.Width = 100
        '
        'ColSerieMotor
        '
        Me.ColSerieMotor.HeaderText = "Serie Motor"
        Me.ColSerieMotor.Name = "ColSerieMotor"
        Me.ColSerieMotor.Width = 90
        '
        'ColSerieTransmision
        '
        Me.ColSerieTransmision.HeaderText = "Serie Transmision"
        Me.ColSerieTransmision.Name = "ColSerieTransmision"
        Me.ColSerieTransmision.Width = 90
        '
        'ColOC
        '
        Me.ColOC.HeaderText = "OC"
        Me.ColOC.Name = "ColOC"
        Me.ColOC.Width = 70
        '
        'ColRecPed
        '
        Me.ColRecPed.HeaderText = "Rec. Ped."
        Me.ColRecPed.Name = "ColRecPed"
        Me.ColRecPed.Width = 70
        '
        'ColCosto
        '
        Me.ColCosto.HeaderText = "Costo"
        Me.ColCosto.Name = "ColCosto"
        Me.ColCosto.Width = 90
        '
        'ColAcondicionamiento
        '
        Me.ColAcondicionamiento.HeaderText = "Acondicionamiento"
        Me.ColAcondicionamiento.Name = "ColAcondicionamiento"
        Me.ColAcondicionamiento.Width = 90
        '
        'ColCostoFinal
        '
        Me.ColCostoFinal.HeaderText = "Costo Final"
        Me.ColCostoFinal.Name = "ColCostoFinal"
        Me.ColCostoFinal.Width = 90
        '
        'ColHrsMO
        '
        Me.ColHrsMO.HeaderText = "Hrs MO"
        Me.ColHrsMO.Name = "ColHrsMO"
        Me.ColHrsMO.Width = 60
        '
        'ColUltUbicacion
        '
        Me.ColUltUbicacion.HeaderText = "Ult. Ubicacion"
        Me.ColUltUbicacion.Name = "ColUltUbicacion"
        Me.ColUltUbicacion.Width = 180
        '
        'ColFum
        '
        Me.ColFum.HeaderText = "Fum"
        Me.ColFum.Name = "ColFum"
        Me.ColFum.Width = 120
        '
        'ColUsuario
        '
        Me.ColUsuario.HeaderText = "Usuario"
        Me.ColUsuario.Name = "ColUsuario"
        Me.ColUsuario.Width = 80
        '
        'ColComentarios
        '
        Me.ColComentarios.HeaderText = "Comentarios"
        Me.ColComentarios.Name = "ColComentarios"
        Me.ColComentarios.Width = 200
        '
        'FrmMaquinaria
        '
        Me.ClientSize = New System.Drawing.Size(1010, 620)
        Me.Controls.Add(Me.SSTab)
        Me.Controls.Add(Me.FrameOpciones)
        Me.Name = "FrmMaquinaria"
        Me.Text = "Catalogo de Maquinaria"
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_Datos.ResumeLayout(False)
        Me.Frm_Datos.PerformLayout()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDatos.ResumeLayout(False)
        Me.TabCatalogo.ResumeLayout(False)
        Me.FrameOpciones.ResumeLayout(False)
        Me.SSTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents CboTipoMaquinaria As System.Windows.Forms.ComboBox
    Private WithEvents CmdModificar As System.Windows.Forms.Button
    Friend WithEvents FrameOpciones As System.Windows.Forms.GroupBox
    Private WithEvents CmdConsultar As System.Windows.Forms.Button
    Private WithEvents CmdCancela As System.Windows.Forms.Button
    Private WithEvents CmdAceptar As System.Windows.Forms.Button
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Private WithEvents CmdEliminar As System.Windows.Forms.Button
    Private WithEvents CmdNuevo As System.Windows.Forms.Button
    Friend WithEvents Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Friend WithEvents TxtSerie As System.Windows.Forms.TextBox
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabCatalogo As System.Windows.Forms.TabPage
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents TabDatos As System.Windows.Forms.TabPage
    Friend WithEvents Frm_Datos As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents DpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BtnBuscaCliente As System.Windows.Forms.Button
    Friend WithEvents TxtId_Cliente As System.Windows.Forms.TextBox
    Friend WithEvents CboMarca As System.Windows.Forms.ComboBox
    Friend WithEvents TxtNomCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtId_Usuario As System.Windows.Forms.TextBox
    Friend WithEvents TxtFum As System.Windows.Forms.TextBox
    Friend WithEvents TxtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TxtComentarios As System.Windows.Forms.TextBox
    Friend WithEvents CboModelo As System.Windows.Forms.ComboBox
    Friend WithEvents FrameConsultas As System.Windows.Forms.GroupBox
    Friend WithEvents TxtSerieFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents CmdRefrescar As System.Windows.Forms.Button
    Private WithEvents CmdReporte As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdBuscaClienteFiltro As System.Windows.Forms.Button
    Friend WithEvents txtClienteFiltro As System.Windows.Forms.TextBox
    Friend WithEvents txtId_ClienteFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CboModeloFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CboTipoMaquinariaFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents CboMarcaFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents TxtId_Maquinaria As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtNumeroSerie As System.Windows.Forms.TextBox
    Friend WithEvents TxtModelo As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdMaquinariaFiltro As System.Windows.Forms.TextBox
    Friend WithEvents BtnBuscaMaquinaria As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
End Class
