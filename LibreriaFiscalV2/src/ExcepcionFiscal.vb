' Exception type for serial-port and fiscal-printer failures. It is built either from an
' ExcepcionesFiscales member, whose name becomes the Message, or from free text, and it can wrap
' the exception that caused it.
Option Explicit On

''' <summary>
''' Implementa una excepción típica para el acceso al puerto serie y al Controlador Fiscal.
''' </summary>
''' <remarks></remarks>
Public Class ExcepcionFiscal
    Inherits Exception

#Region " Enumerados "

    Public Enum ExcepcionesFiscales
        A_IMPLEMENTAR
        A_TRATAR_EN_APLICATIVO_CLIENTE
        PUERTO_INVALIDO
        PUERTO_NO_DISPONIBLE
        COMANDO_INVALIDO
        COMANDO_DESCONOCIDO
        SIN_CONTACTO_CON_EL_PRINTER
    End Enum

#End Region '  Enumerados
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The message is the member's name, so PUERTO_NO_DISPONIBLE gives the message
    ''' "PUERTO_NO_DISPONIBLE".
    ''' </summary>
    Public Sub New(ByVal Excepcion As ExcepcionesFiscales)
        MyBase.New(Excepcion.ToString())
    End Sub
    Public Sub New(ByVal Excepcion As ExcepcionesFiscales, ByVal Origen As Exception)
        MyBase.New(Excepcion.ToString(), Origen)
    End Sub
    Public Sub New(ByVal Mensaje As String)
        MyBase.New(Mensaje)
    End Sub
    Public Sub New(ByVal Mensaje As String, ByVal Origen As Exception)
        MyBase.New(Mensaje, Origen)
    End Sub

End Class
