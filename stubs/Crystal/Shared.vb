' Stand-in for Crystal Reports' CrystalDecisions.Shared: the logon and parameter value
' objects the program hands to a ReportDocument.
Namespace CrystalDecisions.[Shared]

    Public Class ConnectionInfo
        ''' <summary>Il file del database da cui il report legge le sue tabelle.</summary>
        Public Property ServerName As String
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    Public Class ParameterValues
        Inherits List(Of ParameterDiscreteValue)
    End Class

End Namespace
