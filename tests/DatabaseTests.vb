' Accesso (FrmLogin sulla tabella Users), caricamento di FrmConto da DBConto8.mdb e comandi di
' ModSQLDef sullo schema costruito dagli script. I tipi OleDb si usano attraverso le basi di
' System.Data.Common: quelli del programma hanno lo stesso nome di quelli di System.Data.
Imports System.Data.Common

''' <summary>
''' Every test here starts with TestDb.Prepara, and those that check Dialoghi.Messaggi call
''' Dialoghi.Avvia before the form under test opens. Handlers given to Dialoghi.Quando are
''' registered before the click that opens their form.
''' </summary>
Public Class DatabaseTests

    Private Shared Sub AggiungiUtente()
        ' These are the only credentials the login tests expect to succeed; every other pair they
        ' type is answered as an unknown user.
        TestDb.Esegui("INSERT INTO Users (UserName, Password) VALUES ('mario', 'segreta')")
    End Sub

    ''' <summary>Digita utente e password in FrmLogin e preme OK.</summary>
    Private Shared Sub Accedi(ByVal frm As FrmLogin, ByVal sUtente As String, ByVal sPassword As String)
        frm.editUsername.Text = sUtente
        frm.editPassword.Text = sPassword
        ' PerformClick raises Click synchronously, so whatever the OK handler does has happened
        ' when Accedi returns: showing messages, opening the next form, closing the login.
        frm.OK.PerformClick()
    End Sub

    ''' <summary>Agisce sul form aperto in modo modale quando Frm_Load ha finito (che cede il passo
    ''' con DoEvents prima di caricare): la sua seconda casella della barra di stato torna vuota
    ''' (o, se il caricamento si ferma, dopo dieci secondi).</summary>
    Private Shared Sub QuandoCaricato(Of T As Form)(ByVal stato As Func(Of T, ToolStripStatusLabel), ByVal azione As Action(Of T))
        Dialoghi.Quando(Of T)(Sub(f)
                                  ' The timer ticks every 50 ms on the UI thread, also while the
                                  ' modal form runs its own message loop. The action runs at the
                                  ' first tick where the status label is empty, or at the latest
                                  ' on the 200th tick, 200 × 50 ms = 10 s after the form appeared.
                                  Dim oAttesa As New Timer With {.Interval = 50}
                                  Dim iAttese As Integer = 0
                                  AddHandler oAttesa.Tick, Sub()
                                                               iAttese += 1
                                                               ' Returning leaves the timer running for another
                                                               ' tick. The cap stops a load that never clears the
                                                               ' label from holding the modal form open forever.
                                                               If stato(f).Text <> "" AndAlso iAttese < 200 Then Return
                                                               ' Disposing first stops the timer, so the action,
                                                               ' which in these tests closes the form, runs once.
                                                               oAttesa.Dispose()
                                                               azione(f)
                                                           End Sub
                                  oAttesa.Start()
                              End Sub)
    End Sub

    <Fact>
    Public Sub Login_RiuscitoApreFrmContoOFrmInventarioSecondoLaPostazione()
        TestDb.Prepara()
        AggiungiUtente()
        ' One impegno and one bene, so a count of 1 read from FrmConto or from FrmInventario shows
        ' that form loaded its table from the prepared database.
        TestDb.Esegui("INSERT INTO Impegno (IDNatura, cod_impegno, anno_eserc, imp_impegno, imp_originario, TotLiquidato, TotVariazioni) VALUES ('<>', '2023/1', 2023, 500, 500, 0, 0)")
        TestDb.Esegui("INSERT INTO Inventario (IDUbicazione, cod_bene_k, desc_bene_mobiliare, valore_acquisizione, anno_eserc, cod_mandato) VALUES ('A1', 7, 'Tavolo', 120.5, 2023, 'M1')")
        ' The test sets this shared user setting to "No" and then "Si"; the Finally block puts the
        ' saved value back so later tests see the original.
        Dim sPostazione As String = Global.Conto8.NET.My.MySettings.Default.Inventario_Postazione
        Try
            ' The -1 counts and the Nothing status stay as they are if a handler never runs, so a
            ' form that did not open fails the equality checks instead of passing by chance.
            Dim sStato As String = Nothing, iImpegni As Integer = -1, iBeni As Integer = -1
            Dialoghi.Avvia()
            ' Registered before the login because FrmConto opens during the OK click. The handler
            ' reads the status text and the impegni count only after loading, then closes the form
            ' so the login can finish.
            QuandoCaricato(Of FrmConto)(Function(f) f.ToolStripStatusLabel2,
                                        Sub(f)
                                            sStato = f.ToolStripStatusLabel1.Text
                                            iImpegni = f.dsImpegno.Tables("Impegno").Rows.Count
                                            f.Close()
                                        End Sub)
            ' With this setting "No", a successful login opens FrmConto; with "Si", further down,
            ' it opens FrmInventario.
            Global.Conto8.NET.My.MySettings.Default("Inventario_Postazione") = "No"
            Using frm As New FrmLogin
                frm.Show()
                Accedi(frm, "mario", "segreta")
                ' After success the login form is accepted either closed or hidden.
                Assert.True(frm.IsDisposed OrElse Not frm.Visible)
            End Using
            ' Comparing with a one-element array also checks that no other message was shown
            ' during the login.
            Assert.Equal({"mario autenticato con successo!"}, Dialoghi.Messaggi)
            ' The login sets the current principal, so its identity name is the user typed in.
            Assert.Equal("mario", My.User.CurrentPrincipal.Identity.Name)
            Assert.Equal("Utente attivo: mario", sStato)
            Assert.Equal(1, iImpegni)

            ' Dialoghi is started again, so the message list checked after the second login is
            ' expected to hold only that login's message.
            Dialoghi.Avvia()
            QuandoCaricato(Of FrmInventario)(Function(f) f.ToolStripStatusLabel2,
                                             Sub(f)
                                                 sStato = f.ToolStripStatusLabel1.Text
                                                 iBeni = f.dsInventario.Tables("Inventario").Rows.Count
                                                 f.Close()
                                             End Sub)
            Global.Conto8.NET.My.MySettings.Default("Inventario_Postazione") = "Si"
            Using frm As New FrmLogin
                frm.Show()
                Accedi(frm, "mario", "segreta")
            End Using
            ' The same message and status, now read from FrmInventario with its single bene
            ' loaded.
            Assert.Equal({"mario autenticato con successo!"}, Dialoghi.Messaggi)
            Assert.Equal("Utente attivo: mario", sStato)
            Assert.Equal(1, iBeni)
        Finally
            Global.Conto8.NET.My.MySettings.Default("Inventario_Postazione") = sPostazione
        End Try
    End Sub

    <Fact>
    Public Sub Login_CredenzialiErrateAvvisanoELaTerzaVoltaChiude()
        TestDb.Prepara()
        AggiungiUtente()
        ' Stays False unless FrmConto opens. The handler also closes that form, so a wrong login
        ' that opened it fails the assertion below instead of blocking the test.
        Dim bApertoConto As Boolean = False
        Dialoghi.Avvia()
        Dialoghi.Quando(Of FrmConto)(Sub(f)
                                         bApertoConto = True
                                         f.Close()
                                     End Sub)
        Using frm As New FrmLogin
            frm.Show()
            Accedi(frm, "mario", "sbagliata")
            ' After a wrong password the login form stays visible for another try.
            Assert.True(frm.Visible)
            Accedi(frm, "luigi", "segreta")
            Assert.True(frm.Visible)
            ' The third failed attempt, an empty user and password, shows only the limit message,
            ' not the unknown-user one as well, and closes the form. So the expected list has
            ' three entries: two unknown-user messages, then the limit.
            Accedi(frm, "", "")
            Assert.True(frm.IsDisposed OrElse Not frm.Visible)
        End Using
        Dim sSconosciuto As String = "Utente sconosciuto. Riprovare con un altro Nome Utente e Password"
        Assert.Equal({sSconosciuto, sSconosciuto, "E' stato raggiunto il numero massimo di tentativi"}, Dialoghi.Messaggi)
        Assert.False(bApertoConto)
    End Sub

    <Fact>
    Public Sub FrmConto_CaricaContiImpegniMandatiEDettagliDelCorrente()
        TestDb.Prepara()
        ' ContributoOrdinario is stored as the integer 1 and read back as True, as the check on
        ' dsContoLivello6 shows.
        TestDb.Esegui("INSERT INTO ContoLivello4 (Conto, ContributoOrdinario, Descrizione) VALUES ('1.2.3.4', 0, 'Spese')")
        TestDb.Esegui("INSERT INTO ContoLivello6 (Conto, ContributoOrdinario, Descrizione) VALUES ('1.2.3.4.5.6', 1, 'Missioni')")
        ' Gli importi come li scrive l'importazione (0 per le celle vuote), le date come le scrive il provider.
        TestDb.Esegui("INSERT INTO Impegno (IDNatura, cod_impegno, anno_eserc, imp_impegno, imp_originario, data_impegno, TotLiquidato, TotVariazioni) VALUES " &
                      "('A1', '2023/1', 2023, 1000.25, 1000.25, '2023-02-01 00:00:00', 300, 0), ('<>', '2023/2', 2023, 50, 50, '2023-03-01 00:00:00', 0, 0)")
        ' With the first impegno (2023/1) current, its liquidations for its year are only the 300
        ' on M1. The 20 belongs to 2023/2, and the 5 to year 2022.
        TestDb.Esegui("INSERT INTO Liquidazione (cod_impegno, anno_eserc, imp_liquidaz, cod_mandato, data_emis) VALUES " &
                      "('2023/1', 2023, 300, 'M1', '2023-04-01 00:00:00'), ('2023/2', 2023, 20, 'M2', '2023-05-01 00:00:00'), ('2023/1', 2022, 5, 'M9', '2022-05-01 00:00:00')")
        ' Only the -10 belongs to the current impegno; the 4 is for 2023/2.
        TestDb.Esegui("INSERT INTO Riaccertamento (cod_impegno, imp_variaz, data_variazione) VALUES ('2023/1', -10, '2023-06-01 00:00:00'), ('2023/2', 4, '2023-06-01 00:00:00')")
        TestDb.Esegui("INSERT INTO Storicizzazione (cod_impegno, imp_variaz, data_variazione) VALUES ('2023/1', 7, '2023-07-01 00:00:00')")
        ' Both mandates load, and with M1 current the mandate liquidations are the single one
        ' whose cod_mandato is M1.
        TestDb.Esegui("INSERT INTO Mandato (cod_mandato, anno_eserc, imp_mandato, data_emis, imp_pagato, imp_spese, rit_irpef, rit_acc, rit_prev, rit_inpdap, rit_irap, rit_inps, rit_ant) VALUES " &
                      "('M1', 2023, 300, '2023-04-02 00:00:00', 300, 0, 0, 0, 0, 0, 0, 0, 0), ('M2', 2023, 20, '2023-05-02 00:00:00', 20, 0, 0, 0, 0, 0, 0, 0, 0)")
        Dialoghi.Avvia()
        ' The value is saved and the setting forced to "No" before the form is created, then
        ' restored straight after Show. The visibility checks below still see the effect of "No",
        ' so the form has read the setting by the end of Show.
        Dim sAbilita As String = Global.Conto8.NET.My.MySettings.Default.Inventario_Abilita
        Global.Conto8.NET.My.MySettings.Default("Inventario_Abilita") = "No"
        Using frm As New FrmConto
            frm.Show()
            Global.Conto8.NET.My.MySettings.Default("Inventario_Abilita") = sAbilita
            ' Loading shows no message.
            Assert.Empty(Dialoghi.Messaggi)
            ' Centro di spesa dalle impostazioni; con Inventario_Abilita "No" la riga del file
            ' dell'inventario è nascosta, le altre no.
            Assert.Equal(Global.Conto8.NET.My.MySettings.Default.CentroSpesa_Denominazione, frm.editCentroSpesa_Denominazione.Text)
            Assert.False(frm.editFileExcelInventario.Visible)
            Assert.True(frm.editFileExcelImpegni.Visible)
            Assert.Equal("Spese", frm.dsContoLivello4.Tables("ContoLivello4").Rows(0)("Descrizione"))
            Assert.Equal(True, frm.dsContoLivello6.Tables("ContoLivello6").Rows(0)("ContributoOrdinario"))
            Dim dtImpegni As DataTable = frm.dsImpegno.Tables("Impegno")
            Assert.Equal(2, dtImpegni.Rows.Count)
            ' The amount comes back as the Decimal 1000.25 and the stored text as a Date value,
            ' the types the typed DataSet columns hold.
            Assert.Equal(1000.25D, dtImpegni.Rows(0)("imp_impegno"))
            Assert.Equal(New Date(2023, 2, 1), dtImpegni.Rows(0)("data_impegno"))
            ' I dettagli sono quelli dell'impegno corrente (il primo): liquidazioni del suo anno.
            Assert.Equal({300D}, frm.dsLiquidazioneImpegni.Tables("Liquidazione").Rows.Cast(Of DataRow).Select(Function(r) CDec(r("imp_liquidaz"))))
            Assert.Equal({-10D}, frm.dsRiaccertamento.Tables("Riaccertamento").Rows.Cast(Of DataRow).Select(Function(r) CDec(r("imp_variaz"))))
            Assert.Equal(1, frm.dsStoricizzazione.Tables("Storicizzazione").Rows.Count)
            Assert.Equal(2, frm.dsMandato.Tables("Mandato").Rows.Count)
            Assert.Equal({"M1"}, frm.dsLiquidazioneMandati.Tables("Liquidazione").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("cod_mandato"))))
            ' "Tutte": tutte le liquidazioni dell'anno scelto, di ogni impegno.
            frm.nudLiquidazioniImpegniAnnoEsercizio.Value = 2023
            frm.chkLiquidazioniImpegni_Tutte.Checked = True
            Assert.Equal(2, frm.dsLiquidazioneImpegni.Tables("Liquidazione").Rows.Count)
            frm.Close()
        End Using
    End Sub

    ''' <summary>Un valore di prova adatto al tipo del parametro.</summary>
    Private Shared Function ValoreDiProva(ByVal p As DbParameter) As Object
        ' Gives 2023 to every currency, decimal and double parameter, a fixed date to date
        ' parameters, 1 to Int32 and "x" to any other type. Since each type always gets the same
        ' value, a table's insert and update write identical values, and the update's original-key
        ' parameters equal what the insert wrote.
        Select Case p.DbType
            Case DbType.Currency, DbType.Decimal, DbType.Double : Return 2023
            Case DbType.Date, DbType.DateTime : Return New Date(2023, 5, 6)
            Case DbType.Int32 : Return 1
            Case Else : Return "x"
        End Select
    End Function

    <Fact>
    Public Sub ModSQLDef_InserimentiEAggiornamentiGirano_SulloSchema()
        TestDb.Prepara()
        Using db As New DBDataSource
            Dim dc = db.dcDBConto8
            ' A DBDataSource connection is pointed at sConnectionStringDBServer and opened, and
            ' each SQLDef_ function below is given this connection.
            dc.ConnectionString = sConnectionStringDBServer
            dc.Open()
            Dim aComandi As DbCommand()() = {
                New DbCommand() {SQLDef_InsertImpegno(dc), SQLDef_UpdateImpegno(dc)},
                New DbCommand() {SQLDef_InsertLiquidazione(dc), SQLDef_UpdateLiquidazione(dc)},
                New DbCommand() {SQLDef_InsertMandato(dc), SQLDef_UpdateMandato(dc)},
                New DbCommand() {SQLDef_InsertRiaccertamento(dc), SQLDef_UpdateRiaccertamento(dc)},
                New DbCommand() {SQLDef_InsertStoricizzazioni(dc), SQLDef_UpdateStoricizzazioni(dc)},
                New DbCommand() {SQLDef_InsertInventario(dc), SQLDef_UpdateInventario(dc)},
                New DbCommand() {SQLDef_InsertBilancioAssegnazioni(dc), SQLDef_UpdateBilancioAssegnazioni(dc)}}
            For Each aCoppia As DbCommand() In aComandi
                For Each oCommand As DbCommand In aCoppia
                    ' Every parameter of both commands is filled before either of them runs.
                    For Each p As DbParameter In oCommand.Parameters
                        p.Value = ValoreDiProva(p)
                    Next
                Next
                ' L'inserimento scrive la riga, l'aggiornamento la ritrova con le chiavi _orig.
                Assert.Equal(1, aCoppia(0).ExecuteNonQuery())
                Assert.Equal(1, aCoppia(1).ExecuteNonQuery())
            Next
            Dim oSelect = SQLDef_SelectImpegno(dc)
            ' The year 2023 matches the impegno just written, whose numeric columns all received
            ' 2023 and whose cod_impegno received "x".
            oSelect.Parameters(0).Value = 2023
            Dim iID As Integer
            Using dr = oSelect.ExecuteReader()
                Assert.True(dr.Read())
                Assert.Equal("x", dr("cod_impegno"))
                ' ID, like the other counter columns, is declared INTEGER, so the OleDbDataReader
                ' here returns it as Int32 rather than Long.
                iID = dr("ID")
            End Using
            Dim oDelete = SQLDef_DeleteImpegno(dc)
            oDelete.Parameters(0).Value = iID
            ' Deleting by that ID empties Impegno again, which the count after the connection
            ' closes confirms.
            Assert.Equal(1, oDelete.ExecuteNonQuery())
            ' I conti con contributo ordinario, come li cercano i riepiloghi CO.
            TestDb.Esegui("INSERT INTO ContoLivello6 (Conto, ContributoOrdinario, Descrizione) VALUES ('1.1', 1, 'Sì'), ('1.2', 0, 'No')")
            ' Only '1.1' has ContributoOrdinario 1, so it is the only key returned for the filter
            ' "ContributoOrdinario = True"; '1.2', with 0, is left out.
            Dim ht As Hashtable = ElencoConto(dc, "ContoLivello6", "ContributoOrdinario = True")
            Assert.Equal({"1.1"}, ht.Keys.Cast(Of String))
            dc.Close()
        End Using
        ' Read after the connection closed: the date written by the BilancioAssegnazione insert
        ' and update is still in the database.
        Assert.Equal(New Date(2023, 5, 6), TestDb.Valore("SELECT data_assegn FROM BilancioAssegnazione"))
        Assert.Equal(0L, TestDb.Valore("SELECT COUNT(*) FROM Impegno"))
    End Sub

    <Fact>
    Public Sub CreaBackupDataBase_ConLaConnessioneAperta_CopiaComprimeELaLasciaSulDatabase()
        TestDb.Prepara()
        Dialoghi.Avvia()
        Using db As New DBDataSource
            Dim dc = db.dcDBConto8
            dc.ConnectionString = sConnectionStringDBServer
            dc.Open()
            ' The backup returns True without any message, leaving DBConto8Mnt.mdb and a zip of
            ' more than 100 bytes in the test folder.
            Assert.True(CreaBackupDataBase(dc))
            Assert.Empty(Dialoghi.Messaggi)
            Assert.True(IO.File.Exists(IO.Path.Combine(TestDb.Cartella, "DBConto8Mnt.mdb")))
            Assert.True(New IO.FileInfo(IO.Path.Combine(TestDb.Cartella, "DBConto8Mnt.zip")).Length > 100)
            ' La connessione resta aperta sul database compattato: ciò che vi si scrive dopo resta.
            Dim oInsert = SQLDef_InsertImpegno(dc)
            For Each p As DbParameter In oInsert.Parameters
                p.Value = ValoreDiProva(p)
            Next
            Assert.Equal(1, oInsert.ExecuteNonQuery())
            dc.Close()
        End Using
        ' Counted through TestDb after the connection has closed, so the inserted row has to be in
        ' the database file itself, not only reachable through dc.
        Assert.Equal(1L, TestDb.Valore("SELECT COUNT(*) FROM Impegno"))
    End Sub

End Class
