' Stand-in for ComponentOne True DBGrid (C1.Win.C1TrueDBGrid): columns, display columns, splits,
' selected rows, value items, cell style and event arguments of the grid, written from what
' the program calls.
Imports System.Collections.ObjectModel

Namespace C1.Win.C1TrueDBGrid

    ''' <summary>Una colonna dei dati: intestazione, campo legato (vuoto = colonna non legata),
    ''' testo del piede, testo del filtro, voci di traduzione.</summary>
    Public Class C1DataColumn
        Friend Griglia As C1TrueDBGrid
        Friend Visuale As C1DisplayColumn
        Friend Formato As String = ""
        Private mPiede As String = ""

        Public Property Caption As String = ""
        Public Property DataField As String = ""
        Public Property FilterText As String = ""
        Public ReadOnly Property ValueItems As New ValueItems

        Public Property FooterText As String
            Get
                Return mPiede
            End Get
            Set(ByVal value As String)
                mPiede = value
                If Griglia IsNot Nothing Then Griglia.RidisegnaPiede()
            End Set
        End Property
    End Class

    Public Class C1DataColumnCollection
        Inherits Collection(Of C1DataColumn)

        ''' <summary>La colonna per intestazione o campo, senza distinguere maiuscole.</summary>
        Public Overloads Default ReadOnly Property Item(ByVal nome As String) As C1DataColumn
            Get
                Dim c As C1DataColumn = Cerca(nome)
                If c Is Nothing Then Throw New ArgumentException("Colonna inesistente: " & nome)
                Return c
            End Get
        End Property

        ''' <summary>Come Item, ma Nothing se nessuna colonna ha quel nome.</summary>
        Friend Function Cerca(ByVal nome As String) As C1DataColumn
            For Each c As C1DataColumn In Me
                If String.Equals(c.Caption, nome, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            For Each c As C1DataColumn In Me
                If String.Equals(c.DataField, nome, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>Come si mostra una colonna nella suddivisione: nome (l'intestazione) e visibilità.</summary>
    Public Class C1DisplayColumn
        Friend Colonna As C1DataColumn
        Friend ColonnaGriglia As DataGridViewColumn
        Private mVisibile As Boolean = True

        Public Property FetchStyle As Boolean

        Public ReadOnly Property Name As String
            Get
                Return Colonna.Caption
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisibile
            End Get
            Set(ByVal value As Boolean)
                mVisibile = value
                If ColonnaGriglia IsNot Nothing Then ColonnaGriglia.Visible = value
                If Colonna.Griglia IsNot Nothing Then Colonna.Griglia.DisponiBarre()
            End Set
        End Property
    End Class

    Public Class C1DisplayColumnCollection
        Inherits Collection(Of C1DisplayColumn)

        Public Overloads Default ReadOnly Property Item(ByVal nome As String) As C1DisplayColumn
            Get
                For Each c As C1DisplayColumn In Me
                    If String.Equals(c.Name, nome, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Throw New ArgumentException("Colonna inesistente: " & nome)
            End Get
        End Property
    End Class

    ''' <summary>La suddivisione della griglia (qui una sola): colonne mostrate e righe.</summary>
    Public Class GridSplit
        Public ReadOnly Property DisplayColumns As New C1DisplayColumnCollection
        Public ReadOnly Property Rows As ViewRowCollection

        Friend Sub New(ByVal g As C1TrueDBGrid)
            Rows = New ViewRowCollection(g)
        End Sub
    End Class

    Public Class SplitCollection
        Inherits Collection(Of GridSplit)
    End Class

    ''' <summary>Le righe mostrate (filtrate), più la riga di inserimento dove AllowAddNew è attivo.</summary>
    Public Class ViewRowCollection
        Private ReadOnly mGriglia As C1TrueDBGrid
        Friend Sub New(ByVal g As C1TrueDBGrid)
            mGriglia = g
        End Sub
        ''' <summary>
        ''' Only Count exists in this stub, with no rows to read. The C1 collection holds ViewRow
        ''' objects that can be read by index.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return mGriglia.NumeroRighe + If(mGriglia.AllowAddNew, 1, 0)
            End Get
        End Property
    End Class

    ''' <summary>I numeri delle righe selezionate (dai selettori di riga), in ordine crescente.</summary>
    Public Class SelectedRowCollection
        Private ReadOnly mGriglia As C1TrueDBGrid
        Friend ReadOnly Righe As New List(Of Integer)

        Friend Sub New(ByVal g As C1TrueDBGrid)
            mGriglia = g
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Righe.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal indice As Integer) As Integer
            Get
                Return Righe(indice)
            End Get
        End Property

        Public Sub Clear()
            Righe.Clear()
            mGriglia.MostraSelezione()
        End Sub

        Public Function Add(ByVal riga As Integer) As Integer
            If Not Righe.Contains(riga) Then Righe.Add(riga) : Righe.Sort()
            mGriglia.MostraSelezione()
            Return Righe.IndexOf(riga)
        End Function
    End Class

    Public Class ValueItem
        Public Property Value As Object
        Public Property DisplayValue As Object
    End Class

    Public Class ValueItemCollection
        Inherits Collection(Of ValueItem)
    End Class

    ''' <summary>Voci di traduzione: con Translate la cella mostra DisplayValue al posto del valore.</summary>
    Public Class ValueItems
        Public ReadOnly Property Values As New ValueItemCollection
        Public Property Translate As Boolean
    End Class

    Public Class Style
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
    End Class

    Public Class FetchCellStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As C1DisplayColumn
        Public ReadOnly Property CellStyle As Style
        Friend Sub New(ByVal riga As Integer, ByVal col As C1DisplayColumn, ByVal stile As Style)
            Row = riga : Column = col : CellStyle = stile
        End Sub
    End Class

    Public Class RowColChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property LastRow As Integer
        Public ReadOnly Property LastCol As Integer
        Friend Sub New(ByVal riga As Integer, ByVal col As Integer)
            LastRow = riga : LastCol = col
        End Sub
    End Class

    Public Class UnboundColumnFetchEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As C1DataColumn
        Public Property Value As Object
        Friend Sub New(ByVal riga As Integer, ByVal col As C1DataColumn)
            Row = riga : Column = col
        End Sub
    End Class

    Public Class CancelEventArgs
        Inherits EventArgs
        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub FetchCellStyleEventHandler(ByVal sender As Object, ByVal e As FetchCellStyleEventArgs)
    Public Delegate Sub RowColChangeEventHandler(ByVal sender As Object, ByVal e As RowColChangeEventArgs)
    Public Delegate Sub UnboundColumnFetchEventHandler(ByVal sender As Object, ByVal e As UnboundColumnFetchEventArgs)
    Public Delegate Sub CancelEventHandler(ByVal sender As Object, ByVal e As CancelEventArgs)

End Namespace
