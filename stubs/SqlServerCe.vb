' Stand-in for System.Data.SqlServerCe (SQL Server Compact), which cannot be had here.
' Only the members that the program calls are present. The real work is done by SQLite through
' Mono.Data.Sqlite: the data file named in the connection string is a SQLite database, and the
' program's own SQL runs on it with its @ parameters.
Imports Mono.Data.Sqlite
Imports System.Data.Common
Imports System.Globalization

Namespace Global.System.Data.SqlServerCe

    Public Class SqlCeConnection
        Implements IDisposable

        Friend ReadOnly Native As New SqliteConnection()
        Private myConnectionString As String = ""

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(SqlCeDateTimeFunction))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' Takes the program's form, e.g. "Data Source ='\My Documents\a.sdf';", and opens that
        ''' file as SQLite. A missing file fails on Open, as SQL Server Compact does.
        ''' </summary>
        Public Property ConnectionString() As String
            Get
                Return myConnectionString
            End Get
            Set(ByVal value As String)
                Dim ce As New DbConnectionStringBuilder()
                ce.ConnectionString = value
                Dim lite As New SqliteConnectionStringBuilder()
                lite.DataSource = CStr(ce("Data Source"))
                lite.FailIfMissing = True
                Native.ConnectionString = lite.ConnectionString
                myConnectionString = value
            End Set
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Native.State
            End Get
        End Property

        ''' <summary>
        ''' Opens the file and adds, for this connection only, triggers that turn text written into
        ''' a DATETIME column (such as '1/2/2024 3:04:05') into ISO text, so that it reads back as
        ''' a date and sorts in date order, as SQL Server Compact converts it on store.
        ''' </summary>
        Public Sub Open()
            Native.Open()
            Dim triggers As New List(Of String)
            Using cmd As SqliteCommand = Native.CreateCommand()
                cmd.CommandText = "SELECT m.name, p.name FROM sqlite_master m, pragma_table_info(m.name) p " & _
                                  "WHERE m.type = 'table' AND upper(p.type) = 'DATETIME'"
                Using dr As SqliteDataReader = cmd.ExecuteReader()
                    While dr.Read()
                        Dim t As String = dr.GetString(0), c As String = dr.GetString(1)
                        Dim body As String = " ON main.[" & t & "] WHEN NEW.[" & c & "] NOT GLOB '[0-9][0-9][0-9][0-9]-*' " & _
                            "BEGIN UPDATE [" & t & "] SET [" & c & "] = sqlce_datetime(NEW.[" & c & "]) WHERE rowid = NEW.rowid; END"
                        triggers.Add("CREATE TEMP TRIGGER [" & t & "_" & c & "_ins] AFTER INSERT" & body)
                        triggers.Add("CREATE TEMP TRIGGER [" & t & "_" & c & "_upd] AFTER UPDATE OF [" & c & "]" & body)
                    End While
                End Using
                For Each sql As String In triggers
                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                Next
            End Using
        End Sub

        Public Sub Close()
            Native.Close()
        End Sub

        Public Function CreateCommand() As SqlCeCommand
            Dim cmd As New SqlCeCommand()
            cmd.Connection = Me
            Return cmd
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Native.Dispose()
        End Sub
    End Class

    ''' <summary>The text-to-date conversion that the DATETIME triggers call.</summary>
    <SqliteFunction(Name:="sqlce_datetime", Arguments:=1, FuncType:=FunctionType.Scalar)> _
    Public Class SqlCeDateTimeFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return args(0)
            Return DateTime.Parse(CStr(args(0)), CultureInfo.InvariantCulture).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function
    End Class

    Public Class SqlCeParameter
        Private myDbType As Nullable(Of DbType)

        Public Property ParameterName As String
        Public Property IsNullable As Boolean
        Public Property Size As Integer
        Public Property SourceColumn As String
        Public Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Property Value As Object

        ''' <summary>Left unset, the type follows the value.</summary>
        Public Property DbType() As DbType
            Get
                Return myDbType.GetValueOrDefault(DbType.String)
            End Get
            Set(ByVal value As DbType)
                myDbType = value
            End Set
        End Property

        Friend Function ToNative() As SqliteParameter
            Dim p As New SqliteParameter(ParameterName, Value)
            If myDbType.HasValue Then p.DbType = myDbType.Value
            p.IsNullable = IsNullable
            p.Size = Size
            p.SourceColumn = SourceColumn
            p.SourceVersion = SourceVersion
            Return p
        End Function
    End Class

    Public Class SqlCeParameterCollection
        Inherits ObjectModel.Collection(Of SqlCeParameter)
    End Class

    Public Class SqlCeCommand
        Implements IDisposable

        Public Property Connection As SqlCeConnection
        Public Property CommandText As String = ""
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New SqlCeParameterCollection()

        ''' <summary>A SQLite command on the same connection, with the parameters as they are now.</summary>
        Friend Function ToNative() As SqliteCommand
            Dim cmd As New SqliteCommand(CommandText, Connection.Native)
            For Each p As SqlCeParameter In Parameters
                cmd.Parameters.Add(p.ToNative())
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToNative()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = ToNative()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteReader() As SqlCeDataReader
            Return New SqlCeDataReader(ToNative().ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class SqlCeDataReader
        Implements IDisposable

        Private ReadOnly myReader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            myReader = reader
        End Sub

        Public Function Read() As Boolean
            Return myReader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return myReader.GetValue(i)
            End Get
        End Property

        Public Sub Close()
            myReader.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            myReader.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Fill and Update are done by a SQLite data adapter, given the same table mappings and SQLite
    ''' copies of the four commands, so rows are written with the parameters' SourceColumn and
    ''' SourceVersion.
    ''' </summary>
    Public Class SqlCeDataAdapter
        Implements IDisposable

        Private ReadOnly myAdapter As New SqliteDataAdapter()

        Public Property SelectCommand As SqlCeCommand
        Public Property InsertCommand As SqlCeCommand
        Public Property UpdateCommand As SqlCeCommand
        Public Property DeleteCommand As SqlCeCommand

        Public ReadOnly Property TableMappings() As DataTableMappingCollection
            Get
                Return myAdapter.TableMappings
            End Get
        End Property

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            myAdapter.SelectCommand = SelectCommand.ToNative()
            Return myAdapter.Fill(dataTable)
        End Function

        Private Sub myPrepare()
            myAdapter.InsertCommand = If(InsertCommand Is Nothing, Nothing, InsertCommand.ToNative())
            myAdapter.UpdateCommand = If(UpdateCommand Is Nothing, Nothing, UpdateCommand.ToNative())
            myAdapter.DeleteCommand = If(DeleteCommand Is Nothing, Nothing, DeleteCommand.ToNative())
        End Sub

        Public Function Update(ByVal dataTable As DataTable) As Integer
            myPrepare()
            Return myAdapter.Update(dataTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            myPrepare()
            Return myAdapter.Update(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataRows() As DataRow) As Integer
            myPrepare()
            Return myAdapter.Update(dataRows)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            myAdapter.Dispose()
        End Sub
    End Class

    ''' <summary>Shrink and Compact both rebuild the data file without its free pages.</summary>
    Public Class SqlCeEngine
        Implements IDisposable

        Private ReadOnly myConnection As SqlCeConnection

        Public Sub New(ByVal connectionString As String)
            myConnection = New SqlCeConnection(connectionString)
        End Sub

        Public Sub Shrink()
            Dim cmd As SqlCeCommand = myConnection.CreateCommand()
            cmd.CommandText = "VACUUM"
            myConnection.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                myConnection.Close()
            End Try
        End Sub

        Public Sub Compact(ByVal destConnection As String)
            Shrink()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            myConnection.Dispose()
        End Sub
    End Class

End Namespace
