' Loads lookup tables with ID and Descrizione columns from an OleDb query and searches them by
' code or by description prefix. LoadLTDB first adds the optional placeholder rows through
' AggiungiVoceLT, then appends the query results through a data adapter. The searches build a
' DataView over the table, either an exact Find on a sort key or a LIKE filter handed to
' ModFunzioniUtili.FiltraDataTable. User text is quote-doubled and passed through EscapeLike
' before it enters a filter.
Option Strict On
Option Explicit On 
Imports System.Data.OleDb

Module ModLoadLookUpTableDB


    Public Sub LoadLTDB(ByRef dc As OleDbConnection, ByRef dt As DataTable, ByVal sSQL As String, ByRef bVoceVuota As Boolean, ByRef bVoceAltro As Boolean)
        '=========================================
        ' Versione che utilizza i Dataadottori
        '=========================================
        Try

            ' Placeholders are added before Fill, so they come ahead of the queried rows; dt must
            ' already have ID and Descrizione columns, or the column lookups in AggiungiVoceLT
            ' throw.
            AggiungiVoceLT(dt, bVoceVuota, bVoceAltro)

            Dim da As OleDbDataAdapter = New OleDbDataAdapter(sSQL, dc)

            ' Fill appends to whatever rows dt already holds; nothing clears the table here.
            da.Fill(dt)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Sub AggiungiVoceLT(ByRef dt As DataTable, ByVal bVoceVuota As Boolean, ByVal bVoceAltro As Boolean)
        '===============================================================================
        ' Aggiunge voce "" (Driver Conto8) e graficamente "<Altro..." (DriverGrafico)
        '===============================================================================
        Dim dr As DataRow

        If bVoceVuota Then
            dr = dt.NewRow
            dr("ID") = 0
            dr("Descrizione") = ""
            dt.Rows.Add(dr)
        End If

        If bVoceAltro Then
            ' al la fine
            dr = dt.NewRow
            ' ID -1 marks the "->Altro..." entry, which follows the empty ID 0 entry when both are
            ' requested.
            dr("ID") = -1
            dr("Descrizione") = "->Altro..."
            dt.Rows.Add(dr)
        End If


    End Sub

    Public Function FindDataTable(ByVal dtDataTable As DataTable, ByVal sOrder As String, ByVal xCodice As Object) As String
        ' Trova il primo elemento compatibile

        Dim dv As DataView

        Try

            ' Find su dataTable
            dv = New DataView(dtDataTable)

            ' dv.Find compares xCodice with the sort column, so sOrder must name the code column;
            ' the index it returns is a position in the sorted view.
            dv.Sort = sOrder

            Dim i As Integer = dv.Find(xCodice)

            If i <> -1 Then
                ' The table needs a Descrizione column; a code that is not found gives an empty
                ' string, not Nothing.
                Dim sRitorno As String = CStr(dv.Item(i)("Descrizione"))
                dv.Dispose()
                Return sRitorno
            Else
                Return ""
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function FindDataTable2(ByVal dtDataTable As DataTable, ByVal sOrder As String, ByVal xCodice As Object) As DataRowView
        ' Trova il primo elemento compatibile
        Dim dv As DataView

        Try

            ' Find su dataTable
            dv = New DataView(dtDataTable)

            dv.Sort = sOrder

            Dim i As Integer = dv.Find(xCodice)

            If i <> -1 Then
                ' The row view stays tied to the DataView and its table, so callers can read any
                ' column of the match.
                Return dv.Item(i)

            Else
                Return Nothing
            End If

        Catch ex As Exception
            ' Unlike the other lookups, an error here is shown to the user and reported as
            ' Nothing, the same value as a missing code.
            MessageBox.Show(ex.Message)
            Return Nothing
        End Try


    End Function

    Public Function FindDataTableID(ByVal dtDataTable As DataTable, ByVal sDescrizione As String) As DataView
        '=============================================================
        ' Torna DataView con i record la cui Descrizione inizia
        ' con quella passata come parametro
        '=============================================================

        Try

            ' Quotes are doubled for the filter's string literal, then EscapeLike brackets
            ' wildcards: "D'Ar%" becomes "Descrizione LIKE 'D''Ar[%]%'".
            Dim dvAppo As DataView = ModFunzioniUtili.FiltraDataTable(dtDataTable, "Descrizione LIKE '" & EscapeLike(sDescrizione.Replace("'", "''")) & "%'", "")

            Return dvAppo

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function FindDataTableID(ByVal dtDataTable As DataTable, ByVal aDescrizione() As String) As DataView
        '===================================================================================================
        '  13/01/2006 - Ritorna dataview con tutti record la cui Descrizione inizia con
        '               uno degli elementi di aDescrizione
        '===================================================================================================

        Dim sbBufferDaFare As New System.Text.StringBuilder
        Dim iCont As Integer

        Try
            ' Each prefix becomes its own LIKE clause joined by OR: {"Ro", "Mi"} gives
            ' "Descrizione LIKE 'Ro%' OR Descrizione LIKE 'Mi%'"; an empty array passes an empty
            ' filter.
            For iCont = 0 To aDescrizione.Length - 1
                If iCont > 0 Then
                    sbBufferDaFare.Append(" OR ")
                End If
                sbBufferDaFare.Append("Descrizione LIKE '")
                sbBufferDaFare.Append(EscapeLike(aDescrizione(iCont).Replace("'", "''")))
                sbBufferDaFare.Append("%'")
            Next

            ' Creo Data View
            Dim dvAppo As DataView = ModFunzioniUtili.FiltraDataTable(dtDataTable, sbBufferDaFare.ToString, "")

            Return dvAppo


        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Function EscapeLike(ByVal s As String) As String
        ' Racchiude tra parentesi quadre i caratteri speciali del LIKE
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In s
            Select Case c
                ' Brackets make each of these characters literal in a DataColumn LIKE pattern, so
                ' "50%" is matched as text, not as a wildcard.
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(c).Append("]")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString
    End Function

End Module
