Public Class ServicioTallerTests
    ''' <summary>
    ''' The form as the program opens it: from the menu of the main window, the default instance
    ''' the program starts (the form reads the company from MdiPrincipal.CboEmpresas).
    ''' </summary>
    Private Function Abrir() As FrmServicioTaller
        Dim Mdi = dalneZa.My.MyProject.Forms.MdiPrincipal
        If Not Mdi.Visible Then Mdi.Show()
        Application.DoEvents()
        For Each Hija In Mdi.MdiChildren.OfType(Of FrmServicioTaller).ToList
            Hija.Close()
        Next
        Mdi.Menu.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = "Servicios de Taller").PerformClick()
        Application.DoEvents()
        Return Mdi.MdiChildren.OfType(Of FrmServicioTaller).Last
    End Function

    Private Function Boton(forma As Form, nombre As String) As Button
        Return CType(forma.Controls.Find(nombre, True).First, Button)
    End Function

    Private Function Fila(forma As FrmServicioTaller, movimiento As String) As DataGridViewRow
        Return forma.GridServicios.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColMovimiento").Value) = movimiento)
    End Function

    <Fact>
    Public Sub ListaLosServiciosDeLaEmpresaConSusFiltros()
        Dim Forma = Abrir()
        Responder()
        Boton(Forma, "CmdRefrescar").PerformClick()
        Assert.Empty(Mensajes)
        Dim R = Fila(Forma, "ST0100000081")
        Assert.Equal("IM--81", R.Cells("ColCheckList").Value)
        Assert.Equal("PRE-FACTURAR", R.Cells("ColFacturar").Value)
        Assert.Equal("--", Fila(Forma, "ST0100000082").Cells("ColCheckList").Value)
        For Each Tipo In {Forma.chk_SeFacturable, Forma.chk_SePropio, Forma.chk_SeReproceso, Forma.chk_SeConcesion, Forma.chk_SePDI, Forma.chk_VtaAnticipada}
            Tipo.Checked = False
        Next
        Boton(Forma, "CmdRefrescar").PerformClick()
        Assert.Empty(Mensajes)
        Assert.All(Forma.GridServicios.Rows.Cast(Of DataGridViewRow), Sub(x) Assert.Equal("GARANTIA", x.Cells("ColTipoServicio").Value))
        Assert.Contains("(" & Forma.GridServicios.Rows.Count & ") Registros Encontrados", Forma.Text)
        Forma.Close()
    End Sub
End Class
