Option Strict Off
Option Explicit On

Partial Public Class MeasurementDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MeasurementDataTable
        Inherits Global.System.Data.TypedTableBase(Of MeasurementRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnMeasurementID = New Global.System.Data.DataColumn("MeasurementID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMeasurementID)
            Me.columnMeasurementDesc = New Global.System.Data.DataColumn("MeasurementDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMeasurementDesc)
            Me.columnCatagory = New Global.System.Data.DataColumn("Catagory", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCatagory)
            Me.columnDistanceUnit = New Global.System.Data.DataColumn("DistanceUnit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDistanceUnit)
            Me.columnSpectralResponse = New Global.System.Data.DataColumn("SpectralResponse", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpectralResponse)
            Me.columnPhotometricTerm = New Global.System.Data.DataColumn("PhotometricTerm", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPhotometricTerm)
            Me.columnPhotometricUnit = New Global.System.Data.DataColumn("PhotometricUnit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPhotometricUnit)
            Me.columnCoordinateSystem = New Global.System.Data.DataColumn("CoordinateSystem", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCoordinateSystem)
            Me.columnContent = New Global.System.Data.DataColumn("Content", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnContent)
            Me.columnNbrCols = New Global.System.Data.DataColumn("NbrCols", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNbrCols)
            Me.columnNbrRows = New Global.System.Data.DataColumn("NbrRows", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNbrRows)
            Me.columnCenterCol = New Global.System.Data.DataColumn("CenterCol", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCenterCol)
            Me.columnCenterRow = New Global.System.Data.DataColumn("CenterRow", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCenterRow)
            Me.columnScaleFactorCol = New Global.System.Data.DataColumn("ScaleFactorCol", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnScaleFactorCol)
            Me.columnScaleFactorRow = New Global.System.Data.DataColumn("ScaleFactorRow", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnScaleFactorRow)
            Me.columnBinLevelCol = New Global.System.Data.DataColumn("BinLevelCol", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBinLevelCol)
            Me.columnBinLevelRow = New Global.System.Data.DataColumn("BinLevelRow", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBinLevelRow)
            Me.columnNbrAveraged = New Global.System.Data.DataColumn("NbrAveraged", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNbrAveraged)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNotes)
            Me.columnMeasurementDateTime = New Global.System.Data.DataColumn("MeasurementDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMeasurementDateTime)
            Me.columnLastChangedDate = New Global.System.Data.DataColumn("LastChangedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLastChangedDate)
            Me.columnRotationFlag = New Global.System.Data.DataColumn("RotationFlag", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRotationFlag)
            Me.columnVectorX = New Global.System.Data.DataColumn("VectorX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnVectorX)
            Me.columnVectorY = New Global.System.Data.DataColumn("VectorY", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnVectorY)
            Me.columnVectorZ = New Global.System.Data.DataColumn("VectorZ", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnVectorZ)
            Me.columnTrisScaleFactor = New Global.System.Data.DataColumn("TrisScaleFactor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTrisScaleFactor)
            Me.columnTrisX = New Global.System.Data.DataColumn("TrisX", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTrisX)
            Me.columnTrisY = New Global.System.Data.DataColumn("TrisY", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTrisY)
            Me.columnTrisZ = New Global.System.Data.DataColumn("TrisZ", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTrisZ)
            Me.columnCCDTemperature = New Global.System.Data.DataColumn("CCDTemperature", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCCDTemperature)
            Me.columnDigitizingSpeed = New Global.System.Data.DataColumn("DigitizingSpeed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDigitizingSpeed)
            Me.columnCompressionSaveType = New Global.System.Data.DataColumn("CompressionSaveType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCompressionSaveType)
            Me.columnScanSortSeq = New Global.System.Data.DataColumn("ScanSortSeq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnScanSortSeq)
            Me.columnIntensityX = New Global.System.Data.DataColumn("IntensityX", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIntensityX)
            Me.columnIntensityY = New Global.System.Data.DataColumn("IntensityY", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIntensityY)
            Me.columnIntensityZ = New Global.System.Data.DataColumn("IntensityZ", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIntensityZ)
            Me.columnSpecWavelengthBeg = New Global.System.Data.DataColumn("SpecWavelengthBeg", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecWavelengthBeg)
            Me.columnSpecWavelengthEnd = New Global.System.Data.DataColumn("SpecWavelengthEnd", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecWavelengthEnd)
            Me.columnSpecNbrWaveLengths = New Global.System.Data.DataColumn("SpecNbrWaveLengths", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecNbrWaveLengths)
            Me.columnSpecExposureTime = New Global.System.Data.DataColumn("SpecExposureTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecExposureTime)
            Me.columnSpecMeasurementDateTime = New Global.System.Data.DataColumn("SpecMeasurementDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecMeasurementDateTime)
            Me.columnSpecUOM = New Global.System.Data.DataColumn("SpecUOM", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecUOM)
            Me.columnSpecUOMQuantity = New Global.System.Data.DataColumn("SpecUOMQuantity", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecUOMQuantity)
            Me.columnSpecSaturationLevel = New Global.System.Data.DataColumn("SpecSaturationLevel", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecSaturationLevel)
            Me.columnSpecIrradiance = New Global.System.Data.DataColumn("SpecIrradiance", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecIrradiance)
            Me.columnNumberOfRays = New Global.System.Data.DataColumn("NumberOfRays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNumberOfRays)
            Me.columnNumberOfSmooths = New Global.System.Data.DataColumn("NumberOfSmooths", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNumberOfSmooths)
            Me.columnPlaneDistance = New Global.System.Data.DataColumn("PlaneDistance", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlaneDistance)
            Me.columnPlaneWidth = New Global.System.Data.DataColumn("PlaneWidth", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlaneWidth)
            Me.columnPlaneHeight = New Global.System.Data.DataColumn("PlaneHeight", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlaneHeight)
            Me.columnPlaneResolutionX = New Global.System.Data.DataColumn("PlaneResolutionX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlaneResolutionX)
            Me.columnPlaneResolutionY = New Global.System.Data.DataColumn("PlaneResolutionY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlaneResolutionY)
            Me.columnPlaneFlux = New Global.System.Data.DataColumn("PlaneFlux", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlaneFlux)
            Me.columnSpecCx = New Global.System.Data.DataColumn("SpecCx", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecCx)
            Me.columnSpecCy = New Global.System.Data.DataColumn("SpecCy", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecCy)
            Me.columnSpecCCT = New Global.System.Data.DataColumn("SpecCCT", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecCCT)
            Me.columnCRI = New Global.System.Data.DataColumn("CRI", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCRI)
            Me.columnSpecIllum = New Global.System.Data.DataColumn("SpecIllum", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecIllum)
            Me.columnSpecIntensity = New Global.System.Data.DataColumn("SpecIntensity", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpecIntensity)
            Me.columnPOIPointID = New Global.System.Data.DataColumn("POIPointID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPOIPointID)
            Me.columnInclinationAngleDeg = New Global.System.Data.DataColumn("InclinationAngleDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnInclinationAngleDeg)
            Me.columnAzimuthXAngleDeg = New Global.System.Data.DataColumn("AzimuthXAngleDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAzimuthXAngleDeg)
            Me.columnInclinationPhysicalDeg = New Global.System.Data.DataColumn("InclinationPhysicalDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnInclinationPhysicalDeg)
            Me.columnAzimuthXPhysicalDeg = New Global.System.Data.DataColumn("AzimuthXPhysicalDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAzimuthXPhysicalDeg)
            Me.columnUGR = New Global.System.Data.DataColumn("UGR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUGR)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMeasurementID}, true))
            Me.columnMeasurementID.AutoIncrement = true
            Me.columnMeasurementID.AllowDBNull = false
            Me.columnMeasurementID.Unique = true
            Me.columnMeasurementDesc.AllowDBNull = false
            Me.columnMeasurementDesc.DefaultValue = CType("""""",String)
            Me.columnMeasurementDesc.MaxLength = 50
            Me.columnCatagory.DefaultValue = CType(0,Integer)
            Me.columnDistanceUnit.AllowDBNull = false
            Me.columnDistanceUnit.DefaultValue = CType(0,Short)
            Me.columnSpectralResponse.AllowDBNull = false
            Me.columnSpectralResponse.DefaultValue = CType(0,Integer)
            Me.columnPhotometricTerm.AllowDBNull = false
            Me.columnPhotometricTerm.DefaultValue = CType(0,Short)
            Me.columnPhotometricUnit.AllowDBNull = false
            Me.columnPhotometricUnit.DefaultValue = CType(0,Short)
            Me.columnCoordinateSystem.AllowDBNull = false
            Me.columnCoordinateSystem.DefaultValue = CType(0,Short)
            Me.columnContent.AllowDBNull = false
            Me.columnContent.DefaultValue = CType(0,Short)
            Me.columnNbrCols.AllowDBNull = false
            Me.columnNbrCols.DefaultValue = CType(0,Integer)
            Me.columnNbrRows.AllowDBNull = false
            Me.columnNbrRows.DefaultValue = CType(0,Integer)
            Me.columnCenterCol.AllowDBNull = false
            Me.columnCenterCol.DefaultValue = CType(0,Single)
            Me.columnCenterRow.AllowDBNull = false
            Me.columnCenterRow.DefaultValue = CType(0,Single)
            Me.columnScaleFactorCol.AllowDBNull = false
            Me.columnScaleFactorCol.DefaultValue = CType(0,Single)
            Me.columnScaleFactorRow.AllowDBNull = false
            Me.columnScaleFactorRow.DefaultValue = CType(0,Single)
            Me.columnBinLevelCol.AllowDBNull = false
            Me.columnBinLevelCol.DefaultValue = CType(0,Short)
            Me.columnBinLevelRow.AllowDBNull = false
            Me.columnBinLevelRow.DefaultValue = CType(0,Short)
            Me.columnNbrAveraged.AllowDBNull = false
            Me.columnNbrAveraged.DefaultValue = CType(0,Short)
            Me.columnNotes.MaxLength = 4000
            Me.columnRotationFlag.DefaultValue = CType(0,Short)
            Me.columnVectorX.DefaultValue = CType(0,Double)
            Me.columnVectorY.DefaultValue = CType(0,Double)
            Me.columnVectorZ.DefaultValue = CType(0,Double)
            Me.columnTrisScaleFactor.AllowDBNull = false
            Me.columnTrisScaleFactor.DefaultValue = CType(0,Single)
            Me.columnCCDTemperature.AllowDBNull = false
            Me.columnCCDTemperature.DefaultValue = CType(0,Double)
            Me.columnDigitizingSpeed.AllowDBNull = false
            Me.columnDigitizingSpeed.DefaultValue = CType(0,Integer)
            Me.columnCompressionSaveType.AllowDBNull = false
            Me.columnCompressionSaveType.DefaultValue = CType(1,Integer)
            Me.columnScanSortSeq.DefaultValue = CType(0,Integer)
            Me.columnIntensityX.DefaultValue = CType(0,Single)
            Me.columnIntensityY.DefaultValue = CType(0,Single)
            Me.columnIntensityZ.DefaultValue = CType(0,Single)
            Me.columnSpecWavelengthBeg.AllowDBNull = false
            Me.columnSpecWavelengthBeg.DefaultValue = CType(0,Double)
            Me.columnSpecWavelengthEnd.AllowDBNull = false
            Me.columnSpecWavelengthEnd.DefaultValue = CType(0,Double)
            Me.columnSpecNbrWaveLengths.AllowDBNull = false
            Me.columnSpecNbrWaveLengths.DefaultValue = CType(0,Integer)
            Me.columnSpecExposureTime.AllowDBNull = false
            Me.columnSpecExposureTime.DefaultValue = CType(0,Integer)
            Me.columnSpecUOM.AllowDBNull = false
            Me.columnSpecUOM.DefaultValue = CType(0,Integer)
            Me.columnSpecUOMQuantity.AllowDBNull = false
            Me.columnSpecUOMQuantity.DefaultValue = CType(0,Integer)
            Me.columnSpecSaturationLevel.AllowDBNull = false
            Me.columnSpecSaturationLevel.DefaultValue = CType(0,Single)
            Me.columnNumberOfRays.AllowDBNull = false
            Me.columnNumberOfRays.DefaultValue = CType(0,Integer)
            Me.columnNumberOfSmooths.AllowDBNull = false
            Me.columnNumberOfSmooths.DefaultValue = CType(0,Integer)
            Me.columnPlaneDistance.AllowDBNull = false
            Me.columnPlaneDistance.DefaultValue = CType(0,Single)
            Me.columnPlaneWidth.AllowDBNull = false
            Me.columnPlaneWidth.DefaultValue = CType(0,Single)
            Me.columnPlaneHeight.AllowDBNull = false
            Me.columnPlaneHeight.DefaultValue = CType(0,Single)
            Me.columnPlaneResolutionX.AllowDBNull = false
            Me.columnPlaneResolutionX.DefaultValue = CType(0,Integer)
            Me.columnPlaneResolutionY.AllowDBNull = false
            Me.columnPlaneResolutionY.DefaultValue = CType(0,Integer)
            Me.columnPlaneFlux.AllowDBNull = false
            Me.columnPlaneFlux.DefaultValue = CType(0,Double)
            Me.columnSpecCx.AllowDBNull = false
            Me.columnSpecCx.DefaultValue = CType(-1,Single)
            Me.columnSpecCy.AllowDBNull = false
            Me.columnSpecCy.DefaultValue = CType(-1,Single)
            Me.columnSpecCCT.AllowDBNull = false
            Me.columnSpecCCT.DefaultValue = CType(-1,Single)
            Me.columnCRI.AllowDBNull = false
            Me.columnCRI.DefaultValue = CType(-1,Single)
            Me.columnSpecIllum.AllowDBNull = false
            Me.columnSpecIllum.DefaultValue = CType(-1,Single)
            Me.columnSpecIntensity.AllowDBNull = false
            Me.columnSpecIntensity.DefaultValue = CType(-1,Single)
            Me.columnPOIPointID.AllowDBNull = false
            Me.columnPOIPointID.DefaultValue = CType(-1,Integer)
            Me.columnInclinationAngleDeg.AllowDBNull = false
            Me.columnInclinationAngleDeg.DefaultValue = CType(0,Single)
            Me.columnAzimuthXAngleDeg.AllowDBNull = false
            Me.columnAzimuthXAngleDeg.DefaultValue = CType(0,Single)
            Me.columnInclinationPhysicalDeg.DefaultValue = CType(0,Single)
            Me.columnAzimuthXPhysicalDeg.DefaultValue = CType(0,Single)
            Me.columnUGR.DefaultValue = CType(0,Single)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewMeasurementRow() As MeasurementRow
            Return CType(Me.NewRow,MeasurementRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MeasurementRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MeasurementRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MeasurementRowChangedEvent) Is Nothing) Then
                RaiseEvent MeasurementRowChanged(Me, New MeasurementRowChangeEvent(CType(e.Row,MeasurementRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MeasurementRowChangingEvent) Is Nothing) Then
                RaiseEvent MeasurementRowChanging(Me, New MeasurementRowChangeEvent(CType(e.Row,MeasurementRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MeasurementRowDeletedEvent) Is Nothing) Then
                RaiseEvent MeasurementRowDeleted(Me, New MeasurementRowChangeEvent(CType(e.Row,MeasurementRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MeasurementRowDeletingEvent) Is Nothing) Then
                RaiseEvent MeasurementRowDeleting(Me, New MeasurementRowChangeEvent(CType(e.Row,MeasurementRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveMeasurementRow(ByVal row As MeasurementRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As MeasurementDataSet = New MeasurementDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "MeasurementDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ImageStatsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableImageStats = CType(Me.Table,ImageStatsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ImageStatsID() As Integer
            Get
                Return CType(Me(Me.tableImageStats.ImageStatsIDColumn),Integer)
            End Get
            Set
                Me(Me.tableImageStats.ImageStatsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MeasurementID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableImageStats.MeasurementIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MeasurementID' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImageStats.MeasurementIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FilterPosition() As Short
            Get
                Try 
                    Return CType(Me(Me.tableImageStats.FilterPositionColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilterPosition' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImageStats.FilterPositionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FilterPositionDescr() As String
            Get
                Try 
                    Return CType(Me(Me.tableImageStats.FilterPositionDescrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilterPositionDescr' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImageStats.FilterPositionDescrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FilterPositionND() As Short
            Get
                Try 
                    Return CType(Me(Me.tableImageStats.FilterPositionNDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilterPositionND' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImageStats.FilterPositionNDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
