' Stand-in for ComponentOne True DBGrid printing (C1.Win.C1TrueDBGrid PrintInfo, PreviewInfo):
' no printer exists under Mono, so PrintPreview draws the pages itself (page header, the visible
' columns with their headers, the rows, the column footers, page footer with "\p" as page
' number) and shows them in a plain preview window.
Imports System.Drawing.Printing

Namespace C1.Win.C1TrueDBGrid

    Public Class PreviewInfo
        Public Property Location As Point
        Public Property Size As Size
        Public Property ZoomFactor As Double = 100
    End Class

    Public Class PrintInfo
        Private ReadOnly mGriglia As C1TrueDBGrid
        Public Property PageSettings As PageSettings
        Public Property PageHeaderStyle As New Style With {.Font = New Font(FontFamily.GenericSansSerif, 10), .BackColor = Color.White, .ForeColor = Color.Black}
        Public Property PageHeader As String = ""
        Public Property PageFooter As String = ""
        Public Property RepeatColumnHeaders As Boolean
        Public Property UseGridColors As Boolean

        Friend Sub New(ByVal g As C1TrueDBGrid)
            mGriglia = g
        End Sub

        ''' <summary>Compone le pagine e le mostra nella finestra di anteprima (modale).</summary>
        Public Sub PrintPreview()
            Dim colonne As New List(Of C1DisplayColumn)
            For Each dc As C1DisplayColumn In mGriglia.Splits(0).DisplayColumns
                If dc.Visible Then colonne.Add(dc)
            Next
            Using f As New AnteprimaStampa(ComponiPagine(colonne), colonne.ConvertAll(Function(dc) dc.Name), mGriglia.PreviewInfo)
                f.Text = "Anteprima di stampa - " & PageHeader
                f.ShowDialog()
            End Using
        End Sub

        ''' <summary>Le pagine: le colonne che non stanno in larghezza passano a gruppi successivi,
        ''' ciascuno con tutte le righe; intestazione e piè di pagina su ogni pagina.</summary>
        Private Function ComponiPagine(ByVal colonne As List(Of C1DisplayColumn)) As List(Of Bitmap)
            Const M As Integer = 40, HR As Integer = 16
            Dim orizzontale As Boolean = PageSettings IsNot Nothing AndAlso PageSettings.Landscape
            ' The page is a fixed pixel size. Of PageSettings, only Landscape is read, and its
            ' paper size and margins are ignored. C1 lays pages out on the page settings it is
            ' given.
            Dim W As Integer = If(orizzontale, 1169, 827), H As Integer = If(orizzontale, 827, 1169)
            ' Gruppi di colonne che stanno nella larghezza utile della pagina.
            Dim gruppi As New List(Of List(Of C1DisplayColumn)), largo As Integer = W - 2 * M, usato As Integer = largo
            For Each dc As C1DisplayColumn In colonne
                Dim l As Integer = Math.Min(largo, If(dc.ColonnaGriglia Is Nothing, 100, dc.ColonnaGriglia.Width))
                If usato + l > largo Then gruppi.Add(New List(Of C1DisplayColumn)) : usato = 0
                gruppi(gruppi.Count - 1).Add(dc)
                usato += l
            Next
            If gruppi.Count = 0 Then gruppi.Add(New List(Of C1DisplayColumn))
            Dim corpo As New Font(FontFamily.GenericSansSerif, 7.5F), grassetto As New Font(FontFamily.GenericSansSerif, 7.5F, FontStyle.Bold)
            Dim sf As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
            Dim pagine As New List(Of Bitmap)
            Dim n As Integer = mGriglia.NumeroRighe
            For Each gruppo As List(Of C1DisplayColumn) In gruppi
                Dim cols As List(Of C1DisplayColumn) = gruppo
                Dim r As Integer = 0, primaDelGruppo As Boolean = True, piede As Boolean = Not mGriglia.ColumnFooters
                Do
                    Dim bmp As New Bitmap(W, H)
                    pagine.Add(bmp)
                    Using g As Graphics = Graphics.FromImage(bmp)
                        g.Clear(Color.White)
                        Dim y As Single = M
                        ' Only the font of PageHeaderStyle is used. The header is always drawn in
                        ' black with no fill, whereas C1 paints the page header with the whole
                        ' style, colours included.
                        g.DrawString(PageHeader, PageHeaderStyle.Font, Brushes.Black, M, y)
                        y += PageHeaderStyle.Font.GetHeight(g) + 10
                        Dim riga = Sub(testi As Func(Of Integer, String), f As Font, sfondo As Func(Of Integer, Color))
                                       Dim x As Single = M
                                       For i As Integer = 0 To cols.Count - 1
                                           Dim wc As Integer = Math.Min(largo, If(cols(i).ColonnaGriglia Is Nothing, 100, cols(i).ColonnaGriglia.Width))
                                           Dim rc As New RectangleF(x, y, wc, HR)
                                           Dim col As Color = sfondo(i)
                                           If col <> Color.White Then Using b As New SolidBrush(col) : g.FillRectangle(b, rc) : End Using
                                           g.DrawRectangle(Pens.Gray, rc.X, rc.Y, rc.Width, rc.Height)
                                           g.DrawString(testi(i), f, Brushes.Black, New RectangleF(rc.X + 2, rc.Y, rc.Width - 4, rc.Height), sf)
                                           x += wc
                                       Next
                                       y += HR
                                   End Sub
                        If primaDelGruppo OrElse RepeatColumnHeaders Then
                            riga(Function(i) cols(i).Name, grassetto, Function(i) Color.Gainsboro)
                        End If
                        primaDelGruppo = False
                        Do While r < n AndAlso y + HR <= H - M - 2 * HR
                            Dim rr As Integer = r
                            riga(Function(i) mGriglia.TestoCella(rr, cols(i).Colonna),
                                 corpo, Function(i) If(UseGridColors AndAlso cols(i).FetchStyle, mGriglia.StileCella(rr, cols(i)).BackColor, Color.White))
                            r += 1
                        Loop
                        If r >= n AndAlso Not piede AndAlso y + HR <= H - M - 2 * HR Then
                            riga(Function(i) cols(i).Colonna.FooterText, grassetto, Function(i) Color.White)
                            piede = True
                        End If
                        g.DrawString(PageFooter.Replace("\p", pagine.Count.ToString), corpo, Brushes.Black, M, H - M - HR / 2)
                    End Using
                Loop While r < n OrElse Not piede
            Next
            Return pagine
        End Function
    End Class

    ''' <summary>La finestra di anteprima: le pagine una sotto l'altra, ingrandite secondo ZoomFactor.</summary>
    Public Class AnteprimaStampa
        Inherits Form

        Public ReadOnly Property Pagine As List(Of Bitmap)
        Public ReadOnly Property Colonne As List(Of String)

        Friend Sub New(ByVal pagine As List(Of Bitmap), ByVal colonne As List(Of String), ByVal info As PreviewInfo)
            Me.Pagine = pagine
            Me.Colonne = colonne
            Dim zoom As Double = If(info.ZoomFactor > 0, info.ZoomFactor / 100, 1)
            Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = SystemColors.AppWorkspace}
            For Each p As Bitmap In pagine
                pnl.Controls.Add(New PictureBox With {.Image = p, .SizeMode = PictureBoxSizeMode.Zoom,
                                 .Size = New Size(CInt(p.Width * zoom), CInt(p.Height * zoom)), .Margin = New Padding(10)})
            Next
            Controls.Add(pnl)
            Controls.Add(New Label With {.Dock = DockStyle.Bottom, .Height = 18, .Text = "Pagine: " & pagine.Count.ToString & "   (Esc per chiudere)"})
            KeyPreview = True
            Size = If(info.Size.IsEmpty, New Size(900, 700), info.Size)
            If Not info.Location.IsEmpty Then StartPosition = FormStartPosition.Manual : Location = info.Location
            ShowInTaskbar = False
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Escape Then Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Pagine.ForEach(Sub(p) p.Dispose())
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
