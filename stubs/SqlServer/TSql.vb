' Stand-in for SQL Server's client (System.Data.SqlClient): the T-SQL the program sends, rewritten for
' PostgreSQL before Npgsql runs it. What is plainer as a function or operator (text + text, GETDATE,
' LEN, YEAR/MONTH/DAY, DATEDIFF) is in tsql.sql, loaded into the database.
Imports System.Collections.Generic
Imports System.Text.RegularExpressions

Namespace Global.System.Data.SqlClient

    ''' <summary>
    ''' Rewrites of T-SQL into PostgreSQL. Each rewrite works on the text with its string literals (and
    ''' quoted names) hidden, so nothing inside quotes is ever changed.
    ''' </summary>
    Friend NotInheritable Class TSql

        Private Const Opciones As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant

        ''' <summary>
        ''' The text ready for PostgreSQL. Each @Name becomes @pN, N being its place in Nombres (a name
        ''' used twice keeps one place; names are compared without regard to case).
        ''' </summary>
        Friend Shared Function Traduce(ByVal Sql As String, ByVal Nombres As List(Of String)) As String
            Dim Literales As New List(Of String)
            Dim Texto As String = OcultaLiterales(Sql, Literales)
            Texto = InsertSinInto(Texto)
            Texto = DeleteSinFrom(Texto)
            Texto = LikeSinMayusculas(Texto)
            Texto = ParteDeFecha(Texto)
            Texto = ConvertACast(Texto)
            Texto = CoalesceVacio(Texto, Literales)
            Texto = ComparaConVacio(Texto, Literales)
            Texto = TopALimit(Texto)
            Texto = Parametros(Texto, Nombres)
            Return Regex.Replace(Texto, ChrW(1) & "(\d+)" & ChrW(2), Function(m) Literales(CInt(m.Groups(1).Value)))
        End Function

        ''' <summary>
        ''' Puts a marker (chr 1, number, chr 2) in place of each '...' literal and "..." name, keeping them.
        ''' </summary>
        Private Shared Function OcultaLiterales(ByVal Sql As String, ByVal Literales As List(Of String)) As String
            Return Regex.Replace(Sql, "'(?:[^']|'')*'|""[^""]*""",
                                 Function(m)
                                     Literales.Add(m.Value)
                                     Return ChrW(1) & (Literales.Count - 1) & ChrW(2)
                                 End Function)
        End Function

        ''' <summary>
        ''' INSERT Tabla (...) / INSERT Tabla VALUES → INSERT INTO Tabla ...
        ''' </summary>
        Private Shared Function InsertSinInto(ByVal Texto As String) As String
            Return Regex.Replace(Texto, "\bINSERT\s+(?!INTO\b)", "INSERT INTO ", Opciones)
        End Function

        ''' <summary>
        ''' DELETE Tabla WHERE ... → DELETE FROM Tabla WHERE ...
        ''' </summary>
        Private Shared Function DeleteSinFrom(ByVal Texto As String) As String
            Return Regex.Replace(Texto, "\bDELETE\s+(?!FROM\b)", "DELETE FROM ", Opciones)
        End Function

        ''' <summary>
        ''' LIKE → ILIKE: SQL Server's collation ignores case in LIKE.
        ''' </summary>
        Private Shared Function LikeSinMayusculas(ByVal Texto As String) As String
            Return Regex.Replace(Texto, "\bLIKE\b", "ILIKE", Opciones)
        End Function

        ''' <summary>
        ''' DATEDIFF(minute, ...) → DATEDIFF('minute', ...): the function in tsql.sql takes the date part
        ''' as text.
        ''' </summary>
        Private Shared Function ParteDeFecha(ByVal Texto As String) As String
            Return Regex.Replace(Texto, "\b(DATEDIFF)\s*\(\s*(\w+)\s*,", "$1('$2',", Opciones)
        End Function

        ''' <summary>
        ''' CONVERT(type, x) → CAST(x AS type).
        ''' </summary>
        Private Shared Function ConvertACast(ByVal Texto As String) As String
            Dim Hallados As MatchCollection = Regex.Matches(Texto, "\bCONVERT\s*\(", Opciones)
            ' From the last to the first, so a CONVERT inside another is rewritten first.
            For i As Integer = Hallados.Count - 1 To 0 Step -1
                Dim Inicio As Integer = Hallados(i).Index
                Dim Fin As Integer = FinDeNivel(Texto, Hallados(i).Index + Hallados(i).Length)
                Dim Args As List(Of String) = PartesPorComa(Texto.Substring(Hallados(i).Index + Hallados(i).Length, Fin - Hallados(i).Index - Hallados(i).Length))
                Texto = Texto.Substring(0, Inicio) & "CAST(" & Args(1) & " AS " & TipoPostgres(Args(0)) & ")" & Texto.Substring(Fin + 1)
            Next
            Return Texto
        End Function

        ''' <summary>
        ''' x <> '' and x = '' (not the assignment after SET or a comma) → CAST(x AS text) <> '': T-SQL
        ''' compares a number with '' (as 0), where PostgreSQL rejects '' as a number.
        ''' </summary>
        Private Shared Function ComparaConVacio(ByVal Texto As String, ByVal Literales As List(Of String)) As String
            Return Regex.Replace(Texto, "(?<![\w.]|\bSET\s+|,\s*)([\w.]+)\s*(<>|=)\s*(" & ChrW(1) & "(\d+)" & ChrW(2) & ")",
                                 Function(m) If(Literales(CInt(m.Groups(4).Value)) = "''", "CAST(" & m.Groups(1).Value & " AS text) " & m.Groups(2).Value & " " & m.Groups(3).Value, m.Value), Opciones)
        End Function

        ''' <summary>
        ''' COALESCE(x, '') → coalesce_vacio(x) (tsql.sql): T-SQL turns '' into x's type (0 for a number,
        ''' 1900-01-01 for a date), where PostgreSQL rejects '' as a number or a date.
        ''' </summary>
        Private Shared Function CoalesceVacio(ByVal Texto As String, ByVal Literales As List(Of String)) As String
            Dim Hallados As MatchCollection = Regex.Matches(Texto, "\bCOALESCE\s*\(", Opciones)
            For i As Integer = Hallados.Count - 1 To 0 Step -1
                Dim Desde As Integer = Hallados(i).Index + Hallados(i).Length
                Dim Fin As Integer = FinDeNivel(Texto, Desde)
                Dim Args As List(Of String) = PartesPorComa(Texto.Substring(Desde, Fin - Desde))
                Dim Ultimo As Match = Regex.Match(Args(Args.Count - 1).Trim, "^" & ChrW(1) & "(\d+)" & ChrW(2) & "$")
                If Args.Count = 2 AndAlso Ultimo.Success AndAlso Literales(CInt(Ultimo.Groups(1).Value)) = "''" Then
                    Texto = Texto.Substring(0, Hallados(i).Index) & "coalesce_vacio(" & Args(0) & ")" & Texto.Substring(Fin + 1)
                End If
            Next
            Return Texto
        End Function

        ''' <summary>
        ''' The PostgreSQL type for a T-SQL type name.
        ''' </summary>
        Private Shared Function TipoPostgres(ByVal Tipo As String) As String
            Dim m As Match = Regex.Match(Tipo.Trim, "^(\w+)\s*(\(\s*(\w+)\s*(,\s*\d+\s*)?\))?$")
            Dim Largo As String = m.Groups(3).Value
            Select Case m.Groups(1).Value.ToLowerInvariant
                Case "varchar", "nvarchar", "char", "nchar"
                    If Largo = "" Then Return "varchar(30)" ' T-SQL's length when none is given
                    If Largo.ToLowerInvariant = "max" Then Return "text"
                    Return "varchar(" & Largo & ")"
                Case "datetime", "smalldatetime", "datetime2" : Return "timestamp"
                Case "decimal", "numeric" : Return "numeric" & m.Groups(2).Value
                Case "money" : Return "numeric(19,4)"
                Case "float" : Return "float8"
                Case "real" : Return "float4"
                Case "tinyint" : Return "smallint"
                Case "bit" : Return "int"
                Case Else : Return Tipo.Trim
            End Select
        End Function

        ''' <summary>
        ''' SELECT [DISTINCT] TOP n ... → SELECT [DISTINCT] ... LIMIT n, the LIMIT at the end of the same
        ''' query (before the parenthesis that closes a subquery, or at the end of the text).
        ''' </summary>
        Private Shared Function TopALimit(ByVal Texto As String) As String
            Dim Hallados As MatchCollection = Regex.Matches(Texto, "\bSELECT(\s+DISTINCT)?\s+TOP\s*\(?\s*(\d+)\s*\)?", Opciones)
            ' From the last to the first, so the places of the earlier ones stay as found.
            For i As Integer = Hallados.Count - 1 To 0 Step -1
                Dim m As Match = Hallados(i)
                Dim Fin As Integer = FinDeNivel(Texto, m.Index + m.Length)
                Texto = Texto.Substring(0, Fin) & " LIMIT " & m.Groups(2).Value & " " & Texto.Substring(Fin)
                Texto = Texto.Substring(0, m.Index) & "SELECT" & m.Groups(1).Value & " " & Texto.Substring(m.Index + m.Length)
            Next
            Return Texto
        End Function

        ''' <summary>
        ''' Where the level of parentheses that is open at Desde ends: the place of its closing parenthesis,
        ''' of a ; at that level, or the end of the text.
        ''' </summary>
        Private Shared Function FinDeNivel(ByVal Texto As String, ByVal Desde As Integer) As Integer
            Dim Nivel As Integer = 0
            For i As Integer = Desde To Texto.Length - 1
                Select Case Texto(i)
                    Case "("c : Nivel += 1
                    Case ")"c
                        If Nivel = 0 Then Return i
                        Nivel -= 1
                    Case ";"c
                        If Nivel = 0 Then Return i
                End Select
            Next
            Return Texto.Length
        End Function

        ''' <summary>
        ''' The arguments of a call, split at the commas outside parentheses.
        ''' </summary>
        Private Shared Function PartesPorComa(ByVal Texto As String) As List(Of String)
            Dim Partes As New List(Of String)
            Dim Nivel As Integer = 0, Desde As Integer = 0
            For i As Integer = 0 To Texto.Length - 1
                If Texto(i) = "("c Then Nivel += 1
                If Texto(i) = ")"c Then Nivel -= 1
                If Texto(i) = ","c AndAlso Nivel = 0 Then
                    Partes.Add(Texto.Substring(Desde, i - Desde))
                    Desde = i + 1
                End If
            Next
            Partes.Add(Texto.Substring(Desde))
            Return Partes
        End Function

        ''' <summary>
        ''' @Name → @pN (Npgsql's placeholders), N the name's place in Nombres. @@ is left alone.
        ''' </summary>
        Private Shared Function Parametros(ByVal Texto As String, ByVal Nombres As List(Of String)) As String
            Return Regex.Replace(Texto, "(?<![@\w])@(\w+)",
                                 Function(m)
                                     Dim i As Integer = Nombres.FindIndex(Function(n) String.Equals(n, m.Groups(1).Value, StringComparison.OrdinalIgnoreCase))
                                     If i < 0 Then
                                         Nombres.Add(m.Groups(1).Value)
                                         i = Nombres.Count - 1
                                     End If
                                     Return "@p" & i
                                 End Function)
        End Function
    End Class

End Namespace
