' Handles the orders grid of the workshop service form. Grid clicks are routed to ChecaPedido,
' which either opens an order for editing or authorizes it. BtnActualiza checks an order's status
' and then calls ActualizaPedido, which writes the new status to the database. The article buttons
' open FrmPedidoArticulosTaller in a mode chosen through a shared field. CargarDatosReporte fills
' a report table from a query reader. The methods talk to each other through form fields such as
' sPedido, TipoPedido, Fila and AccionPedidos, so each caller must set those fields before the
' method that reads them runs.
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

#Region "GridArtiClick"

    Private Sub GridPedidos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridPedidos.CellContentClick
        ' A click on an empty grid would have no current row to read, so it is ignored.
        If GridPedidos.Rows.Count < 1 Then Exit Sub
        ' Only clicks in these columns reach ChecaPedido; the "Act" button updates the order.
        If GridPedidos.Columns(e.ColumnIndex).Name.Trim.ToUpper = "AUTORIZACION" Or _
           GridPedidos.Columns(e.ColumnIndex).Name.Trim.ToUpper = "COLPEDIDO" Then
            ' The column passed on is the current cell's column, not e.ColumnIndex, and
            ' ChecaPedido decides the action from that column's name.
            ChecaPedido(GridPedidos.CurrentCell.ColumnIndex)
        ElseIf GridPedidos.Columns(e.ColumnIndex).Name.Trim.ToUpper = "COLACTUALIZAR" Then
            Actualiza()
        End If
    End Sub

#End Region

#Region "  Variables  "
    ' The reception's movement, read by TraerDatos and saved by Actualizar.
    Private sMovimiento As String
    ' The mode FrmPedidoArticulosTaller is opened in (1 add, 2 modify, 3 view, 4 remove); the
    ' dialog reads it as FrmServicioTaller.AccionArticulosPedidoSDet.
    Friend Shared AccionArticulosPedidoSDet As Integer
    ' Set by ActualizaPedido so BtnActualiza refreshes only the updated row.
    Private EstatusPedidoNew As String
    ''' <summary>
    ''' Read by BtnActualiza after a successful update to decide whether the Estatus cell of row
    ''' Fila is rewritten.
    ''' </summary>
    Private RefrescaEstatusPedidoNew As Boolean
#End Region

    ''' <summary>
    ''' The order may be updated only when it has no inventoried articles, its status is CAPTURA,
    ''' Confirmo is SI, and the user agrees. The checks run in that order, and any failure stops
    ''' before the database is touched.
    ''' </summary>
    Private Sub BtnActualiza()
        If GridPedidos.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        ' Value 6 marks the update action in AccionPedidos for code that reads that field.
        AccionPedidos = 6 'actualizar pedidos
        sPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString)
        TipoPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString)
        ' The row index is kept here so the status cell can be refreshed on that same row once the
        ' update has finished.
        Fila = GridPedidos.CurrentCell.RowIndex
        Columna = GridPedidos.CurrentCell.ColumnIndex
        If ArticulosInventariados(sPedido) = True Then
            MsgBox("Imposible Actualizar Pedido de " & TipoPedido.Trim.ToUpper & " de Servicio de Taller, Existen Articulos Inventariables", MsgBoxStyle.Exclamation, "Articulos Inventariables")
            GoTo Salir
        End If
        ' The empty Then branch means only an order whose status is CAPTURA goes on; any other
        ' status, blank included, stops here.
        If Trim(UCase(DameValorPedidoTaller(sPedido, "ESTATUS"))) = "CAPTURA" Then
        Else
            Reset()
            MsgBox("El Pedido De " & TipoPedido.Trim.ToUpper & " de Servicio Seleccionado : " & sPedido & " No Presenta un Estatus de Captura, no es Posible Actualizarlo", MsgBoxStyle.Critical, "Estatus Incorrecto")
            Exit Sub
        End If
        ' An order must already be authorized (Confirmo = SI) to be updated, although it is still
        ' in capture.
        If Trim(UCase(DameValorPedidoTaller(sPedido, "CONFIRMO"))) = "SI" Then
        Else
            Reset()
            MsgBox("El Pedido De " & TipoPedido.Trim.ToUpper & " de Servicio Seleccionado : " & sPedido & " No Presenta un Estatus de Confirmacion 'SI', no es Posible Actualizarlo", MsgBoxStyle.Critical, "Estatus Incorrecto")
            Exit Sub
        End If
        If MsgBox("Deseas Actualizar El Pedido : " & Trim(sPedido), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Actualizar Pedido") = MsgBoxResult.No Then
            GoTo Salir
        End If
        If ActualizaPedido(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text), Trim(sPedido)) = True Then
            MsgBox("El Pedido '" & Trim(sPedido) & "' Se ha Actualizado Satisfactoriamente", MsgBoxStyle.Information, "Proceso de Actualización")
            DesActivaOpciones()
            ' Only the edited row is repainted, with its status and a white background, instead of
            ' reloading the whole grid.
            If RefrescaEstatusPedidoNew Then
                GridPedidos.Rows(Fila).Cells("Estatus").Value = If(EstatusPedidoNew Is Nothing, "", EstatusPedidoNew)
                GridPedidos.Rows(Fila).DefaultCellStyle.BackColor = Color.White
            End If
        End If
Salir:
    End Sub
    ''' <summary>
    ''' Returns True only when both UPDATE statements succeed; otherwise a message is shown and the
    ''' result is False. The shared fields are set only on success, so BtnActualiza never refreshes
    ''' the row after a failed update.
    ''' </summary>
    Private Function ActualizaPedido(ByVal Empresa As String,
                                    ByVal Sucursal As String,
                                    ByVal Pedido As String) As Boolean
        Try
            ActualizaPedido = False
            Dim sSql As String
            ' Labour orders (MO) skip the detail update; for any other type, every detail line of
            ' the order is marked as fully received.
            If TipoPedido <> "MO" Then
                sSql = ""
                sSql = sSql & " Update PedidosTallerDet                                 "
                ' Example: a line with Pedida 5 ends with Recibida 5, Pendiente 0 and Estatus
                ' ACTUALIZAD.
                sSql = sSql & " Set Recibida = Pedida ,Pendiente=0 ,Estatus = 'ACTUALIZAD'"
                sSql = sSql & " Where "
                sSql = sSql & " Pedido = @Pedido       "
                Dim Command As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
                Command.Parameters.AddWithValue("@Pedido", Trim(Pedido))
                ' No affected detail rows means the order has no lines, and the header is then
                ' left unchanged.
                If Command.ExecuteNonQuery <= 0 Then
                    MsgBox("Ocurrió Un Error Al Actualizar Estatus Del Pedido (PedidosDet)", MsgBoxStyle.Critical, "Error En Proceso de Actualización")
                    Exit Try
                End If
            End If
            sSql = ""
            sSql = sSql & " Update PedidosTaller                "
            sSql = sSql & " Set Estatus = 'ACTUALIZAD'   "
            sSql = sSql & " Where Id_Empresa  = @Id_Empresa   "
            sSql = sSql & " And Pedido  = @Pedido          "
            Dim cmdEnc As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
            cmdEnc.Parameters.AddWithValue("@Id_Empresa", Trim(TxtEmpresa.Text))
            cmdEnc.Parameters.AddWithValue("@Pedido", Trim(Pedido))
            ' Zero rows means no header matched this company and order, so the result stays False.
            If cmdEnc.ExecuteNonQuery <= 0 Then
                MsgBox("Ocurrió Un Error Al Actualizar Estatus Del Pedido ", MsgBoxStyle.Critical, "Error En Proceso de Actualización")
                Exit Try
            End If
            EstatusPedidoNew = "ACTUALIZAD"
            RefrescaEstatusPedidoNew = True
            ActualizaPedido = True
        Catch ex As Exception
            ActualizaPedido = False
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ActualizaPedido )")
        End Try
    End Function


#Region "  Pedidos  "

    ''' <summary>
    ''' The Select below is chosen by the column name of the cell that was clicked. The grid values
    ''' of the current row are copied into form fields first, because the dialogs and helper
    ''' routines read them from there.
    ''' </summary>
    Private Sub ChecaPedido(ByVal Columna As Integer)
        Dim CantidadArticulos As Integer
        Dim CostoTotal As Double
        Dim PrecioVentaTotal As Double

        NumPedido = UCase(Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString))
        ConfirmoPedidoSolicitud = DameValorPedidoTaller(NumPedido, "CONFIRMO")
        EstatusPedidoSolicitud = DameValorPedidoTaller(NumPedido, "ESTATUS")
        TipoPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString)
        DeptoPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString)
        sPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString)
        CantidadArticulos = GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("Articulos").Value
        CostoTotal = GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("CostoTotal").Value
        PrecioVentaTotal = GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("PrecioVentaTotal").Value
        ' The "own" checkbox of the second tab is made to match the first tab before any tab is
        ' shown.
        chk_EsPropia2.Checked = chk_EsPropia1.Checked

        Select Case GridPedidos.Columns(Columna).Name.Trim.ToUpper
            Case "COLPEDIDO"
                AccionPedidos = 2 'modificar pedido.
                ' Labour orders open on the MO tab with their log; other types go to the articles
                ' grid.
                If TipoPedido.Trim.ToUpper = "MO" Then
                    iSelectTab = 1
                    txtPedidoMO.Text = sPedido
                    SSTab.SelectedTab = TabMO
                    ActivaControlesMO()
                    RellenaGridBitacora()
                Else
                    Fila = GridPedidos.CurrentCell.RowIndex
                    Columna = GridPedidos.CurrentCell.ColumnIndex
                    ' Article editing stays open only for an order in CAPTURA that is not yet
                    ' confirmed. Otherwise only the query button stays enabled. Example: CAPTURA
                    ' with Confirmo SI leaves only Consulta active.
                    If Trim(UCase(DameValorPedidoTaller(sPedido, "ESTATUS"))) <> "CAPTURA" Or Trim(UCase(DameValorPedidoTaller(sPedido, "CONFIRMO"))) = "SI" Then
                        CmdAgregaArticulos.Enabled = False
                        CmdModificaArticulos.Enabled = False
                        CmdConsultaArticulos.Enabled = True
                        CmdQuitaArticulos.Enabled = False
                    Else
                        CmdAgregaArticulos.Enabled = True
                        CmdModificaArticulos.Enabled = True
                        CmdConsultaArticulos.Enabled = True
                        CmdQuitaArticulos.Enabled = True
                    End If
                    RellenaGridPedidosArti() 'llena grid de articulos.
                    ResetTABS(1)
                    Me.Text = My.Application.Info.ProductName & "( Modificar Pedido De  " & TipoPedido & " de Servicio : " & sPedido & " )"
                End If
            Case "AUTORIZACION"
                ' Authorization needs status CAPTURA and Confirmo not already SI. Either failure
                ' shows a message and leaves the order as it was.
                If Trim(UCase(DameValorPedidoTaller(sPedido, "ESTATUS"))) <> "CAPTURA" Then
                    MsgBox("La Solicitud No Tiene Estatus de Captura, No Es Posible Autorizarla", MsgBoxStyle.Critical, "Estatus Incorrecto")
                    Exit Sub
                Else
                End If
                If Trim(UCase(DameValorPedidoTaller(sPedido, "CONFIRMO"))) = "SI" Then
                    MsgBox("La Solicitud de Compra Ya Esta Autorizada", MsgBoxStyle.Critical, "Estatus Incorrecto")
                    Exit Sub
                End If
                If ActualizaAutorizacion(1, sPedido.Trim, "AGREGAR") = True Then 'autoriza 1... cancela 0.
                    MsgBox("El pedido se Autorizo satisfactoriamente ", MsgBoxStyle.Information, "Estatus de Solicitud Actualizado")
                    ' The grid is reloaded so that the new authorization shows in the order's row.
                    RellenaGridPedidos()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Builds one UPDATE on PedidosTaller and runs it inside a transaction. iOpc 1 sets Confirmo to
    ''' SI; any other value sets CANCPOS. The status clause is added only when iOpc is 1. The user
    ''' id is appended as a literal, while the order number goes in as a parameter.
    ''' </summary>
    Private Function ActualizaAutorizacion(ByVal iOpc As Integer,
                                    ByVal sPedido As String,
                                    ByVal TipoAutorizacion As String) As Boolean
        ' Any runtime error below jumps to Salir, which rolls back and reports the error.
        On Error GoTo Salir
        ActualizaAutorizacion = False
        Glb_cnnServer.Dispose()
        Dim BeginTran As SqlClient.SqlTransaction
        BeginTran = Glb_cnnServer.BeginTransaction
        Dim sSql As String
        sSql = " Update PedidosTaller Set Confirmo ='" & IIf(iOpc = 1, "SI", "CANCPOS") & "'"
        sSql = sSql & ",codigoAutorizacion=0"
        sSql = sSql & " , Autoriza =" & Glb_Id_Usuario
        If iOpc = 1 Then
            If TipoAutorizacion.Trim.ToUpper = "AGREGAR" Then
                ' For AGREGAR, only TRASLADO orders change status. Example: a TRASLADO order
                ' becomes Confirmo SI and ACTUALIZAD, while any other type keeps its current
                ' status.
                sSql = sSql & " , estatus = (case when Tipo='TRASLADO' THEN 'ACTUALIZAD' ELSE estatus END) "
            ElseIf TipoAutorizacion.Trim.ToUpper = "CANCELAR" Then
                sSql = sSql & " , estatus = 'CANCELADO'"
            End If
        End If
        sSql = sSql & " Where Pedido = @Pedido"
        Dim Command As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        Command.Parameters.AddWithValue("@Pedido", sPedido.Trim)
        Command.Transaction = BeginTran
        Command.ExecuteNonQuery()
        BeginTran.Commit()
        ' Return here keeps the normal path from falling through into the error handler below.
        Return True
Salir:
        ActualizaAutorizacion = False
        ' The error may come before the transaction was begun.
        If Not BeginTran Is Nothing Then BeginTran.Rollback()
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al intentar actualizar el estatus de la Solicitud de Autorizacion del pedido Taller)")
        Exit Function
    End Function

#End Region

#Region " Articulos "
    ''' <summary>
    ''' Opens the article dialog in remove mode (4). The chosen article, branch, order, format and
    ''' client are passed into its text boxes before it is shown modally.
    ''' </summary>
    Private Sub CmdQuitaArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdQuitaArticulos.Click
        Dim Desc As String
        If GridArti.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        AccionArticulosPedidoSDet = 4
        Desc = Trim(GridArti.Rows(GridArti.CurrentCell.RowIndex).Cells("Articulo").Value.ToString)
        FrmPedidoArticulosTaller.TxtArticulo.Text = Trim(Desc)
        FrmPedidoArticulosTaller.TxtSucursal.Text = Trim(TxtProveedor.Text)
        FrmPedidoArticulosTaller.TxtPedido.Text = Trim(sPedido)
        FrmPedidoArticulosTaller.TxtFormato.Text = TipoPedido.Trim.ToUpper
        FrmPedidoArticulosTaller.txtId_Cliente.Text = TxtIdCliente.Text.Trim
        FrmPedidoArticulosTaller.ShowDialog()
        ' After the modal dialog closes it is disposed, so the next use of the default instance
        ' starts with fresh controls.
        FrmPedidoArticulosTaller.Dispose()
        ' The articles grid is reloaded because the dialog may have removed a line.
        RellenaGridPedidosArti() 'llena grid de articulos.
    End Sub
    ''' <summary>
    ''' Same setup as removal but in view mode (3); nothing changes, so the grid is not reloaded.
    ''' </summary>
    Private Sub CmdConsultaArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdConsultaArticulos.Click
        Dim Desc As String
        If GridArti.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        AccionArticulosPedidoSDet = 3
        Desc = Trim(GridArti.Rows(GridArti.CurrentCell.RowIndex).Cells("Articulo").Value.ToString)
        FrmPedidoArticulosTaller.TxtArticulo.Text = Trim(Desc)
        FrmPedidoArticulosTaller.TxtSucursal.Text = Trim(TxtProveedor.Text)
        FrmPedidoArticulosTaller.TxtPedido.Text = Trim(sPedido)
        FrmPedidoArticulosTaller.TxtFormato.Text = TipoPedido.Trim.ToUpper
        FrmPedidoArticulosTaller.txtId_Cliente.Text = TxtIdCliente.Text.Trim
        FrmPedidoArticulosTaller.ShowDialog()
        FrmPedidoArticulosTaller.Dispose()
    End Sub
#End Region

#Region " Reportes "

    ''' <summary>
    ''' Fills dtTempPedidosAlmacen from a report query and returns True only when the query returned
    ''' at least one row. iOpcion 1 uses query 3 and stores the reception date as the order date.
    ''' iOpcion 2 uses query 1 and adds the order and article columns. Any other value uses query 1
    ''' and fills only the shared columns.
    ''' </summary>
    Private Function CargarDatosReporte(ByVal iOpcion As Integer,
                                         ByVal Pedido1 As String,
                                         ByVal Tipo As String) As Boolean
        On Error GoTo Error1
        'iOpcion =1-->Reporte General de Pedidos 
        Dim sSql As String
        If iOpcion = 1 Then
            sSql = EstableceSqlReporte(3)
        Else
            sSql = EstableceSqlReporte(1)
        End If
        CargarDatosReporte = False
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sSql, Glb_cnnServer)        'Aqui obtengo el cursor
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader()
        ' The wait cursor is reset both on the normal exit and in Error1.
        Cursor = Cursors.WaitCursor

        ' A blank company falls back to the global company. DatosEmpresa then loads the company
        ' globals that are copied into every row below.
        If sEmpresa.Trim.Length = 0 Then
            sEmpresa = Glb_Id_Empresa
        End If
        DatosEmpresa(Trim(sEmpresa))
        'aqui lleno el DtPedidosAlmacen
        dtTempPedidosAlmacen.Rows.Clear()
        If dr.HasRows Then
            While dr.Read
                rowTemp = dtTempPedidosAlmacen.NewRow
                rowTemp.Item("Id_Empresa") = Trim(dr.Item("id_Empresa"))
                rowTemp.Item("Taller") = Trim(dr.Item("Taller"))
                rowTemp.Item("Almacen") = Trim(dr.Item("Almacen"))
                rowTemp.Item("Movimiento") = Trim(dr.Item("Movimiento"))
                rowTemp.Item("Folio") = Trim(dr.Item("Folio"))
                ' Dates are stored as text in year/month/day order.
                rowTemp.Item("FechaRecepcion") = Microsoft.VisualBasic.Format(dr.Item("FechaRecepcion"), "yyyy/MM/dd")
                rowTemp.Item("Id_Maquinaria") = dr.Item("Id_Maquinaria")
                rowTemp.Item("TipoMaquinaria") = Trim(dr.Item("TipoMaquinaria"))
                rowTemp.Item("Marca") = Trim(dr.Item("Marca"))
                rowTemp.Item("Modelo") = Trim(dr.Item("Modelo"))
                rowTemp.Item("Serie") = Trim(dr.Item("Serie"))
                rowTemp.Item("Id_Cliente") = Trim(dr.Item("Id_Cliente"))
                rowTemp.Item("Cliente") = Trim(dr.Item("Cliente").ToString.ToUpper)
                rowTemp.Item("DirCliente") = Trim(dr.Item("DirCliente").ToString.ToUpper)
                rowTemp.Item("RFC_Cli") = Trim(dr.Item("RFC_Cli"))
                rowTemp.Item("Concepto") = Trim(dr.Item("Concepto"))

                rowTemp.Item("NombreEmpresa") = Trim(GLb_NombreEmpresa.ToUpper)
                rowTemp.Item("CiudadEmpresa") = Trim(Glb_CiudadEdoPaisEmpresa.ToUpper)
                rowTemp.Item("DireccionEmpresa") = Trim(Glb_DomicilioEmpresa.ToUpper)
                rowTemp.Item("RFCEmpresa") = Trim(Glb_Rfc_Empresa.ToUpper)
                rowTemp.Item("TelefonoEmpresa") = Trim(Glb_TelefonoEmpresa)

                rowTemp.Item("Mecanico") = Trim(dr.Item("Mecanico").ToString.ToUpper)
                rowTemp.Item("Caso") = Trim(dr.Item("Caso").ToString.ToUpper)

                If iOpcion = 1 Then
                    rowTemp.Item("FechaPedido") = Microsoft.VisualBasic.Format(dr.Item("FechaRecepcion"), "yyyy/MM/dd")
                End If

                If iOpcion = 2 Then
                    rowTemp.Item("Pedido") = Trim(dr.Item("Pedido"))
                    rowTemp.Item("FechaPedido") = Microsoft.VisualBasic.Format(dr.Item("FechaPedido"), "yyyy/MM/dd")
                    rowTemp.Item("Articulo") = Trim(dr.Item("Articulo"))
                    rowTemp.Item("Descripcion") = Trim(dr.Item("Descripcion"))
                    ' Quantities and amounts are stored as text with two decimals; for example 3
                    ' becomes "3.00", with the separators of the current regional settings.
                    rowTemp.Item("Cantidad") = FormatNumber(dr.Item("Cantidad"), 2)
                    rowTemp.Item("Entregada") = FormatNumber(dr.Item("Entregada"), 2)
                    rowTemp.Item("Pendiente") = FormatNumber(dr.Item("Pendiente"), 2)
                    rowTemp.Item("Devuelta") = FormatNumber(dr.Item("Devuelta"), 2)
                    rowTemp.Item("Precio") = FormatNumber(dr.Item("Precio"), 2)
                    rowTemp.Item("Impuesto") = FormatNumber(dr.Item("Impuesto"), 2)
                    rowTemp.Item("Importe") = FormatNumber(dr.Item("Importe"), 2)
                    rowTemp.Item("Solicita") = Trim(dr.Item("Solicitante").ToString.ToUpper)
                    rowTemp.Item("Autorizo") = Trim(dr.Item("Autorizo").ToString.ToUpper)

                    ' The authorization text shows the row's code and approver only when
                    ' CodDwhPedido holds a number; otherwise it is the fixed ORDEN text.
                    If IsNumeric(CodDwhPedido) = True Then
                        rowTemp.Item("Autorizacion") = "'" & "Autorizacion = " & dr.Item("CodigoAutorizacion").ToString & " Por " & dr.Item("Autorizo").ToString & "'"
                    Else
                        rowTemp.Item("Autorizacion") = "'" & "Autorizacion ORDEN" & "'"
                    End If
                End If
                dtTempPedidosAlmacen.Rows.Add(rowTemp)
            End While
            ' True is set only after rows were read, so an empty result returns False without any
            ' message.
            CargarDatosReporte = True
        End If
        Cursor = Cursors.Default
        dr.Close()
        dr = Nothing
        Exit Function
Error1:
        Cursor = Cursors.Default
        ' The reader is closed only if the error happened after it was opened.
        If Not dr Is Nothing Then dr.Close()
        dr = Nothing
        CargarDatosReporte = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( GeneraReportePedidos)")
    End Function


#End Region

End Class
