''' <summary>
''' Typed DataSet of the service-case (CRM) reports: the columns the forms fill row by row (text,
''' except the raw values marked Object).
''' </summary>
Public Class dsControlTaldedex
    Inherits DataSet

    Public Class dtCasosServicioResumidoDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("dtCasosServicioResumido")
            For Each Columna As String In {"FolioCaso", "ServicioTaller", "FechaAltaCaso", "Empresa", "Sucursal_Taller", "Sucursal_Proveedor", "Id_Cliente", "Cliente", "Id_Maquinaria", "TipoMaquinaria",
                                           "Marca", "Modelo", "Serie", "ConceptoServicio", "FechaRecepcion", "EstatusCaso", "Genera", "Responsable", "Mecanico", "Factura",
                                           "Cotizacion", "Art_Totales", "Art_Pendientes", "Art_enCotizacion", "Art_Facturados"}
                Columns.Add(Columna, If({"Id_Maquinaria", "Factura", "Cotizacion", "Art_Totales", "Art_Pendientes", "Art_enCotizacion", "Art_Facturados"}.Contains(Columna), GetType(Object), GetType(String)))
            Next
        End Sub
    End Class
End Class
