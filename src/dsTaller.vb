''' <summary>
''' Typed DataSet of the workshop reports. Its tables are filled with Load(reader), so each takes
''' its columns from the reader.
''' </summary>
Public Class dsTaller
    Inherits DataSet

    Public Class dtInspeccionDiariaDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("dtInspeccionDiaria")
        End Sub
    End Class

    Public Class dtMovtoMaquinariaDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("dtMovtoMaquinaria")
        End Sub
    End Class

    Public Class dtMovtosTallerDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("dtMovtosTaller")
        End Sub
    End Class

    Public Class dtOrdenServicioDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("dtOrdenServicio")
        End Sub
    End Class
End Class
