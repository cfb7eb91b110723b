' Windows form that lists the labour commissions of workshop mechanics for one employee, date
' range and currency, with a totals row and summary amounts. When the form loads, it builds the
' typed schema of a detail table that lives as long as the form. Each refresh clears that table
' and loads it from Conexiones.sp_ComisionesMO. It then copies every row into the unbound grid as
' formatted text. An employee picker and a lost-focus lookup fill the employee id and name fields
' that the refresh reads.
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports dalneZa.NetVariables
Imports dalneZa.Conexiones
Imports dalneZa.Utileria
Imports CrystalDecisions.CrystalReports.Engine


Public Class frmComisionesMecanicosTaller

    Dim EstatusEmp As String
    Dim CveEmpleado As String
    ''' <summary>
    ''' Kept for the life of the form and reused by every refresh, so its columns are created once
    ''' and only its rows are cleared each time.
    ''' </summary>
    Private dtDetalleComisiones As New DataTable("DetalleComisiones")


    ''' <summary>
    ''' The schema has to exist before the first refresh, because RellenaGrid loads into this table
    ''' and runs Compute sums over its column names.
    ''' </summary>
    Private Sub frmComisionesMecanicosTaller_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormateaGrid()
        CrearDtDetalle()
    End Sub

    ''' <summary>
    ''' The column types let Compute("SUM(...)") add numbers rather than strings, and DataTable.Load
    ''' matches reader fields to these columns by name. A second call would raise a duplicate-column
    ''' error, so this runs only from the Load handler.
    ''' </summary>
    Sub CrearDtDetalle()

        dtDetalleComisiones.Columns.Add("TipoServicio", GetType(String))
        dtDetalleComisiones.Columns.Add("Caso", GetType(String))
        dtDetalleComisiones.Columns.Add("Movimiento", GetType(String))
        dtDetalleComisiones.Columns.Add("Id_MO", GetType(Integer))
        dtDetalleComisiones.Columns.Add("Fecha", GetType(Date))
        dtDetalleComisiones.Columns.Add("Articulo", GetType(String))
        dtDetalleComisiones.Columns.Add("Descripcion", GetType(String))
        dtDetalleComisiones.Columns.Add("HorasReales", GetType(Decimal))
        dtDetalleComisiones.Columns.Add("HorasFacturables", GetType(Decimal))
        dtDetalleComisiones.Columns.Add("PrecioMOServicio", GetType(Double))
        dtDetalleComisiones.Columns.Add("ImporteMOServicio", GetType(Double))
        dtDetalleComisiones.Columns.Add("TotalMOServicio", GetType(Double))
        dtDetalleComisiones.Columns.Add("Facturas", GetType(String))
        dtDetalleComisiones.Columns.Add("Clasificacion", GetType(String))
        dtDetalleComisiones.Columns.Add("Tipo", GetType(String))
        dtDetalleComisiones.Columns.Add("FacturaActual", GetType(String))
        dtDetalleComisiones.Columns.Add("FacturaAnterior", GetType(String))
        dtDetalleComisiones.Columns.Add("HorasFacturadas", GetType(Decimal))
        dtDetalleComisiones.Columns.Add("PrecioUnitario", GetType(Double))
        dtDetalleComisiones.Columns.Add("ImporteMOFactura", GetType(Double))
        dtDetalleComisiones.Columns.Add("TotalMOFactura", GetType(Double))
        dtDetalleComisiones.Columns.Add("Comision", GetType(Double))


    End Sub


    Private Sub frmComisionesMecanicosTaller_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Any exception from the two height assignments is skipped, and the next line still runs.
        On Error Resume Next

        SSTab.Height = Me.Height - 40
        ' The grid takes the tab's height minus the filter frame and a 40-pixel margin, so it
        ' stays below the filters as the form grows or shrinks.
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40

    End Sub


    ' AL PRINCIPIO ESTABLECER EL GRID
    Private Sub FormateaGrid()

    End Sub

    ' Rutina para generar el reporte del catalogo de empleados
    Private Sub BtnReporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReporte.Click
        MsgBox("Deseas Generar el Reporte del Catalogo de Empleados ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Generar Reporte de Empleados")
    End Sub

    ' Establecer la consulta del empleado
    Private Function EstableceSql() As String

        ' The query joins employees and departments in the Where clause, so an employee whose
        ' Depto has no matching Cve_Depto is left out. Rows come back sorted by name.
        Dim sSql As String = ""
        sSql = sSql & " Select        "
        sSql = sSql & " Cve_empleado, "
        sSql = sSql & " Nombre,       "
        sSql = sSql & " Depto,        "
        sSql = sSql & " D.Descripcion As NomDepartamento, "
        sSql = sSql & " Subdepto,     "
        sSql = sSql & " Tipo,         "
        sSql = sSql & " Actividad,    "
        sSql = sSql & " Encargado,    "
        sSql = sSql & " FechaIngreso, "
        sSql = sSql & " DateDiff (d,FechaIngreso,GETDATE()) DiasAnt,          "  '-------------DIAS TRABAJADOS
        sSql = sSql & " CveSdi,       "
        sSql = sSql & " Cve_Horario,  "
        sSql = sSql & " IdDigital,    "
        sSql = sSql & " Cvenoi,       "
        sSql = sSql & " CveNoi2,      "
        sSql = sSql & " CveHoras,     "
        sSql = sSql & " Grupo,        "
        sSql = sSql & " SueldoNominal,"
        sSql = sSql & " Tarjeta,      "
        sSql = sSql & " Banco,        "
        sSql = sSql & " E.Estatus,    "
        sSql = sSql & " SueldoReal    "
        sSql = sSql & " From Nom_Empleados E, Nom_Departamentos D   "
        sSql = sSql & " Where D.Cve_Depto = E.Depto               "
        sSql = sSql & " Order By Nombre Asc                       "

        Return sSql

    End Function

    ' BOTON DE REFRESCAR
    Private Sub RellenaGrid()
        ' Any runtime error jumps to L0, which reports it and resets the cursor and progress bar.
        ' The grid is left holding whatever rows were added before the failure.
        On Error GoTo L0

        ' Both the table and the grid are emptied first, so repeated refreshes replace the data
        ' instead of appending to it. The total fields are blanked so a query with no rows shows
        ' nothing.
        dtDetalleComisiones.Rows.Clear()
        Grid.Rows.Clear()
        Me.txtTotalMO.Text = ""
        Me.txtComision.Text = ""
        Me.Barra.Minimum = 0
        Me.Barra.Value = 0


        ' Passes the company chosen in the main window, the employee id text, both dates and the
        ' currency. In the date pattern, "/" is the current culture's date separator.
        Dim dr As SqlDataReader = Conexiones.sp_ComisionesMO(MdiPrincipal.CboEmpresas.Text,
                                                       txtId_EmpleadoFiltro.Text,
                                                       Format(DpFechaIni.Value, "yyyy/MM/dd"),
                                                       Format(DpFechaFin.Value, "yyyy/MM/dd"),
                                                       CboMoneda.Text)

        dtDetalleComisiones.Load(dr)

        ' Rows.Add only works on an unbound grid, so any data binding is cleared before the manual
        ' fill.
        Grid.DataSource = Nothing

        ' The bar's maximum equals the row count and the loop adds one per row, so Value never
        ' passes Maximum. With zero rows, both stay at 0.
        Me.Barra.Maximum = dtDetalleComisiones.Rows.Count

        If dtDetalleComisiones.Rows.Count > 0 Then

            For Each drRowData As DataRow In dtDetalleComisiones.Rows

                Me.Barra.Value = Me.Barra.Value + 1
                ' The values go in column order, matching the table schema. A null numeric value
                ' makes FormatNumber fail, which jumps to L0.
                Grid.Rows.Add(drRowData("TipoServicio"),
                                 drRowData("Caso"),
                                 drRowData("Movimiento"),
                                 drRowData("Id_MO"),
                                 Format(drRowData("Fecha"), "dd/MM/yyyy"),
                                 drRowData("Articulo"),
                                 drRowData("Descripcion"),
                                 FormatNumber(drRowData("HorasReales"), 2),
                                 FormatNumber(drRowData("HorasFacturables"), 2),
                                 FormatNumber(drRowData("PrecioMOServicio"), 2),
                                 FormatNumber(drRowData("ImporteMOServicio"), 2),
                                 FormatNumber(drRowData("TotalMOServicio"), 2),
                                 drRowData("Facturas"),
                                 drRowData("Clasificacion"),
                                 drRowData("Tipo"),
                                 drRowData("FacturaActual"),
                                 drRowData("FacturaAnterior"),
                                 FormatNumber(drRowData("HorasFacturadas"), 2),
                                 FormatNumber(drRowData("PrecioUnitario"), 2),
                                 FormatNumber(drRowData("ImporteMOFactura"), 2),
                                 FormatNumber(drRowData("TotalMOFactura"), 2),
                                 FormatNumber(drRowData("Comision"), 2)
                               )

            Next

            ' The totals row follows the same 22-column layout. It sums hours, amounts, totals and
            ' commission, and leaves text columns and unit prices (PrecioMOServicio,
            ' PrecioUnitario) blank, since adding up prices has no meaning. The empty filter makes
            ' each sum cover every row.
            Grid.Rows.Add("", "", "", "", "", "", "",
                          FormatNumber(dtDetalleComisiones.Compute("SUM(HorasReales)", ""), 2),
                          FormatNumber(dtDetalleComisiones.Compute("SUM(HorasFacturables)", ""), 2),
                          "",
                          FormatNumber(dtDetalleComisiones.Compute("SUM(ImporteMOServicio)", ""), 2),
                          FormatNumber(dtDetalleComisiones.Compute("SUM(TotalMOServicio)", ""), 2),
                          "", "", "", "", "",
                          FormatNumber(dtDetalleComisiones.Compute("SUM(HorasFacturadas)", ""), 2),
                          "",
                          FormatNumber(dtDetalleComisiones.Compute("SUM(ImporteMOFactura)", ""), 2),
                          FormatNumber(dtDetalleComisiones.Compute("SUM(TotalMOFactura)", ""), 2),
                          FormatNumber(dtDetalleComisiones.Compute("SUM(Comision)", ""), 2)
                          )

            ' The totals row is the last row added, so it is found at Rows.Count - 1 and shown in
            ' red.
            Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Red


            ' The sum object is first stored as text, then turned back into currency form on the
            ' next line. For example, a sum of 1234.5 becomes 1,234.50 with the culture's currency
            ' symbol.
            Me.txtTotalMO.Text = dtDetalleComisiones.Compute("SUM(ImporteMOServicio)", "")
            Me.txtTotalMO.Text = FormatCurrency(txtTotalMO.Text, 2)

            Me.txtComision.Text = dtDetalleComisiones.Compute("SUM(Comision)", "")
            Me.txtComision.Text = FormatCurrency(txtComision.Text, 2)

        End If


        ' The bar is reset after a successful fill, so it only shows progress while the grid is
        ' being loaded.
        Me.Barra.Value = 0

        ' Keeps the normal path from falling into the error handler below.
        Exit Sub
L0:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, , "Error (RellenaGrid)")
        Me.Barra.Value = 0

    End Sub

    Private Sub cmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Grid_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick

    End Sub

    Private Sub cmdBuscaEmpleadoFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaEmpleadoFiltro.Click
        On Error Resume Next
        ' The picker is modal, so the two shared variables are read only after it closes. The
        ' fields take whatever those variables hold at that moment.
        frmSelEmpleado.ShowDialog()
        txtId_EmpleadoFiltro.Text = iId_EmpleadoSel
        txtEmpleadoFiltro.Text = sNombreEmpleadoSel
        ' Focus moves to the refresh button, so the user can run the query straight after picking.
        Me.cmdRefrescar.Focus()
    End Sub

    Private Sub txtId_EmpleadoFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId_EmpleadoFiltro.LostFocus
        On Error Resume Next
        ' The name is looked up only for a non-blank id. Clearing the id leaves the previous name
        ' in place.
        If txtId_EmpleadoFiltro.Text.Trim.Length > 0 Then
            txtEmpleadoFiltro.Text = TraeEmpleado(Trim(txtId_EmpleadoFiltro.Text))
        End If
    End Sub

    ''' <summary>
    ''' Closes the form and ends the query screen.
    ''' </summary>
    Private Sub cmdSalir_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        Me.Close()
    End Sub

    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick

    End Sub
End Class
