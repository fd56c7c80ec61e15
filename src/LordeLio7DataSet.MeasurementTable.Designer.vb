Partial Public Class LordeLio7DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MeasurementDataTable
        Inherits Global.System.Data.TypedTableBase(Of MeasurementRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnMeasurementID = MyBase.Columns("MeasurementID")
            Me.columnUnits = MyBase.Columns("Units")
            Me.columnLightType = MyBase.Columns("LightType")
            Me.columnLightContentType = MyBase.Columns("LightContentType")
            Me.columnLightContentUnit = MyBase.Columns("LightContentUnit")
            Me.columnPixelCols = MyBase.Columns("PixelCols")
            Me.columnPixelRows = MyBase.Columns("PixelRows")
            Me.columnCenterCol = MyBase.Columns("CenterCol")
            Me.columnCenterRow = MyBase.Columns("CenterRow")
            Me.columnPelsPerMeterX = MyBase.Columns("PelsPerMeterX")
            Me.columnPelsPerMeterY = MyBase.Columns("PelsPerMeterY")
            Me.columnCameraBlackLevel = MyBase.Columns("CameraBlackLevel")
            Me.columnHorzBinLevel = MyBase.Columns("HorzBinLevel")
            Me.columnVertBinLevel = MyBase.Columns("VertBinLevel")
            Me.columnImageAvg = MyBase.Columns("ImageAvg")
            Me.columnFactorX1 = MyBase.Columns("FactorX1")
            Me.columnFactorX2 = MyBase.Columns("FactorX2")
            Me.columnFactorX3 = MyBase.Columns("FactorX3")
            Me.columnFactorX4 = MyBase.Columns("FactorX4")
            Me.columnFactorX5 = MyBase.Columns("FactorX5")
            Me.columnFactorX6 = MyBase.Columns("FactorX6")
            Me.columnFactorY1 = MyBase.Columns("FactorY1")
            Me.columnFactorY2 = MyBase.Columns("FactorY2")
            Me.columnFactorY3 = MyBase.Columns("FactorY3")
            Me.columnFactorY4 = MyBase.Columns("FactorY4")
            Me.columnFactorY5 = MyBase.Columns("FactorY5")
            Me.columnFactorY6 = MyBase.Columns("FactorY6")
            Me.columnFactorZ1 = MyBase.Columns("FactorZ1")
            Me.columnFactorZ2 = MyBase.Columns("FactorZ2")
            Me.columnFactorZ3 = MyBase.Columns("FactorZ3")
            Me.columnFactorZ4 = MyBase.Columns("FactorZ4")
            Me.columnFactorZ5 = MyBase.Columns("FactorZ5")
            Me.columnFactorZ6 = MyBase.Columns("FactorZ6")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnMeasurementDateTime = MyBase.Columns("MeasurementDateTime")
            Me.columnCalibrationID = MyBase.Columns("CalibrationID")
            Me.columnLastChangedDate = MyBase.Columns("LastChangedDate")
            Me.columnFourColorLum = MyBase.Columns("FourColorLum")
            Me.columnImageFormat = MyBase.Columns("ImageFormat")
            Me.columnAzimuthAngleDeg = MyBase.Columns("AzimuthAngleDeg")
            Me.columnPolarAngleDeg = MyBase.Columns("PolarAngleDeg")
            Me.columnAzimuthPhysicalDeg = MyBase.Columns("AzimuthPhysicalDeg")
            Me.columnPolarPhysicalDeg = MyBase.Columns("PolarPhysicalDeg")
            Me.columnRotation = MyBase.Columns("Rotation")
            Me.columnVectorX = MyBase.Columns("VectorX")
            Me.columnVectorY = MyBase.Columns("VectorY")
            Me.columnVectorZ = MyBase.Columns("VectorZ")
            Me.columnScanSortSeq = MyBase.Columns("ScanSortSeq")
            Me.columnNonZeroPixelCnt = MyBase.Columns("NonZeroPixelCnt")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnMeasurementID = New Global.System.Data.DataColumn("MeasurementID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasurementID)
            Me.columnUnits = New Global.System.Data.DataColumn("Units", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnits)
            Me.columnLightType = New Global.System.Data.DataColumn("LightType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLightType)
            Me.columnLightContentType = New Global.System.Data.DataColumn("LightContentType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLightContentType)
            Me.columnLightContentUnit = New Global.System.Data.DataColumn("LightContentUnit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLightContentUnit)
            Me.columnPixelCols = New Global.System.Data.DataColumn("PixelCols", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPixelCols)
            Me.columnPixelRows = New Global.System.Data.DataColumn("PixelRows", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPixelRows)
            Me.columnCenterCol = New Global.System.Data.DataColumn("CenterCol", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCenterCol)
            Me.columnCenterRow = New Global.System.Data.DataColumn("CenterRow", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCenterRow)
            Me.columnPelsPerMeterX = New Global.System.Data.DataColumn("PelsPerMeterX", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPelsPerMeterX)
            Me.columnPelsPerMeterY = New Global.System.Data.DataColumn("PelsPerMeterY", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPelsPerMeterY)
            Me.columnCameraBlackLevel = New Global.System.Data.DataColumn("CameraBlackLevel", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCameraBlackLevel)
            Me.columnHorzBinLevel = New Global.System.Data.DataColumn("HorzBinLevel", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHorzBinLevel)
            Me.columnVertBinLevel = New Global.System.Data.DataColumn("VertBinLevel", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVertBinLevel)
            Me.columnImageAvg = New Global.System.Data.DataColumn("ImageAvg", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageAvg)
            Me.columnFactorX1 = New Global.System.Data.DataColumn("FactorX1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorX1)
            Me.columnFactorX2 = New Global.System.Data.DataColumn("FactorX2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorX2)
            Me.columnFactorX3 = New Global.System.Data.DataColumn("FactorX3", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorX3)
            Me.columnFactorX4 = New Global.System.Data.DataColumn("FactorX4", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorX4)
            Me.columnFactorX5 = New Global.System.Data.DataColumn("FactorX5", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorX5)
            Me.columnFactorX6 = New Global.System.Data.DataColumn("FactorX6", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorX6)
            Me.columnFactorY1 = New Global.System.Data.DataColumn("FactorY1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorY1)
            Me.columnFactorY2 = New Global.System.Data.DataColumn("FactorY2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorY2)
            Me.columnFactorY3 = New Global.System.Data.DataColumn("FactorY3", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorY3)
            Me.columnFactorY4 = New Global.System.Data.DataColumn("FactorY4", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorY4)
            Me.columnFactorY5 = New Global.System.Data.DataColumn("FactorY5", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorY5)
            Me.columnFactorY6 = New Global.System.Data.DataColumn("FactorY6", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorY6)
            Me.columnFactorZ1 = New Global.System.Data.DataColumn("FactorZ1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorZ1)
            Me.columnFactorZ2 = New Global.System.Data.DataColumn("FactorZ2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorZ2)
            Me.columnFactorZ3 = New Global.System.Data.DataColumn("FactorZ3", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorZ3)
            Me.columnFactorZ4 = New Global.System.Data.DataColumn("FactorZ4", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorZ4)
            Me.columnFactorZ5 = New Global.System.Data.DataColumn("FactorZ5", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorZ5)
            Me.columnFactorZ6 = New Global.System.Data.DataColumn("FactorZ6", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorZ6)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnMeasurementDateTime = New Global.System.Data.DataColumn("MeasurementDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasurementDateTime)
            Me.columnCalibrationID = New Global.System.Data.DataColumn("CalibrationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalibrationID)
            Me.columnLastChangedDate = New Global.System.Data.DataColumn("LastChangedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastChangedDate)
            Me.columnFourColorLum = New Global.System.Data.DataColumn("FourColorLum", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFourColorLum)
            Me.columnImageFormat = New Global.System.Data.DataColumn("ImageFormat", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageFormat)
            Me.columnAzimuthAngleDeg = New Global.System.Data.DataColumn("AzimuthAngleDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAzimuthAngleDeg)
            Me.columnPolarAngleDeg = New Global.System.Data.DataColumn("PolarAngleDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPolarAngleDeg)
            Me.columnAzimuthPhysicalDeg = New Global.System.Data.DataColumn("AzimuthPhysicalDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAzimuthPhysicalDeg)
            Me.columnPolarPhysicalDeg = New Global.System.Data.DataColumn("PolarPhysicalDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPolarPhysicalDeg)
            Me.columnRotation = New Global.System.Data.DataColumn("Rotation", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRotation)
            Me.columnVectorX = New Global.System.Data.DataColumn("VectorX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVectorX)
            Me.columnVectorY = New Global.System.Data.DataColumn("VectorY", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVectorY)
            Me.columnVectorZ = New Global.System.Data.DataColumn("VectorZ", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVectorZ)
            Me.columnScanSortSeq = New Global.System.Data.DataColumn("ScanSortSeq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScanSortSeq)
            Me.columnNonZeroPixelCnt = New Global.System.Data.DataColumn("NonZeroPixelCnt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNonZeroPixelCnt)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMeasurementID}, true))
            Me.columnMeasurementID.AutoIncrement = true
            Me.columnMeasurementID.AllowDBNull = false
            Me.columnMeasurementID.Unique = true
            Me.columnNotes.MaxLength = 4000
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
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As LordeLio7DataSet = New LordeLio7DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "MeasurementDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class RadarImageDataTable
        Inherits Global.System.Data.TypedTableBase(Of RadarImageRow)
        
        Private columnRadarID As Global.System.Data.DataColumn
        
        Private columnImageNbr As Global.System.Data.DataColumn
        
        Private columnNumberRays As Global.System.Data.DataColumn
        
        Private columnNumberSmooths As Global.System.Data.DataColumn
        
        Private columnAxisOrientation As Global.System.Data.DataColumn
        
        Private columnOriginalImageFrontSize As Global.System.Data.DataColumn
        
        Private columnImageFrontSize As Global.System.Data.DataColumn
        
        Private columnImageFrontType As Global.System.Data.DataColumn
        
        Private columnImageFront As Global.System.Data.DataColumn
        
        Private columnOriginalImageBackSize As Global.System.Data.DataColumn
        
        Private columnImageBackSize As Global.System.Data.DataColumn
        
        Private columnImageBackType As Global.System.Data.DataColumn
        
        Private columnImageBack As Global.System.Data.DataColumn
        
        Private columnLastChangedDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RadarImage"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RadarIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRadarID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImageNbrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImageNbr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberRaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberRays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberSmoothsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberSmooths
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AxisOrientationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAxisOrientation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OriginalImageFrontSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriginalImageFrontSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImageFrontSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImageFrontSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImageFrontTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImageFrontType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImageFrontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImageFront
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OriginalImageBackSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriginalImageBackSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImageBackSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImageBackSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImageBackTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImageBackType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImageBackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImageBack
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As RadarImageRow
            Get
                Return CType(Me.Rows(index),RadarImageRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RadarImageRowChanging As RadarImageRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RadarImageRowChanged As RadarImageRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RadarImageRowDeleting As RadarImageRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RadarImageRowDeleted As RadarImageRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRadarImageRow(ByVal row As RadarImageRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
