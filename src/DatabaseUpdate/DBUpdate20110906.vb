' Renames the SourceInfo range settings from Azimuth_Range and Polar_Range to Inclination_Range
' and AzimuthX_Range inside one transaction. The inclination range text is also mirrored about 180
' degrees. If that text cannot be parsed, it is kept unchanged.
Namespace DatabaseUpdate
Friend Class DBUpdate20110906 : Implements IDatabaseUpdate

    Public Sub Update(ByVal connection As System.Data.SqlServerCe.SqlCeConnection) Implements IDatabaseUpdate.Update

        Dim transaction As System.Data.SqlServerCe.SqlCeTransaction
        transaction = connection.BeginTransaction()

        Dim command As System.Data.SqlServerCe.SqlCeCommand
        command = connection.CreateCommand()
        command.Transaction = transaction

        Dim reader1 As System.Data.SqlServerCe.SqlCeDataReader = Nothing

        Try
            With command

                .CommandText = "SELECT Value FROM Settings " & "WHERE Category = 'SourceInfo' AND Setting = 'Azimuth_Range'"
                ' When no Azimuth_Range row exists, only the Polar_Range rename further down takes
                ' place.
                reader1 = .ExecuteReader()

                If (reader1.Read) Then

                    Dim OldRangeString As String = CType(reader1.Item("Value"), String)
                    Dim NewRangeString As String

                    Try
                        Dim BegRange As Single
                        Dim EndRange As Single
                        Dim RangeStep As Single

                        ' Parses text of the form "a to b, step c". For "10 to 80, Step 5", the
                        ' split on " to " gives "10" and "80, step 5", a further split on the
                        ' comma gives "80", and the split on "step " gives "5". The strings are
                        ' converted to Single implicitly.
                        BegRange = OldRangeString.ToLower().Split(New String() {" to "}, StringSplitOptions.None)(0)
                        EndRange = OldRangeString.ToLower().Split(New String() {" to "}, StringSplitOptions.None)(1).Split(CType(",", Char()))(0)
                        RangeStep = OldRangeString.ToLower().Split(New String() {"step "}, StringSplitOptions.None)(1)

                        ' Mirroring swaps the order of the bounds (10 and 80 become 170 and 100),
                        ' so Min and Max put the lower bound first: "100 to 170, Step 5".
                        BegRange = 180.0F - BegRange
                        EndRange = 180.0F - EndRange

                        NewRangeString = Math.Min(BegRange, EndRange) & " to " &
                                         Math.Max(BegRange, EndRange) &
                                         ", Step " & RangeStep
                    Catch
                        NewRangeString = OldRangeString
                    End Try

                    .CommandText = "UPDATE Settings SET Setting = 'Inclination_Range', " &
                                   "Value = @Value" &
                                   " WHERE Category = 'SourceInfo' AND Setting = 'Azimuth_Range'"
                    ' The value is passed as a parameter, so any text can be stored. The
                    ' parameters are cleared afterward so that the later command runs without
                    ' them.
                    .Parameters.AddWithValue("@Value", NewRangeString)
                    .ExecuteNonQuery()
                    .Parameters.Clear()

                End If

                ' This rename runs whether or not Azimuth_Range was found.
                .CommandText = "UPDATE Settings SET Setting = 'AzimuthX_Range' " &
                               "WHERE Category = 'SourceInfo' AND Setting = 'Polar_Range'"
                .ExecuteNonQuery()

                reader1.Close()

            End With

            command.Dispose()
            command = Nothing

            transaction.Commit()

        Catch ex As Exception
            If reader1 IsNot Nothing Then reader1.Close()
            transaction.Rollback()
            Throw New System.Exception("Convert Radiant Source Model database to 20110906: " & Chr(13) & Chr(10) & ex.Message)
        Finally
            If command IsNot Nothing Then command.Dispose()
            transaction.Dispose()
        End Try

    End Sub

End Class
End Namespace
