' Lists service orders in a grid and drives the service-order form's toolbar actions. RellenaGrid
' runs the query from EstableceSql(1) with the filter text, adds one grid row per record, and
' colours each row by status and its type and status cells on their own; cancelling calls it again
' to refresh. The new, modify, consult and cancel handlers set the shared AccionOS field to 1, 2,
' 3 and 4, and modify and consult load the chosen order through TraerDatosOS, which fills the
' detail controls, sets iOpcEx1 and refreshes the log grid. Errors go to On Error handlers that
' close any open reader and show the message.
Imports System.Data.SqlClient
Partial Public Class frmOrdenServicio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid from the database using the filter text; the shared connection
    ''' Glb_cnnServer must already be open for ExecuteReader to succeed.
    ''' </summary>
    Public Sub RellenaGrid()
        On Error GoTo e

        Dim sSql2 As String = ""
        ' The SQL text from EstableceSql(1) must declare a @Filtro parameter, because one is
        ' always added below.
        sSql2 = EstableceSql(1)

        Dim cmd2 As New SqlCommand(sSql2, Glb_cnnServer)
        ' The filter is trimmed and sent as a parameter, so its text is never spliced into the
        ' SQL; what an empty filter matches depends on that SQL.
        cmd2.Parameters.AddWithValue("@Filtro", Trim(TxtFiltro.Text))
        Dim dr2 As SqlDataReader
        dr2 = cmd2.ExecuteReader

        Dim iContador2 As Integer = 0
        ' Limpiamos el Grid (Quitamos los renglones) y activamos el cursor de espera
        Cursor = Cursors.WaitCursor
        ' Rows are cleared only after the reader has opened, so if the query fails the handler is
        ' reached with the previous rows still shown.
        Grid.Rows.Clear()

        Dim Sintaxis As String = ""

        Barra.Value = 0
        If dr2.HasRows = True Then
            While dr2.Read()
                ' Value here equals the row count so far, because it and the counter both start at
                ' 0 and each rises by one per row.
                Barra.Value = iContador2

                Sintaxis = Trim(dr2("TempAccion")).ToUpper
                ' Values are placed by position and must match the grid's fifteen column order;
                ' the date becomes dd/MM/yyyy text. A NULL in any trimmed column fails the string
                ' conversion, so the handler runs and the rows added so far stay.
                Grid.Rows.Add(New Object() {Trim(Sintaxis), Trim(dr2("Orden")), Trim(dr2("Tipo")).ToUpper, _
                                            Format$(dr2("Fecha"), "dd/MM/yyyy"), _
                                            dr2("Id_Empleado"), _
                                            Trim(dr2("Nombre")), Trim(dr2("Caso")), Trim(dr2("MovimientoTaller")), Trim(dr2("Estatus")), Trim(dr2("Id_Cliente")), Trim(dr2("Cliente")), Trim(dr2("Concepto")), Trim(dr2("Renglones")), Trim(dr2("Horas")), Trim(dr2("PedidoTaller"))})


                ' Whole-row colours by status, compared trimmed and upper-cased so "captura "
                ' matches; a status not listed keeps the grid's default row colours.
                If Trim(dr2("Estatus")).ToString.ToUpper = "CAPTURA" Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.DarkBlue

                ElseIf Trim(dr2("Estatus")).ToString.ToUpper = "EJECUCION" Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGreen
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.DarkGreen


                ElseIf Trim(dr2("Estatus")).ToString.ToUpper = "COMPROBACION" Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightYellow
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Black


                ElseIf Trim(dr2("Estatus")).ToString.ToUpper = "FINALIZADO" Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.DarkBlue


                ElseIf Trim(dr2("Estatus")).ToString.ToUpper = "CANCELADO" Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Red
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.White

                End If
                ' The ColTipo cell style overrides the row colours for that cell only; a type
                ' outside these eight shows the row's colours.
                If Trim(dr2("Tipo")).ToUpper = "FACTURABLE" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.SaddleBrown
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.White

                ElseIf Trim(dr2("Tipo")).ToUpper = "GARANTIA" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.DarkSlateGray
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.White

                ElseIf Trim(dr2("Tipo")).ToUpper = "REPROCESO" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.LightSeaGreen
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black

                ElseIf Trim(dr2("Tipo")).ToUpper = "CONCESION" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.LightCoral
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black

                ElseIf Trim(dr2("Tipo")).ToUpper = "PROPIO" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.Yellow
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black

                ElseIf Trim(dr2("Tipo")).ToUpper = "PDI" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.MediumAquamarine
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.White
                ElseIf Trim(dr2("Tipo")).ToUpper = "LIMPIEZA" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.OliveDrab
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.White
                ElseIf Trim(dr2("Tipo")).ToUpper = "CAPACITACION" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.LimeGreen
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.White
                End If

                ' The ColEstatus cell gets its own colours; CANCELADO has no case here, so a
                ' cancelled row's status cell shows the red row style.
                If Trim(dr2("estatus")).ToUpper = "CAPTURA" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.LightYellow
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.DarkBlue

                ElseIf Trim(dr2("estatus")).ToUpper = "EJECUCION" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.LawnGreen
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.White

                ElseIf Trim(dr2("estatus")).ToUpper = "COMPROBACION" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.LightCoral
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.White

                ElseIf Trim(dr2("estatus")).ToUpper = "FINALIZADO" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.White
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.Maroon

                End If


                iContador2 += 1
                ' Maximum is raised before Value so the new Value never exceeds it; for the third
                ' row Value is set to 2, Maximum to 3, then Value to 3.
                Barra.Maximum = Barra.Value + 1
                Barra.Value = Barra.Value + 1
            End While

        End If
        Cursor = Cursors.Default

        ' The title shows the number of rows read, e.g. twelve records give "(12) Documentos
        ' Encontrados".
        Me.Text = My.Application.Info.ProductName & " (" & CStr(iContador2) & ") Documentos Encontrados "

        ' Closing the reader frees the shared connection for the next command run on it.
        dr2.Close()
        dr2 = Nothing

        Exit Sub
' The cursor is restored and the reader closed if it was opened; dr2 is still Nothing when
' ExecuteReader itself failed. The title count is not updated on this path.
e:
        Cursor = Cursors.Default

        If dr2 IsNot Nothing Then dr2.Close()
        dr2 = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenaGrid )")

    End Sub

    Private Sub BtnExportarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExportarAExcel.Click
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.Question + vbYesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Cursor = Cursors.WaitCursor

            ' The grid and this form are passed with an empty string as the third argument.
            ExportaraExcel(Grid, Me, "")

            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Reset()
        Me.Close()

    End Sub

    ''' <summary>
    ''' AccionOS 1 marks a new document; controls are enabled before the fields, item and tabs are
    ''' cleared, and focus lands on the date.
    ''' </summary>
    Private Sub cmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuevo.Click
        AccionOS = 1
        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        Reset()
        resetArticulo()
        ResetTABS()
        DpFecha.Focus()
        Me.Text = My.Application.Info.ProductName & " ( Nuevo DOCUMENTO )"


    End Sub

    Private Sub cmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModificar.Click

        ' This only checks that the grid has rows; the row used is the one holding the current
        ' cell.
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        Else
            AccionOS = 2
            Reset()

            ' The status is looked up by order number rather than read from the grid's ColEstatus
            ' cell, so a change made since the grid was loaded is seen.
            sOSTaller = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColOrden").Value.ToString
            sEstatusOSTaller = DameValorOrdenServicio(sOSTaller, "Estatus")
            ' Only CAPTURA or COMPROBACION may be edited; EJECUCION, for example, stops here after
            ' Reset has already run.
            If UCase(Trim(sEstatusOSTaller)) <> "CAPTURA" And UCase(Trim(sEstatusOSTaller)) <> "COMPROBACION" Then
                MsgBox("El Documento Seleccionado : " & Trim(sOSTaller) & " No Presenta un Estatus de Captura, no es Posible Modificarlo", MsgBoxStyle.Critical, "Estatus Incorrecto")
                Exit Sub
            ElseIf TraerDatosOS(sOSTaller) = True Then
                DesActivaAcciones()
                ActivaOpciones()
                ActivaControles()
                ' The type combo handler is called directly so controls tied to the order type
                ' follow the value TraerDatosOS just placed in cboTipoOS.
                cboTipoOS_SelectedIndexChanged(sender, e)
                ResetTABS()
                Me.Text = My.Application.Info.ProductName & " ( Modificar Documento )"

            Else
                MsgBox("El Documento Seleccionado No Se Localizo, Refresca Datos e Intenta de Nuevo", MsgBoxStyle.Critical, "DOCUMENTO no Localizado")

            End If

        End If
    End Sub

    Private Sub cmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConsultar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        Else
            ' Consulting has no status check, so an order in any status, cancelled ones included,
            ' can be opened read-only.
            AccionOS = 3

            sOSTaller = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColOrden").Value.ToString

            If TraerDatosOS(sOSTaller) = True Then
                DesActivaControles()
                ActivaOpciones()
                DesActivaAcciones()
                ResetTABS()
                Me.Text = My.Application.Info.ProductName & " ( Consultando DOCUMENTO )"

            Else
                MsgBox("El DOCUMENTO Seleccionado no se localizo, refresca los datos e intenta de nuevo", MsgBoxStyle.Critical, "DOCUMENTO no Localizado")

            End If

        End If
    End Sub

    Private Sub cmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminar.Click
        AccionOS = 4
        ' AccionOS is set to 4 before the handler is armed and stays 4 even when the user
        ' declines.
        On Error GoTo e

        ' With no current row CurrentRow is Nothing, so reading Index raises an error that goes to
        ' the handler instead of reaching the message below.
        Dim iRen As Integer = Grid.CurrentRow.Index
        Dim sEstatusOSTaller As String
        If iRen >= 0 Then
            sOSTaller = Grid.Rows(iRen).Cells("ColOrden").Value
            sEstatusOSTaller = DameValorOrdenServicio(sOSTaller, "Estatus")

            ' Confirmation is asked before the status check, so an order that is already cancelled
            ' still prompts first.
            If MsgBox("Deseas Cancelar  la Orden de Servicio : " & Trim(sOSTaller) & " ?", MsgBoxStyle.Question + vbYesNo, "Confirmar") = MsgBoxResult.No Then
                Exit Sub
            End If

            If sEstatusOSTaller.Trim.ToUpper <> "CANCELADO" Then

                ' When the cancel routine returns False the handler exits with no message of its
                ' own here and the grid is not refreshed.
                If TAL_SP_CancelarOrdenServicio(sOSTaller.Trim) = False Then
                    Exit Sub
                End If

                MsgBox("La Orden de Servicio se cancelo satisfactoriamente ", MsgBoxStyle.Exclamation, "Atencion")
                ' Reloading the grid redraws the order with its new status and colours.
                RellenaGrid()

            ElseIf sEstatusOSTaller.Trim.ToUpper = "CANCELADO" Then
                MsgBox("La Requisicion ya ha sido  CANCELADA ", MsgBoxStyle.Exclamation, "Estatus Incorrecto")

            End If


        Else
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")

        End If

        Exit Sub

e:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( Cancelar Orden de Servicio )")

    End Sub


    ''' <summary>
    ''' Loads one order by number into the detail controls and returns True only when the query
    ''' finds a row; iOpcEx1 goes from 0 to 1 on success.
    ''' </summary>
    Public Function TraerDatosOS(ByVal Orden As String) As Boolean
        On Error GoTo e
        iOpcEx1 = 0

        Dim sSql As String = ""

        sSql = sSql & " SELECT "
        sSql = sSql & " S.Orden,S.Tipo,S.Fecha,S.id_empleado,E.Nombre  , "
        ' Coalesce turns missing reception, machine or customer data into '' or 0, so the
        ' untrimmed assignments below get text instead of NULL.
        sSql = sSql & " Coalesce(S.FolioCaso,0) Caso, Coalesce(R.Concepto,'') as Asunto,"
        sSql = sSql & " Coalesce(S.MovimientoTaller,'') as MovimientoTaller,S.estatus,Coalesce(M.id_cliente,'') as Id_Cliente,"
        sSql = sSql & " Coalesce(R.Id_Maquinaria,'')Id_Maquinaria ,Coalesce(M.Serie,'')Serie,"
        sSql = sSql & " Coalesce(C.nombre,'') as Cliente,s.concepto,S.renglones,s.horas,S.PedidoTaller, "
        sSql = sSql & " Coalesce(Ma.marca,'')marca,Coalesce(Tm.TipoMaquinaria,'')TipoMaquinaria ,Coalesce(Mo.Modelo,'') Modelo ,"
        sSql = sSql & " Coalesce(s1.Id_Sucursal,'') as sucursal_taller,Coalesce(s2.Id_Sucursal,'') as sucursal_proveedor,S.PedidoTaller "
        sSql = sSql & " FROM OrdenesServicio S"
        sSql = sSql & " inner join Gob_empresas E1 on S.id_empresa = E1.id_empresa "
        sSql = sSql & " inner join Nom_Empleados E on S.id_empleado = E.Id_Empleado "
        sSql = sSql & " left join RecepcionMaquinaria R on S.MovimientoTaller=R.Movimiento "
        sSql = sSql & " left join Maquinaria M on R.Id_Maquinaria =M.Id_Maquinaria "
        sSql = sSql & " left join clientes C on M.Id_cliente =C.id_cliente "
        sSql = sSql & " left join Marcas Ma on Ma.id_marca=M.id_marca"
        sSql = sSql & " left join ModeloMaquinaria Mo on Mo.Id_Modelo =M.Id_Modelo "
        sSql = sSql & " left join TipoMaquinaria  Tm on Tm.id_tipomaquinaria=Mo.Id_TipoMaquinaria "

        ' Two copies of the same branch lookup resolve the reception's workshop and supplier
        ' branch ids to Id_Sucursal codes, each limited to the order's company.
        sSql = sSql & " left join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        sSql = sSql & " From "
        sSql = sSql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)S1"
        sSql = sSql & " ON S1.Id  = R.Id_sucursal_Taller and S1.Id_Empresa=E1.Id_empresa"

        sSql = sSql & " left join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        sSql = sSql & " From "
        sSql = sSql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)S2"
        sSql = sSql & " ON S2.Id = R.Id_sucursal_Proveedor  and S2.Id_Empresa=E1.Id_empresa"


        sSql = sSql & " Where s.orden = @Orden"


        Dim cmd As New SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader

        ' The result stays False unless a row is read.
        TraerDatosOS = False

        If dr.HasRows = True Then
            ' If the joins return several rows, the values from the last one remain in the
            ' controls.
            While dr.Read()
                ' The date is formatted as text and then converted back to a date for the picker
                ' using the current culture's rules.
                DpFecha.Value = Format$(dr("Fecha"), "dd/MM/yyyy")
                txtMovimiento.Text = Trim(dr("Orden"))
                ' ToString turns a NULL concept into an empty string, so this field does not fail
                ' on NULL.
                TxtConcepto.Text = dr("Concepto").ToString.Trim
                TxtId_Empleado.Text = Trim(dr("id_empleado"))
                TxtNomEmpleado.Text = Trim(dr("Nombre"))
                lblCliente.Text = Trim(dr("id_cliente")) & "-" & Trim(dr("Cliente"))
                TxtTotRenglones.Text = Trim(dr("Renglones"))
                Txt_E_TotHorasR.Text = Trim(dr("Horas"))
                cboTipoOS.Text = dr("Tipo")
                lblServicioTaller.Text = Trim(dr("MovimientoTaller"))
                lblCaso.Text = Trim(dr("Caso"))
                lblAsuntoCaso.Text = Trim(dr("Asunto"))
                TxtId_Maquinaria.Text = dr("Id_Maquinaria")
                TxtMarca.Text = dr("Marca")
                TxtModelo.Text = dr("Modelo")
                txtSerie.Text = dr("Serie")
                TxtTipoMaquinaria.Text = dr("TipoMaquinaria")
                txtSucursal.Text = dr("sucursal_proveedor")
                txtTaller.Text = dr("sucursal_taller")
                ' This second assignment, trimmed and upper-cased, is the type left in the combo.
                cboTipoOS.Text = dr("Tipo").ToString.Trim.ToUpper
                lblPedidoMO.Text = Trim(dr("PedidoTaller"))

            End While
            TraerDatosOS = True
            iOpcEx1 = 1
            ' The log grid is refreshed only after the flags are set, and while this reader is
            ' still open.
            RellenaGridBitacora()
        End If

        dr.Close()
        dr = Nothing

        Exit Function
e:
        ' If an error reaches here after the fields were filled, they keep their values and
        ' iOpcEx1 may already be 1 while the result is False.
        If dr IsNot Nothing Then dr.Close()
        dr = Nothing
        TraerDatosOS = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraerDatosOS )")

        Exit Function
    End Function


End Class
