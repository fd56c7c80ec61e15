' Deletes every Measurement row whose Catagory is 10, inside a transaction that is rolled back and
' rethrown with this step's date on failure.
Namespace DatabaseUpdate
Friend Class DBUpdate20111101 : Implements IDatabaseUpdate

    Public Sub Update(ByVal connection As System.Data.SqlServerCe.SqlCeConnection) Implements IDatabaseUpdate.Update

        Dim transaction As System.Data.SqlServerCe.SqlCeTransaction
        transaction = connection.BeginTransaction()

        Dim command As System.Data.SqlServerCe.SqlCeCommand
        command = connection.CreateCommand()
        command.Transaction = transaction

        Try
            With command

                ' Catagory is compared against the literal '10'. Any number of matching rows,
                ' including none, completes without error.
                .CommandText = "DELETE FROM Measurement WHERE Catagory = '10'"
                .ExecuteNonQuery()

            End With

            ' The command is disposed before the commit, and the Finally block disposes it only if
            ' this line was not reached.
            command.Dispose()
            command = Nothing

            transaction.Commit()

        Catch ex As Exception
            transaction.Rollback()
            Throw New System.Exception("Convert Radiant Source Model database to 20111101: " & Chr(13) & Chr(10) & ex.Message)
        Finally
            If command IsNot Nothing Then command.Dispose()
            transaction.Dispose()
        End Try

    End Sub

End Class
End Namespace
