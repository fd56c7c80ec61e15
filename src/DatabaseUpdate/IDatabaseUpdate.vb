' Declares a single update step that is applied through a SQL Server Compact connection.
Imports System.Data.SqlServerCe
Imports RadiantCommon

Namespace DatabaseUpdate
Friend Interface IDatabaseUpdate
    Sub Update(ByVal connection As SqlCeConnection)
End Interface

End Namespace
