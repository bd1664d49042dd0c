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

        Private Function ComponiPagine(ByVal colonne As List(Of C1DisplayColumn)) As List(Of Bitmap)
            Const M As Integer = 40, HR As Integer = 16
            Dim orizzontale As Boolean = PageSettings IsNot Nothing AndAlso PageSettings.Landscape
            Dim W As Integer = If(orizzontale, 1169, 827), H As Integer = If(orizzontale, 827, 1169)
            Dim larghezze As New List(Of Single)
            For Each dc As C1DisplayColumn In colonne
                larghezze.Add(If(dc.ColonnaGriglia Is Nothing, 100, dc.ColonnaGriglia.Width))
            Next
            Dim totale As Single = 0
            For Each l As Single In larghezze : totale += l : Next
            Dim scala As Single = If(totale > W - 2 * M, (W - 2 * M) / totale, 1.0F)
            Dim corpo As New Font(FontFamily.GenericSansSerif, 7.5F), grassetto As New Font(FontFamily.GenericSansSerif, 7.5F, FontStyle.Bold)
            Dim sf As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
            Dim pagine As New List(Of Bitmap)
            Dim n As Integer = mGriglia.NumeroRighe, r As Integer = 0
            Do
                Dim bmp As New Bitmap(W, H)
                pagine.Add(bmp)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    Dim y As Single = M
                    g.DrawString(PageHeader, PageHeaderStyle.Font, Brushes.Black, M, y)
                    y += PageHeaderStyle.Font.GetHeight(g) + 10
                    Dim riga = Sub(testi As Func(Of Integer, String), f As Font, sfondo As Func(Of Integer, Color))
                                   Dim x As Single = M
                                   For i As Integer = 0 To colonne.Count - 1
                                       Dim rc As New RectangleF(x, y, larghezze(i) * scala, HR)
                                       Dim col As Color = sfondo(i)
                                       If col <> Color.White Then Using b As New SolidBrush(col) : g.FillRectangle(b, rc) : End Using
                                       g.DrawRectangle(Pens.Gray, rc.X, rc.Y, rc.Width, rc.Height)
                                       g.DrawString(testi(i), f, Brushes.Black, New RectangleF(rc.X + 2, rc.Y, rc.Width - 4, rc.Height), sf)
                                       x += rc.Width
                                   Next
                                   y += HR
                               End Sub
                    If pagine.Count = 1 OrElse RepeatColumnHeaders Then
                        riga(Function(i) colonne(i).Name, grassetto, Function(i) Color.Gainsboro)
                    End If
                    Do While r < n AndAlso y + HR <= H - M - 2 * HR
                        Dim rr As Integer = r
                        riga(Function(i) mGriglia.TestoCella(rr, colonne(i).Colonna),
                             corpo, Function(i) If(UseGridColors AndAlso colonne(i).FetchStyle, mGriglia.StileCella(rr, colonne(i)).BackColor, Color.White))
                        r += 1
                    Loop
                    If r >= n AndAlso mGriglia.ColumnFooters AndAlso y + HR <= H - M - HR Then
                        riga(Function(i) colonne(i).Colonna.FooterText, grassetto, Function(i) Color.White)
                    End If
                    g.DrawString(PageFooter.Replace("\p", pagine.Count.ToString), corpo, Brushes.Black, M, H - M - HR / 2)
                End Using
            Loop While r < n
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
