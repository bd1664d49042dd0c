' Parte della sostituta di Microsoft.Office.Interop.Excel: Excel apre anche le cartelle
' Excel 5.0/95 (BIFF5), che NPOI non carica come HSSFWorkbook. Qui se ne leggono i record delle
' celle (testi, numeri, date, valori booleani e risultati delle formule) con le classi di NPOI e
' se ne fa una cartella 97-2003 equivalente, che SaveAs poi scrive.
Imports System.IO
Imports NPOI.HSSF.Record
Imports NPOI.HSSF.UserModel
Imports NPOI.POIFS.FileSystem
Imports NPOI.SS.UserModel

Namespace Microsoft.Office.Interop.Excel

    Friend Module LettoreExcel95

        Friend Function Leggi(ByVal sFile As String) As HSSFWorkbook
            Dim wb As New HSSFWorkbook
            Dim fs As New NPOIFSFileSystem(New MemoryStream(File.ReadAllBytes(sFile)))
            Dim nomi As New List(Of String)
            Dim formati As New Dictionary(Of Integer, String)
            Dim xfFormato As New List(Of Integer)
            Dim stili As New Dictionary(Of Integer, ICellStyle)
            Dim cp As CodepageRecord = Nothing
            Dim foglio As ISheet = Nothing
            Dim iLivello As Integer = 0, iFogli As Integer = -1
            Dim cellaFormula As ICell = Nothing

            ' La cella (riga, colonna) del foglio in lettura, con lo stile data se il suo XF lo chiede.
            Dim Cella = Function(r As Integer, c As Integer, xf As Integer) As ICell
                            Dim rr As IRow = If(foglio.GetRow(r), foglio.CreateRow(r))
                            Dim cc As ICell = If(rr.GetCell(c), rr.CreateCell(c))
                            If xf < xfFormato.Count Then
                                Dim f As Integer = xfFormato(xf)
                                Dim sFmt As String = If(formati.ContainsKey(f), formati(f), BuiltinFormats.GetBuiltinFormat(f))
                                ' Of each XF only a date format is carried over; other number
                                ' formats, fonts and borders are dropped, whereas Excel keeps them
                                ' when it opens the file.
                                If DateUtil.IsADateFormat(f, sFmt) Then
                                    If Not stili.ContainsKey(f) Then
                                        stili(f) = wb.CreateCellStyle()
                                        stili(f).DataFormat = wb.CreateDataFormat().GetFormat(sFmt)
                                    End If
                                    cc.CellStyle = stili(f)
                                End If
                            End If
                            Return cc
                        End Function

            Using s As Stream = fs.CreateDocumentInputStream(If(fs.Root.HasEntry("Book"), "Book", "Workbook"))
                Dim ris As New RecordInputStream(s)
                While ris.HasNextRecord
                    ris.NextRecord()
                    Dim sid As Integer = ris.Sid
                    If sid = &H809 Then                                 ' BOF: inizio della cartella o di un foglio
                        iLivello += 1
                        If iLivello = 1 Then
                            iFogli += 1
                            If iFogli > 0 Then foglio = wb.CreateSheet(If(iFogli <= nomi.Count, nomi(iFogli - 1), "Foglio" & iFogli))
                        End If
                    ElseIf sid = &HA Then                               ' EOF
                        iLivello -= 1
                    ElseIf sid = &H85 Then                              ' BOUNDSHEET
                        Dim sh As New OldSheetRecord(ris)
                        sh.SetCodePage(cp)
                        nomi.Add(sh.Sheetname)
                    ElseIf sid = &H42 Then                              ' CODEPAGE
                        cp = New CodepageRecord(ris)
                    ElseIf sid = &H41E Then                             ' FORMAT (BIFF4/5)
                        Dim i As Integer = ris.ReadUShort()
                        Dim b(ris.ReadUByte() - 1) As Byte
                        ris.ReadFully(b)
                        formati(i) = System.Text.Encoding.GetEncoding(1252).GetString(b)
                    ElseIf sid = &HE0 Then                              ' XF: il formato è il secondo campo
                        ris.ReadUShort()
                        xfFormato.Add(ris.ReadUShort())
                    ElseIf foglio IsNot Nothing AndAlso iLivello = 1 Then
                        Select Case sid
                            Case &H203                                   ' NUMBER
                                Dim n As New NumberRecord(ris)
                                Cella(n.Row, n.Column, n.XFIndex).SetCellValue(n.Value)
                            Case &H27E                                   ' RK
                                Dim n As New RKRecord(ris)
                                Cella(n.Row, n.Column, n.XFIndex).SetCellValue(n.RKNumber)
                            Case &HBD                                    ' MULRK
                                Dim n As New MulRKRecord(ris)
                                For i As Integer = 0 To n.NumColumns - 1
                                    Cella(n.Row, n.FirstColumn + i, n.GetXFAt(i)).SetCellValue(n.GetRKNumberAt(i))
                                Next
                            Case OldLabelRecord.biff345_sid, &HD6          ' LABEL, RSTRING
                                Dim l As New OldLabelRecord(ris)
                                l.SetCodePage(cp)
                                ' Text always gets XF 0, so its own formatting is lost, unlike in
                                ' Excel.
                                Cella(l.Row, l.Column, 0).SetCellValue(l.Value)
                            Case &H205                                   ' BOOLERR
                                Dim n As New BoolErrRecord(ris)
                                ' Error values are skipped and the cell stays empty, whereas Excel
                                ' shows the error.
                                If n.IsBoolean Then Cella(n.Row, n.Column, n.XFIndex).SetCellValue(n.BooleanValue)
                            Case OldFormulaRecord.biff5_sid
                                Dim f As New OldFormulaRecord(ris)
                                cellaFormula = Cella(f.Row, f.Column, f.XFIndex)
                                ' Only the cached result is stored, not the formula, so it is
                                ' never recalculated, unlike Excel, which keeps the formula of an
                                ' Excel 95 workbook.
                                Select Case f.GetCachedResultType()
                                    Case CellType.Numeric : cellaFormula.SetCellValue(f.Value)
                                    Case CellType.Boolean : cellaFormula.SetCellValue(f.GetCachedBooleanValue())
                                End Select
                            Case OldStringRecord.biff345_sid               ' STRING: il testo della formula precedente
                                Dim t As New OldStringRecord(ris)
                                t.SetCodePage(cp)
                                If cellaFormula IsNot Nothing Then cellaFormula.SetCellValue(t.GetString())
                        End Select
                    End If
                    If ris.Remaining > 0 Then ris.ReadRemainder()
                End While
            End Using
            If wb.NumberOfSheets = 0 Then wb.CreateSheet()
            Return wb
        End Function

    End Module

End Namespace
