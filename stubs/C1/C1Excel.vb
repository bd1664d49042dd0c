' Sostituto di ComponentOne C1.C1Excel (C1XLBook, XLSheet, XLCell): legge le cartelle .xls
' attraverso NPOI (HSSF), con i soli membri usati dalle importazioni del programma.
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace C1.C1Excel

    Public Class C1XLBook
        Implements IDisposable

        Private aFogli As New List(Of XLSheet)

        ''' <summary>Legge la cartella .xls indicata; i fogli precedenti vengono sostituiti.</summary>
        Public Sub Load(ByVal sFileName As String)
            Dim oWorkbook As HSSFWorkbook
            Using fs As New IO.FileStream(sFileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                oWorkbook = New HSSFWorkbook(fs)
            End Using
            aFogli.Clear()
            For i As Integer = 0 To oWorkbook.NumberOfSheets - 1
                aFogli.Add(New XLSheet(oWorkbook.GetSheetAt(i)))
            Next
        End Sub

        Public ReadOnly Property Sheets(ByVal iIndice As Integer) As XLSheet
            Get
                Return aFogli(iIndice)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            aFogli.Clear()
        End Sub
    End Class

    Public Class XLSheet
        Private oFoglio As ISheet

        Friend Sub New(ByVal oSheet As ISheet)
            oFoglio = oSheet
        End Sub

        ''' <summary>Le righe del foglio: Count = indice dell'ultima riga presente + 1.</summary>
        Public ReadOnly Property Rows() As XLRowCollection
            Get
                Return New XLRowCollection(If(oFoglio.PhysicalNumberOfRows = 0, 0, oFoglio.LastRowNum + 1))
            End Get
        End Property

        ''' <summary>La cella (riga, colonna) contate da 0; Nothing se la cella non è nel file.</summary>
        Public Function GetCell(ByVal iRow As Integer, ByVal iCol As Integer) As XLCell
            Dim oRiga As IRow = oFoglio.GetRow(iRow)
            If oRiga Is Nothing Then Return Nothing
            Dim oCella As ICell = oRiga.GetCell(iCol)
            If oCella Is Nothing Then Return Nothing
            Return New XLCell(oCella)
        End Function
    End Class

    Public Class XLRowCollection
        Private iNumero As Integer

        Friend Sub New(ByVal iCount As Integer)
            iNumero = iCount
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return iNumero
            End Get
        End Property
    End Class

    Public Class XLCell
        Private oCella As ICell

        Friend Sub New(ByVal oCell As ICell)
            oCella = oCell
        End Sub

        ''' <summary>String per il testo, Double per i numeri, DateTime per i numeri in formato data,
        ''' Boolean per i valori logici, DBNull per una cella presente ma vuota.</summary>
        Public ReadOnly Property Value() As Object
            Get
                Dim tipo As CellType = oCella.CellType
                If tipo = CellType.Formula Then tipo = oCella.CachedFormulaResultType
                Select Case tipo
                    Case CellType.String
                        Return oCella.StringCellValue
                    Case CellType.Numeric
                        If DateUtil.IsCellDateFormatted(oCella) Then Return oCella.DateCellValue
                        Return oCella.NumericCellValue
                    Case CellType.Boolean
                        Return oCella.BooleanCellValue
                    Case Else
                        Return DBNull.Value
                End Select
            End Get
        End Property
    End Class

End Namespace
