' Recomputes the CRI of stored measurements that have a CRI of 0, by rebuilding each spectrometer
' measurement from its saved spectral fields. The rows are loaded through a table adapter on
' gSourceModel. Each row is then updated by MeasurementID on a command bound to this step's
' transaction. The whole step is skipped when spectral measurements are not included.
Namespace DatabaseUpdate
Friend Class DBUpdate20121030 : Implements IDatabaseUpdate

    Public Sub Update(ByVal connection As System.Data.SqlServerCe.SqlCeConnection) Implements IDatabaseUpdate.Update

        ' Returning here, before BeginTransaction, means nothing needs to be rolled back or
        ' disposed.
        If gSourceModel.SourceInfo.SpectralMeasurementIncluded = False Then Return

        Dim transaction As System.Data.SqlServerCe.SqlCeTransaction
        transaction = connection.BeginTransaction()

        Dim command As System.Data.SqlServerCe.SqlCeCommand
        command = connection.CreateCommand()
        command.Transaction = transaction

        ' A single parameterized statement is reused for every row.
        Dim commandtextupdate As String = "UPDATE Measurement SET CRI = @CRI WHERE MeasurementID = @MeasurementID"

        Try
            With command

                Dim measurementdataset As New MeasurementDataSet
                Dim mi As MeasurementDataSet.MeasurementRow
                ' Loads the candidate rows into an in-memory table, and the loop then re-checks
                ' each row before using it.
                gSourceModel.gMeasurementTA.FillByMeasurementWithZeroCRI(measurementdataset.Measurement)

                For Each mi In measurementdataset.Measurement

                    ' Rows that already have a CRI are left as they are, and so are rows without
                    ' irradiance data.
                    If mi.CRI <> 0 Then Continue For
                    If IsNothing(mi.SpecIrradiance) Then Continue For

                    Dim spectrometermeasurement As New RadiantCommon.SpectrometerMeasurement
                    ' The irradiance array is read as single-precision floats, together with its
                    ' wavelength count and begin and end wavelengths. The remaining properties are
                    ' copied so that CRI is computed from the complete stored measurement.
                    spectrometermeasurement.SetIrradianceArray(RadiantCommon.CompressedFormat.FloatSingle,
                                                               mi.SpecIrradiance,
                                                               mi.SpecNbrWaveLengths,
                                                               CSng(mi.SpecWavelengthBeg),
                                                               CSng(mi.SpecWavelengthEnd))
                    spectrometermeasurement.ExposureTime = CSng(mi.SpecExposureTime)
                    spectrometermeasurement.MeasurementDateTime = mi.SpecMeasurementDateTime
                    spectrometermeasurement.SaturationLevel = mi.SpecSaturationLevel
                    spectrometermeasurement.UOM = mi.SpecUOM
                    spectrometermeasurement.UOMQuantity = mi.SpecUOMQuantity

                    .CommandText = commandtextupdate
                    ' The parameters are cleared on each pass, so the values of one row never
                    ' carry over to the next.
                    .Parameters.Clear()
                    .Parameters.AddWithValue("@CRI", spectrometermeasurement.CRI)
                    .Parameters.AddWithValue("@MeasurementID", mi.MeasurementID)
                    .ExecuteNonQuery()

                Next

            End With

            command.Dispose()
            command = Nothing

            transaction.Commit()

        Catch ex As Exception
            transaction.Rollback()
            Throw New System.Exception("Convert Radiant Source Model database to 20121030: " & Chr(13) & Chr(10) & ex.Message)
        Finally
            If command IsNot Nothing Then command.Dispose()
            transaction.Dispose()
        End Try

    End Sub

End Class
End Namespace
