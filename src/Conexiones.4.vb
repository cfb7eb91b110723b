Imports System.Data.SqlClient

''' <summary>
''' Look-ups of the mechanics' logbook and the tool assignment.
''' </summary>
Partial Module Conexiones

    ''' <summary>
    ''' The logbook classifications (value Id_ClasificacionBitacora); with Todos the first item is
    ''' TODAS with value 0, which FrmBitacora reads as no classification filter.
    ''' </summary>
    Public Sub CargaClasificacionBitacora(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        LigaCombo(Cbo, LeeTablaParam("SELECT Id_ClasificacionBitacora, Descripcion FROM ClasificacionBitacora ORDER BY Id_ClasificacionBitacora"),
                  "Descripcion", "Id_ClasificacionBitacora", IIf(Todos, "TODAS", ""))
    End Sub

    ''' <summary>
    ''' The tool's stock in the branch (code) and what of it is not assigned to that branch's
    ''' employees: (0) existencia, (1) disponible.
    ''' </summary>
    Public Function traeExistenciaHerramienta(ByVal Articulo As String, ByVal Sucursal As String) As String()
        Dim Dt As DataTable = LeeTablaParam("SELECT Coalesce((SELECT Existencia FROM alm.ExistenciasHerramienta WHERE Articulo = @p0 AND Id_Sucursal = @p1), 0) AS Existencia," &
                                            " Coalesce((SELECT SUM(A.Cantidad) FROM AsigHerramienta A INNER JOIN Nom_Empleados E ON E.Id_Empleado = A.Id_Empleado" &
                                            " WHERE A.Id_Articulo = @p0 AND E.Id_Sucursal = @p1 AND A.Estatus = 1), 0) AS Asignada", Trim(Articulo), Trim(Sucursal))
        Dim Existencia As Double = CDbl(Dt.Rows(0)("Existencia"))
        Return New String() {CStr(Existencia), CStr(Existencia - CDbl(Dt.Rows(0)("Asignada")))}
    End Function
End Module
