' Loads, checks and saves workshop machinery reception records, and ties each one to a machinery
' inspection checklist. CmdConsultar_Click and CmdEliminar_Click take the folio from the current
' row of GridServicios and set the shared Accion mode. TraerDatos fills the controls from one
' joined query, then passes the record's Movimiento to TraerFolioCheckList to fill the checklist
' boxes. CmdAceptar_Click validates according to Accion (1 insert, 2 update) and calls Insertar or
' Actualizar, which pack control values into string arrays for the stored-procedure wrappers.
' Accion, Id_Recepcion, sMovimiento and the values returned by the selection dialogs live outside
' these methods and are shared through fields or globals.
Imports System.Data.SqlClient

Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the query yields at least one row, and False when it yields none or an
    ''' error occurs. Each row read overwrites the same controls, so if several rows share the
    ''' folio, the last one is what remains on screen.
    ''' </summary>
    Private Function TraerDatos(ByVal Id As Integer) As Boolean
        On Error GoTo ErrFunc
        Dim SQL As String

        SQL = ""
        SQL = "   select  R.*,"
        ' Id_OS is found by matching Tipo_OrdenesServicio.Clasificacion to the reception's
        ' TipoServicio, and is -1 when nothing matches. As a scalar subquery it must return at
        ' most one row; more than one makes SQL Server raise an error, which ends up in ErrFunc.
        SQL = SQL & " Coalesce((select id_OS from Tipo_OrdenesServicio T Where T.Clasificacion = R.TipoServicio ),-1)Id_OS,"
        SQL = SQL & " C.Id_cliente,C.nombre as Cliente,E.id_empresa as Empresa,s.id as id_Taller,s.Id_Sucursal as sucursal_taller,s2.id as id_Proveedor,s2.Id_Sucursal as sucursal_proveedor, "
        SQL = SQL & " M2.marca,T.TipoMaquinaria,M.id_modelo,m3.modelo,M.serie,Coalesce(U.nombre,'') as Recibio,R.id_usuario_Recibio,U.Nombre as NombreUsuario,Coalesce(U2.Usuario,'')Usuario,coalesce(R.HorasServicio,0) HorasServicio, "
        SQL = SQL & " C.Estatus as EstatusCliente "
        SQL = SQL & " From RecepcionMaquinaria R "
        SQL = SQL & " inner join Gob_Empresas E on E.id=R.id_Empresa "
        ' Derived table S joins the company/branch relation to Gob_Sucursales, so the reception's
        ' workshop id (S.id) is turned into the Id_Sucursal shown in CboTaller. It only matches
        ' rows of the reception's own company.
        SQL = SQL & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        SQL = SQL & " From "
        SQL = SQL & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)S"
        SQL = SQL & " ON S.id=R.id_sucursal_Taller and S.Id_empresa=E.Id_empresa"
        ' The same derived table is joined a second time as S2, to resolve the supplier branch in
        ' the same way.
        SQL = SQL & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        SQL = SQL & " From "
        SQL = SQL & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)S2"
        SQL = SQL & " ON S2.id=R.id_sucursal_Proveedor and S2.Id_empresa=E.Id_empresa"
        ' Every join is inner. A reception whose receiving employee, user, machine, client, brand,
        ' model or machine type has no matching row is therefore not returned, and TraerDatos
        ' reports False exactly as if the folio did not exist.
        SQL = SQL & " inner join Nom_Empleados U on r.id_usuario_Recibio=u.id_empleado "
        SQL = SQL & " inner join Gob_Usuarios U2 on r.id_usuario=U2.id "
        SQL = SQL & " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria "
        SQL = SQL & " inner join Clientes C on M.id_cliente=C.Id_cliente  "
        SQL = SQL & " inner join Marcas M2 on M.id_marca=M2.Id_marca "
        SQL = SQL & " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo"
        SQL = SQL & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria"
        SQL = SQL & " Where R.Folio = " & Id

        Dim CmdTmp As New SqlCommand(SQL, Glb_cnnServer)
        Dim RsTmp As SqlDataReader
        RsTmp = CmdTmp.ExecuteReader
        Dim iReg As Integer = 0
        If RsTmp.HasRows Then
            Do While RsTmp.Read
                iReg += 1

                TxtId_Recepcion.Text = Trim(RsTmp!Folio)
                lblEstatusServicio.Text = Trim(RsTmp!Estatus).ToUpper
                ' Only the date part is kept, without the time.
                DpFechaRec.Value = CDate(RsTmp!FechaRecepcion).Date
                ' sMovimiento is kept in the form's field. It is used straight away for the
                ' checklist lookup, and CmdAceptar_Click later passes it to Actualizar to identify
                ' the record being updated.
                sMovimiento = Trim(RsTmp!Movimiento)
                CboTaller.Text = Trim(RsTmp!sucursal_taller)
                ' SelectedValue is set after Text, so a bound item with that value replaces the
                ' text just written. The id is given as the number it is: the combos' values are
                ' numbers, and Mono's ComboBox does not match the text "5" with the value 5.
                CboTaller.SelectedValue = RsTmp!id_Taller
                CboSucursalProveedor.Text = Trim(RsTmp!sucursal_proveedor)
                CboSucursalProveedor.SelectedValue = RsTmp!id_Proveedor
                dpEntrega.Value = CDate(RsTmp!FechaCompromiso).Date
                ' Unlike the branch combos, no text is written first, so what shows depends only
                ' on whether a bound item has this employee id.
                CboMecanico_R.SelectedValue = RsTmp!id_Empleado

                ' Here Text is written after SelectedValue, so the employee name from the query is
                ' what ends up displayed.
                CboRecibio.SelectedValue = RsTmp!Id_usuario_Recibio
                CboRecibio.Text = Trim(RsTmp!NombreUsuario)


                txtEstatusCli.Text = Trim(RsTmp!EstatusCliente).ToUpper
                TxtId_Cliente.Text = Trim(RsTmp!Id_Cliente)
                TxtNomCliente.Text = Trim(RsTmp!Cliente)

                TxtId_Maquinaria_R.Text = RsTmp!Id_Maquinaria
                TxtSerie_R.Text = RsTmp!Serie
                TxtMarca_R.Text = RsTmp!Marca
                TxtModelo_R.Text = RsTmp!Modelo
                TxtTipoMaquinaria_R.Text = RsTmp!TipoMaquinaria

                TxtConcepto_R.Text = RsTmp!Concepto
                CboClasificacionServ.Text = RsTmp!Clasificacion
                CboTipoServicio.Text = RsTmp!TipoServicio
                txtHorasServicio.Text = RsTmp!HorasServicio
                ' TraerFolioCheckList returns False only after an error, not when no checklist
                ' exists. The message is informational and loading continues either way.
                If TraerFolioCheckList(sMovimiento) = False Then
                    MsgBox("No se encontro folio de Inspeccion de Maquinaria ")
                End If

            Loop
            TraerDatos = True
        Else
            TraerDatos = False
        End If
        RsTmp.Close()
        RsTmp = Nothing
        Exit Function
ErrFunc:
        If Not RsTmp Is Nothing Then RsTmp.Close()
        RsTmp = Nothing
        TraerDatos = False
        MsgBox(Err.Description, vbOKOnly, "Error (TraerDatos)")

    End Function

    ''' <summary>
    ''' Accion 3 is read-only viewing. Id_Recepcion holds the folio as text and is converted to
    ''' Integer when passed to TraerDatos. On success the options are switched, the controls are
    ''' disabled and the tabs are reset for viewing.
    ''' </summary>
    Private Sub CmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdConsultar.Click
        If GridServicios.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbOKOnly + vbInformation, "Celda Invalida")
            Exit Sub
        End If
        Accion = 3
        Id_Recepcion = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColFolioServicio").Value.ToString
        If TraerDatos(Id_Recepcion) = True Then
            ActivaOpciones_1()
            DesActivaControles()
            ResetTABS(3)
            Me.Text = My.Application.Info.ProductName & "( Consultando Datos de Recepcion de Maquinaria Folio " & Trim(Id_Recepcion) & " )"
        Else
            MsgBox("El Registro de Recepcion de Maquinaria Folio : " & Trim(Id_Recepcion) & " No Ha Sido Localizada, Refresca Los Datos", vbOKOnly + vbCritical, "Registro no Localizado")
        End If
    End Sub

    ''' <summary>
    ''' Clears every checklist box and sets the date to today before querying. A movement with no
    ''' inspection therefore leaves the boxes empty and still returns True; only an error produces
    ''' False. Only inspections of type 'SERVICIO' are considered, and if several match, the last
    ''' row read wins.
    ''' </summary>
    Private Function TraerFolioCheckList(ByVal Movimiento As String) As Boolean
        On Error GoTo ErrFunc
        Dim SQL As String

        SQL = ""
        SQL = SQL & " SELECT F.Serie ,F.Folio,I.Fecha,Coalesce(I.DeDir,'') as DeDir,Coalesce(I.DeCiudad,'') as DeCiudad,Coalesce(I.DeEdo,'') as DeEdo,Coalesce(I.DePais,'') as DePais,"
        SQL = SQL & " (Select  E.NOMBRE  FROM Nom_Empleados  E WHERE E.ID_EMPLEADO = F.Id_Empleado ) AS Responsable ,"
        SQL = SQL & " Coalesce(I.ADir,'') as ADir,Coalesce(I.ACiudad,'') as ACiudad,Coalesce(I.AEdo,'') as AEdo,Coalesce(I.APais,'') as APais"
        SQL = SQL & " FROM Folios_InspeccionMAQ F "
        SQL = SQL & " Inner Join InspeccionMaq I on F.Serie =I.Serie and F.Folio =I.Folio "
        SQL = SQL & " Where I.Tipo='SERVICIO' and I.Movimiento=@Movimiento"

        txtSerieInspeccionMaq.Text = ""
        txtFolioInspeccionMaq.Text = ""
        txtResponsableCheckList.Text = ""
        txtDeDir.Text = ""
        txtDeCiudad.Text = ""
        txtDeEdo.Text = ""
        txtDePais.Text = ""
        txtADir.Text = ""
        txtACiudad.Text = ""
        txtAEdo.Text = ""
        txtAPais.Text = ""
        dpFechaChekList.Value = Now.Date

        Dim CmdTmp As New SqlCommand(SQL, Glb_cnnServer)
        ' Nothing is replaced with an empty string because a SqlParameter whose value is null is
        ' not sent, and SQL Server would then reject the command for a missing @Movimiento.
        CmdTmp.Parameters.AddWithValue("@Movimiento", If(Movimiento, ""))
        Dim RsTmp As SqlDataReader
        RsTmp = CmdTmp.ExecuteReader
        If RsTmp.HasRows Then
            Do While RsTmp.Read
                txtSerieInspeccionMaq.Text = RsTmp!Serie
                txtFolioInspeccionMaq.Text = RsTmp!Folio
                ' Responsable is not coalesced. When the employee is missing the value is NULL,
                ' which is shown as an empty box.
                txtResponsableCheckList.Text = RsTmp!Responsable.ToString()
                txtDeDir.Text = RsTmp!DeDir
                txtDeCiudad.Text = RsTmp!DeCiudad
                txtDeEdo.Text = RsTmp!DeEdo
                txtDePais.Text = RsTmp!DePais
                txtADir.Text = RsTmp!ADir
                txtACiudad.Text = RsTmp!ACiudad
                txtAEdo.Text = RsTmp!AEdo
                txtAPais.Text = RsTmp!APais
                dpFechaChekList.Value = RsTmp!Fecha
            Loop
        End If
        RsTmp.Close()
        RsTmp = Nothing
        TraerFolioCheckList = True
        Exit Function
ErrFunc:
        If Not RsTmp Is Nothing Then RsTmp.Close()
        RsTmp = Nothing
        TraerFolioCheckList = False
        MsgBox(Err.Description, vbOKOnly, "Error (TraerFolioCheckList)")
    End Function

    ''' <summary>
    ''' Deletion is Accion 4. It needs supervisor approval from the modal frmSupervisor dialog,
    ''' which is given the permission key "ELIMINAR_SERVICIO". After that comes a Yes/No
    ''' confirmation, and then control passes to CmdAceptar_Click. MovimientoTaller is stored in a
    ''' shared variable for later use.
    ''' </summary>
    Private Sub CmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEliminar.Click
        If GridServicios.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbOKOnly + vbInformation, "Celda Invalida")
            Exit Sub
        End If

        Accion = 4
        Id_Recepcion = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColFolioServicio").Value.ToString
        MovimientoTaller = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value
        Dim SerieMaquinaria = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColSerie2").Value.ToString
        frmSupervisor.TxtPermisoAutorizacion.Text = "ELIMINAR_SERVICIO"
        frmSupervisor.ShowDialog()

        ' Supervisor is read only after the modal dialog has closed, and any value other than "SI"
        ' denies the operation. On approval it is set back to "NO", so the next protected action
        ' must ask for authorization again.
        If Supervisor <> "SI" Then
            MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Eliminar Registro ) ", vbOKOnly + vbCritical, "Permiso Denegado")
            Exit Sub
        Else
            Supervisor = "NO"
            If MsgBox("Desea Eliminar el Registro de  Recepcion de Maquinaria Folio: " & Id_Recepcion & " con Serie : " & SerieMaquinaria & " ?",
                                    MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar el Registro con Folio'" & Trim(Id_Recepcion) & "'") = MsgBoxResult.No Then
                Exit Sub
            End If
            Me.Text = My.Application.Info.ProductName & "( Eliminar Resgistro de Recepcion de Maquinaria Folio : " & Trim(Id_Recepcion) & " )"
            CmdAceptar_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' For Accion 1 (insert), the client, series, mechanic, service type, classification and hours
    ''' are required. Both insert and update (Accion 2) additionally need a mechanic, a receiving
    ''' employee with id above 0 and a checklist folio. The first failed check shows a message and
    ''' leaves the handler without saving.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        If Accion = 1 Then
            If Len(Trim(TxtId_Cliente.Text)) <= 0 Then
                MsgBox("El cliente Especificado es obligatoria para realizar el alta, Verifica la informacion", vbOKOnly + vbInformation, "Cliente Incorrecto")
                Exit Sub
            End If
            If TxtSerie_R.Text.Trim.Length <= 0 Then
                MsgBox("El numero de Serie de la Maquina es obligatorio , Verifica la informacion", vbOKOnly + vbInformation, "Serie Incorrecta")
                Exit Sub
            End If
            ' With Option Strict off, an empty selection (SelectedValue Nothing) compares equal to
            ' 0, so this check also rejects a combo with nothing chosen.
            If CboMecanico_R.SelectedValue = 0 Then
                MsgBox("El Mecanico para realizar el servicio es obligatorio , Verifica la informacion", vbOKOnly + vbInformation, "Mecanico Incorrecto")
                Exit Sub
            End If
            If CboTipoServicio.Text.Trim.Length <= 0 Then
                MsgBox("El Tipo de Servicio no puede estar vacio", vbOKOnly + vbInformation, "Tipo de Servicio Obligatorio")
                Exit Sub
            End If
            If CboClasificacionServ.Text.Trim.Length <= 0 Then
                MsgBox("La Clasificacion no ha sido especificada", vbOKOnly + vbInformation, "La Clasificacion es Obligatorio")
                Exit Sub
            End If
            If txtHorasServicio.Text.Trim.Length <= 0 Then
                MsgBox("El Campo Horas de Servicio es Obligatorio", vbOKOnly + vbInformation, "Horas de Servicio Obligatorio")
                Exit Sub
            End If
        End If

        If Accion = 1 Or Accion = 2 Then
            If CboMecanico_R.SelectedValue = 0 Then
                MsgBox("No ahi Mecanico especificado,reviza la informacion", vbOKOnly + vbInformation, "Mecanico no especificado ")
                CboMecanico_R.Focus()
                Exit Sub
            End If

            If CboRecibio.SelectedValue <= 0 Then
                MsgBox("No ahi Usuario especificado como responsable de la recepcion de la Maquinaria,reviza la informacion", vbOKOnly + vbInformation, "Responsable de Recepcion No Especificado ")
                CboMecanico.Focus()
                Exit Sub
            End If

            ' The checklist folio is filled by TraerFolioCheckList, so saving is blocked until an
            ' inspection has been found for the movement.
            If Len(Trim(txtFolioInspeccionMaq.Text)) <= 0 Then
                MsgBox("Debes especificar un Folio de Inspeccion de Maquinaria Valido", vbOKOnly + vbInformation, "Check List No Especificado ")
                CboMecanico.Focus()
                Exit Sub
            End If

        End If


        Select Case Accion
            Case 1
                ' The folio text is converted to Integer when it is bound to the iFolioCheckList
                ' parameter; the series is passed trimmed.
                If Insertar(Trim(txtSerieInspeccionMaq.Text), IIf(Len(Trim(txtFolioInspeccionMaq.Text)) = 0, 0, txtFolioInspeccionMaq.Text)) = True Then
                    MsgBox("La Maquinaria  Ha Sido Dado De Alta Satisfactoriamente", vbOKOnly + vbInformation, "Alta de Maquinaria")
                End If
            Case 2
                ' An update asks for confirmation first, and answering No leaves the form in edit
                ' mode. The mechanic is then checked again with <= 0.
                If MsgBox("Deseas Modificar La Maquinaria con ID: " & TxtId_Recepcion.Text & " ?", vbYesNo + vbQuestion, "Confirmar") = vbNo Then
                    Exit Sub
                End If

                If CboMecanico_R.SelectedValue <= 0 Then
                    MsgBox("El Mecanico para realizar el servicio es obligatorio , Verifica la informacion", vbOKOnly + vbInformation, "Mecanico Incorrecto")
                    Exit Sub
                End If

                If Actualizar(sMovimiento) = True Then
                    MsgBox("Los Datos se Actualizaron Satisfactoriamente ", vbOKOnly + vbInformation, "Actualizacion de Datos de Maquinaria ")
                End If
        End Select

        ' Every path that reaches this line returns through CmdRegresar_Click, including a failed
        ' insert or update, because their False result only skips the success message.
        CmdRegresar_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Packs thirteen values (indexes 0 to 12) into the array for SP_ModificarRecepcionMaquinaria,
    ''' with sMov identifying the reception to change. The function returns True only when the
    ''' procedure reports code 0; a non-zero code or an error returns False after showing a message.
    ''' </summary>
    Private Function Actualizar(ByVal sMov As String) As Boolean
        On Error GoTo ErrFunc
        Dim bRes As Boolean
        'Parametros del Stored procedure
        Dim Pars(12) As String

        ' The company is sent as the trimmed display text of the main window's combo, whereas
        ' Insertar sends its SelectedValue.
        Pars(0) = MdiPrincipal.CboEmpresas.Text.Trim
        Pars(1) = sMov
        Pars(2) = TxtId_Maquinaria_R.Text
        ' The reception date is taken from the picker's Text here, while Insertar passes its
        ' Value.
        Pars(3) = Pub_FechayHora_Str(DpFechaRec.Text)
        Pars(4) = Pub_FechayHora_Str(dpEntrega.Text, 1)
        Pars(5) = TxtConcepto_R.Text
        Pars(6) = CboRecibio.SelectedValue
        Pars(7) = CboMecanico_R.SelectedValue
        Pars(8) = CboTipoServicio.Text.Trim
        Pars(9) = txtHorasServicio.Text
        Pars(10) = txtSerieInspeccionMaq.Text
        Pars(11) = txtFolioInspeccionMaq.Text
        Pars(12) = Nothing

        Dim Errores(2) As String

        ' The first element of the returned array is the result code, and 0 means the update
        ' succeeded.
        If Val(SP_ModificarRecepcionMaquinaria(Pars)(0)) = 0 Then
            MsgBox("La Recepcion de Maquinaria " & Trim(sMov) & "   Ha Sido Actualizada Satisfactoriamente ", vbOKOnly + vbInformation, "Recepcion Taller ")
            Me.Cursor = Cursors.Default
        Else
            MsgBox("La cotizacion no pudo Actualizarse Correctamente, verifique informacion e intente nuevamente ", vbOKOnly + vbInformation, "Recepcion Taller")
            Exit Function
        End If
        Actualizar = True
        Exit Function
ErrFunc:
        Actualizar = False
        MsgBox(Err.Description, vbOKOnly + vbCritical, "Error ( ActualizaMaquinaria)")
    End Function

    ''' <summary>
    ''' Packs fifteen values (indexes 0 to 14) for SP_InsertaRecepcionMaquinaria. The returned array
    ''' replaces Datos: element 3 is read as the result code and element 0 is shown as the new
    ''' reception's identifier. The function returns True only when that code is numerically 0.
    ''' </summary>
    Private Function Insertar(sSerieCheckList As String, iFolioCheckList As Integer) As Boolean
        On Error GoTo ErrFunc
        Dim Pars(14) As String
        Dim Datos(4) As String

        Insertar = False

        ' The company, workshop and supplier branch are sent as the ids bound to their combos, not
        ' as their displayed text.
        Pars(0) = MdiPrincipal.CboEmpresas.SelectedValue
        Pars(1) = CboTaller.SelectedValue
        Pars(2) = CboSucursalProveedor.SelectedValue
        Pars(3) = TxtId_Maquinaria_R.Text
        Pars(4) = TxtConcepto_R.Text
        Pars(5) = TxtId_Cliente.Text.Trim
        Pars(6) = Pub_FechayHora_Str(DpFechaRec.Value)
        Pars(7) = Pub_FechayHora_Str(dpEntrega.Text, 1)
        Pars(8) = CboRecibio.SelectedValue
        Pars(9) = CboMecanico_R.SelectedValue
        Pars(10) = CboTipoServicio.Text.Trim
        Pars(11) = txtHorasServicio.Text
        Pars(12) = sSerieCheckList
        Pars(13) = iFolioCheckList
        Pars(14) = Trim(CboClasificacionServ.Text)

        Datos = SP_InsertaRecepcionMaquinaria(Pars)
        If Val(Datos(3)) = 0 Then
            MsgBox("La Recepcion de Maquinaria " & Trim(Datos(0)) & "   Ha Sido Generada Satisfactoriamente ", vbOKOnly + vbInformation, "Recepcion Taller ")
            Me.Cursor = Cursors.Default
        Else
            MsgBox("La Recepcion de Maquinaria no pudo registrarse Correctamente, verifique informacion e intente nuevamente ", vbOKOnly + vbInformation, "Pedido De Cotizacion")
            Exit Function
        End If
        Insertar = True
        Exit Function
ErrFunc:
        Insertar = False
        MsgBox(Err.Description, vbOKOnly, "Error ( InsertarRecepcionMaquinaria )")
    End Function

    ''' <summary>
    ''' Accion is reset to 0 before returning, so a later press of CmdAceptar matches no insert or
    ''' update branch.
    ''' </summary>
    Private Sub CmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        Accion = 0
        MsgBox("Accion Cancelada", vbOKOnly + vbExclamation, "Cancelar")
        CmdRegresar_Click(sender, e)
    End Sub

    ''' <summary>
    ''' On Error Resume Next lets any failure in the dialog or copy steps pass silently. The client
    ''' chosen in frmSelCliente comes back through the Glb_ globals. A status other than "NORMAL"
    ''' (trimmed, case-insensitive, so "normal " passes) paints GroupBox1 red and disables
    ''' CmdAceptar, which blocks saving for that client.
    ''' </summary>
    Private Sub BtnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaCliente.Click
        On Error Resume Next

        frmSelCliente.ShowDialog()
        TxtId_Cliente.Text = Glb_IdCliente
        TxtNomCliente.Text = Glb_NombreCliente.Trim
        txtEstatusCli.Text = Glb_EstatusCliente.Trim

        If txtEstatusCli.Text.Trim.ToUpper <> "NORMAL" Then
            GroupBox1.Text = ""
            GroupBox1.BackColor = Color.Red
            CmdAceptar.Enabled = False
        Else
            GroupBox1.Text = "El Cliente esta " & txtEstatusCli.Text.Trim.ToUpper
            GroupBox1.BackColor = Color.DimGray
            CmdAceptar.Enabled = True
        End If


        TxtId_Cliente.Focus()
    End Sub

    ''' <summary>
    ''' A client must be chosen first, and its id is handed to frmSelMaquinaria so the choice can be
    ''' tied to that client. After the dialog, an iId_MaquinariaSel of 0 means nothing was picked
    ''' and the id box is blanked. Brand, model, series and type are copied from the shared
    ''' variables in either case.
    ''' </summary>
    Private Sub BtnBuscaMaquinaria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaMaquinaria.Click
        On Error Resume Next
        If TxtId_Cliente.Text.Trim.Length <= 0 Then
            MsgBox("Seleccione un Cliente ", vbOKOnly + vbInformation, "Atencion")
            TxtId_Cliente.Focus()
            Exit Sub
        End If
        frmSelMaquinaria.TxtId_cliente.Text = TxtId_Cliente.Text
        frmSelMaquinaria.ShowDialog()
        If iId_MaquinariaSel = 0 Then
            TxtId_Maquinaria_R.Text = ""
        Else
            TxtId_Maquinaria_R.Text = iId_MaquinariaSel
        End If
        TxtMarca_R.Text = sMarca
        TxtModelo_R.Text = sModelo
        TxtSerie_R.Text = sSerieMaquinaria
        TxtTipoMaquinaria_R.Text = sTipoMaquinaria
        TxtId_Maquinaria_R.Focus()

    End Sub

    Private Sub TxtConcepto_R_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtConcepto_R.KeyPress
        ' The uppercase letter is inserted in place of the current selection, and Handled stops
        ' the original lowercase key from also being inserted. Only typed keys pass through this
        ' handler, so pasted text keeps its case.
        If Char.IsLower(e.KeyChar) Then
            'Convertir
            TxtConcepto_R.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A movement must be present. The service-order dialog is then opened filtered to "SERVICIO
    ''' TALLER" and this movement, so only its orders are listed.
    ''' </summary>
    Private Sub cmdMO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMO.Click
        If Len(Trim(TxtMovimiento.Text)) <= 0 Then
            MsgBox("Verifica el Movimiento del Servicio de Taller ", vbOKOnly + vbInformation, "Movimiento de Servicio de Taller Incorrecto")
            Exit Sub
        End If

        frmOrdenServicio.CboFiltrar.Text = "SERVICIO TALLER"
        frmOrdenServicio.TxtFiltro.Text = Trim(TxtMovimiento.Text)
        frmOrdenServicio.ShowDialog()

    End Sub

    Private Sub GridArti_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridArti.CellContentClick

    End Sub

    ''' <summary>
    ''' Enables the labour-entry inputs and puts 0 into the price, billable-hours, total-hours and
    ''' sale-price boxes. The numbers are converted to the text "0" when assigned.
    ''' </summary>
    Private Sub ActivaControlesMO()
        DpFecha.Enabled = True
        dtpHrInicio.Enabled = True
        dtpHrFin.Enabled = True
        txtPrecioTotalHrs.Enabled = True
        txtHrsFacturables.Enabled = True
        TxtId_Empleado.Enabled = True
        TxtDescripcion.Enabled = True
        BtnBuscaEmpleado.Enabled = True
        txtPrecioTotalHrs.Text = 0
        txtHrsFacturables.Text = 0
        txtTotalHoras.Text = 0
        txtPrecioVta.Text = 0
    End Sub

    ''' <summary>
    ''' Only disables the labour-entry inputs. Unlike ActivaControlesMO it clears nothing, so any
    ''' values already entered stay visible.
    ''' </summary>
    Private Sub DesActivaControlesMO()
        DpFecha.Enabled = False
        dtpHrInicio.Enabled = False
        dtpHrFin.Enabled = False
        txtPrecioTotalHrs.Enabled = False
        txtHrsFacturables.Enabled = False
        TxtId_Empleado.Enabled = False
        TxtDescripcion.Enabled = False
        BtnBuscaEmpleado.Enabled = False
    End Sub

End Class
