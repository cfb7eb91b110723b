' Declarations only: FrmServicioTaller's parts orders (issue 9: InsertaPedido, the article dialog)
' call these, so the form compiles with all its pieces. Issue 9 writes their work (the operation
' folios, the departments and the article dialog) and replaces this file. Until then each one
' answers "not available", so the order actions stop with their own message.

Partial Module Conexiones
    ''' <summary>
    ''' How many purchase departments have that name. Issue 9 writes it; 0 until then.
    ''' </summary>
    Public Function ExisteDeptoCompra(ByVal Depto As String) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' How many folio series the operation has for the company and branch. Issue 9 writes it; 0
    ''' until then.
    ''' </summary>
    Public Function ExisteOperacion(ByVal Empresa As String, ByVal Sucursal As String, ByVal Operacion As String) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Creates the operation's folio series for the company and branch. Issue 9 writes it; False
    ''' until then.
    ''' </summary>
    Public Function InsertaOperacionOfi(ByVal Empresa As String, ByVal Sucursal As String, ByVal Operacion As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The next folio of the operation for the company and branch. Issue 9 writes it; 0 until then.
    ''' </summary>
    Public Function DameFolioOperacion(ByVal Empresa As String, ByVal Sucursal As String, ByVal Operacion As String) As Double
        Return 0
    End Function

    ''' <summary>
    ''' Stores the folio last used by the operation. Issue 9 writes it; False until then.
    ''' </summary>
    Public Function ActualizaFolioOperacion(ByVal Empresa As String, ByVal Sucursal As String, ByVal Operacion As String, ByVal Folio As Double) As Boolean
        Return False
    End Function
End Module

''' <summary>
''' The office system's folio counters. Issue 9 writes it.
''' </summary>
Public Module VOficina
    ''' <summary>
    ''' Reserves the next folio of the operation; 0 (none reserved) until issue 9 writes it.
    ''' </summary>
    Public Function sp_IncOperacion(ByVal Operacion As String, ByVal Empresa As String, ByVal Sucursal As String) As Integer
        Return 0
    End Function
End Module

''' <summary>
''' The article lines dialog of a parts order (the fields FrmServicioTaller fills). Issue 9 writes
''' it.
''' </summary>
Public Class FrmPedidoArticulosTaller
    Inherits System.Windows.Forms.Form
    Friend WithEvents TxtPedido As New System.Windows.Forms.TextBox
    Friend WithEvents TxtFormato As New System.Windows.Forms.TextBox
    Friend WithEvents txtId_Cliente As New System.Windows.Forms.TextBox
    Friend WithEvents TxtSucursal As New System.Windows.Forms.TextBox
    Friend WithEvents TxtArticulo As New System.Windows.Forms.TextBox
End Class
