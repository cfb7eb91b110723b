''' <summary>
''' The report window: its viewer Visor shows the report the caller puts in Visor.ReportSource.
''' </summary>
Public Class FrmReporte

End Class
