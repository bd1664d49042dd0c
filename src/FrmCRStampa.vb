' Builds and shows a Crystal report when the form opens. The caller names the report file and
' supplies parameter values and sort-field overrides. The report is loaded from the local
' CRReports folder, and every table is pointed at the local DBStampa.mdb. Each parameter then
' receives its value, and the report goes to the viewer. The caller must set all three public
' fields before the form loads. Any failure is shown in a message box, and the viewer is left
' empty.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class FrmCRStampa
    Public sCRReportName As String
    ''' <summary>
    ''' Each element is indexed by Parametro: position 0 holds the report parameter name and
    ''' position 1 holds its value.
    ''' </summary>
    Public aParametriDiscreti As ArrayList
    ''' <summary>
    ''' Entry i overrides the report's i-th sort field, and the value "-1" keeps the report's own
    ''' field.
    ''' </summary>
    Public aSortFields() As String

    Public Enum Parametro
        Nome
        Valore
    End Enum

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oRpt As New ReportDocument
        Dim oParameterValues As ParameterValues
        Dim lcont As Byte
        Dim oFLDOrderBy As FieldDefinition
        Dim oTable As CrystalDecisions.CrystalReports.Engine.Table
        Dim oInfo As TableLogOnInfo
        Try
            oRpt.Load(sDriveLocale & sPathLocale & "\CRReports\" & sCRReportName)
            'associazione dei propri dati a un report di cristal      
            For Each oTable In oRpt.Database.Tables
                oInfo = oTable.LogOnInfo
                With oInfo.ConnectionInfo
                    ' For a file-based Access source, ServerName carries the database file path.
                    .ServerName = sDriveLocale & sPathLocale & "\Database\DBStampa.mdb"
                End With
                oTable.ApplyLogOnInfo(oInfo)
            Next
            lcont = 0
            Do While lcont < aParametriDiscreti.Count
                oParameterValues = New ParameterValues
                oParameterValues.Add(aParametriDiscreti(lcont)(Parametro.Valore))
                Call oRpt.DataDefinition.ParameterFields(aParametriDiscreti(lcont)(Parametro.Nome)).ApplyCurrentValues(oParameterValues)
                lcont = lcont + 1
            Loop

            'Campi Alias per l'ordinamento    
            lcont = 0
            Do While lcont < oRpt.DataDefinition.SortFields.Count
                ' Sort fields past the end of aSortFields keep their design-time field. For
                ' example, with three report sort fields and two entries, the third is left
                ' unchanged.
                If lcont < aSortFields.Length Then
                    If aSortFields(lcont) <> "-1" Then
                        ' Field names are looked up only in the first table of the report.
                        oFLDOrderBy = oRpt.Database.Tables(0).Fields(aSortFields(lcont))
                        oRpt.DataDefinition.SortFields(lcont).Field = oFLDOrderBy
                    End If
                End If
                lcont = lcont + 1
            Loop
            CrystalReportViewer1.ReportSource = oRpt
        Catch vbEx As Exception
            MessageBox.Show(vbEx.Message, "Attenzione")
        End Try
    End Sub
End Class
