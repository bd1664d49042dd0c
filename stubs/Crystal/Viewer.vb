' Stand-in for Crystal Reports' CrystalDecisions.Windows.Forms.CrystalReportViewer: a plain
' preview showing the report's parameter values and, one tab per table, the table's rows read
' from the SQLite file its ServerName points at, in the report's sort order.
Imports Mono.Data.Sqlite
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        ''' <summary>
        ''' Stored only, with no effect here, unlike the Crystal viewer, where these set the view
        ''' and the toolbar buttons.
        ''' </summary>
        Public Property ActiveViewIndex As Integer
        Public Property ShowCloseButton As Boolean
        Public Property ShowRefreshButton As Boolean

        Private ReadOnly lblParametri As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(4)}
        Private ReadOnly tabTabelle As New TabControl With {.Dock = DockStyle.Fill}
        Private oReport As Object

        Public Sub New()
            Controls.Add(tabTabelle)
            Controls.Add(lblParametri)
        End Sub

        Public Property ReportSource As Object
            Get
                Return oReport
            End Get
            Set(ByVal value As Object)
                oReport = value
                ' Only a ReportDocument works here; the Crystal viewer also takes a report file
                ' path, which fails this cast.
                Mostra(CType(value, ReportDocument))
            End Set
        End Property

        Private Sub Mostra(ByVal oRpt As ReportDocument)
            Dim sTesto As String = ""
            For Each oPar As ParameterFieldDefinition In oRpt.DataDefinition.ParameterFields
                sTesto &= oPar.Name & ": " & String.Join(", ", oPar.CurrentValues.ConvertAll(Function(v) CStr(v.Value))) & vbCrLf
            Next
            lblParametri.Text = sTesto
            tabTabelle.TabPages.Clear()
            For Each oTable As Table In oRpt.Database.Tables
                Dim sSQL As String = "SELECT * FROM [" & oTable.Name & "]"
                Dim aOrdine As New List(Of String)
                For Each oSort As SortField In oRpt.DataDefinition.SortFields
                    If oSort.Field.Table Is oTable Then aOrdine.Add("[" & oSort.Field.Name & "]")
                Next
                If aOrdine.Count > 0 Then sSQL &= " ORDER BY " & String.Join(", ", aOrdine)
                Dim dtRighe As New DataTable(oTable.Name)
                Using cn As New SqliteConnection("Data Source=" & oTable.LogOnInfo.ConnectionInfo.ServerName.Replace("\", "/"))
                    Using da As New SqliteDataAdapter(sSQL, cn)
                        da.Fill(dtRighe)
                    End Using
                End Using
                Dim dgr As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = dtRighe}
                Dim tp As New TabPage(oTable.Name)
                tp.Controls.Add(dgr)
                tabTabelle.TabPages.Add(tp)
            Next
        End Sub
    End Class

End Namespace
