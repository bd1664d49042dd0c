''' <summary>
''' DataSet dei conti al sesto livello: la tabella ContoLivello6 (ID, Conto, ContributoOrdinario,
''' Descrizione) che daContoLivello6 riempie e a cui bsContoLivello6 si lega.
''' </summary>
Public Class dsContoLivello6
    Inherits DataSet

    Public Sub New()
        DataSetName = "dsContoLivello6"
        With Tables.Add("ContoLivello6").Columns
            .Add("ID", GetType(Integer))
            .Add("Conto", GetType(String))
            .Add("ContributoOrdinario", GetType(Boolean))
            .Add("Descrizione", GetType(String))
        End With
    End Sub
End Class
