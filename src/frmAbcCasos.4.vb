' Drives the case maintenance screen. It looks up a client by id, clears the case detail controls,
' and loads one case by folio into those controls, colouring the type and status labels. It also
' loads the linked workshop service's machine data, order totals and labour hours, and fills the
' labour grid. Buttons open modal forms and refresh grids once those forms close. Handlers
' communicate through shared fields such as FolioCaso, Fila, Columna, AccionCasos, EstatusCaso and
' Supervisor, and every query runs on Glb_cnnServer, which ExecuteReader requires to be open.
Imports System.Data.SqlClient

Partial Public Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the typed client id when the box loses focus and shows the matching name from
    ''' TraeCliente.
    ''' </summary>
    Private Sub TxtIdClienteConsulta_LostFocus(sender As Object, e As System.EventArgs) Handles TxtIdClienteConsulta.LostFocus
        ' Any non-numeric text, including an empty box, clears both the id and the name, so a name
        ' from an earlier lookup never stays next to an invalid id.
        If IsNumeric(TxtIdClienteConsulta.Text) = False Then
            TxtIdClienteConsulta.Text = ""
            txtNomCliente.Text = ""
            Exit Sub
        End If
        txtNomCliente.Text = TraeCliente(Trim(TxtIdClienteConsulta.Text))

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the selection form closes, so the following lines see the value it
    ''' leaves in Glb_IdCliente. That value is copied whatever way the dialog was closed.
    ''' </summary>
    Private Sub BtnBuscaCliente_Click(sender As System.Object, e As System.EventArgs) Handles BtnBuscaCliente.Click
        frmSelCliente.ShowDialog()
        TxtIdClienteConsulta.Text = Glb_IdCliente
        txtNomCliente.Text = TraeCliente(Trim(TxtIdClienteConsulta.Text))
        ' Returning focus to the id box means leaving it again fires the LostFocus handler above
        ' and repeats the lookup.
        TxtIdClienteConsulta.Focus()

    End Sub

    ''' <summary>
    ''' Returns the case detail area to a blank state: both dates become today, the user and
    ''' timestamp become the current ones, totals become zero, and the call and conclude buttons are
    ''' disabled.
    ''' </summary>
    Private Sub Reset()
        BtnAgregarLlamada.Enabled = False
        BtnConcluirCaso.Enabled = False

        DpFechaCreacion.Value = Date.Today
        TxtFolioCaso.Text = ""
        TxtDescripcion.Text = ""
        TxtIdCliente.Text = ""
        TxtNombreCliente.Text = ""
        TxtIdUsuarioResponsable.Text = ""
        TxtNUsuarioResponsable.Text = ""

        lblEstatus.Text = ""

        DpFechaVence.Value = Date.Today
        TxtUsuario.Text = Trim(Glb_Usuario)
        ' Uses the same dd/MM/yyyy HH:mm:ss layout that TraerDatosFolioCaso applies to the stored
        ' Fum value.
        TxtFum.Text = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
        ChkVence.Checked = False
        lblTipo.Text = ""
        ' Clearing the shared EstatusCaso keeps the status of a previously shown case from being
        ' read after the reset.
        EstatusCaso = ""

        GridActividades.Rows.Clear()

        TxtId_Maquinaria2.Text = ""
        TxtMarca2.Text = ""
        TxtModelo2.Text = ""
        TxtTipoMaquinaria2.Text = ""
        TxtSerie2.Text = ""
        txtServicio.Text = ""
        txtTaller.Text = ""

        ' Integer zeros are assigned to Text and rely on implicit conversion to the string "0".
        TxtArtPed.Text = 0
        TxtCantPed.Text = 0
        TxtpvSubtotal.Text = FormatCurrency(0)
        txtpvImpuestos.Text = FormatCurrency(0)
        TxtpvTotal.Text = FormatCurrency(0)

        txtTotalHrs.Text = 0

    End Sub

    ''' <summary>
    ''' Runs the query that EstableceSql builds for mode 1 with the trimmed folio and copies each
    ''' returned row into the detail controls. When several rows come back, the last one read wins
    ''' because every row overwrites the same controls. Returns True only when at least one row was
    ''' read. Any runtime error jumps to L8, which closes the reader, returns False and shows the
    ''' error text.
    ''' </summary>
    Private Function TraerDatosFolioCaso(ByVal FolioCaso As String) As Boolean
        On Error GoTo L8
        Dim sSql As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim rows As Integer
        sSql = EstableceSql(1, Trim(FolioCaso))
        cmd = New SqlCommand(sSql, Glb_cnnServer)
        dr = cmd.ExecuteReader
        rows = 0
        ' The result is False until the loop has run. If ExecuteReader itself fails, control
        ' reaches L8 with dr still Nothing, which is why L8 checks it.
        TraerDatosFolioCaso = False
        If dr.HasRows Then
            Do While dr.Read
                rows += 1
                DpFechaCreacion.Value = CDate(dr.Item("FechaCreacion")).Date
                TxtFolioCaso.Text = Trim(dr.Item("Caso"))
                TxtDescripcion.Text = Trim(dr.Item("Descripcion"))
                TxtIdCliente.Text = Trim(dr.Item("Id_Cliente"))
                TxtNombreCliente.Text = Trim(dr.Item("NomCliente"))
                txtId_MecanicoR.Text = Trim(dr.Item("Id_MecanicoResponsable"))
                TxtIdUsuarioResponsable.Text = Trim(dr.Item("AsignadoA"))

                ' Only the two responsible-person names are checked for DBNull and shown as SIN
                ' ASIGNAR. A DBNull in any other column fails its conversion and lands in the
                ' error handler.
                If IsDBNull(dr.Item("UsuarioResponsable")) = False Then
                    TxtNUsuarioResponsable.Text = Trim(dr.Item("UsuarioResponsable"))
                Else
                    TxtNUsuarioResponsable.Text = "SIN ASIGNAR"
                End If

                If IsDBNull(dr.Item("MecanicoResponsable")) = False Then
                    txtNMecanicoR.Text = Trim(dr.Item("MecanicoResponsable"))
                Else
                    txtNMecanicoR.Text = "SIN ASIGNAR"
                End If

                txtGeneroCaso.Text = dr.Item("Genera")
                lblEstatus.Text = Trim(dr.Item("EstatusCaso"))
                DpFechaVence.Value = CDate(dr.Item("FechaVence")).Date
                TxtUsuario.Text = Trim(dr.Item("Id_Usuario"))
                TxtFum.Text = Format(dr.Item("Fum"), "dd/MM/yyyy HH:mm:ss")
                txtServicio.Text = dr.Item("ServicioTaller")
                ' The due-date box is ticked only when the trimmed ChecaVence value is exactly SI;
                ' any other value unticks it.
                If Trim(dr.Item("ChecaVence")) = "SI" Then
                    ChkVence.Checked = True
                Else
                    ChkVence.Checked = False
                End If

                lblTipo.Text = Trim(dr.Item("TipoCaso"))
                ' Both service types show pnlServicioInfo and the other two types hide it. A type
                ' outside these four keeps the previous colours and panel visibility, because no
                ' Case Else exists.
                Select Case lblTipo.Text.Trim.ToUpper
                    Case "SERVICIO TALLER"
                        lblTipo.BackColor = Color.LemonChiffon
                        lblTipo.ForeColor = Color.Black
                        pnlServicioInfo.Visible = True
                    Case "SERVICIO CAMPO"
                        lblTipo.BackColor = Color.OliveDrab
                        lblTipo.ForeColor = Color.Black
                        pnlServicioInfo.Visible = True
                    Case "PROBLEMA"
                        lblTipo.BackColor = Color.Maroon
                        lblTipo.ForeColor = Color.White
                        pnlServicioInfo.Visible = False
                    Case "INFORMACION"
                        lblTipo.BackColor = Color.DarkBlue
                        lblTipo.ForeColor = Color.White
                        pnlServicioInfo.Visible = False
                End Select

                ' The comparison ignores case through ToUpper. An unlisted status, for example
                ' RECHAZADO, keeps whatever colours the label already had.
                Select Case lblEstatus.Text.Trim.ToUpper
                    Case "ACTIVO"
                        lblEstatus.BackColor = Color.Green
                        lblEstatus.ForeColor = Color.White
                    Case "DETENIDO"
                        lblEstatus.BackColor = Color.Yellow
                        lblEstatus.ForeColor = Color.Black
                    Case "CANCELADO"
                        lblEstatus.BackColor = Color.Maroon
                        lblEstatus.ForeColor = Color.White
                    Case "FINALIZADO"
                        lblEstatus.BackColor = Color.White
                        lblEstatus.ForeColor = Color.Black
                End Select
                ' The trimmed status is also kept in the shared EstatusCaso field, so the rest of
                ' the form can read it without the label.
                EstatusCaso = Trim(dr.Item("EstatusCaso"))

            Loop
            TraerDatosFolioCaso = True
        End If
        dr.Close()
        dr = Nothing
        Exit Function
L8:
        ' dr is Nothing when the failure happened before or inside ExecuteReader, so it is closed
        ' only if it exists.
        If Not dr Is Nothing Then dr.Close()
        dr = Nothing
        TraerDatosFolioCaso = False
        MsgBox(Err.Description, , "Error ( TraerDatosFolioCaso )")
    End Function

    ''' <summary>
    ''' Fills GridMO with the labour log entries for one service number, passed as a trimmed
    ''' parameter. The comma-style joins tie each log entry to an employee, a user, the reception
    ''' whose Movimiento equals the service, and every case whose id_FolioServicio matches that
    ''' reception's Folio. One grid row is produced per matching entry and case combination.
    ''' </summary>
    Public Sub RellenaDetalleManoObra(ByVal sServicio As String)

        Dim sSql As String = ""

        sSql = sSql & " Select            "
        sSql = sSql & " C.Caso,      "
        sSql = sSql & " B.Id_Registro,    "
        sSql = sSql & " B.Fecha,          "
        sSql = sSql & " B.Id_Empleado,    "
        sSql = sSql & " E.Nombre as Empleado,"
        sSql = sSql & " E.Nombre,         "
        sSql = sSql & " B.HrInicio,       "
        sSql = sSql & " B.HrFin,          "
        sSql = sSql & " B.Descripcion,    "
        sSql = sSql & " B.Fum,            "
        sSql = sSql & " B.Servicio,       "
        sSql = sSql & " B.id_Usuario ,    "
        sSql = sSql & " N.Usuario         "
        sSql = sSql & " From Bitacora B, Nom_Empleados E,             "
        sSql = sSql & " Casos C, RecepcionMaquinaria RM ,      "
        sSql = sSql & " Gob_Usuarios N                       "
        sSql = sSql & " Where B.Id_Empleado    = E.Id_Empleado    "
        sSql = sSql & " And C.id_FolioServicio = RM.Folio         "
        sSql = sSql & " And B.Servicio		 = RM.Movimiento    "
        sSql = sSql & " And B.id_Usuario       = N.Id             "
        sSql = sSql & " And RM.Movimiento = @Servicio"


        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Servicio", sServicio.Trim())

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader


        ' The grid is cleared before reading, so a service with no log entries leaves GridMO empty
        ' rather than showing a previous service.
        GridMO.Rows.Clear()
        If dr.HasRows = True Then
            Do While dr.Read
                ' Values are added by position and must follow GridMO's column order: id, date,
                ' employee, start, end, description, service (empty when null), timestamp, user.
                GridMO.Rows.Add(New Object() {Convert.ToInt32(dr.Item("Id_Registro")),
                                Format(dr.Item("Fecha"), "dd/MM/yyyy"),
                                Trim(dr.Item("Empleado")), dr.Item("HrInicio"),
                                dr.Item("HrFin"), Trim((dr.Item("Descripcion"))),
                                Trim(IIf((IsDBNull(dr.Item("Servicio"))), "", (dr.Item("Servicio")))), Format(dr.Item("fum"), "dd/MM/yyyy HH:mm:ss"), Trim(dr.Item("Usuario"))})

            Loop

        End If

        dr.Close()
        dr = Nothing


    End Sub

    ''' <summary>
    ''' Reads the service number from txtServicio, so that box must already hold it, for example as
    ''' loaded by TraerDatosFolioCaso. One query returns the machine, the workshop branch, order
    ''' totals, labour hours and the service status. Each returned row then also refills the labour
    ''' and parts grids.
    ''' </summary>
    Public Sub TraerInformacionServicio()
        Dim sSql As String = "  "
        sSql = sSql & " Select R.MOVIMIENTO as Servicio,S.id_sucursal as Taller, M.id_maquinaria,M2.Marca,M3.modelo ,T.TipoMaquinaria,M.Serie, "
        ' The orders subquery is left-joined, so a service with no qualifying orders gets NULL
        ' totals that COALESCE turns into 0.
        sSql = sSql & " COALESCE(x.Articulos,0) AS Articulos, COALESCE(x.Cantidad,0) AS Cantidad, COALESCE(x.ImpC,0) AS ImpC, COALESCE(x.ImpP,0) AS ImpP, COALESCE(x.Renglones,0) AS Renglones, COALESCE(x.SubtotalC,0) AS SubtotalC, COALESCE(x.SubtotalP,0) AS SubtotalP, COALESCE(x.TotC,0) AS TotC, COALESCE(x.TotP,0) AS  TotP,"
        ' Labour hours are computed per log entry as minutes between HrInicio and HrFin divided by
        ' 60, rounded to two decimals, then summed. For example, entries of 9:00–10:45 (1.75) and
        ' 11:00–11:20 (0.33) give 2.08.
        sSql = sSql & " COALESCE((Select sum( round(convert(decimal(5,2), datediff(MINUTE ,B.HrInicio,        B.HrFin)) /60,2)) "
        sSql = sSql & " From Bitacora B  where B.Servicio =R.movimiento),0) as HR_MO,R.Estatus as EstatusServicio "
        sSql = sSql & " From Maquinaria M            "
        sSql = sSql & " inner join  Clientes C on M.id_cliente            = C.Id_cliente         "
        sSql = sSql & " inner join Marcas M2 on M.id_marca                = M2.Id_marca          "
        sSql = sSql & " inner join ModeloMaquinaria  M3 on M.Id_Modelo    = M3.Id_modelo         "
        sSql = sSql & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria= M3.Id_TipoMaquinaria    "
        sSql = sSql & " inner join RecepcionMaquinaria R on R.Id_Maquinaria =M.id_maquinaria  "
        sSql = sSql & " inner join Sucursales S on s.id=R.Id_Sucursal_Taller "
        sSql = sSql & " left  join (Select P.Movimiento,"
        sSql = sSql & " sum(Pd.Pedida ) as Cantidad,count(Pd.articulo) as Renglones,"
        sSql = sSql & " count(distinct(Pd.articulo)) as Articulos,sum(Pd.importecosto)as SubtotalC ,"
        sSql = sSql & " sum(Pd.importeprecioventa )as SubtotalP,sum(Pd.impivacosto) as ImpC,"
        sSql = sSql & " sum(Pd.ImpIvaPrecioVenta) as ImpP,"
        sSql = sSql & " sum(Pd.SubtotalCosto) as TotC,sum(Pd.SubtotalPrecioVenta) as TotP"
        sSql = sSql & " From PedidosTaller P "
        sSql = sSql & " INNER JOIN PedidosTallerDet PD ON P.PEDIDO =PD.PEDIDO   "
        sSql = sSql & " INNER JOIN Articulos A  ON A.ARTICULO= PD.ARTICULO   "
        ' Only orders with status Actualizad and lines with a nonzero Pedida are counted.
        ' Renglones counts lines and Articulos counts distinct articles: lines A×2, A×1 and B×3
        ' give Renglones 3, Articulos 2 and Cantidad 6.
        sSql = sSql & " Where P.ESTATUS='Actualizad'   and PD.pedida <>0 group by P.Movimiento) X on X.Movimiento =R.movimiento"
        sSql = sSql & " WHERE R.Movimiento = @Movimiento"

        Dim cmd As SqlCommand
        Dim dr As SqlDataReader

        cmd = New SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Movimiento", txtServicio.Text.Trim())
        dr = cmd.ExecuteReader

        Barra.Value = 0
        If dr.HasRows Then
            Do While dr.Read
                TxtId_Maquinaria2.Text = dr.Item("Id_Maquinaria")
                TxtMarca2.Text = Trim(dr.Item("Marca"))
                TxtModelo2.Text = Trim(dr.Item("Modelo"))
                TxtTipoMaquinaria2.Text = Trim(dr.Item("TipoMaquinaria"))
                TxtSerie2.Text = Trim(dr.Item("Serie"))
                ' txtServicio is overwritten with the trimmed value from the query, and that value
                ' is what the two grid loads receive.
                txtServicio.Text = Trim(dr.Item("Servicio"))
                txtTaller.Text = Trim(dr.Item("Taller"))
                TxtArtPed.Text = (dr.Item("Articulos"))
                TxtCantPed.Text = (dr.Item("Cantidad"))
                TxtpvSubtotal.Text = FormatCurrency(dr.Item("SubtotalP"))
                txtpvImpuestos.Text = FormatCurrency(dr.Item("ImpP"))
                TxtpvTotal.Text = FormatCurrency(dr.Item("TotP"))
                txtCSubtotal.Text = FormatCurrency(dr.Item("SubtotalC"))
                txtCImpuestos.Text = FormatCurrency(dr.Item("ImpC"))
                txtCTotal.Text = FormatCurrency(dr.Item("TotC"))
                txtTotalHrs.Text = FormatNumber(CDbl(dr.Item("HR_MO")), 2)
                txtEstatusServicio.Text = dr.Item("EstatusServicio")
                ' RellenaDetalleManoObra opens a second reader on Glb_cnnServer while dr is still
                ' open. SqlClient allows that only when MultipleActiveResultSets is enabled on the
                ' connection.
                RellenaDetalleManoObra(txtServicio.Text)
                RellenaGridPedidosArti(txtServicio.Text)

            Loop

        End If
        dr.Close()

    End Sub

    ''' <summary>
    ''' After the modal creation form closes, the main grid is reloaded so a newly created case
    ''' appears.
    ''' </summary>
    Private Sub CmdNuevo_Click(sender As System.Object, e As System.EventArgs) Handles CmdNuevo.Click

        frmAltaCasos.ShowDialog()
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Fills the call form's folio and client before ShowDialog so it opens already bound to this
    ''' case, then reloads the calls grid when it closes.
    ''' </summary>
    Private Sub BtnAgregarLlamada_Click(sender As System.Object, e As System.EventArgs) Handles BtnAgregarLlamada.Click
        ' Envio parametros a la nueva forma antes de abrirla
        frmRegistrarLlamadaCaso.txtFolioCaso.Text = TxtFolioCaso.Text
        frmRegistrarLlamadaCaso.txtIdCliente.Text = TxtIdCliente.Text
        frmRegistrarLlamadaCaso.ShowDialog()
        RellenaGridLlamadas(TxtFolioCaso.Text)

    End Sub

    ''' <summary>
    ''' Opens the case close/edit form for the selected grid row. The status is read fresh through
    ''' DameEstatusCaso instead of from the grid. A closed case needs a supervisor's approval, given
    ''' through frmSupervisor and the shared Supervisor flag. Fila is stored first so only that row
    ''' is updated afterwards.
    ''' </summary>
    Private Sub CmdModificarCaso_Click(sender As System.Object, e As System.EventArgs) Handles CmdModificarCaso.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        FolioCaso = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFolio").Value.ToString) 'folio
        id_ClienteCaso = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColId_Cliente").Value.ToString) 'cliente
        Id_GeneroCaso = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("colId_Genero").Value.ToString) 'id del que genera el caso 
        Fila = Grid.CurrentCell.RowIndex
        Columna = Grid.CurrentCell.ColumnIndex

        Dim EstatusCasoActual As String = DameEstatusCaso(Trim(FolioCaso))
        ' These exact-case comparisons decide which statuses count as closed; ACTIVO and DETENIDO
        ' pass straight through.
        If (Trim(EstatusCasoActual) = "CANCELADO" Or Trim(EstatusCasoActual) = "RECHAZADO" Or Trim(EstatusCasoActual) = "FINALIZADO") Then

            MsgBox("El folio seleccionado (" & FolioCaso & ") no presenta un estatus de ('ACTIVO','DETENIDO')," &
                    "no es posible modificar la informacion del caso." & Chr(13) &
                    "para activar de nuevo el caso, Ingresa la clave de superVisor", MsgBoxStyle.Critical, "Estatus Incorrecto")
            frmSupervisor.txtPermisoAutorizacion.Text = "MODIFICAR_CASO"
            frmSupervisor.ShowDialog()
            If Supervisor <> "SI" Then
                MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Modificar Registro ) ", MsgBoxStyle.Critical, "Permiso Denegado")
                Exit Sub
            Else
                ' Setting Supervisor back to NO makes the next protected operation ask for the
                ' supervisor key again.
                Supervisor = "NO" ' reinicializo mi variable para actualizar datos

            End If
        End If

        frmCerrarCasoCRM.txtId_Genera.Text = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("colId_Genero").Value
        frmCerrarCasoCRM.txtFolioCaso.Text = Trim(FolioCaso)
        frmCerrarCasoCRM.txtIdCliente.Text = Trim(id_ClienteCaso)
        frmCerrarCasoCRM.txtGeneraCaso.Text = Id_GeneroCaso
        frmCerrarCasoCRM.ShowDialog()


        ' Only when the edit form sets RefrescaEstatusCasoNew are the stored row's status and
        ' colour updated in place, without reloading the whole grid.
        If RefrescaEstatusCasoNew = True Then
            ' Concatenating an empty string turns a Nothing status into an empty text rather than
            ' a null cell value.
            Grid.Rows(Fila).Cells("ColEstatus").Value = EstatusCasoNew & ""
            Select Case Trim(EstatusCasoNew)
                Case "CANCELADO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.LightPink
                Case "ACTIVO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.LightGreen
                Case "DETENIDO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.Yellow
                Case "RECHAZADO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.Red
                Case "FINALIZADO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.White
                ' Any unlisted status gets the same white background as FINALIZADO.
                Case Else
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.White
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Resets the detail area and the available actions, then closes the form and releases it with
    ''' Dispose.
    ''' </summary>
    Private Sub CmdSalir_Click(sender As System.Object, e As System.EventArgs) Handles CmdSalir.Click
        If AccionCasos = 4 Then
            Reset()
            ActivaAcciones()
        Else
            Reset()
            ActivaAcciones()
        End If

        DesActivaOpciones()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub BtnRefrescarTareas_Click(sender As System.Object, e As System.EventArgs) Handles BtnRefrescarTareas.Click
        RellenaGridLlamadas(TxtFolioCaso.Text)

    End Sub

    ''' <summary>
    ''' Writes nothing to the database. It only records action code 4 in AccionCasos together with
    ''' the selected folio, row and column in the shared fields.
    ''' </summary>
    Private Sub CmdCancelar_Click(sender As System.Object, e As System.EventArgs) Handles CmdCancelar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        AccionCasos = 4
        FolioCaso = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFolio").Value.ToString) 'folio
        Fila = Grid.CurrentCell.RowIndex
        Columna = Grid.CurrentCell.ColumnIndex
    End Sub

    ''' <summary>
    ''' A non-numeric filter is cleared; numeric text is left unchanged.
    ''' </summary>
    Private Sub TxtFiltro_LostFocus(sender As System.Object, e As System.EventArgs) Handles TxtFiltro.LostFocus
        If IsNumeric(TxtFiltro.Text) = False Then
            TxtFiltro.Text = ""
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Tests CurrentCell rather than e.ColumnIndex, so a click opens the detail only while the
    ''' current cell is in the first column.
    ''' </summary>
    Private Sub Grid_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick
        If Grid.CurrentCell.ColumnIndex = 0 And Grid.Rows.Count >= 1 Then
            VerDetalle()
        End If

    End Sub

End Class
