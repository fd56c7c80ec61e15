' Stand-in for the maker's RadiantCommon library: unit conversions (UOM), shared helpers
' (CommonFunctions) and the settings reader (DBSettings). Small working replacement written from
' the callers in src/.

Imports System.Data.SqlServerCe
Imports System.Diagnostics
Imports System.Globalization
Imports System.IO
Imports System.Windows.Forms

Namespace RadiantCommon

    ''' <summary>
    ''' Unit conversion factors.
    ''' </summary>
    Public Class UOM
        ''' <summary>Luminous efficacy of 555 nm radiation, lm/W.</summary>
        Private Const LumensPerWatt As Double = 683.0

        ''' <summary>
        ''' Metres per unit (Millimeters gives 0.001, so 1 / factor converts from metres). Infinity
        ''' (angular far-field data) has no length and gives 1.
        ''' </summary>
        Public Shared Function GetDistanceConversionFactor(ByVal unit As DistanceUnitType) As Double
            Select Case unit
                Case DistanceUnitType.Millimeters
                    Return 0.001
                Case DistanceUnitType.Centimeters
                    Return 0.01
                Case DistanceUnitType.dm
                    Return 0.1
                Case DistanceUnitType.Meters
                    Return 1.0
                Case DistanceUnitType.Inches
                    Return 0.0254
                Case DistanceUnitType.Feet
                    Return 0.3048
                Case DistanceUnitType.Micrometers
                    Return 0.000001
                Case DistanceUnitType.duNanoMeter
                    Return 0.000000001
                Case DistanceUnitType.duAngstrom
                    Return 0.0000000001
                Case Else
                    Return 1.0
            End Select
        End Function

        ''' <summary>
        ''' Factor from lux (lm/m²) to the given unit. Illuminance and arbitrary units give 1; the
        ''' irradiance units convert through 683 lm/W, the V(λ) peak. Per-nanometre units have no
        ''' factor without a spectrum and give 1.
        ''' </summary>
        Public Shared Function GetPhotometricConversionFactor(ByVal spectralResponse As SpectralResponseType, ByVal term As PhotometricTermType, ByVal unit As PhotometricUnitType) As Single
            Select Case unit
                Case PhotometricUnitType.watt_m_2
                    Return CSng(1.0 / LumensPerWatt)
                Case PhotometricUnitType.microwatt_cm_2
                    Return CSng(100.0 / LumensPerWatt)
                Case PhotometricUnitType.erg_cm_2_sec
                    Return CSng(1000.0 / LumensPerWatt)
                Case PhotometricUnitType.erg_sec_m_2
                    Return CSng(10000000.0 / LumensPerWatt)
                Case Else
                    Return 1.0F
            End Select
        End Function
    End Class

    ''' <summary>
    ''' Shared helpers.
    ''' </summary>
    Public Class CommonFunctions
        ''' <summary>The application the library runs in; names the user data folder.</summary>
        Public Shared CurrentApplicationName As ApplicationName

        ''' <summary>
        ''' Waits the given milliseconds while pumping window messages, so background workers can
        ''' report and complete.
        ''' </summary>
        Public Shared Sub Wait(ByVal milliseconds As Integer)
            Dim timer As Stopwatch = Stopwatch.StartNew()
            Do
                Application.DoEvents()
                If timer.ElapsedMilliseconds >= milliseconds Then Exit Do
                Threading.Thread.Sleep(1)
            Loop
        End Sub

        ''' <summary>
        ''' True when the direction lies within the inclination range and the azimuth range (all
        ''' radians). The azimuth range may run past 2π (up to 4π), so the azimuth is also tried one
        ''' turn up and one turn down.
        ''' </summary>
        Public Shared Function isInSphericalRangeRad(ByVal inclination As Single, ByVal azimuth As Single, _
                                                     ByVal inclinationBeg As Single, ByVal inclinationEnd As Single, _
                                                     ByVal azimuthBeg As Single, ByVal azimuthEnd As Single) As Boolean
            If inclination < inclinationBeg OrElse inclination > inclinationEnd Then Return False
            For turn As Integer = -1 To 1
                Dim a As Double = azimuth + turn * 2.0 * Math.PI
                If a >= azimuthBeg AndAlso a <= azimuthEnd Then Return True
            Next
            Return False
        End Function

        ''' <summary>The file name after the last \ or / of a path.</summary>
        Public Shared Function GetFilenameFromPathname(ByVal pathName As String) As String
            Return pathName.Substring(pathName.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        End Function

        ''' <summary>
        ''' The file name without its extension; extension receives the extension with its dot
        ''' ("" when there is none).
        ''' </summary>
        Public Shared Function SeparateExtensionFromFile(ByVal fileName As String, ByRef extension As String) As String
            Dim dot As Integer = fileName.LastIndexOf("."c)
            If dot < 0 Then
                extension = ""
                Return fileName
            End If
            extension = fileName.Substring(dot)
            Return fileName.Substring(0, dot)
        End Function

        ''' <summary>The user's application data folder for the named application, created if missing.</summary>
        Public Shared Function AppDataFolder(ByVal applicationName As String) As String
            Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), applicationName)
            Directory.CreateDirectory(folder)
            Return folder
        End Function
    End Class

    ''' <summary>
    ''' Reads settings from the Settings(Category, Setting, Value) table. With Database set it opens
    ''' that file (Database and DBSecurity make the connection string); otherwise it uses the shared
    ''' Connection, the open source model, which every instance sees. A missing row gives the
    ''' default.
    ''' </summary>
    Public Class DBSettings
        Private Shared mConnection As SqlCeConnection
        Private mDatabase As String = String.Empty
        Private mDBSecurity As String = String.Empty

        Public Sub New()
        End Sub

        ''' <summary>The open database settings are read from, shared by all instances.</summary>
        Public Property Connection() As SqlCeConnection
            Get
                Return mConnection
            End Get
            Set(ByVal value As SqlCeConnection)
                mConnection = value
            End Set
        End Property

        ''' <summary>A settings file of its own; empty to use Connection.</summary>
        Public Property Database() As String
            Get
                Return mDatabase
            End Get
            Set(ByVal value As String)
                mDatabase = value
            End Set
        End Property

        ''' <summary>Connection-string tail (password and options) for Database.</summary>
        Public Property DBSecurity() As String
            Get
                Return mDBSecurity
            End Get
            Set(ByVal value As String)
                mDBSecurity = value
            End Set
        End Property

        Public Function GetSetting(ByVal category As String, ByVal setting As String, ByVal defaultValue As String) As String
            Dim value As String = ReadValue(category, setting)
            If value Is Nothing Then Return defaultValue
            Return value
        End Function

        Public Function GetSetting(ByVal category As String, ByVal setting As String, ByVal defaultValue As Integer) As Integer
            Dim number As Double
            If Double.TryParse(ReadValue(category, setting), NumberStyles.Float, CultureInfo.InvariantCulture, number) Then
                Return CInt(number)
            End If
            Return defaultValue
        End Function

        ''' <summary>The stored value may be the type's number or its name.</summary>
        Public Function GetSetting(ByVal category As String, ByVal setting As String, ByVal defaultValue As GoniometerType) As GoniometerType
            Dim value As String = ReadValue(category, setting)
            Dim number As Integer
            Dim named As GoniometerType
            If Integer.TryParse(value, NumberStyles.Integer, CultureInfo.InvariantCulture, number) Then
                Return CType(number, GoniometerType)
            ElseIf value IsNot Nothing AndAlso [Enum].TryParse(value.Trim(), True, named) Then
                Return named
            End If
            Return defaultValue
        End Function

        Public Function GetSingleSetting(ByVal category As String, ByVal setting As String, ByVal defaultValue As Single) As Single
            Dim number As Single
            If Single.TryParse(ReadValue(category, setting), NumberStyles.Float, CultureInfo.InvariantCulture, number) Then
                Return number
            End If
            Return defaultValue
        End Function

        ''' <summary>The stored text, or Nothing when there is no database, no row or a null value.</summary>
        Private Function ReadValue(ByVal category As String, ByVal setting As String) As String
            Dim conn As SqlCeConnection
            Dim ownConnection As Boolean = Not String.IsNullOrEmpty(mDatabase)
            If ownConnection Then
                conn = New SqlCeConnection("Data Source=" & mDatabase & mDBSecurity)
            Else
                conn = mConnection
            End If
            If conn Is Nothing Then Return Nothing

            Dim wasClosed As Boolean = (conn.State = ConnectionState.Closed)
            If wasClosed Then conn.Open()
            Try
                Dim command As SqlCeCommand = conn.CreateCommand()
                command.CommandText = "SELECT Value FROM Settings WHERE Category = @Category AND Setting = @Setting"
                command.Parameters.AddWithValue("@Category", category)
                command.Parameters.AddWithValue("@Setting", setting)
                Dim result As Object = command.ExecuteScalar()
                If result Is Nothing OrElse TypeOf result Is DBNull Then Return Nothing
                Return CStr(result)
            Finally
                If wasClosed Then conn.Close()
            End Try
        End Function
    End Class

End Namespace
