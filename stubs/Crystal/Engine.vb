' Stand-in for Crystal Reports' CrystalDecisions.CrystalReports.Engine: a ReportDocument
' loaded from a placeholder .rpt, a text file naming the report's tables and sort fields:
'   Tabella=<nome tabella>
'   Ordina=<campo della prima tabella>
' The rows are read, when shown, from the SQLite file that each table's ServerName points at.
Imports System.IO
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property DataDefinition As New DataDefinition

        Public Sub Load(ByVal sFile As String)
            For Each sRiga As String In File.ReadAllLines(sFile.Replace("\", "/"))
                Dim i As Integer = sRiga.IndexOf("="c)
                If i < 0 Then Continue For
                Dim sValore As String = sRiga.Substring(i + 1).Trim()
                Select Case sRiga.Substring(0, i).Trim()
                    Case "Tabella" : Database.Tables.Add(New Table(sValore))
                    Case "Ordina" : DataDefinition.SortFields.Add(New SortField With {.Field = Database.Tables(0).Fields(sValore)})
                End Select
            Next
        End Sub
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New List(Of Table)
    End Class

    Public Class Table
        Public ReadOnly Property Name As String
        Public ReadOnly Property LogOnInfo As New TableLogOnInfo

        Public Sub New(ByVal sNome As String)
            Name = sNome
        End Sub

        Public Sub ApplyLogOnInfo(ByVal oInfo As TableLogOnInfo)
            _LogOnInfo = oInfo
        End Sub

        ''' <summary>Il campo di nome sNome della tabella (la colonna è cercata quando il report legge le righe).</summary>
        Public ReadOnly Property Fields(ByVal sNome As String) As FieldDefinition
            Get
                Return New FieldDefinition With {.Name = sNome, .Table = Me}
            End Get
        End Property
    End Class

    Public Class FieldDefinition
        Public Property Name As String
        Public Property Table As Table
    End Class

    Public Class SortField
        Public Property Field As FieldDefinition
    End Class

    Public Class ParameterFieldDefinition
        Public ReadOnly Property Name As String
        Public ReadOnly Property CurrentValues As New ParameterValues

        Public Sub New(ByVal sNome As String)
            Name = sNome
        End Sub

        Public Sub ApplyCurrentValues(ByVal oValori As ParameterValues)
            CurrentValues.Clear()
            CurrentValues.AddRange(oValori)
        End Sub
    End Class

    Public Class ParameterFieldDefinitions
        Inherits List(Of ParameterFieldDefinition)

        ''' <summary>Il parametro di nome sNome; il report prende i parametri che gli vengono dati.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal sNome As String) As ParameterFieldDefinition
            Get
                Dim oPar As ParameterFieldDefinition = Find(Function(p) p.Name = sNome)
                If oPar Is Nothing Then
                    oPar = New ParameterFieldDefinition(sNome)
                    Add(oPar)
                End If
                Return oPar
            End Get
        End Property
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New ParameterFieldDefinitions
        Public ReadOnly Property SortFields As New List(Of SortField)
    End Class

End Namespace
