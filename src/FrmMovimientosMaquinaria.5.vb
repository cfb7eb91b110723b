' Handles the machinery movement form's lookups, printing and status changes. Picker buttons open
' modal selector forms for client, machine and inspection check list, then copy shared global
' values into the form's boxes, so each read has to come after its ShowDialog call.
' TraerFolioCheckList instead reloads check list details from Folios_InspeccionMAQ and
' InspeccionMaq, using the serie and folio typed into the form. Grid actions work on the current
' row's movement: printing and status updates go through Conexiones wrappers, and editing loads
' the movement with TraerDatos, then calls ActivaOpciones and ActivaControles. Movements still in
' CAPTURA can be updated or edited but not printed.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Drawing.Printing.PrinterSettings
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class FrmMovimientosMaquinaria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The test needs both the selected value 1 and the text ENTRADA, so either one alone lets
    ''' focus leave the combo without a message.
    ''' </summary>
    Private Sub CboTipoMovimiento_LostFocus(sender As System.Object, e As System.EventArgs) Handles CboTipoMovimiento.LostFocus
        'Si el movimiento es de ENTRADA No preguntes y Desplazate
        If CboTipoMovimiento.SelectedValue = 1 And UCase(Trim(CboTipoMovimiento.Text)) = "ENTRADA" Then
            MsgBox("El movimiento seleccionado no es capturable, favor de revisar su informacion", MsgBoxStyle.Exclamation, "Tipo de Movimiento no Valido")
            CmbE_S.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Whenever focus leaves CmbE_S it is sent back to the movement type combo, which pairs with
    ''' the handler above that moves focus from that combo to CmbE_S.
    ''' </summary>
    Private Sub CmbE_S_LostFocus(sender As System.Object, e As System.EventArgs) Handles CmbE_S.LostFocus
        CboTipoMovimiento.Focus()
    End Sub

    Private Sub btnBuscaFolioInsMaq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaFolioInsMaq.Click
        ' With On Error Resume Next a failing statement is skipped and the rest still runs, so a
        ' failed assignment leaves that box with its previous content.
        On Error Resume Next
        ' A machine id is needed because it is passed to the selector and shown in its caption.
        If TxtIdMaquinaria.Text.Trim.Length <= 0 Then
            MsgBox("Debes especificar la Maquinaria antes de seleccionar el Folio de Inspeccion (Check List) que le dá seguimiento", MsgBoxStyle.Exclamation, "Cliente No Seleccionado")
        Else
            frmSelFolioInspeccionMaq.txtId_Maquinaria.Text = TxtIdMaquinaria.Text
            frmSelFolioInspeccionMaq.FrameOpciones.Text = "Check List para la Maquinaria " & TxtIdMaquinaria.Text & " - " & Trim(TxtMarca.Text) & " - " & Trim(TxtTipoMaquinaria.Text) & " - " & Trim(TxtModelo.Text) & " - " & Trim(TxtSerie.Text)
            ' ShowDialog blocks until the selector closes; iFolioCheckList, sSerieCheckList and
            ' the other shared values below are read only after it returns.
            frmSelFolioInspeccionMaq.ShowDialog()
            frmSelFolioInspeccionMaq.Focus()
            ' A folio of zero or less counts as no selection: every check list field is blanked,
            ' the date becomes today and no transport radio button stays checked.
            If iFolioCheckList <= 0 Then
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
                txtChofer.Text = ""
                txtTransporte.Text = ""
                txtHoras.Text = ""
                txtPlacasTransporte.Text = ""
                rbPropio.Checked = False
                rbCliente.Checked = False
                rbNinguno.Checked = False
                rbOtro.Checked = False
            Else
                txtSerieInspeccionMaq.Text = sSerieCheckList
                txtFolioInspeccionMaq.Text = iFolioCheckList
                txtResponsableCheckList.Text = sResponsableCheckList

                txtDeDir.Text = sDeDir
                txtDeCiudad.Text = sDeCiudad
                txtDeEdo.Text = sDeEdo
                txtDePais.Text = sDePais

                txtADir.Text = sADir
                txtACiudad.Text = sACiudad
                txtAEdo.Text = sAEdo
                txtAPais.Text = sAPais

                dpFechaChekList.Value = dFechaCheckList

                txtChofer.Text = sChofer
                txtTransporte.Text = sTransporte
                txtHoras.Text = sHorasMaq
                txtPlacasTransporte.Text = sPlacas

                ' The transport type is trimmed and upper-cased before matching, so " cliente "
                ' checks rbCliente; any value other than PROPIO, CLIENTE or OTRO, including an
                ' empty one, checks rbNinguno.
                If UCase(Trim(sTipoTransprte)) = "PROPIO" Then
                    rbPropio.Checked = True
                    rbCliente.Checked = False
                    rbNinguno.Checked = False
                    rbOtro.Checked = False
                ElseIf UCase(Trim(sTipoTransprte)) = "CLIENTE" Then
                    rbPropio.Checked = False
                    rbCliente.Checked = True
                    rbNinguno.Checked = False
                    rbOtro.Checked = False
                ElseIf UCase(Trim(sTipoTransprte)) = "OTRO" Then
                    rbPropio.Checked = False
                    rbCliente.Checked = False
                    rbNinguno.Checked = False
                    rbOtro.Checked = True
                Else
                    rbPropio.Checked = False
                    rbCliente.Checked = False
                    rbNinguno.Checked = True
                    rbOtro.Checked = False
                End If
            End If
        End If
    End Sub
    Private Sub BtnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaCliente.Click
        On Error Resume Next
        ' Glb_IdCliente and Glb_NombreCliente are copied unconditionally once the modal selector
        ' closes, so whatever they hold then replaces both boxes.
        frmSelCliente.ShowDialog()
        TxtId_Cliente.Text = Glb_IdCliente
        TxtNomCliente.Text = Glb_NombreCliente.Trim
        TxtId_Cliente.Focus()
    End Sub

    Private Sub BtnBuscarMaq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarMaq.Click
        On Error Resume Next
        ' The warning does not end the handler; the machine selector still opens with whatever
        ' TxtId_Cliente holds, including an empty id.
        If TxtId_Cliente.Text.Trim.Length <= 0 Then
            MsgBox("Seleccione un Cliente ", MsgBoxStyle.Information, "Atencion")
            TxtId_Cliente.Focus()
        End If
        frmSelMaquinaria.TxtId_cliente.Text = TxtId_Cliente.Text
        frmSelMaquinaria.ShowDialog()
        ' An id of 0 is shown as an empty box rather than "0", so the length check in the check
        ' list button treats it as no machine.
        If iId_MaquinariaSel = 0 Then
            TxtIdMaquinaria.Text = ""
        Else
            TxtIdMaquinaria.Text = iId_MaquinariaSel
        End If
        TxtMarca.Text = sMarca
        TxtModelo.Text = sModelo
        TxtSerie.Text = sSerieMaquinaria
        TxtTipoMaquinaria.Text = sTipoMaquinaria
        TxtIdMaquinaria.Focus()
    End Sub

    Private Sub TxtId_Cliente_LostFocus(sender As System.Object, e As System.EventArgs) Handles TxtId_Cliente.LostFocus
        Dim sNomCte As String
        ' An empty id skips the lookup. A non-empty id whose TraeCliente result is blank sends
        ' focus back to the id box, so the user stays there until the id resolves or is cleared.
        If TxtId_Cliente.Text.Trim.Length > 0 Then
            On Error Resume Next
            sNomCte = TraeCliente(Trim(TxtId_Cliente.Text))

            TxtNomCliente.Text = sNomCte
            If Len(Trim(TxtNomCliente.Text)) <= 0 Then
                TxtId_Cliente.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the query ran, whether or not a row matched, and False only after an error
    ''' jumps to L0. If several rows match, each one overwrites the boxes and the last one read
    ''' remains.
    ''' </summary>
    Private Function TraerFolioCheckList() As Boolean
        On Error GoTo L0
        ''************************************************************************************************
        ''Informacion Proveniente de la tabla InspeccionMaq y Folios_InspeccionMAQ
        ''************************************************************************************************
        Dim sSql As String = ""
        ' Coalesce turns missing columns into '' or 0 so they can be put into the text boxes.
        ' Responsable comes from a subquery with no Coalesce, so a folio whose employee is not
        ' found returns null, which is shown as an empty box.
        sSql = sSql & " SELECT F.Serie ,F.Folio,I.Fecha,coalesce(I.Horas,0) as Horas, Coalesce(I.DeDir,'') as DeDir,Coalesce(I.DeCiudad,'') as DeCiudad,Coalesce(I.DeEdo,'') as DeEdo,Coalesce(I.DePais,'') as DePais,"
        sSql = sSql & " (Select  E.NOMBRE  FROM Nom_Empleados  E WHERE E.ID_EMPLEADO = F.Id_Empleado ) AS Responsable ,Coalesce(I.Chofer,'') as Chofer,Coalesce(I.TipoTransporte,'') as TipoTransporte,Coalesce(I.Transporte,'') as Transporte,Coalesce(I.Placas,'') as Placas,"
        sSql = sSql & " Coalesce(I.ADir,'') as ADir,Coalesce(I.ACiudad,'') as ACiudad,Coalesce(I.AEdo,'') as AEdo,Coalesce(I.APais,'') as APais"
        sSql = sSql & " FROM Folios_InspeccionMAQ F "
        sSql = sSql & " Inner Join InspeccionMaq I on F.Serie =I.Serie and F.Folio =I.Folio "
        ' Serie and folio are captured before the boxes are cleared below; reading them afterwards
        ' would search with empty parameters.
        Dim sSerieBusca As String = txtSerieInspeccionMaq.Text.Trim
        Dim sFolioBusca As String = txtFolioInspeccionMaq.Text.Trim
        sSql = sSql & " Where I.Serie=@Serie and I.Folio=@Folio"
        'Existe el folio de Check List Asociado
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
        ' Chofer, placas, transporte, horas and the transport radio buttons are not cleared here,
        ' so when no row matches they keep what they showed before the search.
        dpFechaChekList.Value = Now.Date
        Dim Cmd As SqlCommand = New SqlCommand(sSql, Glb_cnnServer())
        ' Both values are sent as string parameters rather than joined into the SQL text.
        Cmd.Parameters.AddWithValue("@Serie", sSerieBusca)
        Cmd.Parameters.AddWithValue("@Folio", sFolioBusca)
        Dim drCheckList As SqlDataReader
        drCheckList = Cmd.ExecuteReader()
        If drCheckList.HasRows Then
            Do While drCheckList.Read()
                txtSerieInspeccionMaq.Text = drCheckList.Item("Serie")
                txtFolioInspeccionMaq.Text = drCheckList.Item("Folio")
                txtResponsableCheckList.Text = drCheckList.Item("Responsable").ToString()

                txtDeDir.Text = drCheckList.Item("DeDir")
                txtDeCiudad.Text = drCheckList.Item("DeCiudad")
                txtDeEdo.Text = drCheckList.Item("DeEdo")
                txtDePais.Text = drCheckList.Item("DePais")

                txtADir.Text = drCheckList.Item("ADir")
                txtACiudad.Text = drCheckList.Item("ACiudad")
                txtAEdo.Text = drCheckList.Item("AEdo")
                txtAPais.Text = drCheckList.Item("APais")

                ' Fecha has no Coalesce, so a null date cannot be assigned to the picker and the
                ' resulting error jumps to L0.
                dpFechaChekList.Value = drCheckList.Item("Fecha")

                txtChofer.Text = drCheckList.Item("Chofer")
                txtPlacasTransporte.Text = drCheckList.Item("Placas")
                txtTransporte.Text = drCheckList.Item("Transporte")
                txtHoras.Text = drCheckList.Item("Horas")

                ' Same mapping as the selector path: PROPIO, CLIENTE or OTRO check their own
                ' button, and anything else checks rbNinguno.
                If UCase(Trim(drCheckList.Item("TipoTransporte"))) = "PROPIO" Then
                    rbPropio.Checked = True
                    rbCliente.Checked = False
                    rbOtro.Checked = False
                    rbNinguno.Checked = False
                ElseIf UCase(Trim(drCheckList.Item("TipoTransporte"))) = "CLIENTE" Then
                    rbPropio.Checked = False
                    rbCliente.Checked = True
                    rbOtro.Checked = False
                    rbNinguno.Checked = False
                ElseIf UCase(Trim(drCheckList.Item("TipoTransporte"))) = "OTRO" Then
                    rbPropio.Checked = False
                    rbCliente.Checked = False
                    rbOtro.Checked = True
                    rbNinguno.Checked = False
                Else
                    rbPropio.Checked = False
                    rbCliente.Checked = False
                    rbOtro.Checked = False
                    rbNinguno.Checked = True
                End If
            Loop
        End If
        drCheckList.Close()
        drCheckList = Nothing

        ' Returning here keeps the success path from falling into the L0 handler.
        Return True
L0:
        ' drCheckList is still Nothing if the error happened before ExecuteReader returned, for
        ' example while getting the connection, so the check avoids calling Close on nothing.
        If Not drCheckList Is Nothing Then drCheckList.Close()
        drCheckList = Nothing
        TraerFolioCheckList = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerFolioCheckList)")
    End Function

    Private Sub CmdReporte_Click(sender As System.Object, e As System.EventArgs) Handles CmdReporte.Click
        ' Printing uses the current cell's row, so an empty grid is stopped before that row is
        ' read.
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        sMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString()

        ' Only the status shown in the grid is checked here; unlike editing, the database is not
        ' queried again.
        If Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColEstatus").Value.ToString() = "CAPTURA" Then
            MsgBox("No puede imprimir mientras el estatus este en CAPTURA", MsgBoxStyle.Information, "Estatus invalido")
            Exit Sub
        End If
        ' Clearing first keeps rows from a previously printed movement out of the table before the
        ' stored procedure result is loaded.
        dtTempMovtoMaq.Clear()
        dtTempMovtoMaq.Load(Conexiones.SP_RptMovtosMaquinaria(sMovimiento))
        Dim Obj As New FrmReporte
        NombreReporteCrystal = "rptMovtosMaquinaria.rpt"

        ' The .rpt file is loaded from the folder in GlbRutaAccesoReportes and bound to the
        ' freshly filled table before the viewer receives it.
        Reporte.Load(GlbRutaAccesoReportes & "\" & NombreReporteCrystal)
        Reporte.SetDataSource(dtTempMovtoMaq)

        Obj.Visor.ReportSource = Reporte

        Obj.WindowState = FormWindowState.Maximized
        Obj.Show()
        Obj.Show()

    End Sub

    Private Sub Grid_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick
        Dim sEstatus As String

        ' Only clicks on the ColActualizar column do anything; content clicks in any other column
        ' are ignored.
        If Grid.Columns(e.ColumnIndex).Name.ToUpper.Trim = "COLACTUALIZAR" Then

            sEstatus = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColEstatus").Value.ToString()
            sMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString()

            If sEstatus = "CAPTURA" AndAlso UCase(Trim(Grid.Columns(e.ColumnIndex).Name)) = "COLACTUALIZAR" Then
                ' The wrapper takes a line array whose first item is the movement number and whose
                ' second item is left Nothing.
                Dim sLinea() As String = {sMovimiento, Nothing}
                Dim sResp(3) As String

                sResp = Conexiones.SP_ModificarMovtosMaquinariaEstatus(sLinea)

                ' A first returned item that Val reads as 0 means success, and RellenaGrid reloads
                ' the grid so the row shows its new status; any other value only shows the failure
                ' message.
                If Val(sResp(0)) = 0 Then
                    MsgBox("El Movimiento de Maquinaria " & sMovimiento & " se Actualizo Correctamente", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Actualizacion de " & sMovimiento)
                    RellenaGrid()
                Else

                    MsgBox("El movimiento " & sMovimiento & " no pudo Actualizarse Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Actualizacion de " & sMovimiento)
                End If
            End If

        End If
    End Sub

    Private Sub cmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModificar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        ' The shared action value is set to 2 before loading, for the code that reads
        ' iAccionMovMaq.
        iAccionMovMaq = 2
        sMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString()
        sTipoMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColTipoMovto").Value.ToString()
        sReferencia = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColReferencia").Value.ToString()

        ' Status is read again from the database rather than from the grid, so a movement that has
        ' left CAPTURA since the grid was filled is not opened; the handler then exits without a
        ' message.
        If Conexiones.DameEstatusMovtosMaquinaria(sMovimiento) <> "CAPTURA" Then
            Exit Sub
        Else

            'Buscamos los datos del Movimiento
            If TraerDatos(sMovimiento) = True Then
                ActivaOpciones()
                ActivaControles()
                ' FileSystem.Reset closes all files opened through the VB FileOpen functions; it
                ' runs after the controls are enabled and before the tabs are reset.
                FileSystem.Reset()
                ResetTABS()

                Me.Text = My.Application.Info.ProductName & "( Modificando Informacion de " & sTipoMovimiento & " " & sReferencia & " con Movimiento " & sMovimiento & ")"

            Else
                MsgBox("El Registro de " & sTipoMovimiento & " " & sReferencia & " con Movimiento " & sMovimiento & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
            End If
        End If

    End Sub

    Private Sub CboTipoMovimiento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CboTipoMovimiento.SelectedIndexChanged

    End Sub
End Class
