''' <summary>
''' Typed DataSet of the store's reports: the columns the forms fill row by row (text, except the
''' raw values marked Object).
''' </summary>
Public Class dsAlmacen
    Inherits DataSet

    ''' <summary>
    ''' Each instance builds its own columns in the constructor, in the order listed, so rows added
    ''' with a value array map by position.
    ''' </summary>
    Public Class dtPedidosAlmacenDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("dtPedidosAlmacen")
            For Each Columna As String In {"Id_Empresa", "Taller", "Almacen", "Movimiento", "Folio", "FechaRecepcion", "Id_Maquinaria", "TipoMaquinaria", "Marca", "Modelo",
                                           "Serie", "Id_Cliente", "Cliente", "DirCliente", "RFC_Cli", "Concepto", "NombreEmpresa", "CiudadEmpresa", "DireccionEmpresa", "RFCEmpresa",
                                           "TelefonoEmpresa", "Mecanico", "Caso", "FechaPedido", "Pedido", "Articulo", "Descripcion", "Cantidad", "Entregada", "Pendiente",
                                           "Devuelta", "Precio", "Impuesto", "Importe", "Solicita", "Autorizo", "Autorizacion"}
                ' Only Id_Maquinaria keeps the raw value as Object, so it can hold a number or
                ' DBNull; every other field, amounts included, is stored as text.
                Columns.Add(Columna, If(Columna = "Id_Maquinaria", GetType(Object), GetType(String)))
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Shares its table name with dsTaller's dtMovtosTallerDataTable but declares its columns up
    ''' front instead of taking them from a reader.
    ''' </summary>
    Public Class dtMovtosTallerDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("dtMovtosTaller")
            For Each Columna As String In {"Empresa", "Sucursal_Taller", "Sucursal_Proveedor", "Movimiento", "Folio", "TipoServicio", "Caso", "EstatusServicio", "FechaRecepcion", "Id_Maquinaria",
                                           "TipoMaquinaria", "Marca", "Modelo", "Serie", "Id_Cliente", "Cliente", "Mecanico", "Concepto", "TipoPedido", "FechaPedido",
                                           "Estatus", "Pedido", "Articulo", "Descripcion", "Cantidad", "costo", "ImporteCosto", "ImpIvaCosto", "PrecioVenta", "ImportePrecioVenta",
                                           "ImpIvaPrecioVenta", "SubtotalCosto", "SubtotalPrecioVenta", "Recibio", "Cotizacion", "Factura"}
                ' Four columns take Object here: Id_Maquinaria, Cantidad, Cotizacion and Factura;
                ' costs and prices stay text.
                Columns.Add(Columna, If({"Id_Maquinaria", "Cantidad", "Cotizacion", "Factura"}.Contains(Columna), GetType(Object), GetType(String)))
            Next
        End Sub
    End Class
End Class
