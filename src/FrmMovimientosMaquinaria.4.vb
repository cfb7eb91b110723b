' Manages machinery movement records through two tab pages: a query tab whose grid lists movements
' filtered by company, serial, status, brand, type, model, date range and movement number, and a
' capture tab that shows a single movement. The field iAccionMovMaq sets the mode: 0 is the query
' list, 1 is insert, 2 is modify and 3 is read-only consult. ResetTABS reads that mode to decide
' which tab is attached and which buttons work, so callers must set the mode before calling it.
' Consulting loads a grid row through TraerDatos. Accepting validates the capture fields, packs
' them into a positional string array for the insert or modify routine, and then drops back to
' mode 0.
Imports System.Data.SqlClient

Partial Public Class FrmMovimientosMaquinaria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Re-enables the header capture controls and blanks every capture field, including machinery,
    ''' inspection and client data. The enabled state of comments, client controls and group boxes
    ''' is left to ActivaControles and DesActivaControles.
    ''' </summary>
    Private Sub Resetear()
        TxtSolicita.Enabled = True
        txtAutoriza.Enabled = True
        TxtConcepto.Enabled = True
        CboTipoMovimiento.Enabled = True
        txtMovtoOrigen.Enabled = True
        CmbE_S.Enabled = True
        TxtIdMaquinaria.Enabled = True
        BtnBuscarMaq.Enabled = True
        CboEntrego.Enabled = True
        DpFecha.Enabled = True
        TxtSolicita.Text = ""
        txtAutoriza.Text = ""
        TxtConcepto.Text = ""
        TxtComentarios.Clear()
        txtMovimiento.Clear()
        CboTipoMovimiento.Text = ""
        txtMovtoOrigen.Text = ""
        TxtIdMaquinaria.Text = ""
        CboEntrego.Text = ""
        DpFecha.Value = Now.Date
        txtTransporte.Text = ""
        txtPlacasTransporte.Text = ""
        txtDeDir.Text = ""
        txtDeCiudad.Text = ""
        txtADir.Text = ""
        txtACiudad.Text = ""

        TxtMarca.Clear()
        TxtModelo.Clear()
        TxtTipoMaquinaria.Clear()
        TxtSerie.Clear()
        txtSerieMotor.Clear()
        txtSerieTransmision.Clear()

        txtSerieInspeccionMaq.Clear()
        txtFolioInspeccionMaq.Clear()
        txtResponsableCheckList.Clear()

        TxtId_Cliente.Clear()
        TxtNomCliente.Clear()
        ' This overrides the midnight value set earlier, so the date picker ends up holding the
        ' current date and time.
        DpFecha.Value = DateTime.Now
        dpFechaChekList.Value = DateTime.Now

    End Sub

    ''' <summary>
    ''' The identifying fields (requester, authorizer, concept, type, origin, entry/exit, client and
    ''' machinery lookup) are unlocked only in insert mode 1. In any other mode, such as modify mode
    ''' 2, only comments, the two group boxes, the deliverer and the date become editable, so the
    ''' loaded key data cannot be changed.
    ''' </summary>
    Private Sub ActivaControles()
        If iAccionMovMaq = 1 Then
            TxtSolicita.Enabled = True
            txtAutoriza.Enabled = True
            TxtConcepto.Enabled = True
            CboTipoMovimiento.Enabled = True
            txtMovtoOrigen.Enabled = True
            CmbE_S.Enabled = True
            TxtId_Cliente.Enabled = True
            BtnBuscaCliente.Enabled = True
            TxtIdMaquinaria.Enabled = True
            BtnBuscarMaq.Enabled = True
        End If
        TxtComentarios.Enabled = True
        gBoxInspeccionMaq.Enabled = True
        gBoxMaquinaria.Enabled = True
        CboEntrego.Enabled = True
        DpFecha.Enabled = True
    End Sub
    ''' <summary>
    ''' Locks the capture fields for read-only viewing and after saving. The inspection and
    ''' machinery group boxes are not touched here, so they keep whatever enabled state they had
    ''' before.
    ''' </summary>
    Private Sub DesActivaControles()
        TxtSolicita.Enabled = False
        txtAutoriza.Enabled = False
        TxtConcepto.Enabled = False
        CboTipoMovimiento.Enabled = False
        txtMovtoOrigen.Enabled = False
        CmbE_S.Enabled = False
        TxtComentarios.Enabled = False
        TxtIdMaquinaria.Enabled = False
        BtnBuscarMaq.Enabled = False
        TxtId_Cliente.Enabled = False
        BtnBuscaCliente.Enabled = False
        CboEntrego.Enabled = False
        DpFecha.Enabled = False
    End Sub
    ''' <summary>
    ''' Tabs are switched by reparenting: setting Parent to Nothing detaches the page from SSTab, so
    ''' only one tab is ever visible. In modes 1 to 3 the list actions are also disabled, so no new
    ''' action can start while the capture tab is open. Mode 0 restores the actions and clears the
    ''' capture fields. Any other mode value leaves both tabs as they are.
    ''' </summary>
    Public Sub ResetTABS()
        If iAccionMovMaq = 1 Or iAccionMovMaq = 3 Or iAccionMovMaq = 2 Then
            TabConsulta.Parent = Nothing
            TabCaptura.Parent = SSTab
            DesActivaAcciones()
        ElseIf iAccionMovMaq = 0 Then
            TabConsulta.Parent = SSTab
            TabCaptura.Parent = Nothing
            ActivaAcciones()
            Resetear()
        End If
    End Sub

    ''' <summary>
    ''' Disables the same six toolbar buttons that ActivaAcciones enables, so the two methods must
    ''' stay in step if a button is added.
    ''' </summary>
    Private Sub DesActivaAcciones()
        cmdNuevo.Enabled = False
        cmdModificar.Enabled = False
        cmdConsultar.Enabled = False
        cmdEliminar.Enabled = False
        cmdRefrescar.Enabled = False
        BtnExportarAExcel.Enabled = False
    End Sub

    Private Sub ActivaAcciones()
        cmdNuevo.Enabled = True
        cmdModificar.Enabled = True
        cmdConsultar.Enabled = True
        cmdRefrescar.Enabled = True
        BtnExportarAExcel.Enabled = True
        cmdEliminar.Enabled = True
    End Sub


    Private Sub CmdSalir_Click(sender As System.Object, e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the client selector modally and reads Glb_IdCliente after it closes. The displayed
    ''' name gets a leading space. Because of Resume Next, any failure (for example, in TraeCliente)
    ''' is skipped silently and the filter fields keep whatever values were set before the failure.
    ''' </summary>
    Private Sub cmdBuscaClienteFiltro_Click(sender As System.Object, e As System.EventArgs) Handles cmdBuscaClienteFiltro.Click
        On Error Resume Next

        frmSelCliente.ShowDialog()
        txtId_ClienteFiltro.Text = Glb_IdCliente
        txtClienteFiltro.Text = " " & TraeCliente(Trim(txtId_ClienteFiltro.Text))
        txtId_ClienteFiltro.Text = Glb_IdCliente
        cmdRefrescar.Focus()
    End Sub

    ''' <summary>
    ''' The mode is reset to 0 before ResetTABS, so the query tab comes back and Resetear discards
    ''' anything typed into the capture tab.
    ''' </summary>
    Private Sub CmdCancela_Click(sender As System.Object, e As System.EventArgs) Handles CmdCancela.Click
        iAccionMovMaq = 0
        MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
        ResetTABS()
    End Sub

    Private Sub cmdRefrescar_Click(sender As System.Object, e As System.EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    Private Sub RellenaGrid()
        On Error GoTo Err_Renamed
        Dim Sql As String
        Dim Parametros As New List(Of SqlParameter)

        Sql = " Select Mov.Movimiento,Case When Mov.Entrada_Salida ='E' then 'ENTRADA' ELSE 'SALIDA' END AS E_S, "
        Sql = Sql & " Mov.TipoMovimiento, Mov.Referencia, Mov.Estatus, Mov.Fecha, Mov.Concepto, Mov.Id_Maquinaria,"
        Sql = Sql & " Mar.Marca, Mo.Modelo, T.TipoMaquinaria, Maq.Serie,Mov.Id_Usuario ,Mov.Fum "
        Sql = Sql & " From MovimientosMaquinaria Mov"
        Sql = Sql & " inner join Maquinaria Maq on Mov.Id_Maquinaria=Maq.Id_Maquinaria "
        Sql = Sql & " inner join Marcas Mar on Mar.Id_Marca =Maq.Id_Marca "
        Sql = Sql & " inner join ModeloMaquinaria Mo on Mo.Id_Modelo=Maq.id_modelo"
        Sql = Sql & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria =Mo.Id_TipoMaquinaria "
        Sql = Sql & " Where   Mov.ID_EMPRESA = @Id_Empresa"
        Parametros.Add(New SqlParameter("@Id_Empresa", "" & Glb_Id_Empresa))

        If TxtSerieFiltro.Text.Trim.Length > 0 Then
            Sql = Sql & " And MAQ.Serie like @Serie"
            ' The serial is wrapped in % on both sides, so it matches anywhere in the serial.
            Parametros.Add(New SqlParameter("@Serie", "%" & TxtSerieFiltro.Text.Trim & "%"))
        End If

        If Trim(CboEstatusConsulta.Text) <> "TODOS" And Len(Trim(CboEstatusConsulta.Text)) > 0 Then
            Sql = Sql & " And MOV.Estatus = @Estatus"
            Parametros.Add(New SqlParameter("@Estatus", CboEstatusConsulta.Text))
        End If
        If CboMarcaFiltro.SelectedValue <> 0 And CboMarcaFiltro.SelectedValue.ToString.Trim.Length > 0 Then
            Sql = Sql & " And MAR.id_marca = @Id_Marca"
            Parametros.Add(New SqlParameter("@Id_Marca", CStr(CboMarcaFiltro.SelectedValue)))
        End If
        If CboTipoFiltro.SelectedValue <> 0 Then
            Sql = Sql & " And T.id_TipoMaquinaria = @Id_TipoMaquinaria"
            Parametros.Add(New SqlParameter("@Id_TipoMaquinaria", CStr(CboTipoFiltro.SelectedValue)))
        End If
        If CboModeloFiltro.SelectedValue <> 0 Then
            Sql = Sql & " And MO.id_modelo = @Id_Modelo"
            Parametros.Add(New SqlParameter("@Id_Modelo", CStr(CboModeloFiltro.SelectedValue)))
        End If
        ' The parentheses limit the OR to the date test. Rows in CAPTURA status therefore appear
        ' whatever their date, but the other filters still apply to them. The range runs from
        ' 00:00:00 on the start day to 23:59:59 on the end day, written into the SQL as literal
        ' text.
        Sql = Sql & " and ("
        Sql = Sql & " ( Mov.Fecha >= '" & Format(DpFechaIni.Value, "yyyy/MM/dd") & " 00:00:00'"
        Sql = Sql & " And Mov.Fecha <= '" & Format(DpFechaFin.Value, "yyyy/MM/dd") & " 23:59:59'"
        Sql = Sql & " OR Mov.Estatus='CAPTURA' ))"
        If Len(Trim(txtMovFiltro.Text)) > 0 Then
            Sql = Sql & " And MOV.movimiento like @Movimiento"
            ' The % is added only in front of the text, so this is an ends-with match. For
            ' example, "15" matches "A0015" but not "1500".
            Parametros.Add(New SqlParameter("@Movimiento", "%" & txtMovFiltro.Text))
        End If
        Sql = Sql & " Order By MOV.Movimiento "

        Dim CMD As New SqlCommand(Sql, Glb_cnnServer)
        CMD.Parameters.AddRange(Parametros.ToArray)
        Dim RsLocal As SqlDataReader = CMD.ExecuteReader
        Dim sCont As Integer = 0 : Cursor = Cursors.WaitCursor
        ' The condition holds for any row count, so the grid is always emptied before it is
        ' refilled.
        If Grid.Rows.Count >= 0 Then
            Grid.Rows.Clear()
        End If

        If RsLocal.HasRows = True Then
            Do While RsLocal.Read
                sCont = sCont + 1
                Dim Acep As String
                ' Rows still in CAPTURA status get the "ACTUALIZAR" label in the first column.
                ' Every other status leaves that column blank.
                If RsLocal.Item("Estatus") = "CAPTURA" Then
                    Acep = "ACTUALIZAR"
                Else
                    Acep = ""
                End If

                ' The values are added in grid column order: label, movement, entry/exit, type,
                ' reference, status, date, concept, machinery id, machinery type, brand, model,
                ' serial, last-change timestamp and user. Reordering the grid columns requires
                ' changing this line too.
                Grid.Rows.Add(Acep, Trim(RsLocal.Item("Movimiento")), Trim(RsLocal.Item("E_S")), Trim(RsLocal.Item("TipoMovimiento")), Trim(RsLocal.Item("Referencia")), Trim(RsLocal.Item("Estatus")), Format(RsLocal.Item("Fecha"), "dd/MM/yyyy"), Trim(RsLocal.Item("Concepto")), Trim(RsLocal.Item("Id_Maquinaria")), Trim(RsLocal.Item("TipoMaquinaria")), Trim(RsLocal.Item("Marca")), Trim(RsLocal.Item("Modelo")), Trim(RsLocal.Item("Serie")), Format(RsLocal.Item("fum"), "dd/MM/yyyy HH:mm:ss"), RsLocal.Item("Id_Usuario"))
                Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White
                Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Black

                ' Entry and exit rows are coloured on the first four cells only. These are
                ' cell-level styles, which take precedence over the row's default style, so the
                ' status colours set below change only the remaining cells. For example, a
                ' cancelled entry keeps its green first cells.
                Select Case Trim(UCase(RsLocal.Item("E_S")))
                    Case Is = "ENTRADA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightGreen
                        Grid.Rows(Grid.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightGreen
                        Grid.Rows(Grid.Rows.Count - 1).Cells(2).Style.BackColor = Color.Green
                        Grid.Rows(Grid.Rows.Count - 1).Cells(2).Style.ForeColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).Cells(3).Style.BackColor = Color.White


                    Case Is = "SALIDA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightSalmon
                        Grid.Rows(Grid.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightSalmon
                        Grid.Rows(Grid.Rows.Count - 1).Cells(2).Style.BackColor = Color.DarkSalmon
                        Grid.Rows(Grid.Rows.Count - 1).Cells(2).Style.ForeColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).Cells(3).Style.BackColor = Color.White


                End Select
                Select Case Trim(UCase(RsLocal.Item("Estatus")))
                    Case Is = "CANCELADO"
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Black
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Red

                    Case Is = "CAPTURA"
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.DarkBlue
                End Select

            Loop
        End If
        ' The window title shows how many rows were loaded, and sCont stays 0 when nothing
        ' matched.
        Me.Text = My.Application.Info.ProductName & " (" & sCont & ") " & "Registros Encontrados "
        Cursor = Cursors.Default

        RsLocal.Close() : RsLocal = Nothing
        Exit Sub
' Closes the reader if it was opened and restores the cursor before showing the error. Any rows
' added before the failure stay in the grid.
Err_Renamed:
        If Not RsLocal Is Nothing Then RsLocal.Close()
        RsLocal = Nothing
        Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
    End Sub


    ''' <summary>
    ''' Keeps the tab control and the grid filling the form height, leaving 40-pixel margins below
    ''' the action frame and the filter frame. Any error while resizing is ignored.
    ''' </summary>
    Private Sub FrmMovimientosMaquinaria_SizeChanged(sender As System.Object, e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        SSTab.Height = Me.Height - FrameAcciones.Height - 40
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40
    End Sub


    ''' <summary>
    ''' Takes the movement, type and reference from the row of the current cell. The type and
    ''' reference are used only for the title or the not-found message. If the movement loads, the
    ''' form enters mode 3 with the controls locked before ResetTABS shows the capture tab. If it
    ''' does not load, the form stays on the list.
    ''' </summary>
    Private Sub cmdConsultar_Click(sender As System.Object, e As System.EventArgs) Handles cmdConsultar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        iAccionMovMaq = 3
        sMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString
        sTipoMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColTipoMovto").Value.ToString
        sReferencia = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColReferencia").Value.ToString
        If TraerDatos(sMovimiento) Then

            ActivaOpciones()
            DesActivaControles()
            ResetTABS()
            Me.Text = My.Application.Info.ProductName & "( Consultando Informacion de " & sTipoMovimiento & " " & sReferencia & " con Movimiento " & sMovimiento & ")"
        Else
            MsgBox("El Registro de " & sTipoMovimiento & " " & sReferencia & " con Movimiento " & sMovimiento & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
        End If

    End Sub
    ''' <summary>
    ''' Fills the capture tab for one movement of the current company and returns True when at least
    ''' one row is read. Because every join is inner, a movement whose machinery lacks a matching
    ''' brand, model, type or client returns no rows and therefore False. If several rows come back,
    ''' each one overwrites the fields, so the last row wins.
    ''' </summary>
    Private Function TraerDatos(ByVal sMOV As String) As Boolean
        On Error GoTo Err_Renamed

        Dim Sql As String = ""

        Sql = Sql & "  Select Mov.Movimiento,Case When Mov.Entrada_Salida ='E' then 'ENTRADA' ELSE 'SALIDA' END AS E_S,Maq.ID_CLIENTE,"
        Sql = Sql & "  C.Nombre ,"
        ' The Coalesce calls turn NULL text columns into empty strings so the Trim calls below
        ' receive strings.
        Sql = Sql & "  Mov.TipoMovimiento,Coalesce( Mov.Solicita,'') as Solicita, Coalesce(Mov.Autoriza,'') as Autoriza, Coalesce(Mov.Entrego,'') as Entrego, Mov.concepto,Mov.comentarios,"
        Sql = Sql & "  Coalesce(Mov.Referencia,'') as Referencia, Mov.Estatus, Mov.Fecha,"
        Sql = Sql & "  Mov.Id_Maquinaria, Mar.Marca, Mo.Modelo, T.TipoMaquinaria, Coalesce(Maq.Serie,'') as Serie, Coalesce(Maq.SerieMotor,'') as SerieMotor, Coalesce(Maq.SerieTransmision,'' ) as SerieTransmision,"
        Sql = Sql & "  Coalesce(Mov.SerieCheckList,'') as SerieCheckList,Coalesce(Mov.FolioCheckList,'') as FolioCheckList, Mov.Id_Usuario, Mov.Fum"
        Sql = Sql & "  From MovimientosMaquinaria Mov "
        Sql = Sql & "  inner join Maquinaria Maq on Mov.Id_Maquinaria=Maq.Id_Maquinaria  "
        Sql = Sql & "  inner join Marcas Mar on Mar.Id_Marca =Maq.Id_Marca  "
        Sql = Sql & "  inner join ModeloMaquinaria Mo on Mo.Id_Modelo=Maq.id_modelo "
        Sql = Sql & "  inner join TipoMaquinaria T on T.Id_TipoMaquinaria =Mo.Id_TipoMaquinaria  "
        Sql = Sql & "  inner join Clientes C on C.Id_Cliente =Maq.Id_Cliente "
        Sql = Sql & "  Where   Mov.ID_EMPRESA = @Id_Empresa "

        Sql = Sql & "  and mov.Movimiento = @Movimiento"
        Sql = Sql & "  Order By MOV.MOVIMIENTO,MOV.ID_MAQUINARIA"

        Dim CMD As New SqlCommand(Sql, Glb_cnnServer)
        CMD.Parameters.AddWithValue("@Id_Empresa", "" & Glb_Id_Empresa)
        CMD.Parameters.AddWithValue("@Movimiento", "" & sMOV)
        Dim RsLocal As SqlDataReader = CMD.ExecuteReader

        Dim cont As Integer = 0
        If RsLocal.HasRows = True Then
            Do While RsLocal.Read
                cont = cont + 1

                TxtSolicita.Text = Trim(RsLocal.Item("Solicita"))
                txtAutoriza.Text = Trim(RsLocal.Item("Autoriza"))
                TxtConcepto.Text = Trim(RsLocal.Item("Concepto"))

                TxtComentarios.Text = Trim(RsLocal.Item("Comentarios"))
                CmbE_S.Text = Trim(RsLocal.Item("E_S"))
                CboTipoMovimiento.Text = Trim(RsLocal.Item("TipoMovimiento"))
                txtMovtoOrigen.Text = Trim(RsLocal.Item("Referencia"))

                TxtId_Cliente.Text = Trim(RsLocal.Item("ID_CLIENTE"))
                TxtNomCliente.Text = Trim(RsLocal.Item("NOMBRE"))
                TxtIdMaquinaria.Text = Trim(RsLocal.Item("Id_Maquinaria"))
                TxtMarca.Text = Trim(RsLocal.Item("Marca"))
                TxtModelo.Text = Trim(RsLocal.Item("Modelo"))
                TxtTipoMaquinaria.Text = Trim(RsLocal.Item("TipoMaquinaria"))
                TxtSerie.Text = Trim(RsLocal.Item("Serie"))
                txtSerieMotor.Text = Trim(RsLocal.Item("SerieMotor"))
                txtSerieTransmision.Text = Trim(RsLocal.Item("SerieTransmision"))

                CboEntrego.Text = Trim(RsLocal.Item("Entrego"))
                ' Only the day is shown from the stored date, in dd/MM/yyyy format.
                DpFecha.Text = Format(RsLocal.Item("Fecha"), "dd/MM/yyyy")
                txtMovimiento.Text = Trim(RsLocal.Item("Movimiento"))


                txtSerieInspeccionMaq.Text = Trim(RsLocal.Item("SerieCheckList"))
                txtFolioInspeccionMaq.Text = Trim(RsLocal.Item("FolioCheckList"))
                ' Runs after both inspection fields are filled in. If it returns False, a warning
                ' is shown but loading continues and the result stays True.
                If TraerFolioCheckList() = False Then
                    MsgBox("No se encontro folio de Inspeccion de Maquinaria ")
                End If


            Loop

            TraerDatos = True
        Else
            TraerDatos = False
        End If
        RsLocal.Close() : RsLocal = Nothing

        Exit Function
' Returns False, so after this error message the caller also shows its not-found message.
Err_Renamed:
        If Not RsLocal Is Nothing Then RsLocal.Close()
        RsLocal = Nothing
        TraerDatos = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerDatos)")
    End Function

    ''' <summary>
    ''' Validation runs only in modes 1 and 2, and the first missing item stops the save in this
    ''' order: client, company, concept, machinery, inspection folio. In mode 3 no array is built
    ''' and neither routine is called, so accepting simply returns to the list.
    ''' </summary>
    Private Sub CmdAceptar_Click(sender As System.Object, e As System.EventArgs) Handles CmdAceptar.Click
        Dim Param() As String
        If iAccionMovMaq = 1 Or iAccionMovMaq = 2 Then

            If TxtId_Cliente.Text.Trim.Length <= 0 Then
                MsgBox("No es posible registrar el movimiento sin haber especificado el cliente, Verifica Codigo de Cliente Para Continuar", MsgBoxStyle.Critical, "Cliente Incorrecto para Cotizacion")
                TxtId_Cliente.Focus()
                Exit Sub
            End If

            If Glb_Id_Empresa.Trim.Length <= 0 Then
                MsgBox("No es posible registrar el movimiento sin haber especificado la Empresa, Favor de Verificar", MsgBoxStyle.Critical, "Empresa Incorrecta")
                Exit Sub
            End If

            If TxtConcepto.Text.Trim.Length <= 0 Then
                MsgBox("El Campo Concepto es obligatorio", MsgBoxStyle.Critical, "Concepto Incorrecto")
                TxtConcepto.Focus()
                Exit Sub
            End If
            If TxtIdMaquinaria.Text.Trim.Length <= 0 Then
                MsgBox("La Maquinaria es obligatoria", MsgBoxStyle.Critical, "Maquinaria no especificada")
                TxtIdMaquinaria.Focus()
                Exit Sub
            End If

            If Len(Trim(txtFolioInspeccionMaq.Text)) <= 0 Then
                MsgBox("Debes especificar un Folio de Inspeccion de Maquinaria Valido", MsgBoxStyle.Information, "Check List No Especificado ")
                Exit Sub
            End If
        End If

        If iAccionMovMaq = 1 Then ' Insertar
            ' Builds fourteen positional values (indices 0 to 13) whose order must match what
            ' SP_InsertaMovtosMaquinaria reads. Indices 11 and 12 both carry the inspection folio.
            ReDim Param(13)
            Param(0) = Glb_Id_Empresa.Trim
            Param(1) = TxtId_Cliente.Text.Trim
            Param(2) = TxtIdMaquinaria.Text
            ' Keeps only the first letter, so "ENTRADA" becomes "E" and "SALIDA" becomes "S". This
            ' is the code the queries compare Entrada_Salida against.
            Param(3) = Mid(Trim(CmbE_S.Text), 1, 1)
            Param(4) = CboTipoMovimiento.Text
            Param(5) = TxtSolicita.Text.Trim
            Param(6) = txtAutoriza.Text.Trim
            Param(7) = TxtConcepto.Text

            Param(8) = CboEntrego.Text.Trim
            ' The date is sent as text in dd/MM/yyyy format and does not carry the time part.
            Param(9) = Format(DpFecha.Value, "dd/MM/yyyy")
            Param(10) = txtSerieInspeccionMaq.Text.Trim
            Param(11) = txtFolioInspeccionMaq.Text.Trim
            Param(12) = txtFolioInspeccionMaq.Text.Trim
            Param(13) = TxtComentarios.Text
        ElseIf iAccionMovMaq = 2 Then

            ' Builds twelve positional values for the modify routine, with no inspection fields.
            ' The movement number goes last, at index 11.
            ReDim Param(11)
            Param(0) = Glb_Id_Empresa.Trim
            Param(1) = TxtId_Cliente.Text.Trim
            Param(2) = TxtIdMaquinaria.Text
            Param(3) = Mid(Trim(CmbE_S.Text), 1, 1)
            Param(4) = CboTipoMovimiento.Text
            Param(5) = TxtSolicita.Text.Trim
            Param(6) = txtAutoriza.Text.Trim
            Param(7) = TxtConcepto.Text

            Param(8) = CboEntrego.Text.Trim
            Param(9) = Format(DpFecha.Value, "dd/MM/yyyy")

            Param(10) = TxtComentarios.Text
            Param(11) = txtMovimiento.Text

        End If


        Select Case iAccionMovMaq
            Case 1
                Call SP_InsertaMovtosMaquinaria(Param)
                MsgBox("El Movimiento " & Trim(txtMovimiento.Text) & "   Ha Sido Dado De Alta Correctamente", MsgBoxStyle.Information, "Movimiento Maquinaria")
                Cursor = Cursors.Default

            Case 2
                ' Answering No exits with the form still in mode 2 on the capture tab, so the
                ' edits are kept.
                If MsgBox("Deseas Modificar la Requisicion : " & Trim(txtMovimiento.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.No Then
                    Exit Sub
                End If
                Call SP_ModificaraMovtosMaquinaria(Param)
                MsgBox("El Movimiento " & Trim(txtMovimiento.Text) & " Ha Sido Actualizado Correctamente", MsgBoxStyle.Information, "Movimiento Maquinaria")
                Cursor = Cursors.Default

        End Select

        ' Clears and locks the capture fields, then returns to mode 0 so ResetTABS shows the list
        ' again. RellenaGrid is not called here, so the grid keeps its previous rows until the
        ' user refreshes it.
        Resetear()
        DesActivaControles()
        iAccionMovMaq = 0
        ResetTABS()
    End Sub

    Private Sub cmdEliminar_Click(sender As System.Object, e As System.EventArgs) Handles cmdEliminar.Click

    End Sub

End Class
