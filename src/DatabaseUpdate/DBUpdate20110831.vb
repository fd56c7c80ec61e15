' Migrates the MeasurementQueue, Measurement and Settings tables from azimuth/polar angle columns
' to inclination/azimuth-X columns, all inside one SQL Server CE transaction. Missing queue
' columns are added first, so that every later copy statement has a source column. Each new column
' is added and filled from its old counterpart before the old column is dropped. The inclination
' values are then mirrored about 180 degrees. On any error the whole step is rolled back and
' rethrown as a new exception that carries the step's date.
Namespace DatabaseUpdate
Friend Class DBUpdate20110831 : Implements IDatabaseUpdate

    Public Sub Update(ByVal connection As System.Data.SqlServerCe.SqlCeConnection) Implements IDatabaseUpdate.Update

        ' Every statement below runs on one command bound to this transaction, so a failure
        ' anywhere undoes all of the column and data changes together.
        Dim transaction As System.Data.SqlServerCe.SqlCeTransaction
        transaction = connection.BeginTransaction()

        Dim command As System.Data.SqlServerCe.SqlCeCommand
        command = connection.CreateCommand()
        command.Transaction = transaction

        ' Declared outside the Try so the Catch block can close the reader if it is still open
        ' when an error occurs.
        Dim reader1 As System.Data.SqlServerCe.SqlCeDataReader = Nothing

        Try
            With command
                Dim reader2 As System.Data.SqlServerCe.SqlCeDataReader

                ' Counts matching schema rows. Zero means OffsetAzimuth is absent, so the three
                ' queue columns are added with defaults; the copy at OffsetInclination further
                ' down depends on OffsetAzimuth existing.
                .CommandText = "SELECT COUNT(column_name) AS NUMCOL FROM INFORMATION_SCHEMA.columns " & "WHERE table_name = 'MeasurementQueue' and column_name = 'OffsetAzimuth'"
                reader2 = .ExecuteReader

                If (reader2.Read AndAlso CInt(reader2.Item("NUMCOL")) = 0) Then
                    .CommandText = "ALTER TABLE MeasurementQueue ADD QueueType INT DEFAULT 0"
                    .ExecuteNonQuery()
                    .CommandText = "ALTER TABLE MeasurementQueue ADD OffsetAzimuth REAL DEFAULT 0"
                    .ExecuteNonQuery()
                    .CommandText = "ALTER TABLE MeasurementQueue ADD OffsetPolar REAL DEFAULT 0"
                    .ExecuteNonQuery()
                End If
                ' The reader is closed before the next statements run on the same command.
                reader2.Close()

                ' Each new Measurement column is added and then filled from its old column. The
                ' angle columns are NOT NULL DEFAULT 0, and the physical columns allow nulls.
                .CommandText = "ALTER TABLE Measurement ADD " & "InclinationAngleDeg REAL DEFAULT 0 NOT NULL"
                .ExecuteNonQuery()
                .CommandText = "UPDATE Measurement SET InclinationAngleDeg = AzimuthAngleDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE Measurement ADD " & "AzimuthXAngleDeg REAL DEFAULT 0 NOT NULL"
                .ExecuteNonQuery()
                .CommandText = "UPDATE Measurement SET AzimuthXAngleDeg = PolarAngleDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE Measurement ADD " & "InclinationPhysicalDeg REAL DEFAULT 0"
                .ExecuteNonQuery()
                .CommandText = "UPDATE Measurement SET InclinationPhysicalDeg = AzimuthPhysicalDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE Measurement ADD " & "AzimuthXPhysicalDeg REAL DEFAULT 0"
                .ExecuteNonQuery()
                .CommandText = "UPDATE Measurement SET AzimuthXPhysicalDeg = PolarPhysicalDeg"
                .ExecuteNonQuery()
                ' The old columns are dropped only after all four copies above, so no value is
                ' lost.
                .CommandText = "ALTER TABLE Measurement DROP COLUMN AzimuthAngleDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE Measurement DROP COLUMN PolarAngleDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE Measurement DROP COLUMN AzimuthPhysicalDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE Measurement DROP COLUMN PolarPhysicalDeg"
                .ExecuteNonQuery()

                ' The same add-then-copy pattern as for Measurement, extended with the two offset
                ' columns. The queue's new angle columns allow nulls.
                .CommandText = "ALTER TABLE MeasurementQueue ADD " & "InclinationAngleDeg REAL DEFAULT 0"
                .ExecuteNonQuery()
                .CommandText = "UPDATE MeasurementQueue SET InclinationAngleDeg = AzimuthAngleDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE MeasurementQueue ADD " & "AzimuthXAngleDeg REAL DEFAULT 0"
                .ExecuteNonQuery()
                .CommandText = "UPDATE MeasurementQueue SET AzimuthXAngleDeg = PolarAngleDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE MeasurementQueue ADD " & "InclinationPhysicalDeg REAL DEFAULT 0"
                .ExecuteNonQuery()
                .CommandText = "UPDATE MeasurementQueue SET InclinationPhysicalDeg = AzimuthPhysicalDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE MeasurementQueue ADD " & "AzimuthXPhysicalDeg REAL DEFAULT 0"
                .ExecuteNonQuery()
                .CommandText = "UPDATE MeasurementQueue SET AzimuthXPhysicalDeg = PolarPhysicalDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE MeasurementQueue ADD " & "OffsetInclination REAL DEFAULT 0"
                .ExecuteNonQuery()
                .CommandText = "UPDATE MeasurementQueue SET OffsetInclination = OffsetAzimuth"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE MeasurementQueue ADD " & "OffsetAzimuthX REAL DEFAULT 0"
                .ExecuteNonQuery()
                .CommandText = "UPDATE MeasurementQueue SET OffsetAzimuthX = OffsetPolar"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE MeasurementQueue DROP COLUMN AzimuthAngleDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE MeasurementQueue DROP COLUMN PolarAngleDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE MeasurementQueue DROP COLUMN AzimuthPhysicalDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE MeasurementQueue DROP COLUMN PolarPhysicalDeg"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE MeasurementQueue DROP COLUMN OffsetAzimuth"
                .ExecuteNonQuery()
                .CommandText = "ALTER TABLE MeasurementQueue DROP COLUMN OffsetPolar"
                .ExecuteNonQuery()

                ' GoniType decides whether every row's inclination is mirrored or only some rows.
                .CommandText = "SELECT Value FROM Settings WHERE Category = 'ScanRange' AND Setting = 'GoniType'"
                reader1 = .ExecuteReader()

                ' A missing GoniType row, or a value of 0, takes the full-mirror branch. Any other
                ' value mirrors only Measurement rows of Catagory 4 or 6.
                If (reader1.Read = False OrElse CInt(reader1.Item("Value")) = 0) Then
                    ' Mirrors the angle about 180, so a stored 30 becomes 150 and 180 becomes 0.
                    .CommandText = "UPDATE Measurement SET InclinationAngleDeg = (180.0 - InclinationAngleDeg)"
                    .ExecuteNonQuery()
                    ' The queue's angle and offset are mirrored in one statement, so both change
                    ' together.
                    .CommandText = "UPDATE MeasurementQueue SET InclinationAngleDeg = " & "(180.0 - InclinationAngleDeg), OffsetInclination = (180.0 - OffsetInclination)"
                    .ExecuteNonQuery()
                    ' Rows named with the target names are removed first, so that the renames
                    ' below do not leave two settings with the same name.
                    .CommandText = "DELETE FROM Settings WHERE Category = 'ScanRange' AND (" & "Setting = 'InclinationBegin' OR Setting = 'InclinationEnd' OR " & "Setting = 'InclinationIncrement' OR Setting = 'AzimuthBegin')"
                    .ExecuteNonQuery()
                    ' The begin and end values are renamed and mirrored like the angles; for
                    ' example a value of 20 becomes 160.
                    .CommandText = "UPDATE Settings SET Setting = 'InclinationBegin', " & "Value = (180.0 - Value) WHERE Category = 'ScanRange' AND Setting = 'AzimuthBeg'"
                    .ExecuteNonQuery()
                    .CommandText = "UPDATE Settings SET Setting = 'InclinationEnd', " & "Value = (180.0 - Value) WHERE Category = 'ScanRange' AND Setting = 'AzimuthEnd'"
                    .ExecuteNonQuery()
                    ' Increments are step sizes, so only the setting is renamed and the value is
                    ' left as it is.
                    .CommandText = "UPDATE Settings SET Setting = 'InclinationIncrement' WHERE " & "Category = 'ScanRange' AND Setting = 'AzimuthIncrement'"
                    .ExecuteNonQuery()
                    ' Polar settings become the azimuth settings without changing their values,
                    ' matching the PolarAngleDeg to AzimuthXAngleDeg copy above.
                    .CommandText = "UPDATE Settings SET Setting = 'AzimuthBegin' WHERE " & "Category = 'ScanRange' AND Setting = 'PolarBeg'"
                    .ExecuteNonQuery()
                    .CommandText = "UPDATE Settings SET Setting = 'AzimuthEnd' WHERE " & "Category = 'ScanRange' AND Setting = 'PolarEnd'"
                    .ExecuteNonQuery()
                    .CommandText = "UPDATE Settings SET Setting = 'AzimuthIncrement' WHERE " & "Category = 'ScanRange' AND Setting = 'PolarIncrement'"
                    .ExecuteNonQuery()
                Else
                    ' Only the inclination angle is mirrored here. Queue rows and Settings are
                    ' left unchanged.
                    .CommandText = "UPDATE Measurement SET InclinationAngleDeg = " & "(180.0 - InclinationAngleDeg) WHERE Catagory = 4 OR Catagory = 6"
                    .ExecuteNonQuery()
                End If
                reader1.Close()

            End With

            ' Setting the variable to Nothing after disposing keeps the Finally block from
            ' disposing the command a second time.
            command.Dispose()
            command = Nothing

            transaction.Commit()

        Catch ex As Exception
            If reader1 IsNot Nothing Then reader1.Close()
            transaction.Rollback()
            ' Only the original message text is carried into the new exception, placed after a CR
            ' LF line break.
            Throw New System.Exception("Convert Radiant Source Model database to 20110831: " & Chr(13) & Chr(10) & ex.Message)
        Finally
            If command IsNot Nothing Then command.Dispose()
            ' The transaction is disposed on both paths, after either the commit or the rollback.
            transaction.Dispose()
        End Try

    End Sub

End Class
End Namespace
