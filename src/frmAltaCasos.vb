''' <summary>
''' Records a new customer follow-up case from form input and can email the assigned user about it.
''' On load the form clears its fields to defaults and fills the branch and assignee lists. The
''' customer ID is typed in or picked in a search dialog, and the customer name is looked up from
''' it. Accept validates the input, calls InsertaCaso, and on success may call EnviarCorreoAltaCaso,
''' which wraps the HTML table from ArmaCorreoHtml with MensajeCRM. After a successful save or exit
''' the form resets, closes and disposes itself. Session data such as the user, company and picked
''' customer comes from shared Glb_ values.
''' </summary>
Public Class frmAltaCasos
    Private Function ArmaCorreoHtml() As String

        Dim vMensaje As String

        vMensaje = ""
        If vMensaje Is Nothing Then
            vMensaje = ""
        End If


        If vMensaje Is Nothing Then
            vMensaje = ""
        End If

        ' Builds a table with the creation timestamp, the customer, subject, type, priority and
        ' creator, and a green footer row naming the assignee. The outer Replace calls turn each
        ' carriage return and tab into <br>, including those typed into the description. For
        ' example, text "a" & vbCrLf & "b" becomes "a<br>" & vbLf & "b", so the line break shows
        ' in the mail.
        vMensaje = Replace(Replace(vMensaje & "<table align='center' width='100%' border='1'>" & _
                                   "<tr><td colspan='4' align='center' width='100%' bgcolor='#40FF00'>" & _
                                   "Detalles del Nuevo Caso" & _
                                   "</td></tr>" & _
                                   "<tr>" & _
                                   "<td colspan='2'>" & _
                                   "Fecha de Creacion :" & _
                                   "</td>" & _
                                   "<td colspan='2'>" & _
                                   Format(Date.Now, "dd/MM/yyyy HH:mm:ss") & _
                                   "</td>" & _
                                   "</tr>" & _
                                   "<tr>" & _
                                   "<td colspan='2'>" & _
                                   "Codigo Cliente :" & _
                                   "</td>" & _
                                   "<td colspan='2'>" & _
                                   Trim(TxtIdCliente.Text) & _
                                   "</td>" & _
                                   "</tr>" & _
                                   "<tr>" & _
                                   "<td colspan='2'>" & _
                                   "Nombre Del Cliente :" & _
                                   "</td>" & _
                                   "<td colspan='2'>" & _
                                   Trim(TxtNomCliente.Text) & _
                                   "</td>" & _
                                   "</tr>" & _
                                   "<tr>" & _
                                   "<td colspan='2'>" & _
                                   "Asunto del Nuevo Caso a Dar Seguimiento :" & _
                                   "</td>" & _
                                   "<td colspan='2'>" & _
                                   Trim(TxtDescripcion.Text) & _
                                   "</td>" & _
                                   "</tr>" & _
                                   "<tr>" & _
                                   "<td colspan='2'>" & _
                                   "Tipo de Caso :" & _
                                   "</td>" & _
                                   "<td colspan='2'>" & _
                                   Trim(CmbTipoCaso.Text) & _
                                   "</td>" & _
                                   "</tr>" & _
                                   "<tr>" & _
                                   "<td colspan='2'>" & _
                                   "Prioridad :" & _
                                   "</td>" & _
                                   "<td colspan='2'>" & _
                                   Trim(CmbPrioridad.Text) & _
                                   "</td>" & _
                                   "</tr>" & _
                                   "<tr>" & _
                                   "<td colspan='2'>" & _
                                   "Caso Creado Por :" & _
                                   "</td>" & _
                                   "<td colspan='2'>" & _
                                   Trim(Glb_NombreUsuario) & _
                                   "</td>" & _
                                   "</tr>" & _
                                   "<tr><td colspan='4' align='center' width='100%'></td></tr>" & _
                                   "<tr><td colspan='4' align='center' width='100%' bgcolor='#40FF00'>" & _
                                   "Caso Asignado A : " & Trim(CmbUsuarioAsignado.Text) & _
                                   "</td></tr>" & _
                                   "</table><hr>", vbCr, "<br>"), vbTab, "<br>")

        Return vMensaje

    End Function
    Private Function EnviarCorreoAltaCaso() As Boolean

        On Error GoTo ys

        Dim vCuerpo As String
        Dim vAsunto As String
        ' The table is passed through MensajeCRM with a heading before it becomes the mail body.
        vCuerpo = MensajeCRM(ArmaCorreoHtml, "Alta De Nuevo Caso de Seguimiento de Servicio al Cliente Midaza")
        ' Mid keeps at most the first 70 characters of the subject.
        vAsunto = Trim(Mid("Alta De Nuevo Caso de Seguimiento de Servicio al Cliente de Midaza", 1, 70))

        ' Set before any later failure, so an error jump to ys leaves the result False.
        EnviarCorreoAltaCaso = False

        Dim mMsg As New Mensaje
        With mMsg
            .eAsunto = vAsunto
            .eCuerpo = vCuerpo
            .eReelevancia = Prioridad.Normal
            ' Sender and recipient addresses are looked up by name: the current user's name and
            ' the assignee's display text, not the selected ID.
            .eDE = DameCorreo(Trim(Glb_NombreUsuario))
            .ePara = DameCorreo(Trim(CmbUsuarioAsignado.Text))
        End With

        Me.Cursor = Cursors.WaitCursor

        ' The function reports success and shows the confirmation only when EnviarCorreo returns
        ' True and CorreoEnviado is also set. Otherwise it returns False with no message.
        If EnviarCorreo(mMsg, "") And CorreoEnviado Then
            EnviarCorreoAltaCaso = True
            MsgBox("El Mail Con la Informacion del Nuevo Caso Asignado Se Envio Correctamente a : " & CmbUsuarioAsignado.Text, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Correo Enviado")
        End If

        Me.Cursor = Cursors.Default

        Exit Function

' Any runtime error after On Error lands here. The cursor is restored so it does not stay as a
' wait cursor, and the error text is shown.
ys:
        Me.Cursor = Cursors.Default
        MsgBox("Ocurrio el Siguiente Error : " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error Al Enviar Mail")

    End Function

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        Dim vEnviarCorreo As String

        ' Date.Today is midnight, so any time on today's date passes this check. Only earlier
        ' calendar days are rejected.
        If DpFechaCreacion.Value < Date.Today Then
            MsgBox("No Puedes Registrar Un Nuevo Caso Con una Fecha Menor a la Fecha Actual, Verifica Fechas",
                   MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fecha de Caso Incorrecto")
            Exit Sub
        End If

        If Trim(TxtIdCliente.Text) = "" Then
            MsgBox("El Id Del Cliente es Obligatirio Para Registrar El Caso, Verifica Informacion",
                   MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Cliente Incorrecto")
            Exit Sub
        End If

        ' The customer must exist in the database, not just be filled in. A count of zero or less
        ' stops the save.
        If ExisteCliente(Trim(TxtIdCliente.Text), "", "") <= 0 Then
            MsgBox("El Cliente Indicado no se Localizao en la Base de Datos, Verifica Informacion",
                   MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Clientes No Existente")
            Exit Sub
        End If

        ' A selected value of 0 is treated as no assignee chosen.
        If CmbUsuarioAsignado.SelectedValue = 0 Or CmbUsuarioAsignado.Items.Count <= 0 Then
            MsgBox("Debes especificar el usuario  Responsable para dar segumiento al Caso ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Verifica la Informacion")
            Exit Sub
        End If

        If Trim(TxtDescripcion.Text) = "" Then
            MsgBox("El Asunto Para El Caso es Obligatorio, Verifica Informacion",
                   MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Asunto de Caso Incorrecto")
            Exit Sub
        End If

        ' The due-date checkbox is sent to InsertaCaso as the text "SI" or "NO". The due date
        ' itself is sent whether or not the box is checked.
        If ChkVence.Checked Then
            vEnviarCorreo = "SI"
        Else
            vEnviarCorreo = "NO"
        End If

        ' Dates are sent as yyyy/MM/dd text, and the audit timestamp also includes the time. The
        ' assignee is sent as the selected value, while the mail uses the displayed name. The
        ' literal 0 arguments are fixed values for this insert.
        If InsertaCaso(Format(DpFechaCreacion.Value, "yyyy/MM/dd"), Trim(Glb_Id_Empresa), Trim(CboSucursal.Text), Trim(TxtIdCliente.Text), Trim("0"),
                          Trim(CmbTipoCaso.Text), Trim(CmbEstatus.Text), 0, Trim(CmbOrigen.Text),
                          Trim(CmbPrioridad.Text), Trim(vEnviarCorreo), Format(DpFechaVence.Value, "yyyy/MM/dd"),
                          Trim(TxtDescripcion.Text), Trim(CmbUsuarioAsignado.SelectedValue), 0,
                          Format(Date.Now, "yyyy/MM/dd HH:mm:ss"), Glb_Usuario) Then

            MsgBox("El Caso se Registro Correctamente", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Caso Registrado")

            ' La Infomarcion Se guardo Correctamente -------------------------------------------------------
            ' Enviar el Correo al Usuario Asignado ----------------------
            If ChkEnviarCorreo.Checked Then
                EnviarCorreoAltaCaso()
            End If
            ' The fields are cleared before the form closes and is disposed.
            Reset()
            Me.Close()
            Me.Dispose()

        End If


    End Sub
    ''' <summary>
    ''' Restores the default values used for a new case. It is called on load, cancel, exit and
    ''' after a successful save.
    ''' </summary>
    Private Sub Reset()

        TxtDescripcion.Text = ""
        TxtMovimiento.Text = ""
        ' This takes today's date only, so the time part of the displayed text is always 00:00:00.
        TxtFum.Text = Format(Date.Today, "dd/MM/yyyy HH:mm:ss")
        TxtUsuario.Text = Trim(Glb_Usuario)
        TxtDescripcion.Text = ""
        ' Today's date is assigned directly, with no time of day.
        DpFechaCreacion.Value = Date.Today
        TxtIdCliente.Text = ""
        TxtNomCliente.Text = ""
        CmbTipoCaso.Text = "INFORMACION"
        CmbEstatus.Text = "ACTIVO"
        CmbOrigen.Text = "TELEFONO"
        CmbPrioridad.Text = "NORMAL"

    End Sub
    Private Sub TxtIdCliente_LostFocus(sender As Object, e As EventArgs) Handles TxtIdCliente.LostFocus

        ' Text that is empty or not numeric clears both the ID and the name, so a name from an
        ' earlier ID never stays on screen.
        If Not IsNumeric(TxtIdCliente.Text) Then
            TxtIdCliente.Text = ""
            TxtNomCliente.Text = ""
            Exit Sub
        End If

        ' The name is always reloaded from the ID, so editing the ID keeps the two in step.
        TxtNomCliente.Text = TraeCliente(Trim(TxtIdCliente.Text))

    End Sub

    Private Sub BtnBuscaCliente_Click(sender As Object, e As EventArgs) Handles BtnBuscaCliente.Click

        ' ShowDialog blocks until the search form closes. The ID is then read from whatever
        ' Glb_IdCliente holds at that point.
        frmSelCliente.ShowDialog()

        TxtIdCliente.Text = Glb_IdCliente

        TxtNomCliente.Text = TraeCliente(Trim(TxtIdCliente.Text))
        ' Moving focus back to the ID box means its later LostFocus check runs again on the picked
        ' value.
        TxtIdCliente.Focus()

    End Sub
    Private Sub cmdCancela_Click(sender As Object, e As EventArgs) Handles cmdCancela.Click
        ' Cancel clears the form but leaves it open for a new entry, unlike the exit button.
        MsgBox("Accion Cancelada", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Accion Cancelada")
        Reset()
        DpFechaCreacion.Focus()
    End Sub
    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click

        Reset()
        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub ChkVence_CheckedChanged(sender As Object, e As EventArgs) Handles ChkVence.CheckedChanged
        ' The due-date picker can be edited only while the due-date box is checked.
        DpFechaVence.Enabled = ChkVence.Checked
    End Sub

    Private Sub frmAltaCasos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Defaults are set before the branch and assignee lists are filled, so the field values
        ' are ready when the lists load.
        Reset()
        pubRellenarCboSucursales(CboSucursal, Glb_Id_Empresa, New String() {Glb_GrupoUsuario, False, 2})
        pubRellenarCboUsuarios(CmbUsuarioAsignado, True)

    End Sub
End Class
