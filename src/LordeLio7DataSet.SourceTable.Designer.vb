Partial Public Class LordeLio7DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SourceDataTable
        Inherits Global.System.Data.TypedTableBase(Of SourceRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVoltage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LightTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLightType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LightContentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLightContentType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LightContentUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLightContentUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GoniOrientationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGoniOrientation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NDFilterSettingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNDFilterSetting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CameraExposureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCameraExposure
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CameraClipBegXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCameraClipBegX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CameraClipBegYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCameraClipBegY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CameraClipEndXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCameraClipEndX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CameraClipEndYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCameraClipEndY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CharacterizedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCharacterizedDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MirrorAdjacentFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMirrorAdjacentFlg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FluxScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFluxScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FluxScaleMethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFluxScaleMethod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SphereLumensColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSphereLumens
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SIG300HorizontalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIG300Horizontal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SIG300HorizontalBaseAngleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIG300HorizontalBaseAngle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TristimulusXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTristimulusX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TristimulusYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTristimulusY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TristimulusZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTristimulusZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LastChangedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastChangedDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SourceRow
            Get
                Return CType(Me.Rows(index),SourceRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSourceRow(ByVal row As SourceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddSourceRow( _
                    ByVal Description As String,  _
                    ByVal Manufacturer As String,  _
                    ByVal ANSILampCode As String,  _
                    ByVal MfgRatedLumens As Single,  _
                    ByVal CalcLumens As Single,  _
                    ByVal MfgRatedWatts As Single,  _
                    ByVal PolarMinDeg As Single,  _
                    ByVal PolarMaxDeg As Single,  _
                    ByVal PolarIncrementDeg As Single,  _
                    ByVal AzimuthMinDeg As Single,  _
                    ByVal AzimuthMaxDeg As Single,  _
                    ByVal AzimuthIncrementDeg As Single,  _
                    ByVal ConstantIncrement As Short,  _
                    ByVal CoordSystem As Short,  _
                    ByVal SymetricalFlg As Boolean,  _
                    ByVal ReverseAzimuthFlg As Boolean,  _
                    ByVal ScanOrder As Short,  _
                    ByVal LensSetName As String,  _
                    ByVal CameraDistanceMM As Single,  _
                    ByVal DisplayZOffset As Single,  _
                    ByVal PhotometerUsed As Boolean,  _
                    ByVal PhotometerDistance As Single,  _
                    ByVal PixelsPerMeterX As Single,  _
                    ByVal PixelsPerMeterY As Single,  _
                    ByVal OriginalPixelsCols As Integer,  _
                    ByVal OriginalPixelsRows As Integer,  _
                    ByVal CursorPixelCol As Integer,  _
                    ByVal CursorPixelRow As Integer,  _
                    ByVal StrobeFlg As Boolean,  _
                    ByVal PictureQuality As Short,  _
                    ByVal Type As String,  _
                    ByVal Wattage As Double,  _
                    ByVal AgeHours As Short,  _
                    ByVal ModelNumber As String,  _
                    ByVal SerialNumber As String,  _
                    ByVal Current As Single,  _
                    ByVal Voltage As Single,  _
                    ByVal Units As Short,  _
                    ByVal LightType As Integer,  _
                    ByVal LightContentType As Short,  _
                    ByVal LightContentUnit As Short,  _
                    ByVal GoniOrientation As Byte,  _
                    ByVal NDFilterSetting As Single,  _
                    ByVal CameraExposure As Integer,  _
                    ByVal CameraClipBegX As Integer,  _
                    ByVal CameraClipBegY As Integer,  _
                    ByVal CameraClipEndX As Integer,  _
                    ByVal CameraClipEndY As Integer,  _
                    ByVal CharacterizedDate As Date,  _
                    ByVal MirrorAdjacentFlg As Boolean,  _
                    ByVal FluxScale As Double,  _
                    ByVal FluxScaleMethod As Short,  _
                    ByVal SphereLumens As Single,  _
                    ByVal SIG300Horizontal As Boolean,  _
                    ByVal SIG300HorizontalBaseAngle As Single,  _
                    ByVal TristimulusX As Double,  _
                    ByVal TristimulusY As Double,  _
                    ByVal TristimulusZ As Double,  _
                    ByVal LastChangedDate As Date) As SourceRow
            Dim rowSourceRow As SourceRow = CType(Me.NewRow,SourceRow)
            Dim fieldValues() As Object = New Object() {Nothing, Description, Manufacturer, ANSILampCode, MfgRatedLumens, CalcLumens, MfgRatedWatts, PolarMinDeg, PolarMaxDeg, PolarIncrementDeg, AzimuthMinDeg, AzimuthMaxDeg, AzimuthIncrementDeg, ConstantIncrement, CoordSystem, SymetricalFlg, ReverseAzimuthFlg, ScanOrder, LensSetName, CameraDistanceMM, DisplayZOffset, PhotometerUsed, PhotometerDistance, PixelsPerMeterX, PixelsPerMeterY, OriginalPixelsCols, OriginalPixelsRows, CursorPixelCol, CursorPixelRow, StrobeFlg, PictureQuality, Type, Wattage, AgeHours, ModelNumber, SerialNumber, Current, Voltage, Units, LightType, LightContentType, LightContentUnit, GoniOrientation, NDFilterSetting, CameraExposure, CameraClipBegX, CameraClipBegY, CameraClipEndX, CameraClipEndY, CharacterizedDate, MirrorAdjacentFlg, FluxScale, FluxScaleMethod, SphereLumens, SIG300Horizontal, SIG300HorizontalBaseAngle, TristimulusX, TristimulusY, TristimulusZ, LastChangedDate}
            rowSourceRow.ItemArray = fieldValues
            Me.Rows.Add(rowSourceRow)
            Return rowSourceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBySourceID(ByVal SourceID As Integer) As SourceRow
            Return CType(Me.Rows.Find(New Object() {SourceID}),SourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SourceDataTable = CType(MyBase.Clone,SourceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SourceDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSourceID = MyBase.Columns("SourceID")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnManufacturer = MyBase.Columns("Manufacturer")
            Me.columnANSILampCode = MyBase.Columns("ANSILampCode")
            Me.columnMfgRatedLumens = MyBase.Columns("MfgRatedLumens")
            Me.columnCalcLumens = MyBase.Columns("CalcLumens")
            Me.columnMfgRatedWatts = MyBase.Columns("MfgRatedWatts")
            Me.columnPolarMinDeg = MyBase.Columns("PolarMinDeg")
            Me.columnPolarMaxDeg = MyBase.Columns("PolarMaxDeg")
            Me.columnPolarIncrementDeg = MyBase.Columns("PolarIncrementDeg")
            Me.columnAzimuthMinDeg = MyBase.Columns("AzimuthMinDeg")
            Me.columnAzimuthMaxDeg = MyBase.Columns("AzimuthMaxDeg")
            Me.columnAzimuthIncrementDeg = MyBase.Columns("AzimuthIncrementDeg")
            Me.columnConstantIncrement = MyBase.Columns("ConstantIncrement")
            Me.columnCoordSystem = MyBase.Columns("CoordSystem")
            Me.columnSymetricalFlg = MyBase.Columns("SymetricalFlg")
            Me.columnReverseAzimuthFlg = MyBase.Columns("ReverseAzimuthFlg")
            Me.columnScanOrder = MyBase.Columns("ScanOrder")
            Me.columnLensSetName = MyBase.Columns("LensSetName")
            Me.columnCameraDistanceMM = MyBase.Columns("CameraDistanceMM")
            Me.columnDisplayZOffset = MyBase.Columns("DisplayZOffset")
            Me.columnPhotometerUsed = MyBase.Columns("PhotometerUsed")
            Me.columnPhotometerDistance = MyBase.Columns("PhotometerDistance")
            Me.columnPixelsPerMeterX = MyBase.Columns("PixelsPerMeterX")
            Me.columnPixelsPerMeterY = MyBase.Columns("PixelsPerMeterY")
            Me.columnOriginalPixelsCols = MyBase.Columns("OriginalPixelsCols")
            Me.columnOriginalPixelsRows = MyBase.Columns("OriginalPixelsRows")
            Me.columnCursorPixelCol = MyBase.Columns("CursorPixelCol")
            Me.columnCursorPixelRow = MyBase.Columns("CursorPixelRow")
            Me.columnStrobeFlg = MyBase.Columns("StrobeFlg")
            Me.columnPictureQuality = MyBase.Columns("PictureQuality")
            Me.columnType = MyBase.Columns("Type")
            Me.columnWattage = MyBase.Columns("Wattage")
            Me.columnAgeHours = MyBase.Columns("AgeHours")
            Me.columnModelNumber = MyBase.Columns("ModelNumber")
            Me.columnSerialNumber = MyBase.Columns("SerialNumber")
            Me.columnCurrent = MyBase.Columns("Current")
            Me.columnVoltage = MyBase.Columns("Voltage")
            Me.columnUnits = MyBase.Columns("Units")
            Me.columnLightType = MyBase.Columns("LightType")
            Me.columnLightContentType = MyBase.Columns("LightContentType")
            Me.columnLightContentUnit = MyBase.Columns("LightContentUnit")
            Me.columnGoniOrientation = MyBase.Columns("GoniOrientation")
            Me.columnNDFilterSetting = MyBase.Columns("NDFilterSetting")
            Me.columnCameraExposure = MyBase.Columns("CameraExposure")
            Me.columnCameraClipBegX = MyBase.Columns("CameraClipBegX")
            Me.columnCameraClipBegY = MyBase.Columns("CameraClipBegY")
            Me.columnCameraClipEndX = MyBase.Columns("CameraClipEndX")
            Me.columnCameraClipEndY = MyBase.Columns("CameraClipEndY")
            Me.columnCharacterizedDate = MyBase.Columns("CharacterizedDate")
            Me.columnMirrorAdjacentFlg = MyBase.Columns("MirrorAdjacentFlg")
            Me.columnFluxScale = MyBase.Columns("FluxScale")
            Me.columnFluxScaleMethod = MyBase.Columns("FluxScaleMethod")
            Me.columnSphereLumens = MyBase.Columns("SphereLumens")
            Me.columnSIG300Horizontal = MyBase.Columns("SIG300Horizontal")
            Me.columnSIG300HorizontalBaseAngle = MyBase.Columns("SIG300HorizontalBaseAngle")
            Me.columnTristimulusX = MyBase.Columns("TristimulusX")
            Me.columnTristimulusY = MyBase.Columns("TristimulusY")
            Me.columnTristimulusZ = MyBase.Columns("TristimulusZ")
            Me.columnLastChangedDate = MyBase.Columns("LastChangedDate")
        End Sub
        
    End Class
    
End Class
