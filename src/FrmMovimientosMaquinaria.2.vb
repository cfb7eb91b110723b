' Declares the form's buttons and labels as WithEvents fields, so any method of the class with a
' Handles clause naming one of them is hooked to that control's events. The hookup happens each
' time the field is assigned, and the handler is moved off the control the field held before.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmMovimientosMaquinaria : Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Buttons are Private, so only code inside the form class can reach them or their events.
    ''' </summary>
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Private WithEvents CmdCancela As System.Windows.Forms.Button
    Private WithEvents CmdAceptar As System.Windows.Forms.Button
    Private WithEvents cmdEliminar As System.Windows.Forms.Button
    Private WithEvents cmdConsultar As System.Windows.Forms.Button
    Private WithEvents cmdModificar As System.Windows.Forms.Button
    Private WithEvents cmdNuevo As System.Windows.Forms.Button
    Private WithEvents BtnExportarAExcel As System.Windows.Forms.Button
    ''' <summary>
    ''' Labels are Public, so code outside the form can read or change them.
    ''' </summary>
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents cmdRefrescar As System.Windows.Forms.Button
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents BtnBuscarMaq As System.Windows.Forms.Button
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
End Class
