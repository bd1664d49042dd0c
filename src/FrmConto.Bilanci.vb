' Fills the first worksheet of a user-chosen Excel workbook with per-account budget figures for a
' period picked in FrmSelezionaPeriodo, using one click handler per report. Each handler runs the
' same sequence: check the workbook path, load account descriptions into a lookup, ask for the
' date range, then open a second connection with oDataConnection's connection string and open
' oDataConnection itself. It then reads BilancioAssegnazione totals grouped by account and, for
' each account, runs further queries for the 'AM' share and the Impegno commitments, writing one
' spreadsheet row per account from row 7 down. The handlers share oDataConnection, oApp, the
' description lookups and ToolStripStatusLabel2, and close both connections when they finish.
Imports C1.Win.C1TrueDBGrid

Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.IO

Imports Microsoft.Office.Interop

Imports JRO
Imports C1.Win.C1Chart
Imports C1.WIN.C1Input
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports C1.C1Excel

Partial Public Class FrmConto

    Inherits System.Windows.Forms.Form

#Region " Controlli e variabili generate da Progettazione Windows Form "

#End Region

#Region " Bilancio "

    ''' <summary>
    ''' Builds the preventivo summary per fourth-level account: assigned total, its 'AM' part, and
    ''' commitments recorded in Impegno, each account written as one row of the workbook named in
    ''' editFileExcelBilancioPreventivo.
    ''' </summary>
    Private Sub btnGeneraRiepilogoExcelBilancioPreventivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneraRiepilogoExcelBilancioPreventivo.Click

        Dim SQL As String
        Dim cmdSelect As OleDbCommand
        Dim drResults As OleDbDataReader
        Dim arrConto As String()
        Dim strIDConto As String
        Dim oTotaleConto As Object
        Dim drResults2 As OleDbDataReader
        Dim dValoreImpegnato As Double
        Dim iRigaExcel As Integer

        Dim dtDataDal As Date
        Dim dtDataAl As Date
        Dim oDataConnectionImpegni As OleDbConnection

        Dim xlWorkbook As Excel.Workbook
        Dim xlWorksheet As Excel.Worksheet

        ' The report runs only when a path is entered and the file exists; otherwise the Else
        ' branch sends the user back to the import tab.
        If Not editFileExcelBilancioPreventivo.Text = "" AndAlso File.Exists(editFileExcelBilancioPreventivo.Text) Then

            'caricamento descrizione conto
            htContoLivello4 = ElencoConto(oDataConnection, "ContoLivello4", "ID > 0")

            'SELEZIONE PERIODO
            Dim frmPeriodo As New FrmSelezionaPeriodo
            ' If this runs during year N, the dialog opens with 1 January to 31 December of year
            ' N-1, and the user can change both dates before confirming.
            frmPeriodo.dtpDataDal.Value = DateSerial(Now.Year - 1, 1, 1) ' inizio anno precedente
            frmPeriodo.dtpDataAl.Value = DateSerial(Now.Year - 1, 12, 31) ' fine anno precedente

            frmPeriodo.ShowDialog()

            ' Any result other than OK, such as closing the dialog, ends the handler without
            ' touching the database or Excel.
            If frmPeriodo.DialogResult = DialogResult.OK Then

                ToolStripStatusLabel2.Text = "Elaborazione in corso..."
                ' DoEvents lets the status label repaint before the long, UI-blocking work that
                ' follows.
                Application.DoEvents()

                dtDataDal = frmPeriodo.dtpDataDal.Value
                dtDataAl = frmPeriodo.dtpDataAl.Value

                ' The Impegno queries run on this separate connection rather than on
                ' oDataConnection, which carries the open drResults reader for the whole loop. It
                ' is opened outside the Try, so a failure here leaves the handler without reaching
                ' the Finally block.
                oDataConnectionImpegni = New OleDbConnection()
                oDataConnectionImpegni.ConnectionString = oDataConnection.ConnectionString
                oDataConnectionImpegni.Open()

                Try

                    ' oDataConnection must be closed on entry, because opening an already open
                    ' OleDbConnection throws; that error would land in the Catch below.
                    oDataConnection.Open()

                    ' Produces one row per IDContoQuartoLivello with the sum of all assignments
                    ' dated within the chosen range, both ends included; column 1 of the reader is
                    ' that total.
                    SQL = "SELECT IDContoQuartoLivello, SUM(imp_assegn) As 'TotaleConto' " & _
                     "FROM BilancioAssegnazione " & _
                     "WHERE data_assegn >= ? AND data_assegn <= ? " & _
                     "GROUP BY IDContoQuartoLivello " & _
                     "ORDER BY IDContoQuartoLivello"

                    cmdSelect = New OleDbCommand(SQL, oDataConnection)
                    cmdSelect.Parameters.Add(New OleDbParameter("data_assegn1", OleDbType.DBDate, 0, "data_assegn1"))
                    cmdSelect.Parameters.Add(New OleDbParameter("data_assegn2", OleDbType.DBDate, 0, "data_assegn2"))

                    ' OLE DB parameters are positional, so these values bind to the two '?' marks
                    ' in order: start date first, then end date.
                    cmdSelect.Parameters(0).Value = dtDataDal
                    cmdSelect.Parameters(1).Value = dtDataAl

                    drResults = cmdSelect.ExecuteReader

                    ToolStripStatusLabel2.Text = "Connessione Excel in corso..."
                    Application.DoEvents()

                    ' A new Excel instance is created and made visible on each click, and it stays
                    ' open after the handler ends; this code never saves the workbook.
                    oApp = New Excel.Application
                    oApp.Visible = True  'make excel visible

                    ' Only the first sheet of the chosen workbook is written to.
                    xlWorkbook = oApp.Workbooks.Open(editFileExcelBilancioPreventivo.Text)
                    xlWorksheet = xlWorkbook.Sheets(1)

                    ToolStripStatusLabel2.Text = "Compilazione file in corso..."
                    Application.DoEvents()

                    ' Row 7 is the first row that receives data; each account written moves the
                    ' pointer down by one.
                    iRigaExcel = 7

                    Do While drResults.Read

                        ' IDContoQuartoLivello is read as a dot-separated code, and the next line
                        ' needs at least four parts. With fewer parts GetValue throws, the Catch
                        ' reports it, and rows already written stay in the sheet.
                        arrConto = CType(drResults(0), String).Split(".")

                        strIDConto = ((CType(arrConto.GetValue(0), Integer).ToString & "." & CType(arrConto.GetValue(1), Integer).ToString & "." & CType(arrConto.GetValue(2), Integer).ToString & "." & CType(arrConto.GetValue(3), Integer).ToString))


                        ' Sums only the assignments of type 'AM' for the same account and date
                        ' range; it runs on oDataConnection while drResults is still open there.
                        SQL = "SELECT SUM(imp_assegn) As 'TotaleConto' FROM BilancioAssegnazione " & _
                        "WHERE IDContoQuartoLivello = ? AND data_assegn >= ? AND data_assegn <= ? AND tipo_assegn='AM'"

                        cmdSelect = New OleDbCommand(SQL, oDataConnection)
                        cmdSelect.Parameters.Add(New OleDbParameter("IDContoQuartoLivello", OleDbType.VarWChar, 0, "IDContoQuartoLivello"))
                        cmdSelect.Parameters.Add(New OleDbParameter("data_assegn1", OleDbType.DBDate, 0, "data_assegn1"))
                        cmdSelect.Parameters.Add(New OleDbParameter("data_assegn2", OleDbType.DBDate, 0, "data_assegn2"))

                        cmdSelect.Parameters(0).Value = drResults(0)
                        cmdSelect.Parameters(1).Value = dtDataDal
                        cmdSelect.Parameters(2).Value = dtDataAl

                        oTotaleConto = cmdSelect.ExecuteScalar

                        ' ExecuteScalar returns DBNull when no 'AM' rows match, so the value is
                        ' forced to 0 before the subtractions below.
                        If oTotaleConto Is Nothing OrElse oTotaleConto Is DBNull.Value Then oTotaleConto = 0

                        SQL = "SELECT SUM(imp_impegno) FROM Impegno" & _
                            " WHERE (compute_0031 = '" & strIDConto & "' OR compute_0031 LIKE '" & strIDConto & ".%') AND anno_eserc = " & dtDataDal.Year.ToString & " AND cod_impegno LIKE '" & dtDataDal.Year.ToString & "%' AND data_impegno >= ? AND data_impegno <= ?"

                        cmdSelect = New OleDbCommand(SQL, oDataConnectionImpegni)
                        cmdSelect.Parameters.Add(New OleDbParameter("data_impegno1", OleDbType.DBDate, 0, "data_impegno1"))
                        cmdSelect.Parameters.Add(New OleDbParameter("data_impegno2", OleDbType.DBDate, 0, "data_impegno2"))

                        cmdSelect.Parameters(0).Value = dtDataDal
                        cmdSelect.Parameters(1).Value = dtDataAl

                        drResults2 = cmdSelect.ExecuteReader
                        ' A SUM without GROUP BY returns exactly one row, so the loop assigns
                        ' once, and a NULL sum (no matching commitments) becomes 0. Because of
                        ' this, the value from the previous account never carries over.
                        With drResults2
                            Do While .Read
                                dValoreImpegnato = IIf(( _
                              drResults2(0) Is DBNull.Value), 0, drResults2(0))
                            Loop
                            drResults2.Close()
                        End With

                        ' Column A gets the normalised code and B its description from
                        ' htContoLivello4; a code missing from that lookup leaves B without a
                        ' description.
                        xlWorksheet.Range("A" & iRigaExcel.ToString).Value = strIDConto
                        xlWorksheet.Range("B" & iRigaExcel.ToString).Value = htContoLivello4(strIDConto)
                        xlWorksheet.Range("C" & iRigaExcel.ToString).Value = oTotaleConto
                        ' D is the total not typed 'AM'. For example, with a total of 1000 and an
                        ' 'AM' sum of 300, C shows 300 and D shows 700.
                        xlWorksheet.Range("D" & iRigaExcel.ToString).Value = drResults(1) - oTotaleConto
                        xlWorksheet.Range("E" & iRigaExcel.ToString).Value = dValoreImpegnato
                        ' F is the assigned total minus commitments; with a total of 1000 and
                        ' commitments of 450, E shows 450 and F shows 550.
                        xlWorksheet.Range("F" & iRigaExcel.ToString).Value = drResults(1) - dValoreImpegnato

                        iRigaExcel += 1



                    Loop
                    drResults.Close()
                Catch Ex As Exception
                    ' Any error in the query or Excel steps is shown as a plain message box, and
                    ' the rows written before it remain in the open workbook.
                    MessageBox.Show(Ex.Message)
                Finally
                    ' Both connections are closed whether or not the loop finished, so the next
                    ' click can open oDataConnection again.
                    oDataConnection.Close()
                    oDataConnectionImpegni.Close()
                End Try


                ' The status label is cleared after both success and failure, because the Catch
                ' does not leave the handler.
                ToolStripStatusLabel2.Text = ""
                Application.DoEvents()

            End If


        Else
            ' Reached when the path box is empty or names a file that does not exist.
            MessageBox.Show("Il file excel del bilancio preventivo non è stato indicato.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

            TabContenitore1.SelectedTab = TabImportazione

            editFileExcelBilancioPreventivo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Builds the consuntivo summary: for each fourth-level account, the total assigned in the
    ''' period and the matching Impegno commitments, written to the workbook named in
    ''' editFileExcelBilancioConsuntivo. It follows the same flow as the preventivo handler but has
    ''' no 'AM' split.
    ''' </summary>
    Private Sub btnGeneraRiepilogoExcelBilancioConsuntivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneraRiepilogoExcelBilancioConsuntivo.Click

        Dim SQL As String
        Dim cmdSelect As OleDbCommand
        Dim drResults As OleDbDataReader
        Dim arrConto As String()
        Dim strIDConto As String

        Dim drResults2 As OleDbDataReader
        Dim dValoreImpegnato As Double
        Dim iRigaExcel As Integer

        Dim dtDataDal As Date
        Dim dtDataAl As Date
        Dim oDataConnectionImpegni As OleDbConnection

        Dim xlWorkbook As Excel.Workbook
        Dim xlWorksheet As Excel.Worksheet
        ' Same validation as the preventivo report, but on the consuntivo path box.
        If Not editFileExcelBilancioConsuntivo.Text = "" AndAlso File.Exists(editFileExcelBilancioConsuntivo.Text) Then

            'caricamento descrizione conto
            htContoLivello4 = ElencoConto(oDataConnection, "ContoLivello4", "ID > 0")

            'SELEZIONE PERIODO
            Dim frmPeriodo As New FrmSelezionaPeriodo
            frmPeriodo.dtpDataDal.Value = DateSerial(Now.Year - 1, 1, 1) ' inizio anno precedente
            frmPeriodo.dtpDataAl.Value = DateSerial(Now.Year - 1, 12, 31) ' fine anno precedente

            frmPeriodo.ShowDialog()

            If frmPeriodo.DialogResult = DialogResult.OK Then

                ToolStripStatusLabel2.Text = "Elaborazione in corso..."
                Application.DoEvents()

                dtDataDal = frmPeriodo.dtpDataDal.Value
                dtDataAl = frmPeriodo.dtpDataAl.Value

                oDataConnectionImpegni = New OleDbConnection()
                oDataConnectionImpegni.ConnectionString = oDataConnection.ConnectionString
                oDataConnectionImpegni.Open()

                Try

                    oDataConnection.Open()

                    ' Same grouping as the preventivo report: one row per IDContoQuartoLivello,
                    ' with the period total in reader column 1.
                    SQL = "SELECT IDContoQuartoLivello, SUM(imp_assegn) As 'TotaleConto' " & _
                     "FROM BilancioAssegnazione " & _
                     "WHERE data_assegn >= ? AND data_assegn <= ? " & _
                     "GROUP BY IDContoQuartoLivello " & _
                     "ORDER BY IDContoQuartoLivello"

                    cmdSelect = New OleDbCommand(SQL, oDataConnection)
                    cmdSelect.Parameters.Add(New OleDbParameter("data_assegn1", OleDbType.DBDate, 0, "data_assegn1"))
                    cmdSelect.Parameters.Add(New OleDbParameter("data_assegn2", OleDbType.DBDate, 0, "data_assegn2"))

                    cmdSelect.Parameters(0).Value = dtDataDal
                    cmdSelect.Parameters(1).Value = dtDataAl

                    drResults = cmdSelect.ExecuteReader

                    ToolStripStatusLabel2.Text = "Connessione Excel in corso..."
                    Application.DoEvents()

                    oApp = New Excel.Application
                    oApp.Visible = True  'make excel visible

                    xlWorkbook = oApp.Workbooks.Open(editFileExcelBilancioConsuntivo.Text)
                    xlWorksheet = xlWorkbook.Sheets(1)

                    ToolStripStatusLabel2.Text = "Compilazione file in corso..."
                    Application.DoEvents()

                    iRigaExcel = 7

                    Do While drResults.Read

                        arrConto = CType(drResults(0), String).Split(".")

                        strIDConto = ((CType(arrConto.GetValue(0), Integer).ToString & "." & CType(arrConto.GetValue(1), Integer).ToString & "." & CType(arrConto.GetValue(2), Integer).ToString & "." & CType(arrConto.GetValue(3), Integer).ToString))

                        ' Uses the same prefix match on compute_0031 and the cod_impegno year
                        ' prefix as the preventivo query, but has no anno_eserc condition, so it
                        ' can include commitments from other financial years whose code starts
                        ' with the start date's year.
                        SQL = "SELECT SUM(imp_impegno) FROM Impegno" & _
                            " WHERE (compute_0031 = '" & strIDConto & "' OR compute_0031 LIKE '" & strIDConto & ".%') AND cod_impegno LIKE '" & dtDataDal.Year.ToString & "%' AND data_impegno >= ? AND data_impegno <= ?"

                        cmdSelect = New OleDbCommand(SQL, oDataConnectionImpegni)
                        cmdSelect.Parameters.Add(New OleDbParameter("data_impegno1", OleDbType.DBDate, 0, "data_impegno1"))
                        cmdSelect.Parameters.Add(New OleDbParameter("data_impegno2", OleDbType.DBDate, 0, "data_impegno2"))

                        cmdSelect.Parameters(0).Value = dtDataDal
                        cmdSelect.Parameters(1).Value = dtDataAl

                        drResults2 = cmdSelect.ExecuteReader
                        With drResults2
                            Do While .Read
                                dValoreImpegnato = IIf(( _
                              drResults2(0) Is DBNull.Value), 0, drResults2(0))
                            Loop
                            drResults2.Close()
                        End With

                        xlWorksheet.Range("A" & iRigaExcel.ToString).Value = strIDConto
                        xlWorksheet.Range("B" & iRigaExcel.ToString).Value = htContoLivello4(strIDConto)
                        ' C holds the full assigned total for the account in the period, with
                        ' nothing subtracted.
                        xlWorksheet.Range("C" & iRigaExcel.ToString).Value = drResults(1)
                        ' D holds the commitment sum, which is 0 when no Impegno row matches.
                        xlWorksheet.Range("D" & iRigaExcel.ToString).Value = dValoreImpegnato

                        iRigaExcel += 1



                    Loop
                    drResults.Close()
                Catch Ex As Exception
                    MessageBox.Show(Ex.Message)
                Finally
                    oDataConnection.Close()
                    oDataConnectionImpegni.Close()
                End Try


                ToolStripStatusLabel2.Text = ""
                Application.DoEvents()

            End If


        Else
            MessageBox.Show("Il file excel del bilancio consuntivo non è stato indicato.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

            TabContenitore1.SelectedTab = TabImportazione

            editFileExcelBilancioConsuntivo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Builds the preventivo summary for ordinary-contribution accounts, keyed on compute_0007
    ''' rather than IDContoQuartoLivello, and writes it into the same preventivo workbook with the
    ''' same six-column layout as the fourth-level report.
    ''' </summary>
    Private Sub btnGeneraRiepilogoExcelBilancioPreventivoCO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneraRiepilogoExcelBilancioPreventivoCO.Click
        Dim SQL As String
        Dim cmdSelect As OleDbCommand
        Dim drResults As OleDbDataReader

        Dim oTotaleConto As Object

        Dim drResults2 As OleDbDataReader
        Dim dValoreImpegnato As Double
        Dim iRigaExcel As Integer

        Dim dtDataDal As Date
        Dim dtDataAl As Date
        Dim oDataConnectionImpegni As OleDbConnection

        Dim xlWorkbook As Excel.Workbook
        Dim xlWorksheet As Excel.Worksheet

        ' Shares its path box and validation with the fourth-level preventivo report, so both
        ' reports write into the same workbook from row 7.
        If Not editFileExcelBilancioPreventivo.Text = "" AndAlso File.Exists(editFileExcelBilancioPreventivo.Text) Then

            'caricamento descrizione conto contributo ordinario
            htContoLivello6_CO = ElencoConto(oDataConnection, "ContoLivello6", "ContributoOrdinario = True")


            'SELEZIONE PERIODO
            Dim frmPeriodo As New FrmSelezionaPeriodo
            frmPeriodo.dtpDataDal.Value = DateSerial(Now.Year - 1, 1, 1) ' inizio anno precedente
            frmPeriodo.dtpDataAl.Value = DateSerial(Now.Year - 1, 12, 31) ' fine anno precedente

            frmPeriodo.ShowDialog()

            If frmPeriodo.DialogResult = DialogResult.OK Then

                ToolStripStatusLabel2.Text = "Elaborazione in corso..."
                Application.DoEvents()

                dtDataDal = frmPeriodo.dtpDataDal.Value
                dtDataAl = frmPeriodo.dtpDataAl.Value

                oDataConnectionImpegni = New OleDbConnection()
                oDataConnectionImpegni.ConnectionString = oDataConnection.ConnectionString
                oDataConnectionImpegni.Open()

                Try

                    oDataConnection.Open()

                    ' Grouping on the code alone gives one reader row per code, with one of its
                    ' descriptions. The total therefore sits in column 2 rather than 1.
                    SQL = "SELECT compute_0007, MIN(desc_voce), SUM(imp_assegn) As 'TotaleConto' " & _
                     "FROM BilancioAssegnazione " & _
                     "WHERE data_assegn >= ? AND data_assegn <= ? " & _
                     "GROUP BY compute_0007 " & _
                     "ORDER BY compute_0007"

                    cmdSelect = New OleDbCommand(SQL, oDataConnection)
                    cmdSelect.Parameters.Add(New OleDbParameter("data_assegn1", OleDbType.DBDate, 0, "data_assegn1"))
                    cmdSelect.Parameters.Add(New OleDbParameter("data_assegn2", OleDbType.DBDate, 0, "data_assegn2"))

                    cmdSelect.Parameters(0).Value = dtDataDal
                    cmdSelect.Parameters(1).Value = dtDataAl

                    drResults = cmdSelect.ExecuteReader

                    ToolStripStatusLabel2.Text = "Connessione Excel in corso..."
                    Application.DoEvents()

                    oApp = New Excel.Application
                    oApp.Visible = True  'make excel visible

                    xlWorkbook = oApp.Workbooks.Open(editFileExcelBilancioPreventivo.Text)
                    xlWorksheet = xlWorkbook.Sheets(1)

                    ToolStripStatusLabel2.Text = "Compilazione file in corso..."
                    Application.DoEvents()

                    iRigaExcel = 7

                    ' The code from compute_0007 is used exactly as read here, with no splitting
                    ' or zero-stripping, both for the lookups and for column A.
                    Do While drResults.Read

                        ' When the lookup holds no entries, every reader row is skipped and the
                        ' sheet is left untouched.
                        If htContoLivello6_CO.Count > 0 Then
                            ' Only codes that have a non-empty description in htContoLivello6_CO,
                            ' built from ContoLivello6 rows flagged as ContributoOrdinario, get a
                            ' row. Other codes from BilancioAssegnazione are passed over.
                            If htContoLivello6_CO(drResults(0)) <> "" Then

                                ' The 'AM' share is now filtered by compute_0007 instead of
                                ' IDContoQuartoLivello; the date range and type condition are
                                ' unchanged.
                                SQL = "SELECT SUM(imp_assegn) As 'TotaleConto' FROM BilancioAssegnazione WHERE compute_0007 = ? AND data_assegn >= ? AND data_assegn <= ? AND tipo_assegn='AM'"

                                cmdSelect = New OleDbCommand(SQL, oDataConnection)
                                cmdSelect.Parameters.Add(New OleDbParameter("compute_0007", OleDbType.VarWChar, 0, "compute_0007"))
                                cmdSelect.Parameters.Add(New OleDbParameter("data_assegn1", OleDbType.DBDate, 0, "data_assegn1"))
                                cmdSelect.Parameters.Add(New OleDbParameter("data_assegn2", OleDbType.DBDate, 0, "data_assegn2"))

                                cmdSelect.Parameters(0).Value = drResults(0)
                                cmdSelect.Parameters(1).Value = dtDataDal
                                cmdSelect.Parameters(2).Value = dtDataAl

                                oTotaleConto = cmdSelect.ExecuteScalar

                                If oTotaleConto Is Nothing OrElse oTotaleConto Is DBNull.Value Then oTotaleConto = 0

                                ' Here compute_0031 must equal the code exactly, with no
                                ' sub-account prefix match, and the code is passed as the first
                                ' positional parameter ahead of the two dates.
                                SQL = "SELECT SUM(imp_impegno) FROM Impegno" & _
                                    " WHERE compute_0031 = ? AND anno_eserc = " & dtDataDal.Year.ToString & " AND cod_impegno LIKE '" & dtDataDal.Year.ToString & "%' AND data_impegno >= ? AND data_impegno <= ?"

                                cmdSelect = New OleDbCommand(SQL, oDataConnectionImpegni)
                                cmdSelect.Parameters.Add(New OleDbParameter("compute_0031", OleDbType.VarWChar, 0, "compute_0031"))
                                cmdSelect.Parameters.Add(New OleDbParameter("data_impegno1", OleDbType.DBDate, 0, "data_impegno1"))
                                cmdSelect.Parameters.Add(New OleDbParameter("data_impegno2", OleDbType.DBDate, 0, "data_impegno2"))

                                cmdSelect.Parameters(0).Value = drResults(0)
                                cmdSelect.Parameters(1).Value = dtDataDal
                                cmdSelect.Parameters(2).Value = dtDataAl

                                drResults2 = cmdSelect.ExecuteReader
                                With drResults2
                                    Do While .Read
                                        dValoreImpegnato = IIf(( _
                                      drResults2(0) Is DBNull.Value), 0, drResults2(0))
                                    Loop
                                    drResults2.Close()
                                End With

                                ' Column A gets the raw compute_0007 value, and B gets the same
                                ' description that passed the filter above.
                                xlWorksheet.Range("A" & iRigaExcel.ToString).Value = drResults(0)
                                xlWorksheet.Range("B" & iRigaExcel.ToString).Value = htContoLivello6_CO(drResults(0))
                                xlWorksheet.Range("C" & iRigaExcel.ToString).Value = oTotaleConto
                                ' The grouped total is at reader index 2 in this query, so D and F
                                ' subtract from drResults(2), not drResults(1).
                                xlWorksheet.Range("D" & iRigaExcel.ToString).Value = drResults(2) - oTotaleConto
                                xlWorksheet.Range("E" & iRigaExcel.ToString).Value = dValoreImpegnato
                                xlWorksheet.Range("F" & iRigaExcel.ToString).Value = drResults(2) - dValoreImpegnato

                                ' The row pointer advances only for codes actually written, so
                                ' skipped codes leave no blank rows in the sheet.
                                iRigaExcel += 1

                            End If
                        End If

                    Loop
                    ' Reached only when the whole reader has been read; after an error the Catch
                    ' runs instead.
                    drResults.Close()
                Catch Ex As Exception
                    MessageBox.Show(Ex.Message)
                Finally
                    ' As in the other reports, closing both connections here allows another report
                    ' to reopen oDataConnection afterwards.
                    oDataConnection.Close()
                    oDataConnectionImpegni.Close()
                End Try


                ToolStripStatusLabel2.Text = ""
                Application.DoEvents()

            End If


        Else
            ' The message names the preventivo file because this report writes into that same
            ' workbook.
            MessageBox.Show("Il file excel del bilancio preventivo non è stato indicato.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

            TabContenitore1.SelectedTab = TabImportazione

            editFileExcelBilancioPreventivo.Focus()
        End If

    End Sub

#End Region

End Class
