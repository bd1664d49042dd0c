' Imports several kinds of Excel spreadsheets into database tables through the shared OleDb
' connection oDataConnection: mandati, inventario, riaccertamenti, storicizzazioni and bilancio
' assegnazioni. Each routine follows the same path. It opens the workbook named in its form text
' box through the Excel automation object oApp. It re-saves or copies that workbook as a
' fixed-name temporary file under the local Database folder, then reads the first sheet with
' C1XLBook, one row per record. For each row it fills the insert command's parameters from the
' cells and mirrors them into the update command with its key parameters appended. It runs the
' update, and runs the insert only when no record matched. Progress goes to the status-strip
' labels and progress bar, the shared field iAnnoEsercizio is set from the imported rows, and the
' temporary file is deleted at the end.
Imports C1.C1Excel
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1Chart
Imports C1.Win.C1Input
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.IO

Partial Public Class FrmConto
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "
#End Region

#Region "Elaborazione importazione file EXCEL per gestione C1 - Mandati"
    ''' <summary>
    ''' Upserts every row of the mandati sheet; schema entry l of aSchema_Mandato fills insert
    ''' parameter l from column l of the row, with element 2 of that entry passed to
    ''' C1ExcelReadCell.
    ''' </summary>
    Private Sub ElaboraFileC1Excel_Mandati()
        Dim xBook As New C1XLBook
        Dim xSheet As XLSheet
        Dim oBookMS As Microsoft.Office.Interop.Excel.Workbook
        Dim sNomeFileTemp As String

        ' The temporary copy always gets this fixed name, and File.Copy below does not overwrite,
        ' so the Finally block must delete it for the next import to succeed.
        sNomeFileTemp = "xMandati.xls"

        Me.ToolStripStatusLabel2.Text = "Apertura file in corso..."
        ' DoEvents lets the status label repaint before the Excel open blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()
        oBookMS = oApp.Workbooks.Open(Me.editFileExcelMandati.Text)
        ' Excel 95 workbooks are re-saved in the Excel 97-2003 format as the temporary file; any
        ' other format is copied unchanged, so the reader always works on a local copy.
        If oBookMS.FileFormat = Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel7 Then
            oBookMS.SaveAs(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp, _
                           Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, _
                           , , , , Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange, _
                           , , , , )
        Else
            File.Copy(editFileExcelMandati.Text, sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
        End If
        ' After SaveAs the open workbook is the temporary file itself, so it is closed before
        ' C1XLBook loads it.
        oBookMS.Close()

        Try
            xBook.Load(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
            xSheet = xBook.Sheets(0)

            Me.ToolStripStatusLabel2.Text = "Elaborazione file mandati..."
            System.Windows.Forms.Application.DoEvents()

            Dim i, k, l As Integer
            Dim oCommand, oCommand1 As OleDbCommand

            ' Rows are counted from index 0 and all are imported; no header row is skipped.
            k = xSheet.Rows.Count
            ToolStripProgressBar1.Maximum = k
            ' Both commands are built once and reused for every row; only their parameter values
            ' change.
            oCommand = SQLDef_InsertMandato(oDataConnection)
            oCommand1 = SQLDef_UpdateMandato(oDataConnection)
            For i = 0 To k - 1
                ToolStripStatusLabel3.Text = "Record " + (i + 1).ToString + " di " + k.ToString

                ToolStripProgressBar1.Value = i
                System.Windows.Forms.Application.DoEvents()

                For l = 0 To aSchema_Mandato.Length - 1
                    oCommand.Parameters(l).Value = C1ExcelReadCell(xSheet, i, l, aSchema_Mandato(l)(2))
                Next

                ' The update command receives every insert parameter at the same position, then
                ' the two keys right after them: with 10 insert parameters, l ends at 10 and the
                ' keys go to positions 10 and 11.
                l = 0
                While l < oCommand.Parameters.Count
                    oCommand1.Parameters(l).Value = oCommand.Parameters(l).Value
                    l = l + 1
                End While
                oCommand1.Parameters(l).Value = oCommand.Parameters("anno_eserc").Value
                oCommand1.Parameters(l + 1).Value = oCommand.Parameters("cod_mandato").Value
                ' ExecuteNonQuery returns the affected row count. A result of 0 means no record
                ' has this anno_eserc and cod_mandato, so the row is inserted instead. l is reused
                ' only to hold that count.
                l = oCommand1.ExecuteNonQuery()
                If l = 0 Then oCommand.ExecuteNonQuery()

                ' Overwritten on every row, so after the import it holds the year of the last row
                ' read.
                iAnnoEsercizio = CInt(oCommand.Parameters("anno_eserc").Value)
            Next
            ToolStripProgressBar1.Value = 0
        Catch ex As Exception
            ' A failure ends the loop at the current row. Rows already executed are not reverted
            ' here; the user only sees the message.
            MessageBox.Show(ex.Message)
        Finally
            xBook.Dispose()
            ' Runs whether or not the import failed, freeing the fixed temporary name for the next
            ' run.
            If File.Exists(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp) Then
                File.Delete(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
            End If
        End Try
    End Sub
#End Region

#Region "Elaborazione importazione file EXCEL per gestione C1 - Inventario"
    ''' <summary>
    ''' Like the mandati import, but insert parameter 0 is not a sheet column. It is extracted from
    ''' the text in column 4, and each other parameter l is read from column l - k0.
    ''' </summary>
    Private Sub ElaboraFileC1Excel_Inventario()
        Dim xBook As New C1XLBook
        Dim xSheet As XLSheet
        Dim oBookMS As Microsoft.Office.Interop.Excel.Workbook
        Dim sNomeFileTemp As String

        sNomeFileTemp = "xInventario.xls"

        Me.ToolStripStatusLabel2.Text = "Apertura file in corso..."
        System.Windows.Forms.Application.DoEvents()
        oBookMS = oApp.Workbooks.Open(Me.editFileExcelInventario.Text)
        If oBookMS.FileFormat = Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel7 Then
            oBookMS.SaveAs(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp, _
                    Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, _
                    , , , , Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange, _
                    , , , , )
        Else
            File.Copy(editFileExcelInventario.Text, sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
        End If
        oBookMS.Close()

        Try
            xBook.Load(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
            xSheet = xBook.Sheets(0)

            Me.ToolStripStatusLabel2.Text = "Elaborazione file inventario..."
            System.Windows.Forms.Application.DoEvents()

            Dim i, k, l, pos1, pos2, m, k0 As Integer
            Dim oCommand, oCommand1 As OleDbCommand

            k = xSheet.Rows.Count
            ' inserisce righe in posizione exist_num 0
            ' per inventari mancanti
            k0 = 1
            ToolStripProgressBar1.Maximum = k
            oCommand = SQLDef_InsertInventario(oDataConnection)
            oCommand1 = SQLDef_UpdateInventario(oDataConnection)
            For i = 0 To k - 1
                ToolStripStatusLabel3.Text = "Record " + (i + 1).ToString + " di " + k.ToString
                ' Here the bar value is i + 1, so it reaches Maximum on the last row.
                ToolStripProgressBar1.Value = i + 1
                System.Windows.Forms.Application.DoEvents()

                ' gestisce riga mancante di ricerca inventario
                If C1ExcelCellaVuota(xSheet, i, 4) Then
                    ' An empty column 4 gives the placeholder "<>" as parameter 0.
                    oCommand.Parameters(0).Value = "<>"
                Else
                    ' Parameter 0 is the trimmed text between the first "<" and the last ">". For
                    ' "Sede <A12 >", pos1 = 5 and pos2 = 10, and Substring(6, 4) gives "A12 ",
                    ' trimmed to "A12". Column 4 must hold a String value for DirectCast to
                    ' succeed.
                    pos1 = DirectCast(xSheet.GetCell(i, 4).Value, String).IndexOf("<")
                    pos2 = DirectCast(xSheet.GetCell(i, 4).Value, String).LastIndexOf(">")
                    ' If either bracket is missing, the same "<>" placeholder as for an empty cell
                    ' is used.
                    If pos1 = -1 OrElse pos2 = -1 Then
                        oCommand.Parameters(0).Value = "<>"
                    Else
                        oCommand.Parameters(0).Value = DirectCast(xSheet.GetCell(i, 4).Value, String).Substring(pos1 + 1, pos2 - pos1 - 1).Trim()
                    End If
                End If

                ' With k0 = 1, schema entry 1 reads column 0, entry 2 reads column 1, and so on;
                ' entry 0 stands for the extracted value above.
                For l = k0 To aSchema_Inventario.Length - 1
                    oCommand.Parameters(l).Value = C1ExcelReadCell(xSheet, i, l - k0, aSchema_Inventario(l)(2))
                Next

                ' update
                m = k0
                ' Insert parameter m goes to update position m - k0, so parameter 0 is skipped and
                ' the extracted value is written only on insert.
                While m < oCommand.Parameters.Count
                    oCommand1.Parameters(m - k0).Value = oCommand.Parameters(m).Value
                    m = m + 1
                End While

                ' key di update
                oCommand1.Parameters(m - k0).Value = oCommand.Parameters("cod_categoria_k").Value
                ' The four keys take consecutive positions after the copied values. With 20 insert
                ' parameters, m ends at 20 and the keys land at 19, 20, 21 and 22.
                oCommand1.Parameters(m - (k0 - 1)).Value = oCommand.Parameters("cod_gruppo_k").Value
                oCommand1.Parameters(m - (k0 - 2)).Value = oCommand.Parameters("cod_sottgrp_k").Value
                oCommand1.Parameters(m - (k0 - 3)).Value = oCommand.Parameters("cod_bene_k").Value

                ' The row is inserted only when no record matches all four cod_*_k values.
                m = oCommand1.ExecuteNonQuery()
                If m = 0 Then oCommand.ExecuteNonQuery()
            Next
            ToolStripProgressBar1.Value = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            xBook.Dispose()
            If File.Exists(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp) Then
                File.Delete(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
            End If
        End Try
    End Sub
#End Region

#Region "Elaborazione importazione file EXCEL per gestione C1 - Riaccertamenti"
    ''' <summary>
    ''' Same flow as the mandati import, driven by aSchema_Riaccertamento and keyed on
    ''' cod_var_movim, data_variazione and cod_impegno.
    ''' </summary>
    Private Sub ElaboraFileC1Excel_Riaccertamenti()
        Dim xBook As New C1XLBook
        Dim xSheet As XLSheet
        Dim oBookMS As Microsoft.Office.Interop.Excel.Workbook
        Dim sNomeFileTemp As String

        sNomeFileTemp = "xRiaccertamenti.xls"

        Me.ToolStripStatusLabel2.Text = "Apertura file in corso..."
        System.Windows.Forms.Application.DoEvents()
        oBookMS = oApp.Workbooks.Open(Me.editFileExcelRiaccertamenti.Text)
        If oBookMS.FileFormat = Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel7 Then
            oBookMS.SaveAs(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp, _
                    Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, _
                    , , , , Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange, _
                    , , , , )
        Else
            File.Copy(editFileExcelRiaccertamenti.Text, sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
        End If
        oBookMS.Close()

        Try
            xBook.Load(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
            xSheet = xBook.Sheets(0)

            Me.ToolStripStatusLabel2.Text = "Elaborazione file riaccert. ..."
            System.Windows.Forms.Application.DoEvents()

            Dim i, k, l As Integer
            Dim oCommand, oCommand1 As OleDbCommand

            k = xSheet.Rows.Count
            ToolStripProgressBar1.Maximum = k
            oCommand = SQLDef_InsertRiaccertamento(oDataConnection)
            oCommand1 = SQLDef_UpdateRiaccertamento(oDataConnection)
            For i = 0 To k - 1
                ToolStripStatusLabel3.Text = "Record " + (i + 1).ToString + " di " + k.ToString

                ToolStripProgressBar1.Value = i
                System.Windows.Forms.Application.DoEvents()

                For l = 0 To aSchema_Riaccertamento.Length - 1
                    oCommand.Parameters(l).Value = C1ExcelReadCell(xSheet, i, l, aSchema_Riaccertamento(l)(2))
                Next

                ' With N insert parameters, l ends at N and the three keys go to positions N, N +
                ' 1 and N + 2.
                l = 0
                While l < oCommand.Parameters.Count
                    oCommand1.Parameters(l).Value = oCommand.Parameters(l).Value
                    l = l + 1
                End While
                ' key di update
                oCommand1.Parameters(l).Value = oCommand.Parameters("cod_var_movim").Value
                oCommand1.Parameters(l + 1).Value = oCommand.Parameters("data_variazione").Value
                oCommand1.Parameters(l + 2).Value = oCommand.Parameters("cod_impegno").Value
                l = oCommand1.ExecuteNonQuery()
                If l = 0 Then oCommand.ExecuteNonQuery()

                ' data_variazione must convert with CDate. The year of the last row imported is
                ' kept.
                iAnnoEsercizio = CDate(oCommand.Parameters("data_variazione").Value).Year
            Next
            ToolStripProgressBar1.Value = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            xBook.Dispose()
            If File.Exists(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp) Then
                File.Delete(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
            End If
        End Try
    End Sub
#End Region

#Region "Elaborazione importazione file EXCEL per gestione C1 - Storicizzazioni"
    Private Sub ElaboraFileC1Excel_Storicizzazioni()
        ' The counters are declared outside the Try so the Catch message can report them.
        Dim i, k, l, m As Integer
        Dim oCommand, oCommand1 As OleDbCommand
        Dim xBook As New C1XLBook
        Dim xSheet As XLSheet
        Dim oBookMS As Microsoft.Office.Interop.Excel.Workbook
        Dim sNomeFileTemp As String

        sNomeFileTemp = "xStoricizzazioni.xls"

        Me.ToolStripStatusLabel2.Text = "Apertura file in corso..."
        System.Windows.Forms.Application.DoEvents()
        oBookMS = oApp.Workbooks.Open(Me.editFileExcelStoricizzazioni.Text)
        If oBookMS.FileFormat = Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel7 Then
            oBookMS.SaveAs(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp, _
                    Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, _
                    , , , , Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange, _
                    , , , , )
        Else
            File.Copy(editFileExcelStoricizzazioni.Text, sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
        End If
        oBookMS.Close()

        Try
            xBook.Load(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
            xSheet = xBook.Sheets(0)

            Me.ToolStripStatusLabel2.Text = "Elaborazione file storic. ..."
            System.Windows.Forms.Application.DoEvents()

            k = xSheet.Rows.Count
            ToolStripProgressBar1.Maximum = k
            oCommand = SQLDef_InsertStoricizzazioni(oDataConnection)
            oCommand1 = SQLDef_UpdateStoricizzazioni(oDataConnection)
            i = 0
            While i < k
                ToolStripStatusLabel3.Text = "Record " + (i + 1).ToString + " di " + k.ToString

                ToolStripProgressBar1.Value = i
                System.Windows.Forms.Application.DoEvents()

                l = 0
                ' Column l of the row feeds insert parameter l, as in the mandati import.
                While l < aSchema_Storicizzazione.Length
                    oCommand.Parameters(l).Value = C1ExcelReadCell(xSheet, i, l, aSchema_Storicizzazione(l)(2))
                    l = l + 1
                End While

                m = 0
                While m < oCommand.Parameters.Count
                    oCommand1.Parameters(m).Value = oCommand.Parameters(m).Value
                    m = m + 1
                End While
                ' key di update
                oCommand1.Parameters(m).Value = oCommand.Parameters("data_variazione").Value
                ' Two keys follow the copied values: data_variazione at position m and cod_impegno
                ' at m + 1.
                oCommand1.Parameters(m + 1).Value = oCommand.Parameters("cod_impegno").Value
                m = oCommand1.ExecuteNonQuery()
                ' The row is inserted only when the update changed no record.
                If m = 0 Then oCommand.ExecuteNonQuery()

                iAnnoEsercizio = CDate(oCommand.Parameters("data_variazione").Value).Year

                i = i + 1
            End While
            ToolStripProgressBar1.Value = 0
        Catch ex As Exception
            ' Shows the row index i and the schema index l. If the failure comes after the fill
            ' loop, l equals aSchema_Storicizzazione.Length.
            MessageBox.Show(ex.Message + vbCrLf + CStr(i) + " " + CStr(l))
        Finally
            xBook.Dispose()
            If File.Exists(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp) Then
                File.Delete(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
            End If
        End Try
    End Sub
#End Region

#Region "Elaborazione importazione file EXCEL per gestione C1 - Bilancio Assegnazioni"
    ''' <summary>
    ''' Uses the same offset as the inventario import (o = 1), but parameter 0 is rebuilt from
    ''' compute_0007 and, unlike inventario, is also passed to the update.
    ''' </summary>
    Private Sub ElaboraFileC1Excel_BilancioAssegnazioni()
        Dim i, l As Integer
        Dim xBook As New C1XLBook
        Dim xSheet As XLSheet
        Dim oBookMS As Microsoft.Office.Interop.Excel.Workbook
        Dim sNomeFileTemp As String

        sNomeFileTemp = "xBilancioAssegnazione.xls"

        Me.ToolStripStatusLabel2.Text = "Apertura file in corso..."
        System.Windows.Forms.Application.DoEvents()
        oBookMS = oApp.Workbooks.Open(Me.editFileExcelAssegnazioni.Text)
        If oBookMS.FileFormat = Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel7 Then
            oBookMS.SaveAs(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp, _
                    Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, _
                    , , , , Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange, _
                    , , , , )
        Else
            File.Copy(editFileExcelAssegnazioni.Text, sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
        End If
        oBookMS.Close()

        Try
            xBook.Load(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
            xSheet = xBook.Sheets(0)

            Me.ToolStripStatusLabel2.Text = "Elaborazione file assegnaz. ..."
            System.Windows.Forms.Application.DoEvents()

            Dim k, m, o As Integer
            Dim oCommand, oCommand1 As OleDbCommand
            Dim tmpv() As String

            k = xSheet.Rows.Count
            ' aggiunge righe in posizione exist
            ' per numero assegnazione mancante
            o = 1
            ToolStripProgressBar1.Maximum = k
            oCommand = SQLDef_InsertBilancioAssegnazioni(oDataConnection)
            oCommand1 = SQLDef_UpdateBilancioAssegnazioni(oDataConnection)
            i = 0
            While i < k
                ToolStripStatusLabel3.Text = "Record " + (i + 1).ToString + " di " + k.ToString

                ToolStripProgressBar1.Value = i
                System.Windows.Forms.Application.DoEvents()

                l = o
                While l < aSchema_BilancioAssegnazione.Length
                    ' Schema entry l reads column l - o, so column 0 feeds parameter 1.
                    oCommand.Parameters(l).Value = C1ExcelReadCell(xSheet, i, l - o, aSchema_BilancioAssegnazione(l)(2))
                    l = l + 1
                End While
                ' retrieve componenti codice capitolo
                tmpv = DirectCast(oCommand.Parameters("compute_0007").Value, String).Split("."c)
                oCommand.Parameters(0).Value = tmpv(0).PadLeft(3, "0"c) + "." + tmpv(1).PadLeft(3, "0"c) + "." + tmpv(2).PadLeft(3, "0"c) + "." + tmpv(3).PadLeft(3, "0"c)

                m = 0
                ' The whole insert list, parameter 0 included, is copied, and the single key
                ' cod_assegn goes at position Count.
                While m < oCommand.Parameters.Count
                    oCommand1.Parameters(m).Value = oCommand.Parameters(m).Value
                    m = m + 1
                End While
                ' key di update
                oCommand1.Parameters(m).Value = oCommand.Parameters("cod_assegn").Value
                m = oCommand1.ExecuteNonQuery()
                If m = 0 Then oCommand.ExecuteNonQuery()

                ' data_assegn must convert with CDate; iAnnoEsercizio ends with the year of the
                ' last row.
                iAnnoEsercizio = CDate(oCommand.Parameters("data_assegn").Value).Year

                i = i + 1
            End While
            ToolStripProgressBar1.Value = 0
        Catch ex As Exception
            ' Reports the failing row index i and the schema index l reached.
            MessageBox.Show(ex.Message + vbCrLf + CStr(i) + " " + CStr(l))
        Finally
            xBook.Dispose()
            If File.Exists(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp) Then
                File.Delete(sDriveLocale + sPathLocale + "\Database\" + sNomeFileTemp)
            End If
        End Try
    End Sub
#End Region

End Class
