' Sta al posto di Microsoft.Office.Interop.Excel (Excel via COM): un Excel semplice sopra NPOI
' con i soli membri usati dal programma. Apre le cartelle .xls (anche Excel 95), scrive le celle,
' le salva in formato 97-2003; se l'applicazione è visibile mostra ogni cartella aperta in una
' finestra (FrmCartellaExcel) dove l'utente la rivede e la salva.
Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlFileFormat
        xlExcel7 = 39
        xlExcel9795 = 43
        xlExcel8 = 56
    End Enum

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
    End Enum

    Public Interface _Application
        Property Visible As Boolean
        ReadOnly Property Workbooks As Workbooks
        Sub Quit()
    End Interface

    Public Class Application
        Implements _Application

        Private ReadOnly oWorkbooks As New Workbooks(Me)
        Private bVisible As Boolean

        Public Property Visible As Boolean Implements _Application.Visible
            Get
                Return bVisible
            End Get
            Set(ByVal value As Boolean)
                bVisible = value
                If value Then
                    For Each wb As Workbook In oWorkbooks.Aperte
                        wb.Mostra()
                    Next
                End If
            End Set
        End Property

        Public ReadOnly Property Workbooks As Workbooks Implements _Application.Workbooks
            Get
                Return oWorkbooks
            End Get
        End Property

        ''' <summary>Chiude le cartelle ancora aperte senza salvarle.</summary>
        Public Sub Quit() Implements _Application.Quit
            For Each wb As Workbook In oWorkbooks.Aperte.ToArray()
                wb.Close()
            Next
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly oApp As Application
        Friend ReadOnly Aperte As New List(Of Workbook)

        Friend Sub New(ByVal app As Application)
            oApp = app
        End Sub

        Public Function Open(ByVal Filename As String) As Workbook
            Dim wb As New Workbook(Me, Filename.Replace("\", "/"))
            Aperte.Add(wb)
            If oApp.Visible Then wb.Mostra()
            Return wb
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly oWorkbooks As Workbooks
        Private ReadOnly oSheets As Sheets
        Private oFinestra As Form
        Friend Book As HSSFWorkbook
        Friend Percorso As String
        Friend Event Modificata()

        Public ReadOnly Property FileFormat As XlFileFormat

        Friend Sub New(ByVal wbs As Workbooks, ByVal sFile As String)
            oWorkbooks = wbs
            Percorso = sFile
            Try
                Using fs As New FileStream(sFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Book = New HSSFWorkbook(fs)
                End Using
                _FileFormat = XlFileFormat.xlExcel8
            Catch ex As NPOI.HSSF.OldExcelFormatException
                Book = LettoreExcel95.Leggi(sFile)
                _FileFormat = XlFileFormat.xlExcel7
            End Try
            oSheets = New Sheets(Me)
        End Sub

        Public ReadOnly Property Sheets As Sheets
            Get
                Return oSheets
            End Get
        End Property

        ''' <summary>Scrive la cartella nel file indicato (sempre nel formato 97-2003 di NPOI), con i risultati
        ''' delle formule ricalcolati dopo le scritture del programma, come fa Excel.</summary>
        Public Sub SaveAs(ByVal Filename As Object, Optional ByVal FileFormat As Object = Nothing,
                          Optional ByVal Password As Object = Nothing, Optional ByVal WriteResPassword As Object = Nothing,
                          Optional ByVal ReadOnlyRecommended As Object = Nothing, Optional ByVal CreateBackup As Object = Nothing,
                          Optional ByVal AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange,
                          Optional ByVal ConflictResolution As Object = Nothing, Optional ByVal AddToMru As Object = Nothing,
                          Optional ByVal TextCodepage As Object = Nothing, Optional ByVal TextVisualLayout As Object = Nothing,
                          Optional ByVal Local As Object = Nothing)
            ' Only Filename and FileFormat are used: the file is always written in 97-2003 format
            ' whatever FileFormat says, and the password and all other arguments are ignored,
            ' unlike Excel, which saves in the format asked for.
            Dim sFile As String = CStr(Filename).Replace("\", "/")
            HSSFFormulaEvaluator.EvaluateAllFormulaCells(Book)
            Using fs As New FileStream(sFile, FileMode.Create, FileAccess.Write)
                Book.Write(fs)
            End Using
            Percorso = sFile
            If FileFormat IsNot Nothing Then _FileFormat = CType(FileFormat, XlFileFormat)
        End Sub

        Public Sub Close()
            oWorkbooks.Aperte.Remove(Me)
            If oFinestra IsNot Nothing AndAlso Not oFinestra.IsDisposed Then oFinestra.Close()
            oFinestra = Nothing
        End Sub

        Friend Sub Mostra()
            If oFinestra Is Nothing OrElse oFinestra.IsDisposed Then
                oFinestra = New FrmCartellaExcel(Me)
                oFinestra.Show()
            End If
        End Sub

        Friend Sub Notifica()
            RaiseEvent Modificata()
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly oWorkbook As Workbook

        Friend Sub New(ByVal wb As Workbook)
            oWorkbook = wb
        End Sub

        ''' <summary>Il foglio per posizione (da 1, come in Excel).</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                ' Sheets are taken by position only; a sheet name, which Excel also accepts, fails
                ' the integer conversion here.
                Return New Worksheet(oWorkbook, oWorkbook.Book.GetSheetAt(CInt(Index) - 1))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly oWorkbook As Workbook
        Friend ReadOnly Foglio As ISheet

        Friend Sub New(ByVal wb As Workbook, ByVal sh As ISheet)
            If sh Is Nothing Then Throw New ArgumentException("Foglio inesistente")
            oWorkbook = wb
            Foglio = sh
        End Sub

        ''' <summary>Una cella indicata col suo indirizzo, per esempio "C4".</summary>
        Public Function Range(ByVal Cell1 As Object) As Range
            ' Only a single-cell address is handled here, unlike Excel, which also takes
            ' multi-cell ranges such as "A1:B2".
            Dim a As New NPOI.SS.Util.CellReference(CStr(Cell1).Replace("$", ""))
            Return New Range(oWorkbook, Foglio, a.Row, a.Col)
        End Function
    End Class

    Public Class Range
        Private ReadOnly oWorkbook As Workbook
        Private ReadOnly oFoglio As ISheet
        Private ReadOnly iRiga As Integer
        Private ReadOnly iCol As Integer

        Friend Sub New(ByVal wb As Workbook, ByVal sh As ISheet, ByVal r As Integer, ByVal c As Integer)
            oWorkbook = wb : oFoglio = sh : iRiga = r : iCol = c
        End Sub

        Public Property Value As Object
            Get
                Dim r As IRow = oFoglio.GetRow(iRiga)
                Return ValoreCella(If(r Is Nothing, Nothing, r.GetCell(iCol)))
            End Get
            Set(ByVal v As Object)
                Dim r As IRow = If(oFoglio.GetRow(iRiga), oFoglio.CreateRow(iRiga))
                Dim c As ICell = If(r.GetCell(iCol), r.CreateCell(iCol))
                ' Come in Excel, il valore scritto prende il posto della formula del modello.
                If c.CellType = CellType.Formula Then c.SetBlank()
                If v Is Nothing OrElse v Is DBNull.Value Then
                    c.SetBlank()
                ElseIf TypeOf v Is String Then
                    ' Text is stored as written, unlike Excel, which turns a string starting with
                    ' "=" into a formula and numeric text into a number.
                    c.SetCellValue(CStr(v))
                ElseIf TypeOf v Is Boolean Then
                    c.SetCellValue(CBool(v))
                ElseIf TypeOf v Is Date Then
                    c.SetCellValue(CDate(v))
                Else
                    c.SetCellValue(CDbl(v))
                End If
                oWorkbook.Notifica()
            End Set
        End Property

        ''' <summary>Il valore di una cella NPOI come lo dà Excel: Double, String, Boolean, Date o Nothing.</summary>
        Friend Shared Function ValoreCella(ByVal c As ICell) As Object
            If c Is Nothing Then Return Nothing
            Dim t As CellType = If(c.CellType = CellType.Formula, c.CachedFormulaResultType, c.CellType)
            Select Case t
                Case CellType.Numeric
                    If DateUtil.IsCellDateFormatted(c) Then Return c.DateCellValue
                    Return c.NumericCellValue
                Case CellType.String
                    Return c.StringCellValue
                Case CellType.Boolean
                    Return c.BooleanCellValue
                ' A cell holding an error gives Nothing here, unlike Excel, which returns an error
                ' code.
                Case Else
                    Return Nothing
            End Select
        End Function
    End Class

End Namespace
