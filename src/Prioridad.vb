''' <summary>
''' A mail's priority (the values of System.Net.Mail.MailPriority).
''' </summary>
Public Enum Prioridad
    Normal = 0
    Baja = 1
    Alta = 2
End Enum
