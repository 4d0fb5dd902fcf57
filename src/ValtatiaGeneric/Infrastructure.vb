' The program's business framework: the connection setting, the ambient transaction and the
' bases of the typed DataSets and DataAdapters (Tables.*.vb, Views.vb).
Imports System.Data.SqlClient
Imports System.Linq
Imports System.Reflection

Namespace ValtatiaGeneric

    Public NotInheritable Class Configuration
        ''' <summary>The program's connection string: mdlStartUp.gConnectionString, else appSettings "ConnectionString".</summary>
        Public Shared ReadOnly Property ConnectionString As String
            Get
                ' A non-empty gConnectionString always wins, and appSettings is read only when it
                ' is Nothing or "". If the "ConnectionString" key is missing, ConfigurationManager
                ' returns Nothing, and so does this property.
                If Not String.IsNullOrEmpty(Global.mdlStartUp.gConnectionString) Then Return Global.mdlStartUp.gConnectionString
                Return Global.System.Configuration.ConfigurationManager.AppSettings("ConnectionString")
            End Get
        End Property
    End Class

    ''' <summary>
    ''' One connection and transaction that every adapter of this thread uses while it is current.
    ''' Commit commits; Dispose rolls back what was not committed, closes, and restores the previous pair.
    ''' </summary>
    Public Class DeklaritTransaction
        Implements IDisposable

        ''' <summary>
        ''' ThreadStatic gives each thread its own innermost transaction, so adapters running on
        ''' other threads never pick it up. Nested instances chain through mPrevious like a stack.
        ''' </summary>
        <ThreadStatic> Private Shared mCurrent As DeklaritTransaction
        Private ReadOnly mPrevious As DeklaritTransaction
        ''' <summary>
        ''' Set by Commit, so that Dispose does not roll back work that was already committed.
        ''' </summary>
        Private mDone As Boolean
        ''' <summary>
        ''' Run attaches these two to every command while this instance is Current. Both stay open
        ''' until Dispose.
        ''' </summary>
        Friend ReadOnly Connection As SqlConnection
        Friend ReadOnly Transaction As SqlTransaction

        ''' <summary>
        ''' Returns Nothing when no transaction is open on the calling thread. Run then opens a
        ''' separate connection for each command.
        ''' </summary>
        Friend Shared ReadOnly Property Current As DeklaritTransaction
            Get
                Return mCurrent
            End Get
        End Property

        ''' <summary>
        ''' The connection is opened and the transaction begun before the instance makes itself
        ''' current. If Open or BeginTransaction throws, Current still points to the previous
        ''' instance.
        ''' </summary>
        Public Sub New()
            Connection = New SqlConnection(Configuration.ConnectionString)
            Connection.Open()
            Transaction = Connection.BeginTransaction()
            ' For example, with A current, New B sets B.mPrevious = A and Current = B, and
            ' disposing B makes A current again.
            mPrevious = mCurrent
            mCurrent = Me
        End Sub

        Public Sub Commit()
            ' If Commit throws, mDone stays False, so Dispose later tries a rollback and ignores
            ' any exception from it.
            Transaction.Commit()
            mDone = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Current is restored only when this instance is the innermost one, so disposing an
            ' outer instance first leaves Current unchanged.
            If mCurrent Is Me Then mCurrent = mPrevious
            ' A failing rollback is swallowed so that the connection below is still closed.
            Try
                If Not mDone Then Transaction.Rollback()
            Catch
            End Try
            ' Marking the instance done here makes a repeated Dispose skip the rollback.
            mDone = True
            Connection.Close()
        End Sub
    End Class

    ''' <summary>A DataSet holding one typed table.</summary>
    Public MustInherit Class TypedDataSet
        Inherits DataSet

        ''' <summary>
        ''' Returns the table it added, so a field initialiser can register the table in Tables and
        ''' also keep a typed reference to it, as each ...DataSet class does.
        ''' </summary>
        Protected Function AddTable(Of T As DataTable)(table As T) As T
            Tables.Add(table)
            Return table
        End Function
    End Class

    ''' <summary>A DataSet holding one table named after the class (the view); Fill creates its columns.</summary>
    Public MustInherit Class ViewDataSet
        Inherits DataSet

        Protected Sub New()
            ' Every "DataSet" is removed from the class name, so JobListDataSet gives "JobList".
            ' The table starts with no columns, and SqlDataAdapter.Fill adds them from the result
            ' set.
            Tables.Add(Me.GetType().Name.Replace("DataSet", ""))
        End Sub
    End Class

    ''' <summary>
    ''' A table named after its class (less "DataTable") with columns from a list "Name type, ...":
    ''' id = identity key, key = string key, i = Integer, s = String, b = Boolean, dt = DateTime,
    ''' f = Double, dec = Decimal, bin = Byte(). Column 0 is the key. Values default to "", 0 or False.
    ''' </summary>
    Public MustInherit Class TypedTable(Of TRow As DataRow)
        Inherits DataTable

        ''' <summary>
        ''' True when any column uses code "id". AddRowOf then starts writing at column 1, so the
        ''' identity must be the first column in the list.
        ''' </summary>
        Friend ReadOnly HasIdentity As Boolean

        Protected Sub New(columns As String)
            ' For example, aJobsDataTable becomes "aJobs", which is the same name DataAdapterBase
            ' derives from aJobsDataAdapter.
            TableName = Me.GetType().Name.Replace("DataTable", "")
            For Each spec As String In columns.Split(","c)
                ' The name and the code must be separated by exactly one space. A spec with no
                ' code throws IndexOutOfRangeException.
                Dim parts() As String = spec.Trim().Split(" "c)
                Dim c As DataColumn = Me.Columns.Add(parts(0), ColumnType(parts(1)))
                ' Only s, i, b, f and dec get defaults. Columns coded id, key, dt, bin or any
                ' unknown code stay DBNull until a value is set.
                Select Case parts(1)
                    Case "id" : HasIdentity = True
                    Case "s" : c.DefaultValue = ""
                    Case "i" : c.DefaultValue = 0
                    Case "b" : c.DefaultValue = False
                    Case "f" : c.DefaultValue = 0.0
                    Case "dec" : c.DefaultValue = 0D
                End Select
            Next
        End Sub

        ''' <summary>
        ''' "s", "key" and any unknown code all fall through to String, while "id" and "i" both give
        ''' Integer.
        ''' </summary>
        Private Shared Function ColumnType(code As String) As Type
            Select Case code
                Case "id", "i" : Return GetType(Integer)
                Case "b" : Return GetType(Boolean)
                Case "dt" : Return GetType(DateTime)
                Case "f" : Return GetType(Double)
                Case "dec" : Return GetType(Decimal)
                Case "bin" : Return GetType(Byte())
                Case Else : Return GetType(String)
            End Select
        End Function

        Default Public ReadOnly Property Item(index As Integer) As TRow
            Get
                ' The index is a position in Rows, not a key value.
                Return CType(Rows(index), TRow)
            End Get
        End Property

        ''' <summary>Adds a row from the values of every column after the identity, in column order.</summary>
        Protected Function AddRowOf(ParamArray values() As Object) As TRow
            Dim row As TRow = CType(NewRow(), TRow)
            ' For example, a table "TID id, Name s" given AddRowOf("x") stores "x" in column 1 and
            ' leaves TID as DBNull, because no AutoIncrement is set.
            Dim first As Integer = If(HasIdentity, 1, 0)
            For i As Integer = 0 To values.Length - 1
                ' A Nothing value leaves the column at its default. Passing more values than there
                ' are columns after the first throws.
                If values(i) IsNot Nothing Then row(first + i) = values(i)
            Next
            Rows.Add(row)
            Return row
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(TRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            ' Builds TRow through its constructor that takes a DataRowBuilder. The NonPublic flag
            ' lets that constructor be Friend, as it is in the row classes.
            Return CType(Activator.CreateInstance(GetType(TRow), BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic,
                                                  Nothing, New Object() {builder}, Nothing), DataRow)
        End Function
    End Class

    ''' <summary>
    ''' Runs parameterised SQL on the current DeklaritTransaction, or on a connection of its own.
    ''' Filters are a list "Column op, ...", one per argument: "Col" equality, "Col%" prefix
    ''' (ISNULL(Col,'') LIKE @p + '%'), "Col?" equality unless empty (then all), "Col#" equality unless 0;
    ''' an ORDER BY clause may follow the list after "|".
    ''' </summary>
    Public MustInherit Class DataAdapterBase
        ''' <summary>
        ''' Derived from the runtime class, so aJobsDataAdapter gives "aJobs".
        ''' </summary>
        Protected ReadOnly TableName As String = Me.GetType().Name.Replace("DataAdapter", "")

        Protected Function Query(ds As DataSet, columns As String, filters As String, ParamArray args() As Object) As Integer
            Dim where As New List(Of String)
            Dim cmd As New SqlCommand()
            ' Nothing when ds has no table of that name. In that case no values are converted, and
            ' Fill creates the table.
            Dim table As DataTable = ds.Tables(TableName)
            ' Everything after the first "|" is appended as written, so "JobID|ORDER BY JobDate"
            ' gives " ORDER BY JobDate".
            Dim orderBy As String = If(filters.Contains("|"), " " & filters.Substring(filters.IndexOf("|") + 1).Trim(), "")
            filters = filters.Split("|"c)(0).Trim()
            Dim specs() As String = If(filters = "", New String() {}, filters.Split(","c))
            For i As Integer = 0 To specs.Length - 1
                Dim spec As String = specs(i).Trim()
                Dim op As Char = spec(spec.Length - 1)
                Dim col As String = If("%?#".IndexOf(op) >= 0, spec.Substring(0, spec.Length - 1), spec)
                ' Arguments are matched to specs by position, so args needs one entry per spec. A
                ' Nothing argument is sent as DBNull.
                Dim v As Object = If(args(i) Is Nothing, DBNull.Value, args(i))
                ' Parameters are numbered by spec position, so a skipped filter leaves a gap in
                ' the numbering, such as @p0 followed by @p2.
                Dim p As String = "@p" & i
                Select Case op
                    Case "%"c
                        where.Add("ISNULL(" & col & ",'') LIKE " & p & " + '%'")
                        ' A Nothing prefix becomes "", so the filter becomes LIKE '%', and ISNULL
                        ' makes it match NULL columns as well.
                        v = If(IsDBNull(v), "", CStr(v))
                    Case "?"c
                        If IsDBNull(v) OrElse CStr(v) = "" Then Continue For
                        where.Add(col & " = " & p)
                    Case "#"c
                        ' CDbl throws InvalidCastException when the value is not numeric.
                        If IsDBNull(v) OrElse CDbl(v) = 0 Then Continue For
                        where.Add(col & " = " & p)
                    Case Else
                        where.Add(col & " = " & p)
                End Select
                ' Converts the value to the column's type, so "12" becomes 12 for an Integer
                ' column. Prefix ("%") values stay strings for LIKE.
                If op <> "%"c AndAlso table IsNot Nothing AndAlso table.Columns.Contains(col) AndAlso Not IsDBNull(v) Then
                    v = Convert.ChangeType(v, table.Columns(col).DataType)
                End If
                cmd.Parameters.AddWithValue(p, v)
            Next
            cmd.CommandText = "SELECT " & columns & " FROM " & TableName &
                If(where.Count = 0, "", " WHERE " & String.Join(" AND ", where.ToArray())) & orderBy
            ' Run sets cmd's connection before the lambda runs. The result is the count Fill
            ' reports.
            Return Run(cmd, Function() New SqlDataAdapter(cmd).Fill(ds, TableName))
        End Function

        Protected Shared Function Run(cmd As SqlCommand, work As Func(Of Integer)) As Integer
            Dim tx As DeklaritTransaction = DeklaritTransaction.Current
            If tx IsNot Nothing Then
                cmd.Connection = tx.Connection
                cmd.Transaction = tx.Transaction
                Return work()
            End If
            ' Without a transaction, each call opens its own connection, which Using closes even
            ' when work throws, so each statement stands on its own.
            Using cn As New SqlConnection(Configuration.ConnectionString)
                cn.Open()
                cmd.Connection = cn
                Return work()
            End Using
        End Function
    End Class

    ''' <summary>Adapter of a table: Fill by filters over all its columns, Update by its key (column 0).</summary>
    Public MustInherit Class TableAdapterBase(Of TTable As {DataTable, New})
        Inherits DataAdapterBase

        ''' <summary>
        ''' Column names and their order come from a fresh TTable. The SELECT list, the key and the
        ''' INSERT and UPDATE parameters therefore all follow the table's constructor spec.
        ''' </summary>
        Private ReadOnly mColumns() As DataColumn = New TTable().Columns.Cast(Of DataColumn)().ToArray()

        Protected Function FillBy(ds As DataSet, filters As String, ParamArray args() As Object) As Integer
            Return Query(ds, String.Join(", ", mColumns.Select(Function(c) c.ColumnName).ToArray()), filters, args)
        End Function

        ''' <summary>INSERTs Added rows (not the identity), UPDATEs Modified rows by key, DELETEs Deleted rows.</summary>
        Public Function Update(ds As DataSet) As Integer
            Dim table As DataTable = ds.Tables(TableName)
            Dim key As String = mColumns(0).ColumnName
            Dim data() As DataColumn = mColumns.Skip(1).ToArray()
            ' A String key is sent in the INSERT. Any other key type is left out, so the database
            ' must supply its value.
            Dim insertCols() As DataColumn = If(mColumns(0).DataType Is GetType(String), mColumns, data)
            Dim count As Integer = 0
            For Each row As DataRow In table.Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent Or DataViewRowState.Deleted)
                Dim cmd As New SqlCommand()
                Select Case row.RowState
                    Case DataRowState.Added
                        cmd.CommandText = "INSERT INTO " & TableName & " (" & String.Join(", ", insertCols.Select(Function(c) c.ColumnName).ToArray()) &
                            ") VALUES (" & String.Join(", ", insertCols.Select(Function(c) "@" & c.ColumnName).ToArray()) & ")"
                        For Each c As DataColumn In insertCols
                            AddParameter(cmd, c, row(c.ColumnName))
                        Next
                    Case DataRowState.Modified
                        cmd.CommandText = "UPDATE " & TableName & " SET " & String.Join(", ", data.Select(Function(c) c.ColumnName & " = @" & c.ColumnName).ToArray()) &
                            " WHERE " & key & " = @k"
                        For Each c As DataColumn In data
                            AddParameter(cmd, c, row(c.ColumnName))
                        Next
                        ' The Original key is used, so a row whose key was changed in memory still
                        ' updates the database row it was read from.
                        AddParameter(cmd, mColumns(0), row(key, DataRowVersion.Original), "@k")
                    Case DataRowState.Deleted
                        cmd.CommandText = "DELETE FROM " & TableName & " WHERE " & key & " = @k"
                        ' A Deleted row only has an Original version, so the key must be read from
                        ' it.
                        AddParameter(cmd, mColumns(0), row(key, DataRowVersion.Original), "@k")
                End Select
                ' Outside a DeklaritTransaction, each statement commits on its own. An exception
                ' leaves the earlier statements applied and AcceptChanges is never reached.
                count += Run(cmd, AddressOf cmd.ExecuteNonQuery)
            Next
            ' Deleted rows are removed and the rest are marked Unchanged. Keys generated by the
            ' database are not read back, so inserted rows keep column 0 as it was.
            table.AcceptChanges()
            Return count
        End Function

        Private Shared Sub AddParameter(cmd As SqlCommand, column As DataColumn, value As Object, Optional name As String = Nothing)
            Dim p As SqlParameter = cmd.Parameters.AddWithValue(If(name, "@" & column.ColumnName), If(value, DBNull.Value))
            ' A DBNull value gives AddWithValue no type to infer, so the type is taken from the
            ' column instead.
            If IsDBNull(p.Value) Then p.SqlDbType = SqlTypeOf(column.DataType)
        End Sub

        ''' <summary>
        ''' String and any type not listed map to NVarChar.
        ''' </summary>
        Private Shared Function SqlTypeOf(t As Type) As SqlDbType
            If t Is GetType(Integer) Then Return SqlDbType.Int
            If t Is GetType(Boolean) Then Return SqlDbType.Bit
            If t Is GetType(DateTime) Then Return SqlDbType.DateTime
            If t Is GetType(Double) Then Return SqlDbType.Float
            If t Is GetType(Decimal) Then Return SqlDbType.Decimal
            If t Is GetType(Byte()) Then Return SqlDbType.VarBinary
            Return SqlDbType.NVarChar
        End Function
    End Class

End Namespace
