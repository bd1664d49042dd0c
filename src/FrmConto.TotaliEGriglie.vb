' Keeps the per-commitment totals in the Impegno table up to date and drives the grids of the
' account form. The two Impegni_CalcolaTot routines read every commitment of the year in
' iAnnoEsercizio, add up its child amounts and write one total back per commitment. The grid
' handlers re-filter binding sources, refresh footers and reload the detail datasets that follow
' the selected commitment or payment order. They also compute unbound columns and paint cells
' whose value is "<>". The total routines run commands on Me.oDataConnection without opening it,
' so it must already be open; the account-level routines open and close it themselves. Each
' BeforeInsert handler sets a flag that the matching BeforeUpdate handler reads and then clears.
Imports System.Data.OleDb
Imports C1.Win.C1TrueDBGrid

Partial Public Class FrmConto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes TotLiquidato for each commitment of the year in iAnnoEsercizio as the sum of
    ''' imp_liquidaz over its Liquidazione rows with the same year and code. The outer reader stays
    ''' open on Me.oDataConnection for the whole loop, so the inner reads use a second connection
    ''' built from the same connection string.
    ''' </summary>
    Private Sub Impegni_CalcolaTotLiquidato()
        Dim iPos As Integer
        Dim oDataConnectionLiquid As OleDbConnection
        Dim oCommand1 As OleDbCommand
        Dim oCommand2 As OleDbCommand
        Dim oCommand3 As OleDbCommand
        Dim oDataReader1 As OleDbDataReader
        Dim oDataReader2 As OleDbDataReader
        Dim sSQL As String
        Dim curTot As Decimal
        Dim iNumImpegni As Integer

        ToolStripStatusLabel2.Text = "Calcolo Totale liquidato..."
        Application.DoEvents()

        oDataConnectionLiquid = New OleDbConnection
        oDataConnectionLiquid.ConnectionString = Me.oDataConnection.ConnectionString
        oDataConnectionLiquid.Open()

        sSQL = "SELECT Count(*) FROM Impegno WHERE anno_eserc = ?"
        oCommand1 = New OleDbCommand(sSQL, Me.oDataConnection)
        oCommand1.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        oCommand1.Parameters(0).Value = Me.iAnnoEsercizio
        ' ExecuteScalar returns an Object that is converted implicitly to Integer. The count only
        ' sets the progress bar maximum and the "di N" text, not the number of loop passes.
        iNumImpegni = oCommand1.ExecuteScalar()

        ' Rows are read in cod_impegno order, so the progress text advances through the
        ' commitments in code order.
        sSQL = "SELECT cod_impegno, anno_eserc FROM Impegno WHERE anno_eserc = ? ORDER BY cod_impegno"
        oCommand1 = New OleDbCommand(sSQL, Me.oDataConnection)
        oCommand1.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        oCommand1.Parameters(0).Value = Me.iAnnoEsercizio
        oDataReader1 = oCommand1.ExecuteReader

        ' OleDb placeholders are positional, so parameters must be added in the same order as the
        ' question marks: year first, then code.
        sSQL = "SELECT imp_liquidaz FROM Liquidazione WHERE anno_eserc = ? AND cod_impegno = ?"
        oCommand2 = New OleDbCommand(sSQL, oDataConnectionLiquid)
        oCommand2.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        oCommand2.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))

        sSQL = "UPDATE Impegno SET TotLiquidato = ? WHERE anno_eserc = ? AND cod_impegno = ?"
        oCommand3 = New OleDbCommand(sSQL, Me.oDataConnection)
        ' Parameter 0 is the new total and parameters 1 and 2 are the key, matching the order of
        ' the placeholders in the UPDATE.
        oCommand3.Parameters.Add(New OleDbParameter("TotLiquidato", OleDbType.Currency, 0, "TotLiquidato"))
        oCommand3.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        oCommand3.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))

        Try
            ToolStripProgressBar1.Maximum = iNumImpegni
            iPos = 0
            While oDataReader1.Read

                ToolStripStatusLabel3.Text = "Record " & (iPos + 1).ToString & " di " & iNumImpegni.ToString
                ' The bar uses the zero-based position while the label is one-based. With 10
                ' commitments the last pass shows "Record 10 di 10" and sets the bar to 9.
                ToolStripProgressBar1.Value = iPos
                ' Lets the status strip repaint during the loop. It also processes any other
                ' pending UI input before the next record.
                Application.DoEvents()

                ' The key comes from the current outer row rather than from iAnnoEsercizio, so the
                ' sums are matched to exactly what is stored in Impegno.
                oCommand2.Parameters(0).Value = oDataReader1("anno_eserc")
                oCommand2.Parameters(1).Value = oDataReader1("cod_impegno")
                oDataReader2 = oCommand2.ExecuteReader
                ' Reset for each commitment, so a commitment with no liquidations gets 0 written
                ' and its old total is replaced. For example, liquidations of 100 and 250.50 give
                ' 350.50.
                curTot = 0
                While oDataReader2.Read
                    ' A DBNull amount makes this addition throw. Control then jumps to the Catch,
                    ' which ends the whole loop.
                    curTot += oDataReader2("imp_liquidaz")
                End While
                ' The inner reader has to be closed before oCommand2 is executed again on the next
                ' pass.
                oDataReader2.Close()

                oCommand3.Parameters(0).Value = curTot
                oCommand3.Parameters(1).Value = oDataReader1("anno_eserc")
                oCommand3.Parameters(2).Value = oDataReader1("cod_impegno")
                ' Each update is committed on its own, with no enclosing transaction.
                oCommand3.ExecuteNonQuery()

                iPos += 1
            End While
            ' Reached only when the loop finishes. After an error the bar is left at the last
            ' position.
            ToolStripProgressBar1.Value = 0

        Catch ex As Exception
            ' Commitments processed before the error keep their new totals; the rest keep their
            ' old values.
            MessageBox.Show(ex.Message)
        Finally
            ' Closes the outer reader and the extra connection. Me.oDataConnection is left in
            ' whatever state it was in on entry.
            oDataReader1.Close()
            oDataConnectionLiquid.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same loop as the liquidated total, but writes TotVariazioni from the
    ''' Riaccertamento rows. The query filters only by commitment code, and the year is matched in
    ''' code against the year of each variation date.
    ''' </summary>
    Private Sub Impegni_CalcolaTotVariazioni()
        Dim iPos As Integer
        Dim oDataConnectionLiquid As OleDbConnection
        Dim oCommand1 As OleDbCommand
        Dim oCommand2 As OleDbCommand
        Dim oCommand3 As OleDbCommand
        Dim oDataReader1 As OleDbDataReader
        Dim oDataReader2 As OleDbDataReader
        Dim sSQL As String
        Dim curTot As Decimal
        Dim iNumImpegni As Integer

        ToolStripStatusLabel2.Text = "Calcolo Totale variazioni..."
        Application.DoEvents()

        oDataConnectionLiquid = New OleDbConnection
        oDataConnectionLiquid.ConnectionString = Me.oDataConnection.ConnectionString
        oDataConnectionLiquid.Open()

        sSQL = "SELECT Count(*) FROM Impegno WHERE anno_eserc = ?"
        oCommand1 = New OleDbCommand(sSQL, Me.oDataConnection)
        oCommand1.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        oCommand1.Parameters(0).Value = Me.iAnnoEsercizio
        iNumImpegni = oCommand1.ExecuteScalar()

        sSQL = "SELECT cod_impegno, anno_eserc FROM Impegno WHERE anno_eserc = ? ORDER BY cod_impegno"
        oCommand1 = New OleDbCommand(sSQL, Me.oDataConnection)
        oCommand1.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        oCommand1.Parameters(0).Value = Me.iAnnoEsercizio
        oDataReader1 = oCommand1.ExecuteReader

        ' There is no year condition here. Every variation of the code is read, and the loop below
        ' keeps only those dated in the commitment's year.
        sSQL = "SELECT imp_variaz, data_variazione FROM Riaccertamento WHERE cod_impegno = ?"
        oCommand2 = New OleDbCommand(sSQL, oDataConnectionLiquid)
        oCommand2.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))

        sSQL = "UPDATE Impegno SET TotVariazioni = ? WHERE anno_eserc = ? AND cod_impegno = ?"
        oCommand3 = New OleDbCommand(sSQL, Me.oDataConnection)
        oCommand3.Parameters.Add(New OleDbParameter("TotVariazioni", OleDbType.Currency, 0, "TotVariazioni"))
        oCommand3.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        oCommand3.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))

        Try
            ToolStripProgressBar1.Maximum = iNumImpegni
            iPos = 0
            While oDataReader1.Read

                ToolStripStatusLabel3.Text = "Record " & (iPos + 1).ToString & " di " & iNumImpegni.ToString
                ToolStripProgressBar1.Value = iPos
                Application.DoEvents()

                oCommand2.Parameters(0).Value = oDataReader1("cod_impegno")
                oDataReader2 = oCommand2.ExecuteReader
                curTot = 0
                While oDataReader2.Read
                    ' A variation whose data_variazione falls in a year other than the row's
                    ' anno_eserc is skipped. So a commitment with variations of 50 in its own year
                    ' and 30 in the following year gets 50. A DBNull date makes CDate throw, which
                    ' ends the loop in the Catch.
                    If CDate(oDataReader2("data_variazione")).Year = oDataReader1("anno_eserc") Then
                        curTot += oDataReader2("imp_variaz")
                    End If
                End While
                oDataReader2.Close()

                oCommand3.Parameters(0).Value = curTot
                oCommand3.Parameters(1).Value = oDataReader1("anno_eserc")
                oCommand3.Parameters(2).Value = oDataReader1("cod_impegno")
                oCommand3.ExecuteNonQuery()

                iPos += 1
            End While
            ToolStripProgressBar1.Value = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            oDataReader1.Close()
            oDataConnectionLiquid.Close()
        End Try

    End Sub

#Region "Impegni"

    ''' <summary>
    ''' Paints a cell red when its value equals the text "&lt;&gt;" and white otherwise. The white
    ''' branch is needed so the style set for one cell does not carry over to others.
    ''' </summary>
    Private Sub dgrImpegni_FetchCellStyle(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchCellStyleEventArgs) Handles dgrImpegni.FetchCellStyle
        If dgrImpegni.Item(e.Row, e.Column.Name) = "<>" Then
            e.CellStyle.BackColor = Color.Red
        Else
            e.CellStyle.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Turns the grid's filter-bar entries into a filter expression for bsImpegno, then
    ''' recalculates the footers. The three detail datasets are reloaded because filtering can
    ''' change which commitment is current.
    ''' </summary>
    Private Sub dgrImpegni_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrImpegni.FilterChange
        Try
            Me.bsImpegno.Filter = ModFunzioniUtili.FiltraDataGrid(Me.dgrImpegni)
            dgrImpegni_FooterText()
            ' Liquidations, variations and history records all depend on the selected commitment,
            ' so the same three reloads run here and on row change.
            CaricaDataSet_LiquidazioniImpegni()
            CaricaDataSet_Riaccertamenti()
            CaricaDataSet_Storicizzazioni()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Filters only the liquidation detail grid and its footer; it triggers no further reloads.
    ''' </summary>
    Private Sub dgrLiquidazioniImpegni_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrLiquidazioniImpegni.FilterChange
        Try
            Me.bsLiquidazioneImpegni.Filter = ModFunzioniUtili.FiltraDataGrid(Me.dgrLiquidazioniImpegni)
            dgrLiquidazioniImpegni_FooterText()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

#Region "Mandati"

    ''' <summary>
    ''' Filters the liquidation list of payment orders and refreshes its footer.
    ''' </summary>
    Private Sub dgrLiquidazioniMandati_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrLiquidazioniMandati.FilterChange
        Try
            Me.bsLiquidazioneMandati.Filter = ModFunzioniUtili.FiltraDataGrid(Me.dgrLiquidazioniMandati)
            dgrLiquidazioniMandati_FooterText()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same "&lt;&gt;" highlighting as the commitment grid, for the inventory grid of
    ''' payment orders.
    ''' </summary>
    Private Sub dgrInventarioMandati_FetchCellStyle(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchCellStyleEventArgs) Handles dgrInventarioMandati.FetchCellStyle
        If dgrInventarioMandati.Item(e.Row, e.Column.Name) = "<>" Then
            e.CellStyle.BackColor = Color.Red
        Else
            e.CellStyle.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Filters the inventory grid of payment orders and recalculates its footer totals.
    ''' </summary>
    Private Sub dgrInventarioMandati_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrInventarioMandati.FilterChange
        Try
            Me.bsInventarioMandati.Filter = ModFunzioniUtili.FiltraDataGrid(Me.dgrInventarioMandati)
            dgrInventarioMandati_FooterText()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Filtering the payment orders can change the current order, so both of its detail datasets
    ''' are reloaded afterwards.
    ''' </summary>
    Private Sub dgrMandati_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrMandati.FilterChange
        Try
            Me.bsMandato.Filter = ModFunzioniUtili.FiltraDataGrid(Me.dgrMandati)
            dgrMandati_FooterText()
            CaricaDataSet_LiquidazioniMandati()
            CaricaDataSet_InventarioMandati()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Filters the variation grid and refreshes its footer.
    ''' </summary>
    Private Sub dgrRiaccertamenti_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrRiaccertamenti.FilterChange
        Try
            Me.bsRiaccertamento.Filter = ModFunzioniUtili.FiltraDataGrid(Me.dgrRiaccertamenti)
            dgrRiaccertamenti_FooterText()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Filters the history grid and refreshes its footer.
    ''' </summary>
    Private Sub dgrStoricizzazioni_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrStoricizzazioni.FilterChange
        Try
            Me.bsStoricizzazione.Filter = ModFunzioniUtili.FiltraDataGrid(Me.dgrStoricizzazioni)
            dgrStoricizzazioni_FooterText()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' RowColChange also fires when only the column changes, so moving across cells of the same row
    ''' reloads the details too.
    ''' </summary>
    Private Sub dgrImpegni_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles dgrImpegni.RowColChange
        CaricaDataSet_LiquidazioniImpegni()
        CaricaDataSet_Riaccertamenti()
        CaricaDataSet_Storicizzazioni()
    End Sub

    ''' <summary>
    ''' Reloads the liquidation and inventory details whenever the current payment order or column
    ''' changes.
    ''' </summary>
    Private Sub dgrMandati_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles dgrMandati.RowColChange
        CaricaDataSet_LiquidazioniMandati()
        CaricaDataSet_InventarioMandati()
    End Sub

    ''' <summary>
    ''' Computes the unbound commitment columns, chosen by column caption. The four competence and
    ''' residual columns compare the first four characters of cod_impegno, read as a number, with
    ''' anno_eserc.
    ''' </summary>
    Private Sub dgrImpegni_UnboundColumnFetch(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.UnboundColumnFetchEventArgs) Handles dgrImpegni.UnboundColumnFetch
        Select Case e.Column.Caption
            Case Is = "Disponibilità"
                ' Available amount is the committed amount minus the liquidated total. For
                ' example, 1000 committed with 350.50 liquidated gives 649.50.
                e.Value = Me.dgrImpegni.Item(e.Row, "imp_impegno") - Me.dgrImpegni.Item(e.Row, "TotLiquidato")
            Case "Comp. impegnato"
                ' A code whose first four digits equal anno_eserc counts as competence and shows
                ' the amount; otherwise the cell is an empty string. A code shorter than four
                ' characters, or one with a non-numeric prefix, makes Substring or CInt throw.
                If Me.dgrImpegni.Item(e.Row, "anno_eserc") = CInt(DirectCast(Me.dgrImpegni.Item(e.Row, "cod_impegno"), String).Substring(0, 4)) Then
                    e.Value = Me.dgrImpegni.Item(e.Row, "imp_impegno")
                Else
                    e.Value = ""
                End If
            Case "Comp. liquidato"
                If Me.dgrImpegni.Item(e.Row, "anno_eserc") = CInt(DirectCast(Me.dgrImpegni.Item(e.Row, "cod_impegno"), String).Substring(0, 4)) Then
                    e.Value = Me.dgrImpegni.Item(e.Row, "TotLiquidato")
                Else
                    e.Value = ""
                End If
            Case "Resid. impegnato"
                ' This is the inverse test of the competence columns, so each row shows its amount
                ' either as competence or as residual, never as both.
                If Me.dgrImpegni.Item(e.Row, "anno_eserc") <> CInt(DirectCast(Me.dgrImpegni.Item(e.Row, "cod_impegno"), String).Substring(0, 4)) Then
                    e.Value = Me.dgrImpegni.Item(e.Row, "imp_impegno")
                Else
                    e.Value = ""
                End If
            Case "Resid. liquidato"
                If Me.dgrImpegni.Item(e.Row, "anno_eserc") <> CInt(DirectCast(Me.dgrImpegni.Item(e.Row, "cod_impegno"), String).Substring(0, 4)) Then
                    e.Value = Me.dgrImpegni.Item(e.Row, "TotLiquidato")
                Else
                    e.Value = ""
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Only marks the pending row as new. The actual INSERT is issued later, from BeforeUpdate.
    ''' </summary>
    Private Sub dgrContoLivello4_BeforeInsert(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.CancelEventArgs) Handles dgrContoLivello4.BeforeInsert
        bContoLivello4_CellInsert = True
    End Sub

    Private Sub dgrContoLivello6_BeforeInsert(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.CancelEventArgs) Handles dgrContoLivello6.BeforeInsert
        bContoLivello6_CellInsert = True
    End Sub

    Private Sub dgrContoLivello4_BeforeUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.CancelEventArgs) Handles dgrContoLivello4.BeforeUpdate
        ' The flag is cleared after the write, so the next edit of an existing row goes through
        ' the UPDATE path.
        ContoLivello_InsertUpdate(dgrContoLivello4, bContoLivello4_CellInsert, "ContoLivello4")
        bContoLivello4_CellInsert = False
    End Sub

    Private Sub dgrContoLivello6_BeforeUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.CancelEventArgs) Handles dgrContoLivello6.BeforeUpdate
        ContoLivello_InsertUpdate(dgrContoLivello6, bContoLivello6_CellInsert, "ContoLivello6")
        bContoLivello6_CellInsert = False
    End Sub

    ''' <summary>
    ''' Writes the grid's current row to the account table named by sTabella. With bInsert it
    ''' inserts the row unless EsisteConto finds the same trimmed Conto; otherwise it updates the
    ''' row by ID. Table names cannot be OleDb parameters, so sTabella is joined into the SQL text;
    ''' the callers here pass fixed literals.
    ''' </summary>
    Private Sub ContoLivello_InsertUpdate(ByVal dgr As C1TrueDBGrid, ByVal bInsert As Boolean, ByVal sTabella As String)
        Dim iRow As Integer
        Dim sSQL As String
        Dim oCommand As OleDbCommand

        dgr.SelectedRows.Clear()
        ' Selects the row at the grid's current bookmark, so the values read below come from the
        ' row being edited.
        dgr.SelectedRows.Add(dgr.Bookmark)
        If dgr.SelectedRows.Count > 0 Then
            iRow = dgr.SelectedRows(0)

            ' The shared connection must be closed on entry, because Open on an already open
            ' connection throws. The Finally closes it again.
            Me.oDataConnection.Open()

            Try
                If bInsert Then
                    If Not ModFunzioniUtili.EsisteConto(Me.oDataConnection, sTabella, dgr.Item(iRow, "Conto").ToString.Trim) Then
                        sSQL = "INSERT INTO " & sTabella & " (Conto, ContributoOrdinario, Descrizione) VALUES (?, ?, ?)"
                        oCommand = New OleDbCommand(sSQL, Me.oDataConnection)
                        oCommand.Parameters.Add(New OleDbParameter("Conto", OleDbType.VarWChar, 0, "Conto"))
                        oCommand.Parameters.Add(New OleDbParameter("ContributoOrdinario", OleDbType.Boolean, 0, "ContributoOrdinario"))
                        oCommand.Parameters.Add(New OleDbParameter("Descrizione", OleDbType.VarWChar, 0, "Descrizione"))
                        oCommand.Parameters(0).Value = dgr.Item(iRow, "Conto")
                        ' An unset check box arrives as DBNull and is inserted as False. The
                        ' update path below passes the value through unchanged.
                        If dgr.Item(iRow, "ContributoOrdinario") Is System.DBNull.Value Then
                            oCommand.Parameters(1).Value = False
                        Else
                            oCommand.Parameters(1).Value = dgr.Item(iRow, "ContributoOrdinario")
                        End If
                        oCommand.Parameters(2).Value = dgr.Item(iRow, "Descrizione")
                        oCommand.ExecuteNonQuery()
                    Else
                        ' Nothing is written for a duplicate account, but the reload below still
                        ' runs.
                        MessageBox.Show("Conto già presente in archivio.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    sSQL = "UPDATE " & sTabella & " SET Conto = ?, ContributoOrdinario = ?, Descrizione = ? WHERE ID = ?"
                    oCommand = New OleDbCommand(sSQL, Me.oDataConnection)
                    oCommand.Parameters.Add(New OleDbParameter("Conto", OleDbType.VarWChar, 0, "Conto"))
                    oCommand.Parameters.Add(New OleDbParameter("ContributoOrdinario", OleDbType.Boolean, 0, "ContributoOrdinario"))
                    oCommand.Parameters.Add(New OleDbParameter("Descrizione", OleDbType.VarWChar, 0, "Descrizione"))
                    oCommand.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))
                    oCommand.Parameters(0).Value = dgr.Item(iRow, "Conto")
                    oCommand.Parameters(1).Value = dgr.Item(iRow, "ContributoOrdinario")
                    oCommand.Parameters(2).Value = dgr.Item(iRow, "Descrizione")
                    oCommand.Parameters(3).Value = dgr.Item(iRow, "ID")
                    oCommand.ExecuteNonQuery()
                End If
                ' Reloads the accounts after the write, so the grid shows the stored rows,
                ' including the ID of a newly inserted one.
                CaricaDataSet_Conti()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.oDataConnection.Close()
            End Try
        Else
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the row with the current row's ID from sTabella, then reloads the accounts. It uses
    ''' the same open/close and selection pattern as the insert/update routine.
    ''' </summary>
    Private Sub ContoLivello_Delete(ByVal dgr As C1TrueDBGrid, ByVal sTabella As String)
        Dim iRow As Integer
        Dim sSQL As String
        Dim oCommand As OleDbCommand

        dgr.SelectedRows.Clear()
        dgr.SelectedRows.Add(dgr.Bookmark)
        If dgr.SelectedRows.Count > 0 Then
            iRow = dgr.SelectedRows(0)

            Me.oDataConnection.Open()

            Try
                sSQL = "DELETE FROM " & sTabella & " WHERE ID = ?"
                oCommand = New OleDbCommand(sSQL, Me.oDataConnection)
                oCommand.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))
                oCommand.Parameters(0).Value = dgr.Item(iRow, "ID")
                oCommand.ExecuteNonQuery()
                CaricaDataSet_Conti()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.oDataConnection.Close()
            End Try
        Else
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Shows the year selector only while the box is checked, then reloads the liquidations of the
    ''' commitments.
    ''' </summary>
    Private Sub chkLiquidazioniImpegni_Tutte_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLiquidazioniImpegni_Tutte.CheckedChanged
        nudLiquidazioniImpegniAnnoEsercizio.Visible = chkLiquidazioniImpegni_Tutte.Checked
        CaricaDataSet_LiquidazioniImpegni()
    End Sub

    ''' <summary>
    ''' Reloads on every value change, even while the selector is hidden.
    ''' </summary>
    Private Sub nudLiquidazioniImpegniAnnoEsercizio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudLiquidazioniImpegniAnnoEsercizio.ValueChanged
        CaricaDataSet_LiquidazioniImpegni()
    End Sub

    ''' <summary>
    ''' Shows the year selector only while the box is checked, then reloads the liquidations of the
    ''' payment orders.
    ''' </summary>
    Private Sub chkLiquidazioniMandati_Tutte_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLiquidazioniMandati_Tutte.CheckedChanged
        nudLiquidazioniMandatiAnnoEsercizio.Visible = chkLiquidazioniMandati_Tutte.Checked
        CaricaDataSet_LiquidazioniMandati()
    End Sub

    Private Sub nudLiquidazioniMandatiAnnoEsercizio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudLiquidazioniMandatiAnnoEsercizio.ValueChanged
        ' Reloads only while the selector is visible, so value changes made while it is hidden do
        ' not trigger a query.
        If nudLiquidazioniMandatiAnnoEsercizio.Visible Then CaricaDataSet_LiquidazioniMandati()
    End Sub

    ''' <summary>
    ''' Toggles the year selector for the inventory details and reloads them.
    ''' </summary>
    Private Sub chkInventarioMandati_Tutto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInventarioMandati_Tutto.CheckedChanged
        nudInventarioMandatiAnnoEsercizio.Visible = chkInventarioMandati_Tutto.Checked
        CaricaDataSet_InventarioMandati()
    End Sub

    Private Sub nudInventarioMandatiAnnoEsercizio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudInventarioMandatiAnnoEsercizio.ValueChanged
        ' The same visibility guard as for the liquidations of the payment orders.
        If nudInventarioMandatiAnnoEsercizio.Visible Then CaricaDataSet_InventarioMandati()
    End Sub

    ''' <summary>
    ''' Reloads the variations when the "all" option changes.
    ''' </summary>
    Private Sub chkRiaccertamenti_Tutti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRiaccertamenti_Tutti.CheckedChanged
        CaricaDataSet_Riaccertamenti()
    End Sub

    ''' <summary>
    ''' Reloads the history records when the "all" option changes.
    ''' </summary>
    Private Sub chkStoricizzazioni_Tutte_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStoricizzazioni_Tutte.CheckedChanged
        CaricaDataSet_Storicizzazioni()
    End Sub

End Class
