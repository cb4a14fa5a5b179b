Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Rules of the kinds of CRM novelty: a kind is saved with its dynamic fields, which are written
''' again on each change.
''' </summary>
Public Class CRMTiposNovedades
    Inherits Base

    ''' <summary>
    ''' Builds its own DataAccess. This class has no constructor that takes a shared one.
    ''' </summary>
    Public Sub New()
        NombreEntidad = "CRMTiposNovedades"
        da = New DataAccess
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Entidad)
        EjecutaConTransaccion(Sub() Grabar(CType(entidad, CRMTipoNovedad), True))
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Entidad)
        EjecutaConTransaccion(Sub() Grabar(CType(entidad, CRMTipoNovedad), False))
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Entidad)
        ' Removes the kind by IdTipoNovedad alone, inside a transaction.
        EjecutaConTransaccion(Sub() Call New SqlServer.CRMTiposNovedades(da).CRMTiposNovedades_D(CType(entidad, CRMTipoNovedad).IdTipoNovedad))
    End Sub

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New SqlServer.CRMTiposNovedades(da).CRMTiposNovedades_GA())
    End Function

    ''' <summary>The kind with its dynamic fields.</summary>
    Public Function GetUno(ByVal idTipoNovedad As String) As CRMTipoNovedad
        Return EjecutaConConexion(
            Function()
                Dim sql As New SqlServer.CRMTiposNovedades(da)
                ' A missing kind throws before its dynamic fields are read. Both queries run on
                ' the single connection opened by EjecutaConConexion.
                Dim tipo As CRMTipoNovedad = CargaEntidad(Of CRMTipoNovedad)(sql.CRMTiposNovedades_G1(idTipoNovedad), AddressOf TablaSimple(Of CRMTipoNovedad).Cargar,
                                                                              Function() New CRMTipoNovedad, AccionesSiNoExisteRegistro.Excepcion,
                                                                              Function() "No existe el tipo de novedad " & idTipoNovedad)
                tipo.Dinamicos = CargaLista(Of CRMTipoNovedadDinamico)(sql.CRMTiposNovedadesDinamicos_GA(idTipoNovedad), AddressOf TablaSimple(Of CRMTipoNovedadDinamico).Cargar,
                                                                       Function() New CRMTipoNovedadDinamico)
                Return tipo
            End Function)
    End Function

    ''' <summary>
    ''' On update, every stored dynamic field is deleted first and then the whole tipo.Dinamicos
    ''' list is inserted again. So the list must carry the full set: an empty list leaves the kind
    ''' with no fields, and Nothing throws, which rolls back the transaction.
    ''' </summary>
    Private Sub Grabar(ByVal tipo As CRMTipoNovedad, ByVal esNuevo As Boolean)
        Dim sql As New SqlServer.CRMTiposNovedades(da)
        If esNuevo Then
            sql.CRMTiposNovedades_I(tipo)
        Else
            sql.CRMTiposNovedades_U(tipo)
            sql.CRMTiposNovedadesDinamicos_D(tipo.IdTipoNovedad)
        End If
        For Each din As CRMTipoNovedadDinamico In tipo.Dinamicos
            ' Copies the kind's id into each field before inserting it, so new fields need not
            ' carry the id themselves.
            din.IdTipoNovedad = tipo.IdTipoNovedad
            sql.CRMTiposNovedadesDinamicos_I(din)
        Next
    End Sub

End Class
