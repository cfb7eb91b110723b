Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Net.Mail

''' <summary>
''' Helpers the forms share: grid export to Excel, key filters, opening a form, and mail.
''' </summary>
Public Module Utileria

    ''' <summary>
    ''' Copies the grid's visible columns (headers, then each row) to a new Excel workbook and shows it.
    ''' </summary>
    Public Sub ExportaraExcel(ByVal Grid As DataGridView, ByVal Forma As Form, ByVal Titulo As String)
        Dim xlApp As Object
        Dim xlLibro As Object
        Dim xlHoja As Object
        Dim Renglon As Integer = 1
        Dim Col As Integer

        Forma.Cursor = Cursors.WaitCursor
        Try
            xlApp = CreateObject("Excel.Application")
            xlLibro = xlApp.Workbooks.Add
            xlHoja = xlLibro.Worksheets(1)

            If Trim(Titulo) <> "" Then
                xlHoja.Cells(Renglon, 1) = Titulo
                Renglon = Renglon + 2
            End If

            Col = 0
            For Each Columna As DataGridViewColumn In Grid.Columns
                If Columna.Visible Then
                    Col = Col + 1
                    xlHoja.Cells(Renglon, Col) = Columna.HeaderText
                End If
            Next

            For Each Registro As DataGridViewRow In Grid.Rows
                If Not Registro.IsNewRow Then
                    Renglon = Renglon + 1
                    Col = 0
                    For Each Columna As DataGridViewColumn In Grid.Columns
                        If Columna.Visible Then
                            Col = Col + 1
                            xlHoja.Cells(Renglon, Col) = Registro.Cells(Columna.Index).Value
                        End If
                    Next
                End If
            Next

            xlApp.Visible = True
        Catch ex As Exception
            MsgBox("No fue posible exportar a Excel : " & ex.Message, MsgBoxStyle.Critical, "Exportar a Excel")
        Finally
            Forma.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' KeyPress filter: lets through digits and control keys (backspace…) only.
    ''' </summary>
    Public Sub Key_SoloNumeros(ByVal e As KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the form as a dialog (Modal) or as a plain window.
    ''' </summary>
    Public Sub frm_Modal(ByVal frm As Form, ByVal Modal As Boolean)
        If Modal Then
            frm.ShowDialog()
        Else
            frm.Show()
        End If
    End Sub

    ''' <summary>
    ''' The HTML page of a CRM mail: the title, then the body given (HTML).
    ''' </summary>
    Public Function MensajeCRM(ByVal CuerpoHtml As String, ByVal Titulo As String) As String
        Return "<html><body style='font-family:Tahoma;font-size:10pt'>" &
               "<h3>" & Titulo & "</h3>" &
               CuerpoHtml &
               "<p style='font-size:8pt'>" & My.Application.Info.ProductName & "</p>" &
               "</body></html>"
    End Function

    ''' <summary>
    ''' The mail address of the user with that name (Gob_Usuarios.Nombre); "" when there is none.
    ''' </summary>
    Public Function DameCorreo(ByVal NombreUsuario As String) As String
        Dim Cmd As New SqlCommand("SELECT Mail FROM Gob_Usuarios WHERE Nombre = @Nombre", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Nombre", Trim(NombreUsuario))
        Dim Lector As SqlDataReader = Cmd.ExecuteReader
        DameCorreo = ""
        If Lector.Read Then
            DameCorreo = Trim(Lector("Mail").ToString)
        End If
        Lector.Close()
    End Function

    ''' <summary>
    ''' Sends the message (HTML body) through the mail server of App.config (SmtpHost, SmtpPort),
    ''' with the file Adjunto attached when one is given. Sets CorreoEnviado.
    ''' </summary>
    Public Function EnviarCorreo(ByVal Msg As Mensaje, ByVal Adjunto As String) As Boolean
        CorreoEnviado = False
        Dim Correo As New MailMessage(Msg.eDE, Msg.ePara, Msg.eAsunto, Msg.eCuerpo)
        Correo.IsBodyHtml = True
        Correo.BodyEncoding = System.Text.Encoding.UTF8
        Correo.Priority = Msg.eReelevancia
        If Trim(Adjunto) <> "" Then
            Correo.Attachments.Add(New Attachment(Adjunto))
        End If
        Dim Smtp As New SmtpClient(ConfigurationManager.AppSettings("SmtpHost"), CInt(ConfigurationManager.AppSettings("SmtpPort")))
        Smtp.Send(Correo)
        Correo.Dispose()
        CorreoEnviado = True
        Return True
    End Function
End Module
