Module dtablesTempoRpts
    Dim dtPedidosAlmacen As New DataTable
    Dim tabledtPedidosSinInv As New DataTable
    Dim tabledtPedidosAlmacen As New DataTable
    Dim tabledtMovtosTaller As New DataTable
    Dim tabledtOCMaquinaria As New DataTable
End Module
