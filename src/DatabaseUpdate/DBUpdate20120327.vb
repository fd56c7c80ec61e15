' When the Source_Info MachineType setting equals 2, deletes Measurement rows of Catagory 10,
' inside a transaction that is rolled back and rethrown with this step's date on failure.
Namespace DatabaseUpdate
Friend Class DBUpdate20120327 : Implements IDatabaseUpdate

    Public Sub Update(ByVal connection As System.Data.SqlServerCe.SqlCeConnection) Implements IDatabaseUpdate.Update

        Dim transaction As System.Data.SqlServerCe.SqlCeTransaction
        transaction = connection.BeginTransaction()

        Dim command As System.Data.SqlServerCe.SqlCeCommand
        command = connection.CreateCommand()
        command.Transaction = transaction

        Try
            With command

                .CommandText = "SELECT Value FROM Settings WHERE Category = 'Source_Info' AND Setting = 'MachineType'"
                ' ExecuteScalar returns the first column of the first row, or Nothing when there
                ' is no row. CInt(Nothing) is 0, so a missing setting skips the delete, while a
                ' value that cannot be converted raises an error and causes a rollback.
                If CInt(.ExecuteScalar()) = 2 Then
                    .CommandText = "DELETE FROM Measurement WHERE Catagory = '10'"
                    .ExecuteNonQuery()
                End If

            End With

            command.Dispose()
            command = Nothing

            transaction.Commit()

        Catch ex As Exception
            transaction.Rollback()
            Throw New System.Exception("Convert Radiant Source Model database to 20120327: " & Chr(13) & Chr(10) & ex.Message)
        Finally
            If command IsNot Nothing Then command.Dispose()
            transaction.Dispose()
        End Try

    End Sub

End Class
End Namespace
