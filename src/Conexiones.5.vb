Imports System.Data.SqlClient

''' <summary>
''' Catalogos de maquinaria (marcas, tipos, modelos) para los combos, y el IVA del tipo de maquinaria.
''' </summary>
Partial Module Conexiones

    ''' <summary>
    ''' Llena el combo con las marcas (Id / Marca). Con Todos, el primer renglon es 0 "TODAS".
    ''' </summary>
    Public Sub CargaMarcasMaquinaria(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        Dim Da As New SqlDataAdapter("SELECT Id_Marca AS Id, Marca FROM Marcas ORDER BY Marca", Glb_cnnServer)
        LlenaComboMaquinaria(Cbo, Da, "Marca", IIf(Todos, "TODAS", ""))
    End Sub

    ''' <summary>
    ''' Llena el combo con los tipos de maquinaria (Id / TipoMaquinaria). Con Todos, el primer renglon es 0 "TODOS".
    ''' </summary>
    Public Sub CargaTiposMaquinaria(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        Dim Da As New SqlDataAdapter("SELECT Id_TipoMaquinaria AS Id, TipoMaquinaria FROM TipoMaquinaria ORDER BY TipoMaquinaria", Glb_cnnServer)
        LlenaComboMaquinaria(Cbo, Da, "TipoMaquinaria", IIf(Todos, "TODOS", ""))
    End Sub

    ''' <summary>
    ''' Llena el combo con los modelos (Id / Modelo) del tipo y la marca dados; un tipo o marca vacio o 0
    ''' no filtra. Con Todos, el primer renglon es 0 "TODOS".
    ''' </summary>
    Public Sub CargaModelosMaquinaria(ByVal Cbo As ComboBox, ByVal Tipo As Object, ByVal Marca As Object, ByVal Todos As Boolean)
        Dim iTipo As Integer = Val(Convert.ToString(Tipo))
        Dim iMarca As Integer = Val(Convert.ToString(Marca))
        Dim Sql As String = "SELECT Id_Modelo AS Id, Modelo FROM ModeloMaquinaria WHERE 1 = 1"
        If iTipo > 0 Then Sql += " AND Id_TipoMaquinaria = @Tipo"
        If iMarca > 0 Then Sql += " AND Id_Marca = @Marca"
        Dim Da As New SqlDataAdapter(Sql & " ORDER BY Modelo", Glb_cnnServer)
        Da.SelectCommand.Parameters.AddWithValue("@Tipo", iTipo)
        Da.SelectCommand.Parameters.AddWithValue("@Marca", iMarca)
        LlenaComboMaquinaria(Cbo, Da, "Modelo", IIf(Todos, "TODOS", ""))
    End Sub

    Private Sub LlenaComboMaquinaria(ByVal Cbo As ComboBox, ByVal Da As SqlDataAdapter, ByVal Campo As String, ByVal Todos As String)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        If Todos <> "" Then
            Dim Renglon As DataRow = Dt.NewRow
            Renglon("Id") = 0
            Renglon(Campo) = Todos
            Dt.Rows.InsertAt(Renglon, 0)
        End If
        Cbo.DisplayMember = Campo
        Cbo.ValueMember = "Id"
        Cbo.DataSource = Dt
    End Sub

    ''' <summary>
    ''' El IVA (texto) del tipo de maquinaria; "0" si el tipo no existe.
    ''' </summary>
    Public Function TraerIVA_TipoMaquinaria(ByVal Id_TipoMaquinaria As Integer) As String
        Dim Cmd As New SqlCommand("SELECT IVA FROM TipoMaquinaria WHERE Id_TipoMaquinaria = @Id", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id", Id_TipoMaquinaria)
        Dim Valor As Object = Cmd.ExecuteScalar
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return "0"
        Return Trim(CStr(Valor))
    End Function
End Module
