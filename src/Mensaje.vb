''' <summary>
''' A mail to send with EnviarCorreo: subject, HTML body, sender, recipient and priority.
''' </summary>
Public Class Mensaje
    Public eAsunto As String = ""
    Public eCuerpo As String = ""
    Public eDE As String = ""
    Public ePara As String = ""
    Public eReelevancia As Prioridad = Prioridad.Normal
End Class
