Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine

Public Class ReportesTests
    <Fact>
    Public Sub FrmReporteMuestraRenglonesYFormulas()
        Dim Tabla As New dsControlTaldedex.dtCasosServicioResumidoDataTable
        Dim Renglon = Tabla.NewRow
        Renglon("FolioCaso") = "C-17"
        Renglon("Cliente") = "CONSTRUCTORA ALFA"
        Renglon("Art_Totales") = 3
        Tabla.Rows.Add(Renglon)
        Dim Reporte As New ReportDocument
        Reporte.Load("Rpt" & "\" & "rptCasosServicioResumido.rpt")
        Reporte.DataDefinition.FormulaFields.Item("GLb_NombreEmpresa").Text = "'Maquinaria del Norte'"
        Reporte.SetDataSource(Tabla)

        Dim Forma As New FrmReporte
        Forma.Visor.ReportSource = Reporte
        Forma.Show()
        Application.DoEvents()

        Dim Grid = CType(Forma.Visor.Controls("Grid"), DataGridView)
        Assert.Equal(1, Grid.Rows.Count)
        Assert.Equal("C-17", Grid.Rows(0).Cells("FolioCaso").Value)
        Assert.Equal("CONSTRUCTORA ALFA", Grid.Rows(0).Cells("Cliente").Value)
        Assert.Equal(3, Grid.Rows(0).Cells("Art_Totales").Value)
        Dim Encabezado = Forma.Visor.Controls("Encabezado").Text
        Assert.Contains("rptCasosServicioResumido.rpt", Encabezado)
        Assert.Contains("GLb_NombreEmpresa = 'Maquinaria del Norte'", Encabezado)
        Forma.Close()
    End Sub

    <Fact>
    Public Sub ExportaraExcelEscribeLasCeldasDelGrid()
        Dim Forma As New Form
        Dim Grid As New DataGridView With {.AllowUserToAddRows = False}
        Forma.Controls.Add(Grid)
        Grid.Columns.Add("Clave", "Clave")
        Grid.Columns.Add("Oculta", "Oculta")
        Grid.Columns.Add("Nombre", "Nombre")
        Grid.Columns("Oculta").Visible = False
        Grid.Rows.Add("000001", "x", "Constructora Alfa")
        Grid.Rows.Add("000002", "y", "Agricola Beta")
        Forma.Show()
        Dim Antes = Now.AddSeconds(-1)

        ExportaraExcel(Grid, Forma, "")

        Dim Archivo = New DirectoryInfo(Excel.Application.Carpeta).GetFiles("*.xls").Where(Function(a) a.LastWriteTime >= Antes).OrderBy(Function(a) a.LastWriteTime).Last
        Assert.Equal({"Clave" & vbTab & "Nombre", "000001" & vbTab & "Constructora Alfa", "000002" & vbTab & "Agricola Beta"}, File.ReadAllLines(Archivo.FullName))
        Forma.Close()
    End Sub
End Class
