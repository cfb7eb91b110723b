Imports System.Data.SqlClient

''' <summary>
''' The inspection checklist of a machine (InspeccionMaq) for the movement that opens it, shown only.
''' The caller fills the origin (lbl_Origen, lblMovimientoOrigen, lblTipo), the machine's texts,
''' txtSerie and txtFolio of the checklist, and txtAccion (3: show it).
''' </summary>
Public Class FrmInspeccionMaquinaria

    ''' <summary>
    ''' Each time the form is shown (the default instance is shown again and again) the checklist
    ''' is read anew.
    ''' </summary>
    Private Sub FrmInspeccionMaquinaria_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then TraerInspeccion()
    End Sub

    ''' <summary>
    ''' Reads the checklist by its serie and folio, or, when the caller has no folio, the one of the
    ''' movement and type of origin. Leaves the fields empty when there is none.
    ''' </summary>
    Private Sub TraerInspeccion()
        On Error GoTo ErrFunc
        Dim Sql As String = ""
        Sql &= " Select I.Serie, I.Folio, I.Fecha, Coalesce(I.Horas,0) as Horas, Coalesce(I.TipoTransporte,'') as TipoTransporte,"
        Sql &= " Coalesce(I.Transporte,'') as Transporte, Coalesce(I.Placas,'') as Placas, Coalesce(I.Chofer,'') as Chofer,"
        Sql &= " Coalesce(I.DeDir,'') as DeDir, Coalesce(I.DeCiudad,'') as DeCiudad, Coalesce(I.DeEdo,'') as DeEdo, Coalesce(I.DePais,'') as DePais,"
        Sql &= " Coalesce(I.A,'') as A, Coalesce(I.ADir,'') as ADir, Coalesce(I.ACiudad,'') as ACiudad, Coalesce(I.AEdo,'') as AEdo, Coalesce(I.APais,'') as APais,"
        Sql &= " Coalesce(E.Nombre,'') as Responsable"
        Sql &= " From InspeccionMaq I"
        Sql &= " left join Folios_InspeccionMAQ F on F.Serie = I.Serie and F.Folio = I.Folio"
        Sql &= " left join Nom_Empleados E on E.Id_Empleado = F.Id_Empleado"
        Dim Cmd As New SqlCommand("", Glb_cnnServer)
        If Val(txtFolio.Text) > 0 Then
            Sql &= " Where I.Serie = @Serie and I.Folio = @Folio"
            Cmd.Parameters.AddWithValue("@Serie", Trim(txtSerie.Text))
            Cmd.Parameters.AddWithValue("@Folio", CInt(Val(txtFolio.Text)))
        Else
            Sql &= " Where I.Movimiento = @Movimiento and I.Tipo = @Tipo"
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(lblMovimientoOrigen.Text))
            Cmd.Parameters.AddWithValue("@Tipo", Trim(lblTipo.Text))
        End If
        Cmd.CommandText = Sql

        dpFecha.Value = Now.Date
        For Each Txt As TextBox In {txtResponsable, txtHoras, txtTipoTransporte, txtTransporte, txtPlacas, txtChofer, txtDeDir, txtDeCiudad, txtDeEdo, txtDePais, txtA, txtADir, txtACiudad, txtAEdo, txtAPais}
            Txt.Text = ""
        Next
        Me.Text = "Check List de Inspeccion de Maquinaria (Sin Check List registrado)"

        Dim Rs As SqlDataReader = Cmd.ExecuteReader
        If Rs.Read Then
            txtSerie.Text = Trim(Rs!Serie)
            txtFolio.Text = Rs!Folio
            dpFecha.Value = Rs!Fecha
            txtResponsable.Text = Trim(Rs!Responsable)
            txtHoras.Text = Rs!Horas
            txtTipoTransporte.Text = Trim(Rs!TipoTransporte)
            txtTransporte.Text = Trim(Rs!Transporte)
            txtPlacas.Text = Trim(Rs!Placas)
            txtChofer.Text = Trim(Rs!Chofer)
            txtDeDir.Text = Trim(Rs!DeDir)
            txtDeCiudad.Text = Trim(Rs!DeCiudad)
            txtDeEdo.Text = Trim(Rs!DeEdo)
            txtDePais.Text = Trim(Rs!DePais)
            txtA.Text = Trim(Rs!A)
            txtADir.Text = Trim(Rs!ADir)
            txtACiudad.Text = Trim(Rs!ACiudad)
            txtAEdo.Text = Trim(Rs!AEdo)
            txtAPais.Text = Trim(Rs!APais)
            Me.Text = "Check List de Inspeccion de Maquinaria " & Trim(txtSerie.Text) & "-" & Trim(txtFolio.Text)
        End If
        Rs.Close()
        Exit Sub
ErrFunc:
        MsgBox(Err.Description, vbOKOnly, "Error (TraerInspeccion)")
    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Close()
    End Sub
End Class
