' Adds a nullable UGR column to Measurement and sets it to 0 on every existing row, within a
' transaction that is rolled back and rethrown with this step's date on failure.
Namespace DatabaseUpdate
Friend Class DBUpdate20120215 : Implements IDatabaseUpdate

    Public Sub Update(ByVal connection As System.Data.SqlServerCe.SqlCeConnection) Implements IDatabaseUpdate.Update

        Dim transaction As System.Data.SqlServerCe.SqlCeTransaction
        transaction = connection.BeginTransaction()

        Dim command As System.Data.SqlServerCe.SqlCeCommand
        command = connection.CreateCommand()
        command.Transaction = transaction

        Try
            With command

                ' The column is added without a default, so existing rows start as null until the
                ' update below fills them.
                .CommandText = "ALTER TABLE Measurement ADD UGR REAL"
                .ExecuteNonQuery()
                ' Has no WHERE clause, so every existing row gets 0. Rows inserted later are not
                ' covered by this statement.
                .CommandText = "UPDATE Measurement SET UGR = 0"
                .ExecuteNonQuery()

            End With

            command.Dispose()
            command = Nothing

            transaction.Commit()

        Catch ex As Exception
            transaction.Rollback()
            Throw New System.Exception("Convert Radiant Source Model database to 20120215: " & Chr(13) & Chr(10) & ex.Message)
        Finally
            If command IsNot Nothing Then command.Dispose()
            transaction.Dispose()
        End Try

    End Sub

End Class
End Namespace
