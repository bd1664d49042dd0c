' Sostituto di ComponentOne C1.Win.C1Chart (C1Chart e i suoi oggetti): un controllo che disegna
' il grafico a barre (orizzontali con ChartArea.Inverted) o a torta che il programma compone,
' con la legenda; la stampa mostra la pagina in una finestra di anteprima (nessuna stampante
' disponibile), SaveImage con il solo formato copia l'immagine negli appunti.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

' I test leggono le etichette dell'asse X date dal programma.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Conto8NET.Tests")>

Namespace C1.Win.C1Chart

    Public Enum Chart2DTypeEnum
        Bar
        Pie
    End Enum

    Public Enum AnnotationMethodEnum
        Values
        ValueLabels
    End Enum

    Public Enum FormatEnum
        NumericGeneral
        NumericCurrency
    End Enum

    Public Enum PrintScaleEnum
        Document
    End Enum

    Public Class C1Chart
        Inherits UserControl
        Implements ISupportInitialize

        Private oArea As Area
        Private oGruppi As ChartGroupsCollection
        Private oLegenda As Legend
        Private ReadOnly oInterazione As New Abilitazione
        Private ReadOnly oSuggerimento As New Abilitazione
        Private ReadOnly oTip As New System.Windows.Forms.ToolTip
        ' Zone disegnate (barre, fette) e il testo da mostrare al passaggio del mouse.
        Private ReadOnly aZone As New List(Of KeyValuePair(Of GraphicsPath, String))
        Private sTipCorrente As String

        Private Shared ReadOnly aColori() As Color = {Color.SteelBlue, Color.Orange, Color.SeaGreen, Color.IndianRed, Color.MediumPurple, _
            Color.Goldenrod, Color.Teal, Color.Sienna, Color.HotPink, Color.SlateGray, Color.YellowGreen, Color.CornflowerBlue}

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
            Reset()
        End Sub

        ''' <summary>
        ''' PropBag is only stored and read back. Setting it does not restore any chart layout,
        ''' unlike C1Chart, where assigning this string reloads the saved chart settings.
        ''' </summary>
        Public Property PropBag As String

        Public ReadOnly Property ChartArea As Area
            Get
                Return oArea
            End Get
        End Property

        Public ReadOnly Property ChartGroups As ChartGroupsCollection
            Get
                Return oGruppi
            End Get
        End Property

        Public ReadOnly Property Legend As Legend
            Get
                Return oLegenda
            End Get
        End Property

        ''' <summary>
        ''' Interaction.Enabled is a plain flag that nothing in this stub reads. No mouse zooming,
        ''' scrolling or rotating happens whatever its value.
        ''' </summary>
        Public ReadOnly Property Interaction As Abilitazione
            Get
                Return oInterazione
            End Get
        End Property

        Public ReadOnly Property ToolTip As Abilitazione
            Get
                Return oSuggerimento
            End Get
        End Property

        ''' <summary>Riporta il grafico allo stato iniziale: barre verticali, nessuna serie, legenda nascosta.</summary>
        Public Sub Reset()
            oArea = New Area
            oGruppi = New ChartGroupsCollection(Me)
            oLegenda = New Legend
            Invalidate()
        End Sub

        ''' <summary>Mostra la pagina con il grafico adattato alla larghezza del foglio (A4 verticale).</summary>
        Public Sub PrintChart(ByVal eScala As PrintScaleEnum)
            ' The eScala argument is ignored. The chart is always scaled to the page width, and
            ' its height is capped to the page. C1Chart's PrintChart sends the page to a printer,
            ' but here the page only appears in a modal preview dialog.
            Dim oPagina As New Bitmap(827, 1169)
            Dim iLarghezza As Integer = oPagina.Width - 100
            Dim iAltezza As Integer = CInt(iLarghezza * Math.Max(Height, 1) / Math.Max(Width, 1))
            Using g As Graphics = Graphics.FromImage(oPagina)
                g.Clear(Color.White)
                Disegna(g, New Rectangle(50, 50, iLarghezza, Math.Min(iAltezza, oPagina.Height - 100)), False)
            End Using
            Using frm As New Form
                frm.Text = "Anteprima di stampa"
                frm.StartPosition = FormStartPosition.CenterScreen
                frm.ClientSize = New Size(520, 720)
                frm.Padding = New Padding(10)
                frm.BackColor = Color.Gray
                frm.Controls.Add(New PictureBox With {.Image = oPagina, .SizeMode = PictureBoxSizeMode.Zoom, .Dock = DockStyle.Fill})
                ' Esc chiude l'anteprima.
                frm.KeyPreview = True
                AddHandler frm.KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then frm.Close()
                frm.ShowDialog()
            End Using
            oPagina.Dispose()
        End Sub

        ''' <summary>Senza nome di file l'immagine del grafico va negli appunti, nel formato indicato.</summary>
        Public Sub SaveImage(ByVal oFormato As ImageFormat)
            Dim bmp As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
            Using g As Graphics = Graphics.FromImage(bmp)
                Disegna(g, New Rectangle(0, 0, bmp.Width, bmp.Height), False)
            End Using
            ' Oltre all'immagine, gli appunti ricevono il file nel formato chiesto: sotto Mono
            ' (X11) è la sola forma che un programma può rileggere dagli appunti.
            Dim oDati As New DataObject
            oDati.SetImage(bmp)
            Using ms As New IO.MemoryStream
                bmp.Save(ms, oFormato)
                oDati.SetData(oFormato.ToString(), ms.ToArray())
            End Using
            Clipboard.SetDataObject(oDati, True)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Disegna(e.Graphics, ClientRectangle, True)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If Not oSuggerimento.Enabled Then Exit Sub
            Dim sTesto As String = Nothing
            For Each z As KeyValuePair(Of GraphicsPath, String) In aZone
                If z.Key.IsVisible(e.Location) Then sTesto = z.Value
            Next
            If sTesto <> sTipCorrente Then
                sTipCorrente = sTesto
                oTip.SetToolTip(Me, sTesto)
            End If
        End Sub

        Private Function Formatta(ByVal dValore As Double, ByVal eFormato As FormatEnum) As String
            Return If(eFormato = FormatEnum.NumericCurrency, dValore.ToString("C"), dValore.ToString("#,##0.##"))
        End Function

        Private Sub Disegna(ByVal g As Graphics, ByVal r As Rectangle, ByVal bSchermo As Boolean)
            Using oSfondo As New SolidBrush(BackColor)
                g.FillRectangle(oSfondo, r)
            End Using
            If bSchermo Then aZone.Clear()
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim oFont As Font = If(oArea.Style.Font, Font)
            Dim aSerie As ChartDataSeriesCollection = oGruppi(0).ChartData.SeriesList
            Dim bTorta As Boolean = oGruppi(0).ChartType = Chart2DTypeEnum.Pie
            r.Inflate(-10, -10)
            If oLegenda.Visible AndAlso aSerie.Count > 0 Then
                r.Width -= DisegnaLegenda(g, r, oFont, aSerie) + 10
            End If
            If r.Width < 20 OrElse r.Height < 20 Then Exit Sub
            If bTorta Then
                DisegnaTorta(g, r, aSerie, bSchermo)
            Else
                DisegnaBarre(g, r, oFont, aSerie, bSchermo)
            End If
        End Sub

        ' Legenda a destra: titolo, poi un quadratino del colore e l'etichetta per ogni serie.
        ' Restituisce la larghezza occupata.
        Private Function DisegnaLegenda(ByVal g As Graphics, ByVal r As Rectangle, ByVal oFont As Font, ByVal aSerie As ChartDataSeriesCollection) As Integer
            Dim iMax As Integer = CInt(r.Width * 0.45)
            Dim aDim As New List(Of SizeF)
            Dim oTitolo As New Font(oFont, FontStyle.Bold)
            Dim szTitolo As SizeF = g.MeasureString(If(oLegenda.Text, ""), oTitolo, iMax)
            Dim w As Single = szTitolo.Width, h As Single = szTitolo.Height + 6
            For i As Integer = 0 To aSerie.Count - 1
                aDim.Add(g.MeasureString(If(aSerie(i).Label, ""), oFont, iMax - 20))
                w = Math.Max(w, aDim(i).Width + 20)
                h += aDim(i).Height + 4
            Next
            Dim x As Single = r.Right - w, y As Single = r.Top + Math.Max(0, (r.Height - h) / 2)
            g.DrawString(If(oLegenda.Text, ""), oTitolo, Brushes.Black, New RectangleF(x, y, w, szTitolo.Height))
            y += szTitolo.Height + 6
            For i As Integer = 0 To aSerie.Count - 1
                Using b As New SolidBrush(aColori(i Mod aColori.Length))
                    g.FillRectangle(b, x, y + 2, 12, 12)
                End Using
                g.DrawString(If(aSerie(i).Label, ""), oFont, Brushes.Black, New RectangleF(x + 20, y, w - 20, aDim(i).Height))
                y += aDim(i).Height + 4
            Next
            oTitolo.Dispose()
            Return CInt(Math.Ceiling(w))
        End Function

        ' Una fetta per serie, col primo valore della serie, a partire da ore 12 in senso orario.
        Private Sub DisegnaTorta(ByVal g As Graphics, ByVal r As Rectangle, ByVal aSerie As ChartDataSeriesCollection, ByVal bSchermo As Boolean)
            Dim dTotale As Double = 0
            For i As Integer = 0 To aSerie.Count - 1
                If aSerie(i).Valore(0) > 0 Then dTotale += aSerie(i).Valore(0)
            Next
            If dTotale <= 0 Then Exit Sub
            Dim iLato As Integer = Math.Min(r.Width, r.Height)
            Dim rTorta As New Rectangle(r.Left + (r.Width - iLato) \ 2, r.Top + (r.Height - iLato) \ 2, iLato, iLato)
            Dim fInizio As Single = -90
            For i As Integer = 0 To aSerie.Count - 1
                Dim d As Double = aSerie(i).Valore(0)
                If d <= 0 Then Continue For
                Dim fAngolo As Single = CSng(d / dTotale * 360)
                Dim p As New GraphicsPath
                If fAngolo >= 360 Then p.AddEllipse(rTorta) Else p.AddPie(rTorta, fInizio, fAngolo)
                Using b As New SolidBrush(aColori(i Mod aColori.Length))
                    g.FillPath(b, p)
                End Using
                g.DrawPath(Pens.White, p)
                If bSchermo Then aZone.Add(New KeyValuePair(Of GraphicsPath, String)(p, aSerie(i).Label))
                fInizio += fAngolo
            Next
        End Sub

        ' Barre per ogni punto delle serie, alla posizione X del punto; con Inverted l'asse X è
        ' verticale (barre orizzontali). Le etichette dell'asse X sono le ValueLabels quando
        ' AnnoMethod = ValueLabels, altrimenti i valori di X.
        Private Sub DisegnaBarre(ByVal g As Graphics, ByVal r As Rectangle, ByVal oFont As Font, ByVal aSerie As ChartDataSeriesCollection, ByVal bSchermo As Boolean)
            Dim bInv As Boolean = oArea.Inverted
            Dim oAsseX As Axis = oArea.AxisX, oAsseY As Axis = oArea.AxisY
            Dim dMin As Double = 0, dMax As Double = 0, cMin As Double = Double.MaxValue, cMax As Double = Double.MinValue
            For Each s As ChartDataSeries In aSerie.Elenco
                For j As Integer = 0 To s.PointData.Length - 1
                    dMin = Math.Min(dMin, s.Valore(j)) : dMax = Math.Max(dMax, s.Valore(j))
                    cMin = Math.Min(cMin, s.Ascissa(j)) : cMax = Math.Max(cMax, s.Ascissa(j))
                Next
            Next
            If cMin > cMax Then Exit Sub
            ' Scala dei valori con passi "tondi" (1, 2, 5 per potenze di 10).
            If dMax = dMin Then dMax = dMin + 1
            Dim dPasso As Double = Math.Pow(10, Math.Floor(Math.Log10((dMax - dMin) / 5)))
            For Each k As Double In New Double() {1, 2, 5, 10}
                If (dMax - dMin) / (dPasso * k) <= 6 Then dPasso *= k : Exit For
            Next
            dMin = Math.Floor(dMin / dPasso) * dPasso : dMax = Math.Ceiling(dMax / dPasso) * dPasso
            cMin -= 0.5 : cMax += 0.5

            Dim aEtichette As New List(Of KeyValuePair(Of Double, String))
            If oAsseX.AnnoMethod = AnnotationMethodEnum.ValueLabels Then
                aEtichette.AddRange(oAsseX.ValueLabels.Elenco)
            Else
                For c As Double = Math.Ceiling(cMin) To cMax
                    aEtichette.Add(New KeyValuePair(Of Double, String)(c, Formatta(c, oAsseX.AnnoFormat)))
                Next
            End If
            ' Margini: spazio per le etichette dei due assi.
            Dim szEtich As SizeF = SizeF.Empty, szValori As SizeF = SizeF.Empty
            Dim iMaxEtich As Integer = CInt(If(bInv, r.Width * 0.4, r.Width / Math.Max(1, aEtichette.Count)))
            For Each kv As KeyValuePair(Of Double, String) In aEtichette
                Dim sz As SizeF = g.MeasureString(kv.Value, oFont, iMaxEtich)
                szEtich = New SizeF(Math.Max(szEtich.Width, sz.Width), Math.Max(szEtich.Height, sz.Height))
            Next
            For v As Double = dMin To dMax + dPasso / 2 Step dPasso
                Dim sz As SizeF = g.MeasureString(Formatta(v, oAsseY.AnnoFormat), oFont)
                szValori = New SizeF(Math.Max(szValori.Width, sz.Width), Math.Max(szValori.Height, sz.Height))
            Next
            Dim rGrafico As RectangleF
            If bInv Then
                rGrafico = RectangleF.FromLTRB(r.Left + szEtich.Width + 6, r.Top, r.Right - szValori.Width / 2, r.Bottom - szValori.Height - 4)
            Else
                rGrafico = RectangleF.FromLTRB(r.Left + szValori.Width + 6, r.Top + szValori.Height / 2, r.Right, r.Bottom - Math.Min(szEtich.Height, r.Height * 0.4F) - 4)
            End If
            If rGrafico.Width < 10 OrElse rGrafico.Height < 10 Then Exit Sub

            ' Posizione in pixel di un valore (asse Y) e di una ascissa (asse X).
            Dim PixValore = Function(v As Double) As Single
                                Dim f As Double = (v - dMin) / (dMax - dMin)
                                Return CSng(If(bInv, rGrafico.Left + f * rGrafico.Width, rGrafico.Bottom - f * rGrafico.Height))
                            End Function
            Dim PixAscissa = Function(c As Double) As Single
                                 Dim f As Double = (c - cMin) / (cMax - cMin)
                                 Return CSng(If(bInv, rGrafico.Top + f * rGrafico.Height, rGrafico.Left + f * rGrafico.Width))
                             End Function
            Dim sfCentro As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Near}
            Dim sfDestra As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}

            ' Griglia e valori dell'asse Y.
            For v As Double = dMin To dMax + dPasso / 2 Step dPasso
                Dim p As Single = PixValore(v)
                Dim sValore As String = Formatta(v, oAsseY.AnnoFormat)
                If bInv Then
                    g.DrawLine(Pens.Gainsboro, p, rGrafico.Top, p, rGrafico.Bottom)
                    g.DrawString(sValore, oFont, Brushes.Black, p, rGrafico.Bottom + 4, sfCentro)
                Else
                    g.DrawLine(Pens.Gainsboro, rGrafico.Left, p, rGrafico.Right, p)
                    g.DrawString(sValore, oFont, Brushes.Black, New RectangleF(r.Left, p - szValori.Height / 2, szValori.Width + 2, szValori.Height), sfDestra)
                End If
            Next

            ' Barre: in ogni ascissa le serie stanno affiancate nell'80% dello spazio.
            Dim n As Integer = aSerie.Count
            For s As Integer = 0 To n - 1
                Dim oSerie As ChartDataSeries = aSerie(s)
                For j As Integer = 0 To oSerie.PointData.Length - 1
                    Dim c0 As Single = PixAscissa(oSerie.Ascissa(j) - 0.4 + s * 0.8 / n)
                    Dim c1 As Single = PixAscissa(oSerie.Ascissa(j) - 0.4 + (s + 1) * 0.8 / n)
                    Dim v0 As Single = PixValore(0), v1 As Single = PixValore(oSerie.Valore(j))
                    Dim rBarra As RectangleF
                    If bInv Then
                        rBarra = RectangleF.FromLTRB(Math.Min(v0, v1), c0, Math.Max(v0, v1), c1)
                    Else
                        rBarra = RectangleF.FromLTRB(c0, Math.Min(v0, v1), c1, Math.Max(v0, v1))
                    End If
                    Using b As New SolidBrush(aColori(s Mod aColori.Length))
                        g.FillRectangle(b, rBarra)
                    End Using
                    If bSchermo Then
                        Dim p As New GraphicsPath
                        p.AddRectangle(rBarra)
                        aZone.Add(New KeyValuePair(Of GraphicsPath, String)(p, If(oSerie.Label, "") & ": " & Formatta(oSerie.Valore(j), oAsseY.AnnoFormat)))
                    End If
                Next
            Next

            ' Assi ed etichette dell'asse X.
            g.DrawLine(Pens.Black, rGrafico.Left, rGrafico.Top, rGrafico.Left, rGrafico.Bottom)
            g.DrawLine(Pens.Black, rGrafico.Left, rGrafico.Bottom, rGrafico.Right, rGrafico.Bottom)
            Dim fSpazio As Single = Math.Abs(PixAscissa(1) - PixAscissa(0))
            For Each kv As KeyValuePair(Of Double, String) In aEtichette
                Dim p As Single = PixAscissa(kv.Key)
                If bInv Then
                    Dim h As Single = Math.Max(fSpazio, g.MeasureString(kv.Value, oFont, iMaxEtich).Height)
                    g.DrawString(kv.Value, oFont, Brushes.Black, New RectangleF(r.Left, p - h / 2, rGrafico.Left - r.Left - 4, h), sfDestra)
                Else
                    g.DrawString(kv.Value, oFont, Brushes.Black, New RectangleF(p - fSpazio / 2, rGrafico.Bottom + 4, fSpazio, r.Bottom - rGrafico.Bottom - 4), sfCentro)
                End If
            Next
        End Sub

        ''' <summary>
        ''' BeginInit does nothing in this stub, and EndInit only repaints. Properties set between
        ''' the two calls take effect at once rather than being deferred.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub
    End Class

    ''' <summary>Interaction e ToolTip: solo il flag Enabled.</summary>
    Public Class Abilitazione
        Public Property Enabled As Boolean
    End Class

    Public Class Area
        Public Property Inverted As Boolean
        Public ReadOnly Property Style As New Style
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Style
        Public Property Font As Font
    End Class

    Public Class Axis
        Public Property AnnoMethod As AnnotationMethodEnum = AnnotationMethodEnum.Values
        Public Property AnnoFormat As FormatEnum = FormatEnum.NumericGeneral
        Public ReadOnly Property ValueLabels As New ValueLabelsCollection
    End Class

    Public Class ValueLabelsCollection
        Friend ReadOnly Elenco As New List(Of KeyValuePair(Of Double, String))

        Public Sub Add(ByVal dValore As Double, ByVal sTesto As String)
            Elenco.Add(New KeyValuePair(Of Double, String)(dValore, sTesto))
        End Sub
    End Class

    Public Class Legend
        Public Property Visible As Boolean
        Public Property Text As String
    End Class

    Public Class ChartGroupsCollection
        Private ReadOnly oGruppo As ChartGroup

        Friend Sub New(ByVal oGrafico As C1Chart)
            oGruppo = New ChartGroup(oGrafico)
        End Sub

        ''' <summary>
        ''' Only group 0 exists, and any other index throws ArgumentOutOfRangeException. C1Chart
        ''' also exposes a second chart group at index 1.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal iIndice As Integer) As ChartGroup
            Get
                If iIndice <> 0 Then Throw New ArgumentOutOfRangeException("iIndice")
                Return oGruppo
            End Get
        End Property
    End Class

    Public Class ChartGroup
        Private ReadOnly oDati As ChartData

        Friend Sub New(ByVal oGrafico As C1Chart)
            oDati = New ChartData(oGrafico)
        End Sub

        Public Property ChartType As Chart2DTypeEnum = Chart2DTypeEnum.Bar

        Public ReadOnly Property ChartData As ChartData
            Get
                Return oDati
            End Get
        End Property
    End Class

    Public Class ChartData
        Private ReadOnly oSerie As ChartDataSeriesCollection

        Friend Sub New(ByVal oGrafico As C1Chart)
            oSerie = New ChartDataSeriesCollection(oGrafico)
        End Sub

        Public ReadOnly Property SeriesList As ChartDataSeriesCollection
            Get
                Return oSerie
            End Get
        End Property
    End Class

    Public Class ChartDataSeriesCollection
        Private ReadOnly oGrafico As C1Chart
        Friend ReadOnly Elenco As New List(Of ChartDataSeries)

        Friend Sub New(ByVal oChart As C1Chart)
            oGrafico = oChart
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Elenco.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal iIndice As Integer) As ChartDataSeries
            Get
                Return Elenco(iIndice)
            End Get
        End Property

        Public Sub Clear()
            Elenco.Clear()
            oGrafico.Invalidate()
        End Sub

        Public Function AddNewSeries() As ChartDataSeries
            Dim s As New ChartDataSeries
            Elenco.Add(s)
            oGrafico.Invalidate()
            Return s
        End Function
    End Class

    Public Class ChartDataSeries
        Private ReadOnly oPunti As New PointData

        Public Property Label As String

        ''' <summary>Length dimensiona X e Y prima di riempirli per indice.</summary>
        Public ReadOnly Property PointData As PointData
            Get
                Return oPunti
            End Get
        End Property

        Public Property X(ByVal i As Integer) As Object
            Get
                Return oPunti.aX(i)
            End Get
            Set(ByVal value As Object)
                oPunti.aX(i) = CDbl(value)
            End Set
        End Property

        Public Property Y(ByVal i As Integer) As Object
            Get
                Return oPunti.aY(i)
            End Get
            Set(ByVal value As Object)
                oPunti.aY(i) = CDbl(value)
            End Set
        End Property

        Friend Function Ascissa(ByVal i As Integer) As Double
            Return oPunti.aX(i)
        End Function

        Friend Function Valore(ByVal i As Integer) As Double
            Return If(i < oPunti.Length, oPunti.aY(i), 0)
        End Function
    End Class

    Public Class PointData
        Friend aX() As Double = New Double() {}
        Friend aY() As Double = New Double() {}

        Public Property Length As Integer
            Get
                Return aY.Length
            End Get
            Set(ByVal value As Integer)
                ' Senza X esplicite i punti stanno a 0, 1, 2...
                Dim iVecchia As Integer = aX.Length
                ReDim Preserve aX(value - 1)
                ReDim Preserve aY(value - 1)
                For i As Integer = iVecchia To value - 1
                    aX(i) = i
                Next
            End Set
        End Property
    End Class

End Namespace
