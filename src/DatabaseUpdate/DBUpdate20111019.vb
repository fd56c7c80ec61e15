' Adds the ByteArrayData table as a single statement inside a transaction. The table stores binary
' blobs together with a type, a description and row and column counts. Any failure rolls back and
' rethrows with this step's date.
Namespace DatabaseUpdate
Friend Class DBUpdate20111019 : Implements IDatabaseUpdate

    Public Sub Update(ByVal connection As System.Data.SqlServerCe.SqlCeConnection) Implements IDatabaseUpdate.Update

        Dim transaction As System.Data.SqlServerCe.SqlCeTransaction
        transaction = connection.BeginTransaction()

        Dim command As System.Data.SqlServerCe.SqlCeCommand
        command = connection.CreateCommand()
        command.Transaction = transaction

        Try
            With command

                ' ID is an identity primary key starting at 1. Rerunning this step on a database
                ' that already has the table fails and is rolled back.
                .CommandText = "CREATE TABLE ByteArrayData (" & _
                    "ID INT NOT NULL IDENTITY(1,1) PRIMARY KEY, " & _
                    "DataType INT, " & _
                    "Description NVARCHAR(100), " & _
                    "ByteArray IMAGE, " & _
                    "NbrCols INT, " & _
                    "NbrRows INT, " & _
                    "UNIQUE(ID))"
                .ExecuteNonQuery()

            End With

            ' The command variable is cleared after disposal, so that the Finally block skips it.
            command.Dispose()
            command = Nothing

            transaction.Commit()

        Catch ex As Exception
            transaction.Rollback()
            Throw New System.Exception("Convert Radiant Source Model database to 20111019: " & Chr(13) & Chr(10) & ex.Message)
        Finally
            If command IsNot Nothing Then command.Dispose()
            transaction.Dispose()
        End Try

    End Sub

End Class
End Namespace
