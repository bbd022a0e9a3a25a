Option Strict Off
Option Explicit On

Namespace wallpaperDataSetTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data in the paperdata
    '''table of the SQLite database named by the wallpaperConnectionString setting.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class paperdataTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Built on the first read of Adapter. This one adapter serves Fill, FilterByName and both
        ''' Update overloads, so its select command text and parameters change from call to call.
        ''' </summary>
        Private _adapter As Global.Mono.Data.Sqlite.SqliteDataAdapter

        ''' <summary>
        ''' Built on the first read of Connection and then kept. The select command and the delete,
        ''' insert and update commands all share it, so the connection string setting is read only
        ''' once per instance.
        ''' </summary>
        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection

        ''' <summary>
        ''' Set to true by the constructor. When false, Fill and FilterByName add their rows to
        ''' whatever the table already holds.
        ''' </summary>
        Private _clearBeforeFill As Boolean

        ''' <summary>
        ''' Fill and FilterByName both start from this column list, and FilterByName appends a WHERE
        ''' clause to it, so it must not end with a clause of its own.
        ''' </summary>
        Private Const SelectText As String = "SELECT seq, wallpapername, wallpaperpath, filedate, filesize, randomsort, setnumber FROM paperdata"

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' Each fill replaces the table's rows by default. Without this, filling twice would
            ' leave each row in the table twice.
            Me.ClearBeforeFill = true
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.Mono.Data.Sqlite.SqliteDataAdapter
            Get
                ' Built here on first use. InitAdapter reads Connection, so the connection string
                ' is also read at this moment.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend ReadOnly Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                If (Me._connection Is Nothing) Then
                    ' The connection is created but not opened here. The data adapter opens a
                    ' closed connection for each Fill or Update and closes it again afterwards.
                    Me._connection = New Global.Mono.Data.Sqlite.SqliteConnection(Global.WallPaper.My.MySettings.Default.wallpaperConnectionString)
                End If
                Return Me._connection
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            ' Every SQL parameter here is a positional "?". Values bind in the order their
            ' parameters were added, not by name.
            Me._adapter = New Global.Mono.Data.Sqlite.SqliteDataAdapter(SelectText, Me.Connection)
            Me._adapter.DeleteCommand = New Global.Mono.Data.Sqlite.SqliteCommand("DELETE FROM paperdata WHERE seq = ?", Me.Connection)
            ' Uses the row's original seq, so the delete still finds the database row that was
            ' loaded, even if seq was changed in the dataset.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("Original_seq", Global.System.Data.DbType.Int32, "seq") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            ' The key the database gives a new row is read back into the row, in place of the
            ' dataset's temporary negative seq.
            Me._adapter.InsertCommand = New Global.Mono.Data.Sqlite.SqliteCommand("INSERT INTO paperdata (wallpapername, wallpaperpath, filedate, filesize, randomsort, setnumber) VALUES (?, ?, ?, ?, ?, ?); SELECT last_insert_rowid() AS seq", Me.Connection)
            ' Copies the seq column of the SELECT's first returned row into the DataRow once the
            ' insert has run.
            Me._adapter.InsertCommand.UpdatedRowSource = Global.System.Data.UpdateRowSource.FirstReturnedRecord
            ' The six value parameters line up with the six "?" in the VALUES list, in the same
            ' order.
            Me.AddValueParameters(Me._adapter.InsertCommand)
            Me._adapter.UpdateCommand = New Global.Mono.Data.Sqlite.SqliteCommand("UPDATE paperdata SET wallpapername = ?, wallpaperpath = ?, filedate = ?, filesize = ?, randomsort = ?, setnumber = ? WHERE seq = ?", Me.Connection)
            Me.AddValueParameters(Me._adapter.UpdateCommand)
            ' Added after the value parameters because it binds to the seventh "?", the one in the
            ' WHERE clause. For the same protection as delete, it uses the original seq.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("Original_seq", Global.System.Data.DbType.Int32, "seq") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub AddValueParameters(ByVal command As Global.Mono.Data.Sqlite.SqliteCommand)
            ' The order here must match the column order in both the INSERT and the UPDATE text.
            ' Each parameter takes its value from the DataRow column of the same name.
            command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("wallpapername", Global.System.Data.DbType.String, "wallpapername"))
            command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("wallpaperpath", Global.System.Data.DbType.String, "wallpaperpath"))
            command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("filedate", Global.System.Data.DbType.DateTime, "filedate"))
            command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("filesize", Global.System.Data.DbType.Int32, "filesize"))
            command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("randomsort", Global.System.Data.DbType.Int32, "randomsort"))
            command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("setnumber", Global.System.Data.DbType.Single, "setnumber"))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function Fill(ByVal dataTable As wallpaperDataSet.paperdataDataTable) As Integer
            ' Resets the shared select command, because an earlier FilterByName leaves its WHERE
            ' text and parameter in place. Without this reset, Fill would return only the filtered
            ' rows.
            Me.Adapter.SelectCommand.CommandText = SelectText
            Me.Adapter.SelectCommand.Parameters.Clear
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function FilterByName(ByVal dataTable As wallpaperDataSet.paperdataDataTable, ByVal wallpapername As String) As Integer
            ' The caller supplies any wildcards. For example, "sun%" matches "sunset.jpg", while a
            ' name without % or _ must match the whole name. SQLite's LIKE ignores ASCII case by
            ' default.
            Me.Adapter.SelectCommand.CommandText = SelectText & " WHERE wallpapername LIKE ?"
            ' Clearing first stops parameters from piling up over repeated calls, since each call
            ' adds exactly one.
            Me.Adapter.SelectCommand.Parameters.Clear
            Me.Adapter.SelectCommand.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("wallpapername", Global.System.Data.DbType.String) With {.Value = wallpapername})
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Returns the number of rows the adapter added or refreshed in the table.
            Return Me.Adapter.Fill(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataTable As Global.System.Data.DataTable) As Integer
            ' Sends each added, changed or deleted row through the matching command and returns
            ' how many rows were affected. After a successful update the adapter accepts the
            ' changes, so a second call sends nothing.
            Return Me.Adapter.Update(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataSet As wallpaperDataSet) As Integer
            ' Only the dataset's table named "paperdata" is written. The sets table needs its own
            ' adapter.
            Return Me.Adapter.Update(dataSet, "paperdata")
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data in the sets table of
    '''the SQLite database named by the wallpaperConnectionString setting.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class setsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' The same lazy, shared adapter pattern as paperdataTableAdapter, but for the sets table.
        ''' </summary>
        Private _adapter As Global.Mono.Data.Sqlite.SqliteDataAdapter

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection

        ''' <summary>
        ''' Set to true by the constructor. When false, Fill appends to the sets rows already
        ''' loaded.
        ''' </summary>
        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.Mono.Data.Sqlite.SqliteDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend ReadOnly Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                If (Me._connection Is Nothing) Then
                    ' Reads the same connection string setting as the paperdata adapter, yet opens
                    ' a connection object of its own.
                    Me._connection = New Global.Mono.Data.Sqlite.SqliteConnection(Global.WallPaper.My.MySettings.Default.wallpaperConnectionString)
                End If
                Return Me._connection
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            ' The sets query is fixed and has no filter method, so Fill can use the select command
            ' without resetting it first.
            Me._adapter = New Global.Mono.Data.Sqlite.SqliteDataAdapter("SELECT setseq, setname, setnumber, setdefault FROM sets", Me.Connection)
            Me._adapter.DeleteCommand = New Global.Mono.Data.Sqlite.SqliteCommand("DELETE FROM sets WHERE setseq = ?", Me.Connection)
            ' The original setseq is the key, so a set whose key was edited in the dataset is
            ' still deleted by the key it was loaded with.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("Original_setseq", Global.System.Data.DbType.Int32, "setseq") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            ' The key the database gives a new row is read back into the row, in place of the
            ' dataset's temporary negative setseq.
            Me._adapter.InsertCommand = New Global.Mono.Data.Sqlite.SqliteCommand("INSERT INTO sets (setname, setnumber, setdefault) VALUES (?, ?, ?); SELECT last_insert_rowid() AS setseq", Me.Connection)
            ' Copies setseq from the SELECT that follows the insert back into the new DataRow.
            Me._adapter.InsertCommand.UpdatedRowSource = Global.System.Data.UpdateRowSource.FirstReturnedRecord
            Me.AddValueParameters(Me._adapter.InsertCommand)
            Me._adapter.UpdateCommand = New Global.Mono.Data.Sqlite.SqliteCommand("UPDATE sets SET setname = ?, setnumber = ?, setdefault = ? WHERE setseq = ?", Me.Connection)
            Me.AddValueParameters(Me._adapter.UpdateCommand)
            ' Binds to the final "?" in the WHERE clause, so it has to come after the three value
            ' parameters.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("Original_setseq", Global.System.Data.DbType.Int32, "setseq") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub AddValueParameters(ByVal command As Global.Mono.Data.Sqlite.SqliteCommand)
            ' The order must match the column order in both the sets INSERT and UPDATE statements:
            ' setname, setnumber, setdefault.
            command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("setname", Global.System.Data.DbType.String, "setname"))
            command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("setnumber", Global.System.Data.DbType.Single, "setnumber"))
            command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("setdefault", Global.System.Data.DbType.Boolean, "setdefault"))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function Fill(ByVal dataTable As wallpaperDataSet.setsDataTable) As Integer
            ' Without this clear, filling again would keep the previous sets rows beside the new
            ' ones.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataTable As Global.System.Data.DataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataSet As wallpaperDataSet) As Integer
            ' Writes only the dataset's "sets" table. Changes to paperdata need
            ' paperdataTableAdapter.Update.
            Return Me.Adapter.Update(dataSet, "sets")
        End Function
    End Class
End Namespace
