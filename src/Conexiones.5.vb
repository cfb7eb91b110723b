''' <summary>
''' Catalogos de maquinaria (marcas, tipos, modelos) para los combos, y el IVA del tipo de maquinaria.
''' </summary>
Partial Module Conexiones

    ''' <summary>
    ''' Marcas (Id_Marca / Marca); con Todos el primer renglon es 0 "TODAS".
    ''' </summary>
    Public Sub CargaMarcasMaquinaria(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        LigaCombo(Cbo, LeeTablaParam("SELECT Id_Marca, Marca FROM Marcas ORDER BY Marca"), "Marca", "Id_Marca", IIf(Todos, "TODAS", ""))
    End Sub

    ''' <summary>
    ''' Tipos de maquinaria (Id_TipoMaquinaria / TipoMaquinaria); con Todos el primer renglon es 0 "TODOS".
    ''' </summary>
    Public Sub CargaTiposMaquinaria(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        LigaCombo(Cbo, LeeTablaParam("SELECT Id_TipoMaquinaria, TipoMaquinaria FROM TipoMaquinaria ORDER BY TipoMaquinaria"), "TipoMaquinaria", "Id_TipoMaquinaria", IIf(Todos, "TODOS", ""))
    End Sub

    ''' <summary>
    ''' Modelos (Id_Modelo / Modelo) del tipo y la marca dados; un tipo o marca vacio o 0 no filtra.
    ''' Con Todos el primer renglon es 0 "TODOS".
    ''' </summary>
    Public Sub CargaModelosMaquinaria(ByVal Cbo As ComboBox, ByVal Tipo As Object, ByVal Marca As Object, ByVal Todos As Boolean)
        Dim iTipo As Integer = Val(Convert.ToString(Tipo))
        Dim iMarca As Integer = Val(Convert.ToString(Marca))
        Dim Sql As String = "SELECT Id_Modelo, Modelo FROM ModeloMaquinaria WHERE 1 = 1"
        If iTipo > 0 Then Sql += " AND Id_TipoMaquinaria = @p0"
        If iMarca > 0 Then Sql += " AND Id_Marca = @p1"
        LigaCombo(Cbo, LeeTablaParam(Sql & " ORDER BY Modelo", iTipo, iMarca), "Modelo", "Id_Modelo", IIf(Todos, "TODOS", ""))
    End Sub

    ''' <summary>
    ''' El IVA (texto) del tipo de maquinaria; "0" si el tipo no existe.
    ''' </summary>
    Public Function TraerIVA_TipoMaquinaria(ByVal Id_TipoMaquinaria As Integer) As String
        Dim Dt As DataTable = LeeTablaParam("SELECT IVA FROM TipoMaquinaria WHERE Id_TipoMaquinaria = @p0", Id_TipoMaquinaria)
        If Dt.Rows.Count = 0 Then Return "0"
        Return Trim(CStr(Dt.Rows(0)("IVA")))
    End Function
End Module
