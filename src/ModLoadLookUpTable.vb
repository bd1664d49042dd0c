' Fills, copies and searches lookup lists whose entries are pairs read by index, with position 0
' as the code and position 1 as the description. Source lists are jagged arrays read late-bound,
' which Option Strict Off allows, and DataTable targets take the code in column 0 and the
' description in column 1. Optional placeholder rows use code 0 with an empty description and code
' -1 with "<Altro>". The searches scan in array order and return the first match, or an empty
' string or empty list when nothing matches.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb

Module ModLoadLookUpTable

    ''' <summary>
    ''' dt is cleared first, so repeated calls replace rows instead of piling them up; the optional
    ''' empty row with code 0 is added before any array entry.
    ''' </summary>
    Public Sub LoadLookUpTable(ByRef dt As DataTable, ByVal aLookUpTable As Array, ByVal bVoceVuota As Boolean)
        Dim dr As DataRow
        Dim iCont As Integer

        Try

            dt.Clear()
            If bVoceVuota Then
                dr = dt.NewRow
                dr(0) = 0
                dr(1) = ""
                dt.Rows.Add(dr)
            End If
            ' Every entry must expose indices 0 and 1; an empty array leaves only the optional
            ' empty row.
            For iCont = 0 To aLookUpTable.Length - 1
                dr = dt.NewRow
                dr(0) = aLookUpTable(iCont)(0)
                dr(1) = aLookUpTable(iCont)(1)
                dt.Rows.Add(dr)
            Next
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Sub CopyLookUpTable(ByVal dtOrigine As DataTable, ByRef dt As DataTable, ByVal bVoceVuota As Boolean, ByVal bVoceAltro As Boolean)
        Dim dr As DataRow

        Try

            ' dt is replaced by a new copy, so the caller's variable points to a new table and
            ' dtOrigine is unchanged; placeholder rows go after the copied rows, the empty one
            ' before <Altro>.
            dt = dtOrigine.Copy

            If bVoceVuota Then
                dr = dt.NewRow
                dr(0) = 0
                dr(1) = ""
                dt.Rows.Add(dr)
            End If

            If bVoceAltro Then
                dr = dt.NewRow
                dr(0) = -1
                dr(1) = "<Altro>"
                dt.Rows.Add(dr)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Function FindLookUpTable(ByVal aLookUpTable As Array, ByVal iCodice As Integer) As String
        '===================================================
        ' 25/10/2004 - Se iCodice=<0 allora ritorno ""
        '===================================================

        Try
            ' The code is used as a 1-based position, not searched for: code 3 returns the
            ' description of element 2, so this holds only when codes run 1, 2, 3 in array order,
            ' and a code past the end makes the index access throw.
            If iCodice > 0 Then
                Return CStr(aLookUpTable(iCodice - 1)(1))
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function FindLookUpTable2(ByVal aLookUpTable As Array, ByVal sCodice As String) As String
        Dim iCont As Integer
        Dim sTrovato As String = ""

        Try

            For iCont = 0 To aLookUpTable.Length - 1
                ' Late-bound comparison of the stored code with the string; the first match wins.
                If aLookUpTable(iCont)(0) = sCodice Then
                    sTrovato = CStr(aLookUpTable(iCont)(1))
                    Exit For
                End If
            Next

            Return sTrovato

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function FindLookUpTableIDEsatta(ByVal aLookUpTable As Array, ByVal sDescrizione As String) As String
        ' Cerco se è presente descrizione Esatta
        Dim iCont As Integer
        Dim sTrovato As String = ""

        Try

            For iCont = 0 To aLookUpTable.Length - 1
                ' Only the search text is trimmed, so a stored description with surrounding spaces
                ' never matches.
                If aLookUpTable(iCont)(1) = sDescrizione.Trim Then
                    sTrovato = CStr(aLookUpTable(iCont)(0))
                    Exit For
                End If
            Next

            Return sTrovato

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function FindLookUpTableID(ByVal aLookUpTable As Array, ByVal sDescrizione As String) As ArrayList
        ' Cerco se elementi che hanno descizione che inizia come sDescrizione
        Dim iCont As Integer
        Dim aRitorno As ArrayList

        Try
            aRitorno = New ArrayList

            For iCont = 0 To aLookUpTable.Length - 1
                ' The length check keeps Substring from throwing on descriptions shorter than the
                ' prefix; an empty or blank search text matches every entry.
                If DirectCast(aLookUpTable(iCont)(1), String).Length >= sDescrizione.Trim.Length Then

                    ' Case-insensitive prefix test: "ro" matches "Roma" but not "Carro".
                    If DirectCast(aLookUpTable(iCont)(1), String).Substring(0, sDescrizione.Trim.Length).ToLower = sDescrizione.Trim.ToLower Then
                        aRitorno.Add(aLookUpTable(iCont)(0))
                    End If
                End If
            Next

            Return aRitorno

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function FindLookUpTableID(ByVal aLookUpTable As Array, ByVal aDescrizione() As String) As ArrayList
        ' Cerco se elementi che hanno descizione che inizia come sDescrizione
        Dim iCont As Integer
        Dim iCont2 As Integer
        Dim aRitorno As ArrayList

        Try
            aRitorno = New ArrayList

            ' Results are grouped by prefix in aDescrizione order, and an entry matching two
            ' prefixes is added twice.
            For iCont2 = 0 To aDescrizione.Length - 1

                For iCont = 0 To aLookUpTable.Length - 1
                    If DirectCast(aLookUpTable(iCont)(1), String).Length >= aDescrizione(iCont2).Trim.Length Then

                        If DirectCast(aLookUpTable(iCont)(1), String).Substring(0, aDescrizione(iCont2).Trim.Length).ToLower = aDescrizione(iCont2).Trim.ToLower Then
                            aRitorno.Add(aLookUpTable(iCont)(0))
                        End If
                    End If
                Next
            Next

            Return aRitorno


        Catch ex As Exception
            Throw ex
        End Try


    End Function

End Module
