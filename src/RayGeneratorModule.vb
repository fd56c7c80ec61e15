Module RayGeneratorModule

    '*** Module wide constants

    Public Const DBPROVIDER As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source="

    ' Constants for opening a database with security enabled
    Friend Const MEASUREMENT_TEMPLATE As String = "Data\SIG_Measurement_Master.mdb"
    ' Constants used to point to Default Systmem Database. Used to obtain UserID and 
    ' Password information when opening secured Jet (.mdb) database files. The .mdw files used
    ' for that purpose MUST live in the same folder as the .mdb files.
    Friend Const DBSECURITY As String = ";Persist Security Info=True;User ID=Administrator;Jet OLEDB:System database="
    Friend Const DBSECURITYRSM As String = ";Persist Security Info=True;User ID=dbuser;Password=<DB_PASSWORD>;Jet OLEDB:System database="
    Friend Const DBSECURITYRSM2 As String = "risys.udb"
    ''' <summary>
    ''' The path is rebuilt on every call from the machine's Common Program Files folder, so the
    ''' result depends on the machine it runs on.
    ''' </summary>
    Friend Function DBSECURITY2() As String
        ' Gets name of default system database to use for Pro Scan Access 2000 database
        Return _
            System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonProgramFiles) &
            "\Contoso Optics\Common\LordeLio7.ris"
    End Function

    Friend Enum RSMType
        RS7
        RS8
        RS6
    End Enum

    Public Enum SIGModelNbrEnum
        Undefined = -1
        SIG200
        SIG300
        SIG400
        SIG310
        SIG500
    End Enum

    Public Enum SourceOrientationEnum
        Undefined = -1
        Vertical
        Horizontal
        MicroScope
    End Enum
    Friend Const NBR_CLOSEST_NEIGHBORS As Integer = 6

    ''' <summary>
    ''' Returns the folder that holds the executing assembly, with no trailing backslash. If
    ''' Location contains no backslash, it returns an empty string.
    ''' </summary>
    Friend Function DLLPath() As String
        ' returns to full pathname of the current assembly executable (eg, Ro22Rsmv20.DLL
        Dim AssemblyPath As String
        Dim MyAssembly As System.Reflection.Assembly
        Dim pos As Integer

        MyAssembly = System.Reflection.Assembly.GetExecutingAssembly()
        AssemblyPath = MyAssembly.Location
        ' pos points to the backslash between the pathname and the filename
        pos = InStrRev(AssemblyPath, "\")
        ' InStrRev returns 0 when no backslash is found. Any nonzero position counts as True here.
        If pos Then
            DLLPath = Left(AssemblyPath, pos - 1)
        Else
            DLLPath = ""
        End If

    End Function

    Friend Function SysDir() As String
        Return System.Environment.GetFolderPath(System.Environment.SpecialFolder.System)
    End Function
    Friend Const MAX_RAYS As Integer = 5000000
    Friend Enum IntensityMethodEnum
        NearestNeighbor
        Bezier
    End Enum

    ''' <summary>
    ''' This is module-wide mutable state that starts as Bezier. An assignment from any caller
    ''' changes it for every later use.
    ''' </summary>
    Friend IntensityMethod As IntensityMethodEnum = IntensityMethodEnum.Bezier

    Friend Const CEDBSECURITY As String = ";Password=<CE_PASSWORD>;Encrypt=TRUE"
    Friend Const NETWORKSHAREFLAG As String = ";File Mode=Shared Read"

    ''' <summary>
    ''' Shared by the whole module and Nothing until something assigns it.
    ''' </summary>
    Friend gSourceModel As SourceModelClass

    ''' <summary>
    ''' Any color type not listed below returns "Unknown".
    ''' </summary>
    Friend Function GetTrisString(RayColorType As RayEngine.RayColorTypeEnum) As String
        Dim ColoString As String = "Unknown"

        Select Case RayColorType
            Case RayEngine.RayColorTypeEnum.Spectral
                ColoString = "Spectral"
            Case RayEngine.RayColorTypeEnum.TrisColor
                ColoString = "Tristimulus X, Y, and Z"
            Case RayEngine.RayColorTypeEnum.TrisX
                ColoString = "Tristimulus X"
            Case RayEngine.RayColorTypeEnum.TrisY
                ColoString = "Tristimulus Y"
            Case RayEngine.RayColorTypeEnum.TrisZ
                ColoString = "Tristimulus Z"
        End Select
        Return ColoString
    End Function

End Module
