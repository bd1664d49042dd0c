' Sostituisce System.Data.OleDb.OleDbCommand, OleDbParameter, OleDbParameterCollection e OleDbType
' del provider Jet: il testo SQL va a SQLite (Mono.Data.Sqlite) così com'è, i "?" legati per posizione
' ai parametri, con i valori convertiti secondo l'OleDbType dichiarato.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Only ten members of OleDbType are declared, with the same numeric values as in
    ''' System.Data.OleDb; any other type cannot be named.
    ''' </summary>
    Public Enum OleDbType
        [Integer] = 3
        [Double] = 5
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        [Decimal] = 14
        WChar = 130
        DBDate = 133
        VarChar = 200
        VarWChar = 202
    End Enum

    Public Class OleDbCommand
        Inherits DbCommand

        Private sCommandText As String = ""
        Private oConnection As OleDbConnection
        Private ReadOnly oParameters As New OleDbParameterCollection
        Private eUpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            sCommandText = cmdText
            oConnection = connection
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return sCommandText
            End Get
            Set(ByVal value As String)
                sCommandText = If(value, "")
            End Set
        End Property

        ''' <summary>
        ''' CommandTimeout and CommandType are stored but never read, so no timeout is applied and a
        ''' StoredProcedure or TableDirect command runs as plain SQL text, unlike OleDbCommand.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return eUpdatedRowSource
            End Get
            Set(ByVal value As UpdateRowSource)
                eUpdatedRowSource = value
            End Set
        End Property

        Public Shadows Property Connection As OleDbConnection
            Get
                Return oConnection
            End Get
            Set(ByVal value As OleDbConnection)
                oConnection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return oConnection
            End Get
            Set(ByVal value As DbConnection)
                oConnection = CType(value, OleDbConnection)
            End Set
        End Property

        ''' <summary>
        ''' Stored but not given to the SQLite command, so the command does not run inside this
        ''' transaction as it would with OleDbCommand.
        ''' </summary>
        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return oParameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return oParameters
            End Get
        End Property

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>Il comando SQLite con i valori dei parametri nell'ordine in cui sono stati aggiunti.</summary>
        Private Function ComandoSqlite() As SqliteCommand
            If oConnection Is Nothing OrElse oConnection.Sqlite Is Nothing Then
                Throw New InvalidOperationException("Command requires an open and available Connection. The connection's current state is closed.")
            End If
            Dim cmd As New SqliteCommand(sCommandText, oConnection.Sqlite)
            For Each p As OleDbParameter In oParameters
                ' Only the value is passed: Direction is ignored, so output and return-value
                ' parameters are never filled after execution, unlike OleDbCommand.
                cmd.Parameters.Add(New SqliteParameter() With {.Value = p.ValorePerSqlite()})
            Next
            Return cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ComandoSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Il primo valore della prima riga (letto come dal lettore), Nothing senza righe.</summary>
        Public Overrides Function ExecuteScalar() As Object
            Using r As OleDbDataReader = ExecuteReader()
                If r.Read() AndAlso r.FieldCount > 0 Then Return r.GetValue(0)
                Return Nothing
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Dim cmd As SqliteCommand = ComandoSqlite()
            Dim oConn As OleDbConnection = If((behavior And CommandBehavior.CloseConnection) <> 0, oConnection, Nothing)
            Return New OleDbDataReader(cmd, cmd.ExecuteReader(behavior And Not CommandBehavior.CloseConnection), oConn)
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        ''' <summary>
        ''' Prepare and Cancel do nothing here, whereas OleDbCommand prepares the command on the
        ''' provider or tries to stop its execution.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Sub Cancel()
        End Sub
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        ''' <summary>
        ''' The type stays VarWChar until it is set and is not inferred from Value as OleDbParameter
        ''' does, so a parameter made from a name and the integer 5 reaches SQLite as the text 5.
        ''' </summary>
        Private eOleDbType As OleDbType = OleDbType.VarWChar

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            ParameterName = name
            eOleDbType = dataType
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            Me.Precision = precision
            Me.Scale = scale
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        Public Property OleDbType As OleDbType
            Get
                Return eOleDbType
            End Get
            Set(ByVal value As OleDbType)
                eOleDbType = value
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                Select Case eOleDbType
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.Double : Return DbType.Double
                    Case OleDbType.Currency : Return DbType.Currency
                    Case OleDbType.Decimal : Return DbType.Decimal
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.Date : Return DbType.DateTime
                    Case OleDbType.DBDate : Return DbType.Date
                    Case OleDbType.VarChar : Return DbType.AnsiString
                    Case Else : Return DbType.String
                End Select
            End Get
            Set(ByVal value As DbType)
                Select Case value
                    Case DbType.Int32 : eOleDbType = OleDbType.Integer
                    Case DbType.Double : eOleDbType = OleDbType.Double
                    Case DbType.Currency : eOleDbType = OleDbType.Currency
                    Case DbType.Decimal : eOleDbType = OleDbType.Decimal
                    Case DbType.Boolean : eOleDbType = OleDbType.Boolean
                    Case DbType.DateTime : eOleDbType = OleDbType.Date
                    Case DbType.Date : eOleDbType = OleDbType.DBDate
                    ' Every other DbType falls back to VarWChar, e.g. Int64 or AnsiString, which
                    ' OleDbParameter maps to BigInt and VarChar.
                    Case Else : eOleDbType = OleDbType.VarWChar
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            eOleDbType = OleDbType.VarWChar
        End Sub

        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object
        Public Shadows Property Precision As Byte
        Public Shadows Property Scale As Byte

        ''' <summary>Il valore come lo riceverebbe Jet per il tipo dichiarato: Currency a quattro
        ''' decimali, DBDate senza l'ora, testo tagliato a Size; le date vanno come testo ISO.</summary>
        Friend Function ValorePerSqlite() As Object
            If Value Is Nothing OrElse Value Is DBNull.Value Then Return DBNull.Value
            Select Case eOleDbType
                Case OleDbType.Integer : Return Convert.ToInt32(Value)
                Case OleDbType.Double : Return Convert.ToDouble(Value)
                Case OleDbType.Currency : Return Math.Round(Convert.ToDecimal(Value), 4)
                Case OleDbType.Decimal : Return Convert.ToDecimal(Value)
                Case OleDbType.Boolean : Return Convert.ToBoolean(Value)
                Case OleDbType.Date : Return Convert.ToDateTime(Value).ToString("yyyy-MM-dd HH:mm:ss")
                Case OleDbType.DBDate : Return Convert.ToDateTime(Value).ToString("yyyy-MM-dd 00:00:00")
                Case Else
                    Dim s As String = Convert.ToString(Value)
                    If Size > 0 AndAlso s.Length > Size Then s = s.Substring(0, Size)
                    Return s
            End Select
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly aLista As New List(Of OleDbParameter)

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            ' Nothing or a parameter already in another collection is accepted, whereas
            ' OleDbParameterCollection throws ArgumentNullException or ArgumentException.
            aLista.Add(value)
            Return value
        End Function

        Public Overrides Function Add(ByVal value As Object) As Integer
            aLista.Add(CType(value, OleDbParameter))
            Return aLista.Count - 1
        End Function

        Public Overloads Sub AddRange(ByVal values As OleDbParameter())
            aLista.AddRange(values)
        End Sub

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each p As OleDbParameter In values
                aLista.Add(p)
            Next
        End Sub

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return aLista(index)
            End Get
            Set(ByVal value As OleDbParameter)
                aLista(index) = value
            End Set
        End Property

        ''' <summary>Per nome (senza distinzione di maiuscole); un nome assente è un errore.</summary>
        Default Public Shadows Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                Dim i As Integer = IndexOf(parameterName)
                If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
                Return aLista(i)
            End Get
            Set(ByVal value As OleDbParameter)
                ' A missing name makes IndexOf return -1 and the list throw
                ' ArgumentOutOfRangeException, not the IndexOutOfRangeException of
                ' OleDbParameterCollection; RemoveAt and SetParameter by name do the same.
                aLista(IndexOf(parameterName)) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return aLista.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return aLista
            End Get
        End Property

        Public Overrides Sub Clear()
            aLista.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return aLista.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(aLista, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return aLista.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return aLista(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return Item(parameterName)
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return aLista.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return aLista.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            aLista.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            aLista.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            aLista.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            aLista.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            aLista(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            aLista(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

End Namespace
