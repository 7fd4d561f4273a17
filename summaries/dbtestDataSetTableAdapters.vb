Namespace dbtestDataSetTableAdapters

    '''<summary>
    '''Reads the student table from the database named by My.Settings.dbtestConnectionString and writes its changes back.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class studentTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _adapter As Global.System.Data.Odbc.OdbcDataAdapter

        Public Property ClearBeforeFill() As Boolean

        Friend ReadOnly Property Adapter() As Global.System.Data.Odbc.OdbcDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    ' The adapter is built before NewCommand runs because NewCommand takes the
                    ' connection from its SelectCommand, so the select, insert, update and delete
                    ' commands all share one connection, which UpdateAll opens and closes.
                    Dim connection As New Global.System.Data.Odbc.OdbcConnection(Global.summaries.My.MySettings.Default.dbtestConnectionString)
                    Me._adapter = New Global.System.Data.Odbc.OdbcDataAdapter("SELECT ID, firstname, lastname, age FROM student", connection)
                    Me._adapter.InsertCommand = Me.NewCommand("INSERT INTO student (firstname, lastname, age) VALUES (?, ?, ?)", "firstname", "lastname", "age")
                    Me._adapter.UpdateCommand = Me.NewCommand("UPDATE student SET firstname = ?, lastname = ?, age = ? WHERE ID = ?", "firstname", "lastname", "age", "ID")
                    Me._adapter.DeleteCommand = Me.NewCommand("DELETE FROM student WHERE ID = ?", "ID")
                    ' Each insert the adapter runs is followed by TakeNewID, which writes the
                    ' database's new key into the inserted row.
                    AddHandler Me._adapter.RowUpdated, AddressOf Me.TakeNewID
                End If
                Return Me._adapter
            End Get
        End Property

        '''<summary>
        '''A command on the adapter's connection with one ? parameter for each column named, in that order.
        '''</summary>
        Private Function NewCommand(ByVal sql As String, ByVal ParamArray columns() As String) As Global.System.Data.Odbc.OdbcCommand
            Dim command As New Global.System.Data.Odbc.OdbcCommand(sql, Me._adapter.SelectCommand.Connection)
            ' Nothing is read back into the row from the command itself; the new ID of an inserted
            ' row comes from TakeNewID instead.
            command.UpdatedRowSource = Global.System.Data.UpdateRowSource.None
            For Each column As String In columns
                If (column = "ID") Then
                    ' ID binds to the row's Original version, so UPDATE and DELETE find the row by
                    ' the key it was loaded or inserted with, and a deleted row, which has no
                    ' Current version, can still supply it.
                    command.Parameters.Add(column, Global.System.Data.Odbc.OdbcType.Int, 0, column).SourceVersion = Global.System.Data.DataRowVersion.Original
                ElseIf (column = "age") Then
                    command.Parameters.Add(column, Global.System.Data.Odbc.OdbcType.Int, 0, column)
                Else
                    command.Parameters.Add(column, Global.System.Data.Odbc.OdbcType.NVarChar, 50, column)
                End If
            Next
            Return command
        End Function

        '''<summary>
        '''Gives an inserted row the ID that the database numbered it with, so that it can be changed or deleted later.
        '''</summary>
        Private Sub TakeNewID(ByVal sender As Object, ByVal e As Global.System.Data.Odbc.OdbcRowUpdatedEventArgs)
            ' Only a successful insert is asked for its key; last_insert_rowid() is SQLite's rowid
            ' of the last insert on this connection, which is why the query runs on the insert's
            ' own connection and transaction.
            If ((e.StatementType = Global.System.Data.StatementType.Insert) AndAlso (e.Status = Global.System.Data.UpdateStatus.Continue)) Then
                Using command As New Global.System.Data.Odbc.OdbcCommand("SELECT last_insert_rowid()", e.Command.Connection, e.Command.Transaction)
                    ' The row is still Added here because UpdateAll turns off accepting during the
                    ' update; once UpdateAll accepts it, a later save updates it by this ID
                    ' instead of inserting it again.
                    e.Row("ID") = command.ExecuteScalar
                End Using
            End If
        End Sub

        Public Overridable Function Fill(ByVal dataTable As dbtestDataSet.studentDataTable) As Integer
            ' When ClearBeforeFill is off, the rows read are put into whatever the table already
            ' holds.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

    '''<summary>
    '''Saves all pending changes of a dbtestDataSet in one transaction.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum

        Public Property UpdateOrder() As UpdateOrderOption

        Public Property studentTableAdapter() As studentTableAdapter

        Public Property BackupDataSetBeforeUpdate() As Boolean

        '''<summary>
        '''Writes the inserted, then the updated, then the deleted rows and returns how many were saved.
        '''On a failure nothing is saved, the changes stay pending and the exception is rethrown.
        '''</summary>
        Public Overridable Function UpdateAll(ByVal dataSet As dbtestDataSet) As Integer
            ' With nothing pending, 0 is returned and no connection is opened.
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            Dim table As dbtestDataSet.studentDataTable = dataSet.student
            ' The rows are selected before any command runs and kept in these arrays, so the same
            ' rows can be accepted after the commit. For example, adding Cy, changing Ann and
            ' deleting Bob gives the batches [Cy], [Ann], [Bob] and a result of 3.
            Dim batches()() As Global.System.Data.DataRow = New Global.System.Data.DataRow()() { _
                table.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added), _
                table.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), _
                table.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)}
            Dim backupDataSet As Global.System.Data.DataSet = Nothing
            If (Me.BackupDataSetBeforeUpdate = true) Then
                backupDataSet = dataSet.Copy
            End If
            Dim adapter As Global.System.Data.Odbc.OdbcDataAdapter = Me.studentTableAdapter.Adapter
            Dim connection As Global.System.Data.Odbc.OdbcConnection = adapter.SelectCommand.Connection
            connection.Open
            Dim transaction As Global.System.Data.Odbc.OdbcTransaction = connection.BeginTransaction
            adapter.InsertCommand.Transaction = transaction
            adapter.UpdateCommand.Transaction = transaction
            adapter.DeleteCommand.Transaction = transaction
            ' Rows stay pending until the transaction commits, so after a rollback they can still
            ' be saved again.
            adapter.AcceptChangesDuringUpdate = false
            Dim result As Integer = 0
            Try
                For Each rows As Global.System.Data.DataRow() In batches
                    If (rows.Length > 0) Then
                        ' Update returns the number of rows written; a delete or update that
                        ' matches no row in the database throws DBConcurrencyException, which the
                        ' rollback below handles.
                        result = (result + adapter.Update(rows))
                    End If
                Next
                transaction.Commit
            Catch
                transaction.Rollback
                ' The backup exists only when BackupDataSetBeforeUpdate is set; without it, the
                ' table keeps the rows as the failed update left them.
                If (Not (backupDataSet) Is Nothing) Then
                    dataSet.Clear
                    dataSet.Merge(backupDataSet)
                End If
                Throw
            Finally
                connection.Close
            End Try
            ' Accepting makes added and changed rows Unchanged and removes the deleted rows from
            ' the table.
            For Each rows As Global.System.Data.DataRow() In batches
                For Each row As Global.System.Data.DataRow In rows
                    row.AcceptChanges
                Next
            Next
            Return result
        End Function
    End Class
End Namespace
