''' <summary>
''' Daily machinery inspection form: a filterable grid lists inspections joined with machine,
''' client, brand, model and employee data, and a data tab creates, modifies, views, deletes or
''' prints one inspection. The shared Accion field drives the flow: CmdNuevo, CmdModificar,
''' CmdConsultar and CmdEliminar set it to 1–4 and switch the action buttons, confirm buttons and
''' fields on or off. CmdAceptar then dispatches on it to Insertar, Actualizar or Eliminar and
''' reloads the grid through RellenaGrid. Values travel as positional string arrays to SP_
''' functions, TraerDatos loads a row back and keeps its id in ID_Diaria, and selector dialogs
''' return choices through global variables.
''' </summary>
Public Class FrmInspeccionDiaria
    ''' <summary>
    ''' Current mode, shared by every instance of the form: 0 idle, 1 new, 2 modify, 3 view, 4
    ''' delete. CmdAceptar and CmdCancela branch on it, so it must be set before either of them
    ''' runs.
    ''' </summary>
    Private Shared Accion As Integer
    ''' <summary>
    ''' Id of the grid row picked for modify, view, delete or report, taken from column 0 of the
    ''' current row. Being Shared, it is also seen by any other instance of this form.
    ''' </summary>
    Private Shared iID As Integer
    ''' <summary>
    ''' Load holds this at 0 while the filter combo is being bound and sets it to 1 once binding is
    ''' done.
    ''' </summary>
    Private Shared iChange As Integer
    ''' <summary>
    ''' Id of the inspection last loaded by TraerDatos. Actualizar sends it in slot 35 to name the
    ''' record to update, so a modify must pass through TraerDatos first.
    ''' </summary>
    Private Shared ID_Diaria As Integer
    ''' <summary>
    ''' Typed table that feeds the report. CmdReporte clears it before every load so rows from an
    ''' earlier report do not remain in it.
    ''' </summary>
    Private dtInspeccionDiaria As New dsTaller.dtInspeccionDiariaDataTable
    Private Sub FormateaGrid()
    End Sub

    ''' <summary>
    ''' Enables the catalog-level buttons when the form returns to idle. Every caller in this form
    ''' pairs it with DesActivaOpciones.
    ''' </summary>
    Private Sub ActivaAcciones()
        CmdNuevo.Enabled = True
        CmdModificar.Enabled = True
        CmdConsultar.Enabled = True
        CmdEliminar.Enabled = True
        CmdRefrescar.Enabled = True
        CmdReporte.Enabled = True
    End Sub
    ''' <summary>
    ''' Enables the confirm, cancel and exit buttons used while a record is open. DesActivaOpciones
    ''' does not touch CmdSalir, so once enabled here it stays enabled.
    ''' </summary>
    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = True
    End Sub
    ''' <summary>
    ''' Disables the catalog buttons while a record is open, so no second action can overwrite
    ''' Accion or iID before Aceptar or Cancela runs.
    ''' </summary>
    Private Sub DesActivaAcciones()
        CmdNuevo.Enabled = False
        CmdModificar.Enabled = False
        CmdConsultar.Enabled = False
        CmdEliminar.Enabled = False
        CmdReporte.Enabled = False
        CmdRefrescar.Enabled = False
    End Sub
    Private Sub DesActivaOpciones()
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub
    ''' <summary>
    ''' Returns the data tab to a blank state. The three "Todas" boxes are unchecked first: if one
    ''' was checked, its CheckedChanged handler clears its whole group, and the explicit lines below
    ''' cover groups whose master box was already clear. The date goes back to today rather than to
    ''' an empty value.
    ''' </summary>
    Private Sub Reset()
        txtContrato.Clear()
        TxtIdMaquinaria.Clear()
        DpFechaRec.Value = Date.Today
        txtIDEmpleado.Clear()
        TxtInicio.Clear()
        TxtFin.Clear()
        txtEmpleado.Clear()
        TxtNomCliente.Clear()
        txtEmpleado.Clear()
        TxtNomCliente.Clear()
        TxtModelo.Clear()
        txtHoras.Clear()
        txtMarca.Clear()
        txtExtrasInicio.Clear()
        txtExtrasFin.Clear()
        txtExtrasTotal.Clear()
        txtMttoCorrectivo.Clear()
        TxtId_Cliente.Clear()
        txtCodint.Clear()

        ChkTodasCorrectivo.Checked = False
        ChkTodasDiaria.Checked = False
        ChkTodasPreventivo.Checked = False

        ChkAceite.Checked = False
        ChkAnticongelante.Checked = False
        ChkArranque.Checked = False
        ChkEngrasado.Checked = False
        ChkHidraulico.Checked = False
        ChkSopleteoFiltro.Checked = False
        ChkSopleteoRadiador.Checked = False

        ChkMotorAceite.Checked = False
        ChkMotorFiltro.Checked = False
        ChkTransmisionAceite.Checked = False
        ChkTransmisionFiltro.Checked = False
        ChkACFiltro.Checked = False
        ChkMandosAceite.Checked = False
        ChkDiferencialAceite.Checked = False
        ChkHidraFiltro.Checked = False
        ChkHidraAceite.Checked = False

        ChkSistElectrico.Checked = False
        ChkSistHidraulico.Checked = False
        ChkPuentes.Checked = False
        ChkMotor.Checked = False
        ChkMandosDir.Checked = False
        ChkFrenos.Checked = False
        ChkCarroceria.Checked = False
    End Sub


    ''' <summary>
    ''' Enables data entry for new and modify modes. TxtId_Cliente, txtCodint and txtMttoCorrectivo
    ''' are not set here, so their enabled state does not follow this method.
    ''' </summary>
    Private Sub ActivaControles()
        txtContrato.Enabled = True
        TxtIdMaquinaria.Enabled = True
        DpFechaRec.Enabled = True
        txtIDEmpleado.Enabled = True
        TxtInicio.Enabled = True
        TxtFin.Enabled = True
        txtExtrasInicio.Enabled = True
        txtExtrasFin.Enabled = True
        txtExtrasTotal.Enabled = True
        txtEmpleado.Enabled = True
        TxtNomCliente.Enabled = True
        TxtModelo.Enabled = True
        txtHoras.Enabled = True
        txtMarca.Enabled = True

        ChkTodasCorrectivo.Enabled = True
        ChkTodasDiaria.Enabled = True
        ChkTodasPreventivo.Enabled = True

        ChkAceite.Enabled = True
        ChkAnticongelante.Enabled = True
        ChkArranque.Enabled = True
        ChkEngrasado.Enabled = True
        ChkHidraulico.Enabled = True
        ChkSopleteoFiltro.Enabled = True
        ChkSopleteoRadiador.Enabled = True

        ChkMotorAceite.Enabled = True
        ChkMotorFiltro.Enabled = True
        ChkTransmisionAceite.Enabled = True
        ChkTransmisionFiltro.Enabled = True
        ChkACFiltro.Enabled = True
        ChkMandosAceite.Enabled = True
        ChkDiferencialAceite.Enabled = True
        ChkHidraFiltro.Enabled = True
        ChkHidraAceite.Enabled = True

        ChkSistElectrico.Enabled = True
        ChkSistHidraulico.Enabled = True
        ChkPuentes.Enabled = True
        ChkMotor.Enabled = True
        ChkMandosDir.Enabled = True
        ChkFrenos.Enabled = True
        ChkCarroceria.Enabled = True

    End Sub
    ''' <summary>
    ''' Mirror of ActivaControles, used for view mode and after an action finishes so that the
    ''' loaded values cannot be edited.
    ''' </summary>
    Private Sub DesActivaControles()
        txtContrato.Enabled = False
        TxtIdMaquinaria.Enabled = False
        DpFechaRec.Enabled = False
        txtIDEmpleado.Enabled = False
        TxtInicio.Enabled = False
        TxtFin.Enabled = False
        txtExtrasInicio.Enabled = False
        txtExtrasFin.Enabled = False
        txtExtrasTotal.Enabled = False
        txtEmpleado.Enabled = False
        TxtNomCliente.Enabled = False
        TxtModelo.Enabled = False
        txtHoras.Enabled = False
        txtMarca.Enabled = False

        ChkTodasCorrectivo.Enabled = False
        ChkTodasDiaria.Enabled = False
        ChkTodasPreventivo.Enabled = False

        ChkAceite.Enabled = False
        ChkAnticongelante.Enabled = False
        ChkArranque.Enabled = False
        ChkEngrasado.Enabled = False
        ChkHidraulico.Enabled = False
        ChkSopleteoFiltro.Enabled = False
        ChkSopleteoRadiador.Enabled = False

        ChkMotorAceite.Enabled = False
        ChkMotorFiltro.Enabled = False
        ChkTransmisionAceite.Enabled = False
        ChkTransmisionFiltro.Enabled = False
        ChkACFiltro.Enabled = False
        ChkMandosAceite.Enabled = False
        ChkDiferencialAceite.Enabled = False
        ChkHidraFiltro.Enabled = False
        ChkHidraAceite.Enabled = False

        ChkSistElectrico.Enabled = False
        ChkSistHidraulico.Enabled = False
        ChkPuentes.Enabled = False
        ChkMotor.Enabled = False
        ChkMandosDir.Enabled = False
        ChkFrenos.Enabled = False
        ChkCarroceria.Enabled = False
    End Sub


    ''' <summary>
    ''' Packs the data tab into a 36-slot positional array (indexes 0–35) and hands it to
    ''' SP_InsertaInspeccionesDiarias. The slot order is the contract with that function, so adding
    ''' a field means changing both sides. On success it returns True. Any runtime error jumps to
    ''' L0, shows Err.Description and returns False, which keeps CmdAceptar on the data tab with the
    ''' input intact.
    ''' </summary>
    Private Function Insertar() As Boolean
        On Error GoTo L0

        Dim sValores(35) As String

        sValores(0) = txtContrato.Text
        sValores(1) = TxtIdMaquinaria.Text
        ' Receipt date as year/month/day text; only the date part of the picker is sent.
        sValores(2) = Format(DpFechaRec.Value, "yyyy/MM/dd")
        sValores(3) = txtIDEmpleado.Text
        sValores(4) = TxtInicio.Text
        sValores(5) = TxtFin.Text
        sValores(6) = txtExtrasInicio.Text
        sValores(7) = txtExtrasFin.Text
        sValores(8) = txtExtrasTotal.Text

        ' A Boolean assigned into a String slot becomes the text "True" or "False", so each
        ' checkbox travels as that text.
        If ChkAceite.Checked = True Then
            sValores(9) = True
        Else
            sValores(9) = False
        End If
        If ChkAnticongelante.Checked = True Then
            sValores(10) = True
        Else
            sValores(10) = False
        End If
        If ChkHidraulico.Checked = True Then
            sValores(11) = True
        Else
            sValores(11) = False
        End If
        If ChkArranque.Checked = True Then
            sValores(12) = True
        Else
            sValores(12) = False
        End If
        If ChkSopleteoFiltro.Checked = True Then
            sValores(13) = True
        Else
            sValores(13) = False
        End If
        If ChkSopleteoRadiador.Checked = True Then
            sValores(14) = True
        Else
            sValores(14) = False
        End If
        If ChkEngrasado.Checked = True Then
            sValores(15) = True
        Else
            sValores(15) = False
        End If
        ' Slots 16–24 carry the preventive group in the order the stored function expects, which
        ' is not the order the controls appear in Reset.
        If ChkMotorFiltro.Checked = True Then
            sValores(16) = True
        Else
            sValores(16) = False
        End If
        If ChkMotorAceite.Checked = True Then
            sValores(17) = True
        Else
            sValores(17) = False
        End If
        If ChkHidraFiltro.Checked = True Then
            sValores(18) = True
        Else
            sValores(18) = False
        End If
        If ChkHidraAceite.Checked = True Then
            sValores(19) = True
        Else
            sValores(19) = False
        End If
        If ChkDiferencialAceite.Checked = True Then
            sValores(20) = True
        Else
            sValores(20) = False
        End If
        If ChkTransmisionFiltro.Checked = True Then
            sValores(21) = True
        Else
            sValores(21) = False
        End If
        If ChkTransmisionAceite.Checked = True Then
            sValores(22) = True
        Else
            sValores(22) = False
        End If
        If ChkACFiltro.Checked = True Then
            sValores(23) = True
        Else
            sValores(23) = False
        End If
        If ChkMandosAceite.Checked = True Then
            sValores(24) = True
        Else
            sValores(24) = False
        End If
        ' Slots 25–31 carry the corrective group.
        If ChkSistElectrico.Checked = True Then
            sValores(25) = True
        Else
            sValores(25) = False
        End If
        If ChkSistHidraulico.Checked = True Then
            sValores(26) = True
        Else
            sValores(26) = False
        End If
        If ChkPuentes.Checked = True Then
            sValores(27) = True
        Else
            sValores(27) = False
        End If
        If ChkFrenos.Checked = True Then
            sValores(28) = True
        Else
            sValores(28) = False
        End If
        If ChkMotor.Checked = True Then
            sValores(29) = True
        Else
            sValores(29) = False
        End If
        If ChkCarroceria.Checked = True Then
            sValores(30) = True
        Else
            sValores(30) = False
        End If
        If ChkMandosDir.Checked = True Then
            sValores(31) = True
        Else
            sValores(31) = False
        End If
        ' Tail of the array: the corrective-maintenance notes, the logged-in user id from
        ' Glb_Id_Usuario, the current timestamp to the second, and the hours reading in slot 35.
        sValores(32) = txtMttoCorrectivo.Text
        sValores(33) = Glb_Id_Usuario
        sValores(34) = Format(Date.Now, "yyyy/MM/dd HH:mm:ss")
        sValores(35) = txtHoras.Text

        ' Only element 0 of the returned array is used, as the label in the success message.
        Dim sResultados(35) As String
        sResultados = SP_InsertaInspeccionesDiarias(sValores)
        MsgBox("La inspeccion diaria de " & Trim(sResultados(0)) & "   Ha Sido Generada Satisfactoriamente ", MsgBoxStyle.Information, "inspeccion diaria")
        Cursor = Cursors.Default
        Return True
' Reached only through On Error, because the success path leaves at Return True.
L0:
        Insertar = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( SP_InsertaInspeccionesDiarias )")
    End Function


    ''' <summary>
    ''' Uses the same layout as Insertar for slots 0–34, but the array has 37 slots. Slot 35 carries
    ''' ID_Diaria and the hours reading moves to slot 36, so the two arrays are not interchangeable.
    ''' Checkbox values are assigned directly; the Boolean-to-String conversion gives the same
    ''' "True"/"False" text that the If blocks in Insertar produce. Errors return False through L0.
    ''' </summary>
    Private Function Actualizar() As Boolean
        On Error GoTo L0

        Dim sValores(36) As String

        sValores(0) = txtContrato.Text
        sValores(1) = TxtIdMaquinaria.Text
        sValores(2) = Format(DpFechaRec.Value, "yyyy/MM/dd")
        sValores(3) = txtIDEmpleado.Text
        sValores(4) = TxtInicio.Text
        sValores(5) = TxtFin.Text
        sValores(6) = txtExtrasInicio.Text
        sValores(7) = txtExtrasFin.Text
        sValores(8) = txtExtrasTotal.Text
        sValores(9) = (ChkAceite.Checked)
        sValores(10) = (ChkAnticongelante.Checked)
        sValores(11) = (ChkHidraulico.Checked)
        sValores(12) = (ChkArranque.Checked)
        sValores(13) = (ChkSopleteoFiltro.Checked)
        sValores(14) = (ChkSopleteoRadiador.Checked)
        sValores(15) = (ChkEngrasado.Checked)
        sValores(16) = (ChkMotorFiltro.Checked)
        sValores(17) = (ChkMotorAceite.Checked)
        sValores(18) = (ChkHidraFiltro.Checked)
        sValores(19) = (ChkHidraAceite.Checked)
        sValores(20) = (ChkDiferencialAceite.Checked)
        sValores(21) = (ChkTransmisionFiltro.Checked)
        sValores(22) = (ChkTransmisionAceite.Checked)
        sValores(23) = (ChkACFiltro.Checked)
        sValores(24) = (ChkMandosAceite.Checked)
        sValores(25) = (ChkSistElectrico.Checked)
        sValores(26) = (ChkSistHidraulico.Checked)
        sValores(27) = (ChkPuentes.Checked)
        sValores(28) = (ChkFrenos.Checked)
        sValores(29) = (ChkMotor.Checked)
        sValores(30) = (ChkCarroceria.Checked)
        sValores(31) = (ChkMandosDir.Checked)
        sValores(32) = txtMttoCorrectivo.Text
        sValores(33) = Glb_Id_Usuario
        sValores(34) = Format(Date.Now, "yyyy/MM/dd HH:mm:ss")
        ' Names the row to change; the value comes from the last TraerDatos call, not from the
        ' grid.
        sValores(35) = ID_Diaria
        sValores(36) = txtHoras.Text

        Dim sResultados(36) As String
        sResultados = SP_ModificarInspeccionesDiarias(sValores)
        MsgBox("La inspeccion diaria de " & Trim(sResultados(0)) & "   Ha Sido actualizada Satisfactoriamente ", MsgBoxStyle.Information, "inspeccion diaria")
        Cursor = Cursors.Default
        Return True
L0:
        Actualizar = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( SP_ModificarInspeccionesDiarias )")
    End Function

    ''' <summary>
    ''' Sends only the inspection id, as text in a one-slot array, to
    ''' SP_CancelarInspeccionesDiarias. It is called from CmdAceptar case 4 with iID. Errors follow
    ''' the same pattern as Insertar: a message box and False.
    ''' </summary>
    Private Function Eliminar(ByVal Id As Integer) As Boolean
        On Error GoTo L0

        Dim sValores(0) As String

        sValores(0) = Id
        Dim sResultados(0) As String
        sResultados = SP_CancelarInspeccionesDiarias(sValores)

        MsgBox("La inspeccion diaria de " & Trim(sResultados(0)) & "   Ha Sido actualizada Satisfactoriamente ", MsgBoxStyle.Information, "inspeccion diaria")
        Cursor = Cursors.Default
        Return True
L0:
        Eliminar = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( SP_ModificarInspeccionesDiarias )")
    End Function

    ''' <summary>
    ''' Binds the classification filter combo. Two tables are built: dtTemp2, which has a leading
    ''' TODAS/0 row, is the data source, while dtTemp only supplies column captions for
    ''' DisplayMember and ValueMember. This works because both tables declare the same column names.
    ''' </summary>
    Private Sub FrmInspeccionDiaria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        iChange = 0
        FormateaGrid()

        Dim dtTemp As DataTable
        dtTemp = New DataTable("Temp")
        dtTemp.Columns.Add("Id", GetType(Integer))
        dtTemp.Columns.Add("Clasificaicon", GetType(String))
        dtTemp.Rows.Add(1, "NUEVA")
        dtTemp.Rows.Add(2, "USADA")

        Dim dtTemp2 As DataTable
        dtTemp2 = New DataTable("Temp")
        dtTemp2.Columns.Add("Id", GetType(Integer))
        dtTemp2.Columns.Add("Clasificaicon", GetType(String))
        dtTemp2.Rows.Add(0, "TODAS")
        dtTemp2.Rows.Add(1, "NUEVA")
        dtTemp2.Rows.Add(2, "USADA")

        CboClasificacionFiltro.DataSource = dtTemp2
        CboClasificacionFiltro.DisplayMember = dtTemp.Columns(1).Caption.ToString
        CboClasificacionFiltro.ValueMember = dtTemp.Columns(0).Caption.ToString.Trim
        ' Selects the TODAS row by its value 0 and shows the same caption as text.
        CboClasificacionFiltro.SelectedValue = 0
        CboClasificacionFiltro.Text = "TODAS"
        ' iChange returns to 1 only after all the combo setup above has run.
        iChange = 1

    End Sub
    ''' <summary>
    ''' Keeps the tab control and grid filling the form. Tab height is the form height minus the
    ''' options frame minus 40, and grid height is the tab height minus the query frame minus 40.
    ''' For example, a form of 600 with an options frame of 100 gives a tab of 460, and a query
    ''' frame of 120 then gives a grid of 300. Resume Next ignores errors from these assignments.
    ''' </summary>
    Private Sub FrmInspeccionDiaria_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        SSTab.Height = Me.Height - FrameOpciones.Height - 40
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from a fresh query. The WHERE clause starts with S.Contrato &lt;&gt; '' so
    ''' that every optional filter can be appended as " and ...". Each optional clause and its
    ''' parameter are guarded by the same test; the two tests must stay identical, or the command
    ''' will name a parameter that was never added.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo L0
        Dim sSql As String = ""

        sSql = sSql & " SELECT  "
        sSql = sSql & " S.id,  "
        sSql = sSql & " S.Contrato, "
        sSql = sSql & " C.Nombre, "
        sSql = sSql & " S.Id_Maquinaria, "
        sSql = sSql & " MR.Marca, "
        sSql = sSql & " MM.modelo, "
        sSql = sSql & " TM.TipoMaquinaria, "
        sSql = sSql & " NM.nombre as empleado, "
        sSql = sSql & " S.Fecha, "
        sSql = sSql & " S.Id_Usuario, "
        sSql = sSql & " S.Fum "

        sSql = sSql & " FROM servicioscontratoinspeccion S "
        sSql = sSql & " inner join maquinaria M on S.Id_Maquinaria = M.Id_Maquinaria "
        sSql = sSql & " inner join clientes C on M.Id_cliente = C.Id_cliente "
        sSql = sSql & " inner join marcas MR on M.Id_Marca = MR.Id_Marca "
        sSql = sSql & " inner join modelomaquinaria MM on M.Id_modelo = MM.Id_modelo "
        sSql = sSql & " inner join tipomaquinaria TM on MM.Id_TipoMaquinaria = TM.Id_TipoMaquinaria "
        sSql = sSql & " inner join Nom_Empleados  NM on S.Id_Empleado = NM.Id_Empleado "
        sSql = sSql & " where S.Contrato <> '' "

        ' Clauses are appended here and parameters added after the command is created, using the
        ' same four conditions in the same order.
        If TxtContratoFiltro.Text <> "" Then
            sSql = sSql & " and S.Contrato like @Contrato "
        End If
        If txtClienteFiltro.Text <> "" Then
            sSql = sSql & " and C.Nombre like @Nombre "
        End If
        ' The model is compared exactly, so the filter text must equal the stored model in full;
        ' BtnBuscaMaquinaria fills it from the machine selector.
        If TxtModeloFiltro.Text <> "" Then
            sSql = sSql & " and MM.modelo = @Modelo"
        End If
        ' Val reads leading digits, so "12" and "12abc" both filter on 12, while empty or
        ' non-numeric text gives 0 and skips the filter.
        If Val(TxtIdMaquinariaFiltro.Text) > 0 Then
            sSql = sSql & " and S.Id_Maquinaria = @Id_Maquinaria"
        End If
        ' Uses the shared Glb_cnnServer connection, which must already be open when ExecuteReader
        ' runs.
        Dim cmd As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        ' Contract and client name match as substrings: the text is trimmed and wrapped in %, so
        ' "ABC" becomes "%ABC%". Text of only spaces passes the <> "" test and becomes "%%", which
        ' matches every non-null value.
        If TxtContratoFiltro.Text <> "" Then
            cmd.Parameters.AddWithValue("@Contrato", "%" & Trim(TxtContratoFiltro.Text) & "%")
        End If
        If txtClienteFiltro.Text <> "" Then
            cmd.Parameters.AddWithValue("@Nombre", "%" & Trim(txtClienteFiltro.Text) & "%")
        End If
        If TxtModeloFiltro.Text <> "" Then
            cmd.Parameters.AddWithValue("@Modelo", TxtModeloFiltro.Text)
        End If
        If Val(TxtIdMaquinariaFiltro.Text) > 0 Then
            cmd.Parameters.AddWithValue("@Id_Maquinaria", CInt(Val(TxtIdMaquinariaFiltro.Text)))
        End If
        Dim dr As SqlClient.SqlDataReader
        dr = cmd.ExecuteReader()
        Dim nCveControl As Integer = 0
        Cursor = Cursors.WaitCursor
        ' Old rows are cleared only after the query has succeeded, so a failed ExecuteReader
        ' leaves the previous rows on screen.
        Grid.Rows.Clear()

        If dr.HasRows Then
            While dr.Read
                nCveControl = nCveControl + 1
                ' The value order must match the grid's columns. Column 0 holds the id that
                ' CmdModificar, CmdConsultar, CmdEliminar and CmdReporte read back. A database
                ' null in a trimmed column cannot convert to String, which sends control to L0
                ' with the grid only partly filled.
                Grid.Rows.Add(Convert.ToInt32(dr("id")), _
                              Trim(dr("Contrato")),
                              Trim(dr("Nombre")),
                              Trim(dr("Id_Maquinaria")),
                              Trim(dr("Marca")),
                              Trim(dr("Modelo")),
                              Trim(dr("TipoMaquinaria")),
                              Trim(dr("empleado")),
                              Format(dr("Fecha"), "dd/MM/yyyy HH:mm:ss"),
                              Format(dr("fum"), "dd/MM/yyyy HH:mm:ss"),
                              Trim(dr("Id_Usuario")))

            End While
        End If

        ' Paints the last row returned in yellow.
        If Grid.Rows.Count > 0 Then
            Grid.Rows.Item(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow
        End If
        ' nCveControl counts the rows read and is shown in the title bar.
        Me.Text = My.Application.Info.ProductName & " (" & nCveControl & ") Registros Encontrados "
        Cursor = Cursors.Default
        dr.Close()
        dr = Nothing
        Exit Sub
' dr is still Nothing if ExecuteReader itself failed, hence the check before closing it.
L0:
        If Not dr Is Nothing Then dr.Close()
        dr = Nothing
        Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenaGrid )")
    End Sub
    Private Sub CmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()
    End Sub
    ''' <summary>
    ''' Enters new mode: Accion 1, catalog buttons off, confirm buttons and fields on, then a blank
    ''' form on the data tab. Reset runs after ActivaControles, so no values from a previous record
    ''' remain.
    ''' </summary>
    Private Sub CmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNuevo.Click
        Accion = 1
        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        Reset()

        SSTab.SelectedTab = TabDatos

    End Sub
    ''' <summary>
    ''' Turns input made only of spaces into an empty string.
    ''' </summary>
    Private Sub TxtId_Cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtId_Cliente.LostFocus
        On Error Resume Next
        If TxtId_Cliente.Text.Trim.Length <= 0 Then
            TxtId_Cliente.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Opens the client selector modally. On return the id is read from Glb_IdCliente and the name
    ''' is looked up with TraeCliente, and errors are ignored by Resume Next.
    ''' </summary>
    Private Sub BtnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaCliente.Click
        On Error Resume Next

        frmSelCliente.ShowDialog()
        TxtId_Cliente.Text = Glb_IdCliente
        TxtNomCliente.Text = TraeCliente(Trim(TxtId_Cliente.Text))
        TxtId_Cliente.Focus()
    End Sub
    ''' <summary>
    ''' Loads the inspection whose id column equals the argument into the data-tab controls and
    ''' records that id in ID_Diaria. Returns True when a row was found and False otherwise. It has
    ''' no error handler, so query or conversion failures propagate to the calling click handler.
    ''' </summary>
    Private Function TraerDatos(ByVal IdMaquinaria As Integer) As Boolean

        Dim sSql As String = ""
        sSql = sSql & " Select SC.*, C.Id_Cliente, C.nombre as cliente, MA.Marca, MO.Modelo, NE.Nombre as Empleado from ServiciosContratoInspeccion SC "
        sSql = sSql & " INNER JOIN Maquinaria M on SC.id_maquinaria = M.Id_Maquinaria "
        sSql = sSql & " INNER JOIN Clientes C on M.Id_Cliente = C.Id_cliente "
        sSql = sSql & " INNER JOIN Marcas MA on M.Id_marca = MA.ID_marca "
        sSql = sSql & " INNER JOIN ModeloMaquinaria MO on M.id_modelo = MO.Id_modelo "
        sSql = sSql & " INNER JOIN Nom_Empleados NE on SC.id_empleado = NE.id_empleado "
        sSql = sSql & " Where id = @Id"

        Dim cmd As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id", IdMaquinaria)
        Dim dr As SqlClient.SqlDataReader
        dr = cmd.ExecuteReader()
        Dim lRecords As Integer = 0

        ' If several rows came back, each one would overwrite the controls and the last row read
        ' would remain.
        If dr.HasRows Then
            While dr.Read
                lRecords = lRecords + 1
                ID_Diaria = IdMaquinaria
                txtContrato.Text = Trim(dr("Contrato"))
                TxtIdMaquinaria.Text = Trim(dr("Id_Maquinaria"))
                txtCodint.Text = Trim(dr("Id_Maquinaria"))
                ' Only the date part of Fecha goes into the picker.
                DpFechaRec.Value = CDate(dr("Fecha")).Date
                TxtId_Cliente.Text = Trim(dr("Id_Cliente"))
                TxtNomCliente.Text = Trim(dr("Cliente"))
                txtIDEmpleado.Text = Trim(dr("Id_Empleado"))
                txtEmpleado.Text = Trim(dr("Empleado"))
                TxtModelo.Text = Trim(dr("Modelo"))
                txtMarca.Text = Trim(dr("Marca"))
                ' The start and end times use Convert.ToString, which turns a database null into
                ' an empty string, unlike the Trim calls around them.
                TxtInicio.Text = Convert.ToString(dr("HoraEnrada"))
                TxtFin.Text = Convert.ToString(dr("HoraSalida"))

                txtExtrasInicio.Text = Trim(dr("HorasExtraInicio"))
                txtExtrasFin.Text = Trim(dr("HorasExtraFin"))
                txtExtrasTotal.Text = Trim(dr("TotalHorasExtra"))
                txtHoras.Text = Trim(dr("Horas"))

                ' Bit columns are assigned straight into Checked through implicit conversion. The
                ' master "Todas" boxes are not set from the record.
                ChkAceite.Checked = (dr("NivelesAceite"))
                ChkAnticongelante.Checked = (dr("Anticongelante"))
                ChkHidraulico.Checked = (dr("SistemaHidraulico"))
                ChkArranque.Checked = (dr("ArranqueMotor"))
                ChkSopleteoFiltro.Checked = (dr("SopleteoFiltrosAire"))
                ChkSopleteoRadiador.Checked = (dr("SopleteoRadiador"))
                ChkEngrasado.Checked = (dr("Engrasado"))

                ChkMotorFiltro.Checked = (dr("Motor_Filtro"))
                ChkMotorAceite.Checked = (dr("Motor_Aceite"))
                ChkHidraFiltro.Checked = (dr("Hidraulico_Filtro"))
                ChkHidraAceite.Checked = (dr("Hidraulico_Aceite"))
                ChkDiferencialAceite.Checked = (dr("Diferencial_Aceite"))
                ChkTransmisionFiltro.Checked = (dr("Transmision_Filtro"))
                ChkTransmisionAceite.Checked = (dr("Transmision_Aceite"))
                ChkACFiltro.Checked = (dr("AC_Filtro"))
                ChkMandosAceite.Checked = (dr("Mandos_Aceite"))

                ChkSistElectrico.Checked = (dr("SistElectrico"))
                ChkSistHidraulico.Checked = (dr("SistHidraulico"))
                ChkPuentes.Checked = (dr("PuentesTransmision"))
                ChkFrenos.Checked = (dr("Frenos"))
                ChkMotor.Checked = (dr("Motor"))
                ChkCarroceria.Checked = (dr("Carroceria"))
                ChkMandosDir.Checked = (dr("MandosDireccion"))

                txtMttoCorrectivo.Text = Trim(dr("MtoCorrectivo"))


            End While
            TraerDatos = True
        Else
            TraerDatos = False
        End If
        dr.Close()
        dr = Nothing
    End Function

    Private Sub TraeID()
        Dim sSql As String = ""
        sSql = sSql & " SELECT coalesce( MAX(id_MaquinariaEnVta),0) FROM MaquinariaEnVenta "

        Dim cmd As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        Dim vId As Integer
        Dim dr As SqlClient.SqlDataReader
        dr = cmd.ExecuteReader()
        If dr.HasRows Then
            While dr.Read
                vId = dr.Item(0)
            End While
        End If
        dr.Close()
        dr = Nothing
        vId = vId + 1
    End Sub


    ''' <summary>
    ''' Opens the selected grid row for editing. It needs at least one row and a current cell. The
    ''' id text in column 0 is converted to Integer when stored in iID and passed to TraerDatos,
    ''' which fills the fields and ID_Diaria before the fields are enabled.
    ''' </summary>
    Private Sub CmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click

        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        Accion = 2
        iID = (Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)
        If Not TraerDatos(iID) Then
            MsgBox("Registro no localizado, Refresca los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
            Exit Sub
        End If
        ActivaControles()
        SSTab.SelectedTab = TabDatos
        ActivaOpciones()
        DesActivaAcciones()
        Me.Text = My.Application.Info.ProductName & "( Modificar Inspección Diaria )"
    End Sub

    ''' <summary>
    ''' Client lookup for the filter area. The name is stored with a leading space, which the Trim
    ''' in RellenaGrid removes before building the LIKE pattern.
    ''' </summary>
    Private Sub cmdBuscaClienteFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaClienteFiltro.Click
        On Error Resume Next
        frmSelCliente.ShowDialog()
        txtId_ClienteFiltro.Text = Glb_IdCliente
        txtClienteFiltro.Text = " " & TraeCliente(Trim(txtId_ClienteFiltro.Text))
        txtId_ClienteFiltro.Text = Glb_IdCliente
        CmdRefrescar.Focus()
    End Sub

    ''' <summary>
    ''' Commits the current mode. For new and modify only, the required fields are checked first:
    ''' client, machine, employee, extra-hour start and end, and hours. The contract and the start
    ''' and end times are not checked here. Delete (4) reaches this method from CmdEliminar and
    ''' skips these checks.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click

        If Accion = 1 Or Accion = 2 Then

            If Trim(TxtId_Cliente.Text) = "" Then
                MsgBox("Ingrese el cliente.", MsgBoxStyle.Information, "Ingresar cliente")
                Exit Sub
            End If
            If Trim(TxtIdMaquinaria.Text) = "" Then
                MsgBox("Ingrese la maquina.", MsgBoxStyle.Information, "Ingresar maquina")
                Exit Sub
            End If
            If Trim(txtIDEmpleado.Text) = "" Then
                MsgBox("Ingrese el empleado.", MsgBoxStyle.Information, "Ingresar empleado")
                Exit Sub
            End If
            If Trim(txtExtrasInicio.Text) = "" Then
                MsgBox("Ingrese las horas extras inicio.", MsgBoxStyle.Information, "Ingresar horas extras inicio")
                Exit Sub
            End If
            If Trim(txtExtrasFin.Text) = "" Then
                MsgBox("Ingrese las horas extras fin.", MsgBoxStyle.Information, "Ingresar horas extras final")
                Exit Sub
            End If
            If Trim(txtHoras.Text) = "" Then
                MsgBox("Ingrese las horas.", MsgBoxStyle.Information, "Ingresar horas")
                Exit Sub
            End If

        End If
        ' Each successful branch resets the form, restores the catalog buttons, locks the fields,
        ' returns to the catalog tab and reloads the grid. A failed insert or update exits early,
        ' so the user stays on the data tab with the input kept.
        Select Case Accion
            Case 1
                If Insertar() Then
                    MsgBox("La Maquinaria  Ha Sido Dado De Alta Satisfactoriamente", MsgBoxStyle.Information, "Alta de Maquinaria")
                    Reset()
                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()
                    SSTab.SelectedTab = TabCatalogo
                    RellenaGrid()
                Else
                    Exit Sub
                End If
            Case 2
                ' An update asks for confirmation first; answering No leaves the form in modify
                ' mode.
                If MsgBox("Deseas Modificar La Maquinaria ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.No Then Exit Sub
                If Actualizar() Then
                    MsgBox("Los Datos se Actualizaron Satisfactoriamente ", MsgBoxStyle.Information, "Actualizacion de Datos de Maquinaria ")
                    Reset()
                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()
                    SSTab.SelectedTab = TabCatalogo
                    RellenaGrid()
                Else
                    Exit Sub
                End If
            ' View mode has nothing to save, so Aceptar only closes the record.
            Case 3
                Reset()
                SSTab.SelectedTab = TabCatalogo
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                RellenaGrid()
            Case 4

                ' When Eliminar returns False, Accion stays at 4 and no controls change.
                If Eliminar(iID) Then
                    Reset()
                    SSTab.SelectedTab = TabCatalogo
                    DesActivaControles()
                    ActivaAcciones()
                    DesActivaOpciones()
                    RellenaGrid()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Accion is Shared, so it is set back to 0 before the form is disposed; a later instance then
    ''' starts idle.
    ''' </summary>
    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Accion = 0
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Keeps the client name in step with the id: an empty id clears both boxes, otherwise the name
    ''' is looked up again.
    ''' </summary>
    Private Sub txtId_ClienteFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId_ClienteFiltro.LostFocus
        On Error Resume Next
        If txtId_ClienteFiltro.Text.Trim.Length <= 0 Then
            txtId_ClienteFiltro.Text = ""
            txtClienteFiltro.Text = ""
        Else
            txtClienteFiltro.Text = TraeCliente(Trim(txtId_ClienteFiltro.Text))
        End If
    End Sub

    ''' <summary>
    ''' Read-only view. It loads the row as CmdModificar does but leaves the fields disabled and
    ''' sets Accion 3, which CmdAceptar and CmdCancela treat as closing without saving.
    ''' </summary>
    Private Sub CmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdConsultar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        Accion = 3
        iID = (Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)
        If Not TraerDatos(iID) Then
            MsgBox("El Registro de la Maquinaria ID : " & Trim(iID) & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
            Exit Sub
        End If
        DesActivaControles()
        SSTab.SelectedTab = TabDatos
        ActivaOpciones()
        DesActivaAcciones()
        Me.Text = My.Application.Info.ProductName & "( Consultando Maquinaria " & Trim(iID) & " )"

    End Sub

    ''' <summary>
    ''' Delete has no data-tab step. After the Yes/No confirmation it calls CmdAceptar_Click
    ''' directly with Accion 4, which goes straight to Eliminar(iID). Accion is already 4 if the
    ''' user answers No.
    ''' </summary>
    Private Sub CmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEliminar.Click

        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        Accion = 4
        iID = (Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)
        If MsgBox("Desea Eliminar el Registro de la Maquinaria ID: " & iID & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Eliminar el Registro '" & Trim(iID) & "'") = MsgBoxResult.No Then Exit Sub
        Me.Text = My.Application.Info.ProductName & "( Eliminar Resgistro Maquinaria ID : " & Trim(iID) & " )"
        CmdAceptar_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Prints the inspection under the grid's current row. The typed table is cleared and refilled
    ''' from what SP_ConsultarInspeccionesDiarias returns. The file rptInspeccionDiaria.rpt is then
    ''' loaded from the folder in GlbRutaAccesoReportes and bound to that table.
    ''' </summary>
    Private Sub CmdReporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReporte.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("No ahi ningun registro seleccionado, verifica la informacion", MsgBoxStyle.Exclamation, "Inspeccion diaria")
            Exit Sub
        Else
            iID = (Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)
        End If

        dtInspeccionDiaria.Clear()
        dtInspeccionDiaria.Load(SP_ConsultarInspeccionesDiarias(iID))

        Dim FrmReporte As New FrmReporte
        Dim strArchivo As String
        Dim strNombre As String
        Dim vgRptNombre As String

        vgRptNombre = "rptInspeccionDiaria.rpt"
        strNombre = vgRptNombre
        strArchivo = GlbRutaAccesoReportes & "\" & strNombre
        Reporte.Load(strArchivo)
        Reporte.SetDataSource(dtInspeccionDiaria)

        ' Each click creates a new viewer form, shown non-modally and maximized.
        FrmReporte.Visor.ReportSource = Reporte
        FrmReporte.WindowState = FormWindowState.Maximized
        FrmReporte.Show()

    End Sub

    Private Sub GenerarReporte()
        Dim nCntMQ As Integer = Grid.Rows.Count
    End Sub

    Private Function EstableceSqlReporte() As String
        Dim varSql As String = ""

        Return varSql
    End Function

    ''' <summary>
    ''' Abandons the current mode. View mode (3) skips DesActivaControles because its fields were
    ''' never enabled. In every case Accion returns to 0 and the catalog tab is shown.
    ''' </summary>
    Private Sub CmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click

        Select Case Accion
            Case 1, 2, 4
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                CmdSalir.Enabled = True
            Case 3
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                CmdSalir.Enabled = True
        End Select
        Accion = 0
        SSTab.SelectedTab = TabCatalogo
    End Sub

    ''' <summary>
    ''' Machine selector for the filter area. The client id from the data tab is passed in through
    ''' the selector's TxtId_cliente box. The returned globals fill the machine id, model and serial
    ''' filter boxes; the id and model feed the filters in RellenaGrid.
    ''' </summary>
    Private Sub BtnBuscaMaquinaria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaMaquinaria.Click
        On Error Resume Next
        If TxtId_Cliente.Text.Trim.Length <= 0 Then
            MsgBox("Indica el Id De Cliente Para Seleccionar la Unidad", MsgBoxStyle.Information, "Atencion")
            TxtId_Cliente.Focus()
        End If
        frmSelMaquinaria.TxtId_cliente.Text = TxtId_Cliente.Text
        frmSelMaquinaria.ShowDialog()
        TxtIdMaquinariaFiltro.Text = iId_MaquinariaSel
        TxtModeloFiltro.Text = sModelo
        TxtNumeroSerieFiltro.Text = sSerieMaquinaria
        TxtIdMaquinariaFiltro.Focus()
    End Sub

    ''' <summary>
    ''' Clears non-numeric text, so only a number or an empty box reaches the Val test in
    ''' RellenaGrid; for example, "abc" becomes "".
    ''' </summary>
    Private Sub TxtIdMaquinariaFiltro_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtIdMaquinariaFiltro.LostFocus
        If IsNumeric(TxtIdMaquinariaFiltro.Text) = False Then
            TxtIdMaquinariaFiltro.Text = ""
        End If
    End Sub

    Private Sub TxtSerie_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnbuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Fimagen As System.Windows.Forms.OpenFileDialog

        Fimagen = New System.Windows.Forms.OpenFileDialog()
        Fimagen.Filter = "Archivo JPG|*.jpg"
        Fimagen.ShowDialog()
    End Sub

    Private Sub btnBorrarImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub btnbuscar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Fimagen2 As System.Windows.Forms.OpenFileDialog

        Fimagen2 = New System.Windows.Forms.OpenFileDialog()
        Fimagen2.Filter = "Archivo JPG|*.jpg"
        Fimagen2.ShowDialog()
    End Sub

    Private Sub btnbuscar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Fimagen3 As System.Windows.Forms.OpenFileDialog

        Fimagen3 = New System.Windows.Forms.OpenFileDialog()
        Fimagen3.Filter = "Archivo JPG|*.jpg"
        Fimagen3.ShowDialog()
    End Sub

    Private Sub btnbuscar4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Fimagen4 As System.Windows.Forms.OpenFileDialog

        Fimagen4 = New System.Windows.Forms.OpenFileDialog()
        Fimagen4.Filter = "Archivo JPG|*.jpg"
        Fimagen4.ShowDialog()
    End Sub

    Private Sub btnBorrarImg2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Fills the data tab from the same selector globals as the filter search.
    ''' </summary>
    Private Sub BtnBuscaMaquina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaMaquina.Click
        ' Resume Next ignores any error from the selector or the assignments below.
        On Error Resume Next
        If TxtId_Cliente.Text.Trim.Length <= 0 Then
            MsgBox("Indica el Id De Cliente Para Seleccionar la Unidad", MsgBoxStyle.Information, "Atencion")
            TxtId_Cliente.Focus()
        End If
        frmSelMaquinaria.TxtId_cliente.Text = TxtId_Cliente.Text
        frmSelMaquinaria.ShowDialog()
        ' The same id goes into both TxtIdMaquinaria, which Insertar and Actualizar send, and
        ' txtCodint.
        TxtIdMaquinaria.Text = iId_MaquinariaSel
        txtCodint.Text = iId_MaquinariaSel
        TxtModelo.Text = sModelo
        txtMarca.Text = sMarca
        TxtIdMaquinariaFiltro.Focus()
    End Sub

    ''' <summary>
    ''' Master box for the daily group. Checking it sets all seven daily boxes, and unchecking it
    ''' clears all seven, including any the user had set one by one.
    ''' </summary>
    Private Sub ChkTodasDiaria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkTodasDiaria.CheckedChanged
        If ChkTodasDiaria.Checked = True Then
            ChkAceite.Checked = True
            ChkAnticongelante.Checked = True
            ChkArranque.Checked = True
            ChkEngrasado.Checked = True
            ChkHidraulico.Checked = True
            ChkSopleteoFiltro.Checked = True
            ChkSopleteoRadiador.Checked = True
        Else
            ChkAceite.Checked = False
            ChkAnticongelante.Checked = False
            ChkArranque.Checked = False
            ChkEngrasado.Checked = False
            ChkHidraulico.Checked = False
            ChkSopleteoFiltro.Checked = False
            ChkSopleteoRadiador.Checked = False
        End If
    End Sub

    Private Sub ChkSopleteoFiltro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSopleteoFiltro.CheckedChanged

    End Sub

    ''' <summary>
    ''' Same pattern for the nine preventive boxes.
    ''' </summary>
    Private Sub ChkTodasPreventivo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkTodasPreventivo.CheckedChanged
        If ChkTodasPreventivo.Checked = True Then
            ChkMotorAceite.Checked = True
            ChkMotorFiltro.Checked = True
            ChkTransmisionAceite.Checked = True
            ChkTransmisionFiltro.Checked = True
            ChkACFiltro.Checked = True
            ChkMandosAceite.Checked = True
            ChkDiferencialAceite.Checked = True
            ChkHidraFiltro.Checked = True
            ChkHidraAceite.Checked = True
        Else
            ChkMotorAceite.Checked = False
            ChkMotorFiltro.Checked = False
            ChkTransmisionAceite.Checked = False
            ChkTransmisionFiltro.Checked = False
            ChkACFiltro.Checked = False
            ChkMandosAceite.Checked = False
            ChkDiferencialAceite.Checked = False
            ChkHidraFiltro.Checked = False
            ChkHidraAceite.Checked = False
        End If
    End Sub

    Private Sub ChkFrenos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFrenos.CheckedChanged

    End Sub

    ''' <summary>
    ''' Same pattern for the seven corrective boxes.
    ''' </summary>
    Private Sub ChkTodasCorrectivo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkTodasCorrectivo.CheckedChanged
        If ChkTodasCorrectivo.Checked = True Then
            ChkSistElectrico.Checked = True
            ChkSistHidraulico.Checked = True
            ChkPuentes.Checked = True
            ChkMotor.Checked = True
            ChkMandosDir.Checked = True
            ChkFrenos.Checked = True
            ChkCarroceria.Checked = True
        Else
            ChkSistElectrico.Checked = False
            ChkSistHidraulico.Checked = False
            ChkPuentes.Checked = False
            ChkMotor.Checked = False
            ChkMandosDir.Checked = False
            ChkFrenos.Checked = False
            ChkCarroceria.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' A selector id of 0 or less leaves the employee id empty, which CmdAceptar then rejects. The
    ''' name is copied whatever the id is.
    ''' </summary>
    Private Sub BtnBuscaEmpleado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaEmpleado.Click
        On Error Resume Next

        frmSelEmpleado.ShowDialog()

        If iId_EmpleadoSel > 0 Then
            txtIDEmpleado.Text = iId_EmpleadoSel
        Else
            txtIDEmpleado.Text = ""
        End If

        txtEmpleado.Text = sNombreEmpleadoSel
        CmdRefrescar.Focus()

    End Sub

    ''' <summary>
    ''' Contract selector; the chosen contract comes back through Glb_Contrato, and Resume Next
    ''' ignores errors.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next

        frmSelContrato.ShowDialog()
        txtContrato.Text = Glb_Contrato
    End Sub

    Private Sub CboModeloFiltro_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboModeloFiltro.SelectedIndexChanged

    End Sub
End Class
