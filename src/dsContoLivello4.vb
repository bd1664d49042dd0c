''' <summary>
''' DataSet dei conti al quarto livello: la tabella ContoLivello4 (ID, Conto, ContributoOrdinario,
''' Descrizione) che daContoLivello4 riempie e a cui bsContoLivello4 si lega.
''' </summary>
Public Class dsContoLivello4
    Inherits DataSet

    Public Sub New()
        DataSetName = "dsContoLivello4"
        With Tables.Add("ContoLivello4").Columns
            .Add("ID", GetType(Integer))
            .Add("Conto", GetType(String))
            .Add("ContributoOrdinario", GetType(Boolean))
            .Add("Descrizione", GetType(String))
        End With
    End Sub
End Class
