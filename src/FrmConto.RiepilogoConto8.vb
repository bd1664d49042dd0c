' Totals the commitment amounts of "conto 8" rows in the dgrImpegni grid by their Natura code,
' then writes those totals into fixed cells of the first sheet of an Excel workbook the user
' picked. The click handler first checks that editFileExcelConto8 holds the path of an existing
' file. It then makes one full pass over the grid, adding each qualifying row into one of 28
' buckets in Valori. Only after every row has been added up does it start Excel, open the workbook
' and copy the buckets cell by cell. The workbook is left open in a visible Excel window and is
' not saved or closed by this code.
Imports System.Configuration ' add a reference to System.Configuration.dll
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.OleDb
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Math
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Reflection.Assembly
Imports JRO

Partial Public Class FrmConto
    Inherits System.Windows.Forms.Form

#Region "Conto 8 - Import excel"
    ''' <summary>
    ''' Runs only when the path box is filled in and the file exists. Otherwise it shows the same
    ''' notice, switches to TabImportazione and puts the focus on the path box, and neither the grid
    ''' nor Excel is touched.
    ''' </summary>
    Private Sub btnGeneraRiepilogoExcelConto8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneraRiepilogoExcelConto8.Click
        If editFileExcelConto8.Text <> "" Then
            If System.IO.File.Exists(editFileExcelConto8.Text) Then
                ToolStripStatusLabel2.Text = "Elaborazione in corso..."
                ' The handler runs on the UI thread, so DoEvents lets the status label repaint
                ' before the grid loop and Excel keep the thread busy.
                Application.DoEvents()
                ' Each entry is an Object array of five values: the Natura code, then four running
                ' totals. Slots 1 and 2 collect rows whose "Comp. impegnato" is nonzero, and slots
                ' 3 and 4 collect the rest. The order of the 28 entries must match the indices in
                ' the Select Case and the sheet rows below. The capacity of 8 is only a starting
                ' size, because the list grows as entries are added.
                Dim Valori As New ArrayList(8)
                Valori.Add(New Object() {"A1", 0, 0, 0, 0})
                Valori.Add(New Object() {"B1", 0, 0, 0, 0})
                Valori.Add(New Object() {"B2", 0, 0, 0, 0})
                Valori.Add(New Object() {"B3", 0, 0, 0, 0})
                Valori.Add(New Object() {"B4", 0, 0, 0, 0})
                Valori.Add(New Object() {"B5", 0, 0, 0, 0})
                Valori.Add(New Object() {"B6", 0, 0, 0, 0})
                Valori.Add(New Object() {"C1", 0, 0, 0, 0})
                Valori.Add(New Object() {"C2", 0, 0, 0, 0})
                Valori.Add(New Object() {"C3", 0, 0, 0, 0})
                Valori.Add(New Object() {"C4", 0, 0, 0, 0})
                Valori.Add(New Object() {"C5", 0, 0, 0, 0})
                Valori.Add(New Object() {"C6", 0, 0, 0, 0})
                Valori.Add(New Object() {"C7", 0, 0, 0, 0})
                Valori.Add(New Object() {"D1", 0, 0, 0, 0})
                Valori.Add(New Object() {"D2", 0, 0, 0, 0})
                Valori.Add(New Object() {"E1", 0, 0, 0, 0})
                Valori.Add(New Object() {"F1", 0, 0, 0, 0})
                Valori.Add(New Object() {"F2", 0, 0, 0, 0})
                Valori.Add(New Object() {"F3", 0, 0, 0, 0})
                Valori.Add(New Object() {"G1", 0, 0, 0, 0})
                Valori.Add(New Object() {"H1", 0, 0, 0, 0})
                Valori.Add(New Object() {"H2", 0, 0, 0, 0})
                Valori.Add(New Object() {"H3", 0, 0, 0, 0})
                Valori.Add(New Object() {"H4", 0, 0, 0, 0})
                Valori.Add(New Object() {"H5", 0, 0, 0, 0})
                Valori.Add(New Object() {"H6", 0, 0, 0, 0})
                Valori.Add(New Object() {"H7", 0, 0, 0, 0})
                ' idx_Natura is assigned on every path of the Select Case, so a value from an
                ' earlier row never carries over.
                Dim idx_Natura As Integer
                Dim Natura As String
                ' Walks every row counted by the grid's first split and reads cells through the
                ' grid's (row, column name) indexer.
                For idx_RigheSelezionate As Integer = 0 To dgrImpegni.Splits(0).Rows.Count - 1
                    ' Only rows whose Compute_0031 value starts with "8" are counted. An empty
                    ' or null value is read as an empty string and the row is skipped.
                    If Convert.ToString(dgrImpegni(idx_RigheSelezionate, "Compute_0031")).StartsWith("8", StringComparison.Ordinal) Then
                        ' Trim lets a code padded with spaces, such as "B2 ", still match. A
                        ' DBNull Natura cannot be cast to String here, and the exception is not
                        ' caught in this handler.
                        Natura = CType(dgrImpegni(idx_RigheSelezionate, "Natura"), String).Trim
                        ' Turns the code into its position in Valori. Any code outside the 28
                        ' listed ones, including an empty one, gives -1.
                        Select Case Natura
                            Case "A1"
                                idx_Natura = 0
                            Case "B1"
                                idx_Natura = 1
                            Case "B2"
                                idx_Natura = 2
                            Case "B3"
                                idx_Natura = 3
                            Case "B4"
                                idx_Natura = 4
                            Case "B5"
                                idx_Natura = 5
                            Case "B6"
                                idx_Natura = 6
                            Case "C1"
                                idx_Natura = 7
                            Case "C2"
                                idx_Natura = 8
                            Case "C3"
                                idx_Natura = 9
                            Case "C4"
                                idx_Natura = 10
                            Case "C5"
                                idx_Natura = 11
                            Case "C6"
                                idx_Natura = 12
                            Case "C7"
                                idx_Natura = 13
                            Case "D1"
                                idx_Natura = 14
                            Case "D2"
                                idx_Natura = 15
                            Case "E1"
                                idx_Natura = 16
                            Case "F1"
                                idx_Natura = 17
                            Case "F2"
                                idx_Natura = 18
                            Case "F3"
                                idx_Natura = 19
                            Case "G1"
                                idx_Natura = 20
                            Case "H1"
                                idx_Natura = 21
                            Case "H2"
                                idx_Natura = 22
                            Case "H3"
                                idx_Natura = 23
                            Case "H4"
                                idx_Natura = 24
                            Case "H5"
                                idx_Natura = 25
                            Case "H6"
                                idx_Natura = 26
                            Case "H7"
                                idx_Natura = 27
                            Case Else
                                idx_Natura = -1
                        End Select
                        ' A row with an unknown code adds nothing and is only reported.
                        If idx_Natura <> -1 Then
                            ' Picks the slot pair from "Comp. impegnato": nonzero goes to slots 1
                            ' and 2, zero goes to slots 3 and 4. For example, a B2 row with
                            ' imp_impegno 1000, TotVariazioni 200, TotLiquidato 300 and a nonzero
                            ' "Comp. impegnato" adds 800 to Valori(2)(1) and 300 to Valori(2)(2).
                            ' The slots start as boxed Integer 0, and the late-bound += turns them
                            ' into Decimal on the first addition.
                            If CType(dgrImpegni(idx_RigheSelezionate, "Comp. impegnato"), Decimal) <> 0 Then
                                'Totale Impegnato
                                Valori(idx_Natura)(1) += CType(dgrImpegni(idx_RigheSelezionate, "imp_impegno"), Decimal) - CType(dgrImpegni(idx_RigheSelezionate, "TotVariazioni"), Decimal)
                                'Totale riscosso
                                Valori(idx_Natura)(2) += CType(dgrImpegni(idx_RigheSelezionate, "TotLiquidato"), Decimal)
                            Else
                                'Totale Impegnato
                                Valori(idx_Natura)(3) += CType(dgrImpegni(idx_RigheSelezionate, "imp_impegno"), Decimal) - CType(dgrImpegni(idx_RigheSelezionate, "TotVariazioni"), Decimal)
                                'Totale riscosso
                                Valori(idx_Natura)(4) += CType(dgrImpegni(idx_RigheSelezionate, "TotLiquidato"), Decimal)
                            End If
                        Else
                            ' Shows one modal box per discarded row, joining its Natura and
                            ' cod_impegno, and the loop waits until each box is closed.
                            MessageBox.Show(dgrImpegni(idx_RigheSelezionate, "Natura") + " " + dgrImpegni(idx_RigheSelezionate, "cod_impegno"), "Scartato")
                        End If
                    End If
                Next
                ' Excel is reached only after the whole grid pass, so an exception while reading
                ' the grid leaves Excel unopened.
                ToolStripStatusLabel2.Text = "Connessione Excel in corso..."
                Application.DoEvents()
                ' Each click starts a new Excel instance and stores it in the form's oApp,
                ' replacing any instance an earlier click left there.
                oApp = New excel.ApplicationClass
                '*** visualizzo l'applicazione Excel ***
                oApp.Visible = True
                Dim oWB As excel.Workbook
                Dim oWS As excel.Worksheet
                ' Opens the file at the path that was checked above, and Sheets(1) is the first
                ' sheet, because Excel collections start at 1.
                oWB = oApp.Workbooks.Open(editFileExcelConto8.Text)
                oWS = oWB.Sheets(1)
                ToolStripStatusLabel2.Text = "Compilazione file in corso..."
                Application.DoEvents()
                ' Only the cell writes are guarded. If one write fails, its message is shown and
                ' every cell after it stays unwritten, while the workbook remains open with the
                ' values already written.
                Try
                    ' C4 and C6 get the raw text of the two editCentroSpesa boxes, before any
                    ' totals.
                    oWS.Range("C4").Value = editCentroSpesa_Numero.Text
                    oWS.Range("C6").Value = editCentroSpesa_Denominazione.Text
                    ' Natura A1
                    oWS.Range("C16").Value = Valori(0)(1)
                    oWS.Range("D16").Value = Valori(0)(2)
                    oWS.Range("F16").Value = Valori(0)(3)
                    oWS.Range("G16").Value = Valori(0)(4)
                    ' Natura B1
                    oWS.Range("C18").Value = Valori(1)(1)
                    oWS.Range("D18").Value = Valori(1)(2)
                    oWS.Range("F18").Value = Valori(1)(3)
                    oWS.Range("G18").Value = Valori(1)(4)
                    ' Natura B2
                    oWS.Range("C19").Value = Valori(2)(1)
                    oWS.Range("D19").Value = Valori(2)(2)
                    oWS.Range("F19").Value = Valori(2)(3)
                    oWS.Range("G19").Value = Valori(2)(4)
                    ' Natura B3
                    oWS.Range("C20").Value = Valori(3)(1)
                    oWS.Range("D20").Value = Valori(3)(2)
                    oWS.Range("F20").Value = Valori(3)(3)
                    oWS.Range("G20").Value = Valori(3)(4)
                    ' Natura B4
                    oWS.Range("C21").Value = Valori(4)(1)
                    oWS.Range("D21").Value = Valori(4)(2)
                    oWS.Range("F21").Value = Valori(4)(3)
                    oWS.Range("G21").Value = Valori(4)(4)
                    ' Natura B5
                    oWS.Range("C22").Value = Valori(5)(1)
                    oWS.Range("D22").Value = Valori(5)(2)
                    oWS.Range("F22").Value = Valori(5)(3)
                    oWS.Range("G22").Value = Valori(5)(4)
                    ' Natura B6
                    oWS.Range("C23").Value = Valori(6)(1)
                    oWS.Range("D23").Value = Valori(6)(2)
                    oWS.Range("F23").Value = Valori(6)(3)
                    oWS.Range("G23").Value = Valori(6)(4)
                    ' Natura C1
                    oWS.Range("C25").Value = Valori(7)(1)
                    oWS.Range("D25").Value = Valori(7)(2)
                    oWS.Range("F25").Value = Valori(7)(3)
                    oWS.Range("G25").Value = Valori(7)(4)
                    ' Natura C2
                    oWS.Range("C26").Value = Valori(8)(1)
                    oWS.Range("D26").Value = Valori(8)(2)
                    oWS.Range("F26").Value = Valori(8)(3)
                    oWS.Range("G26").Value = Valori(8)(4)
                    ' Natura C3
                    oWS.Range("C27").Value = Valori(9)(1)
                    oWS.Range("D27").Value = Valori(9)(2)
                    oWS.Range("F27").Value = Valori(9)(3)
                    oWS.Range("G27").Value = Valori(9)(4)
                    ' Natura C4
                    oWS.Range("C28").Value = Valori(10)(1)
                    oWS.Range("D28").Value = Valori(10)(2)
                    oWS.Range("F28").Value = Valori(10)(3)
                    oWS.Range("G28").Value = Valori(10)(4)
                    ' Natura C5
                    oWS.Range("C29").Value = Valori(11)(1)
                    oWS.Range("D29").Value = Valori(11)(2)
                    oWS.Range("F29").Value = Valori(11)(3)
                    oWS.Range("G29").Value = Valori(11)(4)
                    ' Natura C6 
                    oWS.Range("C30").Value = Valori(12)(1)
                    oWS.Range("D30").Value = Valori(12)(2)
                    oWS.Range("F30").Value = Valori(12)(3)
                    oWS.Range("G30").Value = Valori(12)(4)
                    ' Natura C7
                    oWS.Range("C31").Value = Valori(13)(1)
                    oWS.Range("D31").Value = Valori(13)(2)
                    oWS.Range("F31").Value = Valori(13)(3)
                    oWS.Range("G31").Value = Valori(13)(4)
                    ' Natura D1
                    oWS.Range("C33").Value = Valori(14)(1)
                    oWS.Range("D33").Value = Valori(14)(2)
                    oWS.Range("F33").Value = Valori(14)(3)
                    oWS.Range("G33").Value = Valori(14)(4)
                    ' Natura D2
                    oWS.Range("C34").Value = Valori(15)(1)
                    oWS.Range("D34").Value = Valori(15)(2)
                    oWS.Range("F34").Value = Valori(15)(3)
                    oWS.Range("G34").Value = Valori(15)(4)
                    ' Natura E1
                    oWS.Range("C36").Value = Valori(16)(1)
                    oWS.Range("D36").Value = Valori(16)(2)
                    oWS.Range("F36").Value = Valori(16)(3)
                    oWS.Range("G36").Value = Valori(16)(4)
                    ' Natura F1
                    oWS.Range("C38").Value = Valori(17)(1)
                    oWS.Range("D38").Value = Valori(17)(2)
                    oWS.Range("F38").Value = Valori(17)(3)
                    oWS.Range("G38").Value = Valori(17)(4)
                    ' Natura F2
                    oWS.Range("C39").Value = Valori(18)(1)
                    oWS.Range("D39").Value = Valori(18)(2)
                    oWS.Range("F39").Value = Valori(18)(3)
                    oWS.Range("G39").Value = Valori(18)(4)
                    ' Natura F3
                    oWS.Range("C40").Value = Valori(19)(1)
                    oWS.Range("D40").Value = Valori(19)(2)
                    oWS.Range("F40").Value = Valori(19)(3)
                    oWS.Range("G40").Value = Valori(19)(4)
                    ' Natura G1
                    oWS.Range("C42").Value = Valori(20)(1)
                    oWS.Range("D42").Value = Valori(20)(2)
                    oWS.Range("F42").Value = Valori(20)(3)
                    oWS.Range("G42").Value = Valori(20)(4)
                    ' Natura H1
                    oWS.Range("C44").Value = Valori(21)(1)
                    oWS.Range("D44").Value = Valori(21)(2)
                    oWS.Range("F44").Value = Valori(21)(3)
                    oWS.Range("G44").Value = Valori(21)(4)
                    ' Natura H2
                    oWS.Range("C45").Value = Valori(22)(1)
                    oWS.Range("D45").Value = Valori(22)(2)
                    oWS.Range("F45").Value = Valori(22)(3)
                    oWS.Range("G45").Value = Valori(22)(4)
                    ' Natura H3
                    oWS.Range("C46").Value = Valori(23)(1)
                    oWS.Range("D46").Value = Valori(23)(2)
                    oWS.Range("F46").Value = Valori(23)(3)
                    oWS.Range("G46").Value = Valori(23)(4)
                    ' Natura H4
                    oWS.Range("C47").Value = Valori(24)(1)
                    oWS.Range("D47").Value = Valori(24)(2)
                    oWS.Range("F47").Value = Valori(24)(3)
                    oWS.Range("G47").Value = Valori(24)(4)
                    ' Natura H5
                    oWS.Range("C48").Value = Valori(25)(1)
                    oWS.Range("D48").Value = Valori(25)(2)
                    oWS.Range("F48").Value = Valori(25)(3)
                    oWS.Range("G48").Value = Valori(25)(4)
                    ' Natura H6
                    oWS.Range("C49").Value = Valori(26)(1)
                    oWS.Range("D49").Value = Valori(26)(2)
                    oWS.Range("F49").Value = Valori(26)(3)
                    oWS.Range("G49").Value = Valori(26)(4)
                    ' Natura H7
                    oWS.Range("C50").Value = Valori(27)(1)
                    oWS.Range("D50").Value = Valori(27)(2)
                    oWS.Range("F50").Value = Valori(27)(3)
                    oWS.Range("G50").Value = Valori(27)(4)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                ' The status label is cleared after the writes whether they all succeeded or
                ' stopped in the Catch, because the Catch does not rethrow.
                ToolStripStatusLabel2.Text = ""
                Application.DoEvents()
            Else
                ' Reached when the path is filled in but no file exists there, and it shows the
                ' same notice as an empty path.
                MessageBox.Show("Il file excel del conto8 non è stato indicato.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.TabContenitore1.SelectedTab = TabImportazione
                Me.editFileExcelConto8.Focus()
            End If
        Else
            ' Reached when the path box is empty, and it sends the user back to the import tab to
            ' choose the file.
            MessageBox.Show("Il file excel del conto8 non è stato indicato.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TabContenitore1.SelectedTab = TabImportazione
            Me.editFileExcelConto8.Focus()
        End If
    End Sub

#End Region

End Class
