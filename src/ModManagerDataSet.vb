' Saves and reloads DataSets bound to Windows Forms controls through an OleDb data adapter.
' UpdateDataSet sends only changed rows and merges them back, while LoadDataSet fills a scratch
' DataSet through FillDataSet before replacing the caller's data.
Option Strict On
Option Explicit On 
Imports System
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Data

Module ModManagerDataSet

    Public Sub UpdateDataSet(ByVal da As OleDbDataAdapter, ByRef ds As DataSet, ByVal bc As BindingManagerBase)
        Dim dsModifiche As New DataSet


        ' Commits the edit in progress on the bound control; without it, the current row's pending
        ' values are missing from GetChanges.
        bc.EndCurrentEdit()
        dsModifiche = ds.GetChanges
        If dsModifiche Is Nothing Then
            ' niente da Salvare
        Else
            Try
                da.Update(dsModifiche)
                ' Merging brings values the adapter wrote into the saved rows back into ds, then
                ' AcceptChanges marks every row unchanged.
                ds.Merge(dsModifiche)
                ds.AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

    End Sub

    Public Sub LoadDataSet(ByVal da As OleDbDataAdapter, ByRef ds As DataSet)

        Dim dsNew As New DataSet

        Try
            ' Filling a separate DataSet first means a failing query leaves ds untouched.
            FillDataSet(da, dsNew)
        Catch ex As Exception
            Throw ex
        End Try

        Try
            ds.Clear()
            ds.Merge(dsNew)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Sub FillDataSet(ByVal da As OleDbDataAdapter, ByRef ds As DataSet)

        ' Constraints are off during Fill so rows may arrive in any order; turning them back on in
        ' Finally checks all rows and throws if one is broken.
        ds.EnforceConstraints = False

        Try
            da.Fill(ds)
        Catch ex As Exception
            Throw ex
        Finally
            ds.EnforceConstraints = True
        End Try


    End Sub

End Module
