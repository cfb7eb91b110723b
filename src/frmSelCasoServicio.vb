Imports System.Data.SqlClient

''' <summary>
''' Picks a case: those of one client (txtId_Cliente) or of all, of the type in cmbTipoCaso, open
''' ones only unless chkOptCasos. Hands back nCasoServicio (0 = none chosen), sAsuntoCasoServicio,
''' nMovimientoServicio (the case's workshop service) and sPedidoTallerMO (the service's labour
''' order, "" when it has none).
''' </summary>
Public Class frmSelCasoServicio

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The caller sets the filters before ShowDialog, so the list is read each time the form shows.
    ''' </summary>
    Private Sub frmSelCasoServicio_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        nCasoServicio = 0
        sAsuntoCasoServicio = ""
        nMovimientoServicio = ""
        sPedidoTallerMO = ""
        RellenaGrid()
    End Sub

    Private Sub CmdRefrescar_Click(sender As Object, e As EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()
    End Sub

    Private Sub RellenaGrid()
        On Error GoTo Err_Renamed
        Dim sSql As String
        sSql = " Select C.Caso, C.FechaCreacion, C.Id_Cliente, Coalesce(Cl.Nombre,'') as Cliente, Coalesce(C.Descripcion,'') as Descripcion,"
        sSql = sSql & " Coalesce(C.ServicioTaller,'') as ServicioTaller, C.EstatusCaso,"
        sSql = sSql & " Coalesce((Select Max(P.Pedido) From PedidosTaller P Where P.Movimiento = C.ServicioTaller And P.Tipo = 'MO' And P.Estatus <> 'CANCELADO'),'') as PedidoMO"
        sSql = sSql & " From Casos C left join Clientes Cl on Cl.Id_Cliente = C.Id_Cliente"
        sSql = sSql & " Where C.TipoCaso = @Tipo"
        If Len(Trim(txtId_Cliente.Text)) > 0 Then
            sSql = sSql & " And C.Id_Cliente = @Cliente"
        End If
        If Not chkOptCasos.Checked Then
            sSql = sSql & " And C.EstatusCaso In ('ACTIVO','DETENIDO')"
        End If
        sSql = sSql & " Order By C.Caso Desc"

        Dim Cmd As New SqlCommand(sSql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Tipo", Trim(cmbTipoCaso.Text))
        Cmd.Parameters.AddWithValue("@Cliente", Trim(txtId_Cliente.Text))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        Grid.Rows.Clear()
        While Dr.Read
            Grid.Rows.Add(Dr("Caso"), Format(Dr("FechaCreacion"), "dd/MM/yyyy"), Trim(Dr("Id_Cliente")), Trim(Dr("Cliente")), Trim(Dr("Descripcion")), _
                          Trim(Dr("ServicioTaller")), Trim(Dr("PedidoMO")), Trim(Dr("EstatusCaso")))
        End While
        Dr.Close()
        Exit Sub
Err_Renamed:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenaGrid )")
    End Sub

    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        If Grid.CurrentRow Is Nothing Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        With Grid.CurrentRow
            nCasoServicio = .Cells("ColCaso").Value
            sAsuntoCasoServicio = .Cells("ColAsunto").Value
            nMovimientoServicio = .Cells("ColServicio").Value
            sPedidoTallerMO = .Cells("ColPedidoMO").Value
        End With
        Close()
    End Sub

    Private Sub Grid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If e.RowIndex >= 0 Then CmdAceptar_Click(sender, e)
    End Sub

    Private Sub CmdCancelar_Click(sender As Object, e As EventArgs) Handles CmdCancelar.Click
        nCasoServicio = 0
        Close()
    End Sub
End Class
