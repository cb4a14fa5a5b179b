Namespace TablerosDeComando

    ''' <summary>
    ''' The filters of a dashboard (what Brivitia.Win.IFiltroTableros.GetFiltros hands to the shared filter
    ''' code). Nothing in the repository reads its values yet, so it holds none.
    ''' </summary>
    <Serializable()>
    Public Class FiltroTableros
    End Class

End Namespace
