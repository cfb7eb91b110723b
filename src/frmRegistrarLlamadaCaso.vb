Imports System.Data.SqlClient

''' <summary>
''' Logs a call on a case (Casos_Llamadas). The callers fill the case boxes and labels, then ShowDialog.
''' </summary>
Public Class frmRegistrarLlamadaCaso

    ''' <summary>
    ''' Load runs when the dialog is shown, after the caller has filled txtIdCliente, which the
    ''' contact query below needs; since FormClosed disposes the form, every ShowDialog runs this
    ''' again.
    ''' </summary>
    Private Sub frmRegistrarLlamadaCaso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Preselects the first call type, so @Tipo has a value even if the user never opens the
        ' list.
        CmbTipoLlamada.SelectedIndex = 0
        DpFecha.Value = Date.Today
        ' The client's contacts; 0 = No Identificado
        Dim Cmd As New SqlCommand("SELECT Id_Contacto, Nombre FROM Contactos WHERE Id_Cliente = @Id_Cliente ORDER BY Nombre", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Cliente", Trim(txtIdCliente.Text))
        Dim Dt As New DataTable
        Dt.Load(Cmd.ExecuteReader)
        ' NewRow takes its columns from the loaded query, and InsertAt 0 makes the placeholder the
        ' first item, so it is the selection by default; a client with no contacts gets only this
        ' row.
        Dim Renglon As DataRow = Dt.NewRow
        Renglon("Id_Contacto") = 0
        Renglon("Nombre") = "No Identificado"
        Dt.Rows.InsertAt(Renglon, 0)
        ' Both members are set before DataSource, so the binding uses them from the start and
        ' SelectedValue yields Id_Contacto.
        CmbContacto.DisplayMember = "Nombre"
        CmbContacto.ValueMember = "Id_Contacto"
        CmbContacto.DataSource = Dt
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        If Not IsNumeric(txtFolioCaso.Text) Then
            MsgBox("Selecciona Un Caso Valido e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Caso Invalido")
            Exit Sub
        End If
        If Trim(TxtObservaciones.Text) = "" Then
            MsgBox("Las Observaciones de la Llamada son Obligatorias, Verifica Informacion", MsgBoxStyle.Information, "Verifica la Informacion")
            Exit Sub
        End If

        ' Only the insert is covered; on any database error the message shows and the form stays
        ' open with what was typed.
        On Error GoTo Falla
        Dim Cmd As New SqlCommand("INSERT INTO Casos_Llamadas (Caso, Fecha, Tipo, Id_Contacto, Observaciones, id_Usuario, Fum) " &
                                  "VALUES (@Caso, @Fecha, @Tipo, @Id_Contacto, @Observaciones, @Usuario, @Fum)", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Caso", Trim(txtFolioCaso.Text))
        ' Only the date is stored; Fum keeps the moment of saving.
        Cmd.Parameters.AddWithValue("@Fecha", Format(DpFecha.Value, "yyyy/MM/dd"))
        Cmd.Parameters.AddWithValue("@Tipo", CmbTipoLlamada.Text)
        ' The chosen contact's id, or 0 when the call is left as No Identificado.
        Cmd.Parameters.AddWithValue("@Id_Contacto", CmbContacto.SelectedValue)
        Cmd.Parameters.AddWithValue("@Observaciones", Trim(TxtObservaciones.Text))
        Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        Cmd.ExecuteNonQuery()
        MsgBox("La Llamada se Registro Correctamente", MsgBoxStyle.Information, "Llamada Registrada")
        Me.Close()
        Exit Sub
Falla:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Registrar Llamada )")
    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The callers use the default instance: it is disposed on closing so the next call starts clean.
    ''' </summary>
    Private Sub frmRegistrarLlamadaCaso_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
