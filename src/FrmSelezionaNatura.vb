''' <summary>
''' A dialog for choosing items from a two-level tree: the caller sets aNaturaSelezionata before
''' showing it, and on load each child node whose Tag is in that list is checked. Seleziona replaces
''' the field with the list built by DetNaturaSelezionata and returns OK, Annulla returns Cancel,
''' and the caller reads the field after closing.
''' </summary>
Public Class FrmSelezionaNatura
    Public aNaturaSelezionata As ArrayList
    Private Sub FrmSelezionaNatura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iNodo0 As Integer
        Dim iSubNodo0 As Integer
        If aNaturaSelezionata Is Nothing Then
            aNaturaSelezionata = New ArrayList
        Else
            For iNodo0 = 0 To tvNatura.Nodes.Count - 1
                With tvNatura.Nodes(iNodo0)
                    For iSubNodo0 = 0 To .Nodes.Count - 1
                        ' Only child nodes are set here, so top-level nodes keep their designer
                        ' state; IndexOf matches a Tag by Equals against any list element.
                        .Nodes(iSubNodo0).Checked = aNaturaSelezionata.IndexOf(.Nodes(iSubNodo0).Tag) <> -1
                    Next
                End With
            Next
        End If
    End Sub

    Private Sub btnSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleziona.Click
        aNaturaSelezionata = DetNaturaSelezionata()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' Points the field at a new list, so the list the caller passed in keeps its entries.
        aNaturaSelezionata = New ArrayList
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds a flat list in which each name is followed by 0, so its length is twice the number of
    ''' names.
    ''' </summary>
    Private Function DetNaturaSelezionata() As ArrayList
        Dim aNatura As ArrayList
        Dim sNatura() As String
        Dim iNodo0 As Integer
        Dim iSubNodo0 As Integer
        aNatura = New ArrayList
        For iNodo0 = 0 To tvNatura.Nodes.Count - 1
            With tvNatura.Nodes(iNodo0)
                If .Checked Then
                    'Prelevo tutti gli item
                    iSubNodo0 = 0
                    ' A checked parent stands for every name in its semicolon-separated Tag, and
                    ' its children are not read; a Tag "A;B" adds "A",0,"B",0, skipping names
                    ' already in the list.
                    sNatura = CType(.Tag, String).Split(";"c)
                    While iSubNodo0 < sNatura.Length()
                        If aNatura.IndexOf(sNatura(iSubNodo0)) = -1 Then
                            aNatura.Add(sNatura(iSubNodo0))
                            aNatura.Add(0)
                        End If
                        iSubNodo0 = iSubNodo0 + 1
                    End While
                Else
                    'Prelevo i singoli item
                    iSubNodo0 = 0
                    While iSubNodo0 < .Nodes.Count
                        If .Nodes(iSubNodo0).Checked Then
                            ' Unlike the checked-parent branch, no duplicate check is made here.
                            aNatura.Add(.Nodes(iSubNodo0).Tag)
                            aNatura.Add(0)
                        End If
                        iSubNodo0 = iSubNodo0 + 1
                    End While
                End If
            End With
        Next
        Return aNatura
    End Function
End Class
