Imports System.Configuration
Imports System.Reflection
Imports Npgsql

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: opens the program's main window, answers the modal message boxes and dialogs the
''' forms open during a test, and reads the database.
''' </summary>
Public Module Modales
    ''' <summary>
    ''' Text of each message box answered since the last call to Responder.
    ''' </summary>
    Public ReadOnly Property Mensajes As New List(Of String)
    Private ReadOnly Respuestas As New Queue(Of Object)
    Private ReadOnly EnCurso As New HashSet(Of Form)
    ' Windows just answered, with the ticks left before they may be answered again: one whose
    ' answer closes it stays visible until its modal loop ends, and Mono may run a tick before that.
    Private ReadOnly Recien As New Dictionary(Of Form, Integer)
    <ThreadStatic> Private Reloj As Timer
    <ThreadStatic> Private Principal As MdiPrincipal

    ''' <summary>
    ''' Answers the modal windows that open from now on, in order. A String clicks the message box
    ''' button with that text ("OK", "Yes", "No", "Cancel"); an Action(Of Form) runs on the dialog
    ''' (it fills the dialog and clicks its button). A window with no answer left is closed: a
    ''' message box with its first button, a dialog with Cancel.
    ''' </summary>
    Public Sub Responder(ParamArray orden() As Object)
        Mensajes.Clear()
        Respuestas.Clear()
        For Each r In orden
            Respuestas.Enqueue(r)
        Next
        Arma()
    End Sub

    ''' <summary>
    ''' Starts the answering timer on this thread (tests may run on several threads, and a window
    ''' opened on a thread with no timer would wait forever).
    ''' </summary>
    Private Sub Arma()
        If Reloj Is Nothing Then
            Reloj = New Timer With {.Interval = 50}
            AddHandler Reloj.Tick, AddressOf Contestar
            Reloj.Start()
        End If
    End Sub

    Private Sub Contestar(sender As Object, e As EventArgs)
        For Each f In Recien.Keys.ToList
            Recien(f) -= 1
            If Recien(f) = 0 Then Recien.Remove(f)
        Next
        Dim Ventana = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not EnCurso.Contains(f) AndAlso Not Recien.ContainsKey(f))
        If Ventana Is Nothing Then Exit Sub
        EnCurso.Add(Ventana)
        Dim Respuesta As Object = If(Respuestas.Count > 0, Respuestas.Dequeue, Nothing)
        ' The answer runs from the window's message queue, not inside this tick: Mono fires no
        ' tick while one runs, and an answer may open the next message box.
        Ventana.BeginInvoke(New Action(Sub() Contesta(Ventana, Respuesta)))
    End Sub

    Private Sub Contesta(Ventana As Form, Respuesta As Object)
        Try
            Dim Botones = Ventana.Controls.OfType(Of Button).ToList
            If Ventana.GetType.FullName.EndsWith("MessageBoxForm") Then
                Mensajes.Add(CStr(Ventana.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Ventana)))
                Dim Boton = Botones.FirstOrDefault(Function(b) TypeOf Respuesta Is String AndAlso String.Equals(b.Text, Respuesta, StringComparison.OrdinalIgnoreCase))
                If Boton Is Nothing Then Boton = Botones.First
                Boton.PerformClick()
            ElseIf TypeOf Respuesta Is Action(Of Form) Then
                CType(Respuesta, Action(Of Form))(Ventana)
            Else
                Ventana.DialogResult = DialogResult.Cancel
                Ventana.Close()
            End If
        Finally
            EnCurso.Remove(Ventana)
            Recien(Ventana) = 3
        End Try
    End Sub

    ''' <summary>
    ''' The program's main window, shown as the program starts it.
    ''' </summary>
    Public Function AbrirPrincipal() As MdiPrincipal
        Arma()
        If Principal Is Nothing OrElse Principal.IsDisposed Then
            ' the default instance, which the forms reach as MdiPrincipal
            Principal = dalneZa.My.MyProject.Forms.MdiPrincipal
            Principal.Show()
            Application.DoEvents()
        End If
        Return Principal
    End Function

    ''' <summary>
    ''' Clicks the main window's menu entry (in one of its menus) with that caption and returns the child form it opened.
    ''' </summary>
    Public Function AbrirDesdeMenu(Of T As Form)(titulo As String) As T
        Dim Mdi = AbrirPrincipal()
        For Each Hija In Mdi.MdiChildren.OfType(Of T).ToList
            Hija.Close()
        Next
        Mdi.Menu.Items.OfType(Of ToolStripMenuItem).SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripItem)).First(Function(i) i.Text = titulo).PerformClick()
        Application.DoEvents()
        Return Mdi.MdiChildren.OfType(Of T).Last
    End Function

    ''' <summary>
    ''' Clicks the form's button of that name (also one the form keeps Private).
    ''' </summary>
    Public Sub Clic(forma As Form, boton As String)
        Arma()
        CType(forma.Controls.Find(boton, True).First, Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Runs the form's handler of that name, as a click, a key or a lost focus the test can't
    ''' give would run it (TargetInvocationException unwrapped).
    ''' </summary>
    Public Sub Manejar(forma As Form, manejador As String, Optional e As EventArgs = Nothing)
        Arma()
        Try
            forma.GetType.GetMethod(manejador, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(forma, {forma, If(e, EventArgs.Empty)})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>
    ''' The first column of the first row the query gives, or Nothing. Values are @p0, @p1…
    ''' </summary>
    Public Function Escalar(sql As String, ParamArray valores() As Object) As Object
        Using Cnn As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Taller").ConnectionString)
            Cnn.Open()
            Using Cmd As New NpgsqlCommand(sql, Cnn)
                For i = 0 To valores.Length - 1
                    Cmd.Parameters.AddWithValue("p" & i, If(valores(i), DBNull.Value))
                Next
                Dim Valor = Cmd.ExecuteScalar
                Return If(Valor Is DBNull.Value, Nothing, Valor)
            End Using
        End Using
    End Function
End Module
