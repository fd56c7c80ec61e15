' Brings a SQL Server CE database up to DBVERSION. The current version is read from the column
' default of Version.DatabaseVer, and every update step whose date is later than that version is
' queued. The steps run in ascending date order, and each one commits its own transaction. The new
' version is written only after every step has returned, so a failure leaves the earlier steps
' committed while the stored version stays unchanged.
Namespace DatabaseUpdate
Friend Class DBUpdater

    ''' <summary>
    ''' The private constructor prevents instances, since all other members are Shared.
    ''' </summary>
    Private Sub New()

    End Sub

    Public Shared Sub Update(ByVal connection As System.Data.SqlServerCe.SqlCeConnection)

        ' The connection is opened when closed, reopened when broken, and used as it is when
        ' already open.
        Select Case connection.State
            Case ConnectionState.Open
            Case ConnectionState.Closed
                connection.Open()
            Case ConnectionState.Broken
                connection.Close()
                connection.Open()
        End Select

        Dim version As Integer
        ' Returns early when the database is current, or when its version could not be read (the
        ' Problem status).
        If (CheckDatabaseStatus(connection, version) <> DatabaseStatus.NeedsUpdate) Then Return

        ' For a version of 20111019, the queued steps are 20111101, 20120215, 20120327 and
        ' 20121030, in that order.
        Dim updates As List(Of IDatabaseUpdate) = New List(Of IDatabaseUpdate)
        If (version < 20110831) Then updates.Add(New DBUpdate20110831())
        If (version < 20110906) Then updates.Add(New DBUpdate20110906())
        If (version < 20111019) Then updates.Add(New DBUpdate20111019())
        If (version < 20111101) Then updates.Add(New DBUpdate20111101)
        If (version < 20120215) Then updates.Add(New DBUpdate20120215)
        If (version < 20120327) Then updates.Add(New DBUpdate20120327)
        ' DBVERSION equals 20121030, so this check adds the final step.
        If (version < DBVERSION) Then updates.Add(New DBUpdate20121030)

        For Each databaseupdate As IDatabaseUpdate In updates
            databaseupdate.Update(connection)
        Next

        ' The connection is closed only after the version has been written.
        UpdateVersion(DBVERSION, connection)
        connection.Close()

    End Sub

    ''' <summary>
    ''' Writes the version both as the column default, which CheckDatabaseStatus reads, and into the
    ''' existing rows. No transaction is used.
    ''' </summary>
    Private Shared Sub UpdateVersion(ByVal version As Integer, ByVal connection As System.Data.SqlServerCe.SqlCeConnection)

        Dim command As System.Data.SqlServerCe.SqlCeCommand = connection.CreateCommand
        command.CommandText = "ALTER TABLE Version ALTER COLUMN DatabaseVer SET DEFAULT " + version.ToString
        command.ExecuteNonQuery()

        command.CommandText = "UPDATE Version SET DatabaseVer = " + version.ToString
        command.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Reads the DatabaseVer column default text, strips the parentheses and parses the number, so
    ''' "((20110906))" becomes 20110906. On any failure a message box is shown and the version stays
    ''' 0, which yields Problem.
    ''' </summary>
    Private Shared Function CheckDatabaseStatus(ByVal connection As System.Data.SqlServerCe.SqlCeConnection, ByRef version As Integer) As DatabaseStatus

        Dim str As String
        Dim neededVersion As Integer = 0
        Dim command As System.Data.SqlServerCe.SqlCeCommand = connection.CreateCommand
        command.CommandText = "SELECT column_default FROM information_schema.columns " &
                              "WHERE TABLE_NAME = 'Version' AND COLUMN_NAME = 'DatabaseVer' "
        Try
            str = CStr(command.ExecuteScalar())
            str = str.Replace("(", "")
            str = str.Replace(")", "")
            neededVersion = Convert.ToInt32(str)
        Catch ex As Exception
            MsgBox("Could not check Radiant Source Model database version.")
        End Try

        version = neededVersion

        If (version <> 0) Then
            If (version < DBVERSION) Then
                Return DatabaseStatus.NeedsUpdate
            Else
                Return DatabaseStatus.Current
            End If
        Else
            Return DatabaseStatus.Problem
        End If

    End Function

    ''' <summary>
    ''' Must equal the date of the newest update step, because it is both the target version and the
    ''' bound for queuing the last step.
    ''' </summary>
    Private Const DBVERSION As Integer = 20121030

    Private Enum DatabaseStatus
        Current = 0
        NeedsUpdate = 1
        Problem = 2
    End Enum

End Class
End Namespace
