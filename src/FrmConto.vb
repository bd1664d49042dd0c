' Declares the designer-held state of a form for importing Excel workbooks: paired text box, label
' and button controls for five kinds of file, an import start button, menu items, and the private
' data-access and interop fields shared across the class's partial parts. Option Strict Off allows
' late binding and implicit narrowing conversions, which code reaching Excel through untyped COM
' objects depends on.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1Chart
Imports C1.C1Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmConto
    Inherits System.Windows.Forms.Form
#Region " Codice generato da Progettazione Windows Form "

    ''' <summary>
    ''' Container the designer fills with non-control components so they can be disposed together
    ''' with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared WithEvents so methods of the class can attach to these controls' events with
    ''' Handles clauses. Each file kind has a text box, a label and an Apri button sharing its name.
    ''' </summary>
    Friend WithEvents editFileExcelImpegni As System.Windows.Forms.TextBox
    Friend WithEvents editFileExcelMandati As System.Windows.Forms.TextBox
    Friend WithEvents btnAvviaImportazioneFileExcel As System.Windows.Forms.Button
    Friend WithEvents btnApriFileExcelLiquidazioni As System.Windows.Forms.Button
    Friend WithEvents lblFileExcelMandati As System.Windows.Forms.Label
    Friend WithEvents lblFileExcelLiquidazioni As System.Windows.Forms.Label
    Friend WithEvents btnApriFileExcelMandati As System.Windows.Forms.Button
    Friend WithEvents editFileExcelLiquidazioni As System.Windows.Forms.TextBox
    Friend WithEvents editFileExcelStoricizzazioni As System.Windows.Forms.TextBox
    Friend WithEvents btnApriFileExcelImpegni As System.Windows.Forms.Button
    Friend WithEvents lblFileExcelStoricizzazioni As System.Windows.Forms.Label
    Friend WithEvents lblFileExcelImpegni As System.Windows.Forms.Label
    Friend WithEvents btnApriFileExcelStoricizzazioni As System.Windows.Forms.Button
    Friend WithEvents btnApriFileExcelRiaccertamenti As System.Windows.Forms.Button
    Friend WithEvents editFileExcelRiaccertamenti As System.Windows.Forms.TextBox
    Friend WithEvents lblFileExcelRiaccertamenti As System.Windows.Forms.Label
    Friend WithEvents FormazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VigilanzaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnticipazioniSpeseInContantiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaCodbeneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaEsercizioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaNoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#End Region

    ''' <summary>
    ''' One OleDb connection alongside nine data adapters, one per table name. All stay Nothing
    ''' until assigned.
    ''' </summary>
    Private oDataConnection As System.Data.OleDb.OleDbConnection
    Private daImpegno As System.Data.OleDb.OleDbDataAdapter
    Private daLiquidazioneImpegni As System.Data.OleDb.OleDbDataAdapter
    Private daLiquidazioneMandati As System.Data.OleDb.OleDbDataAdapter
    Private daInventarioMandati As System.Data.OleDb.OleDbDataAdapter
    Private daMandato As System.Data.OleDb.OleDbDataAdapter
    Private daRiaccertamento As System.Data.OleDb.OleDbDataAdapter
    Private daStoricizzazione As System.Data.OleDb.OleDbDataAdapter
    Private daContoLivello4 As System.Data.OleDb.OleDbDataAdapter
    Private daContoLivello6 As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' The Excel Interop Application is a COM object. A started Excel process keeps running until
    ''' it is quit and its references are released, which Marshal in the imported InteropServices
    ''' namespace can do.
    ''' </summary>
    Private oApp As Microsoft.Office.Interop.Excel.Application
    Private iAnnoEsercizio As Integer
    ''' <summary>
    ''' Items of an untyped ArrayList come back as Object, which Option Strict Off lets the code
    ''' convert implicitly.
    ''' </summary>
    Private aNaturaSelezionata As System.Collections.ArrayList
    ''' <summary>
    ''' Indexing a Hashtable with a missing key returns Nothing instead of throwing, so lookups must
    ''' check for Nothing.
    ''' </summary>
    Private htContoLivello4 As System.Collections.Hashtable
    Private htContoLivello6_CO As System.Collections.Hashtable
    ''' <summary>
    ''' Both flags start False, as Boolean fields do until they are set.
    ''' </summary>
    Private bContoLivello4_CellInsert As Boolean
    Private bContoLivello6_CellInsert As Boolean
End Class
