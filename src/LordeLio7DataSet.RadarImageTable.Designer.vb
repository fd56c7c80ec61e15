Option Strict Off
Option Explicit On

Partial Public Class LordeLio7DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RadarImageDataTable
        Inherits Global.System.Data.TypedTableBase(Of RadarImageRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRadarImageRow(ByVal ImageNbr As Short, ByVal NumberRays As Integer, ByVal NumberSmooths As Integer, ByVal AxisOrientation As Integer, ByVal OriginalImageFrontSize As Integer, ByVal ImageFrontSize As Integer, ByVal ImageFrontType As Integer, ByVal ImageFront() As Byte, ByVal OriginalImageBackSize As Integer, ByVal ImageBackSize As Integer, ByVal ImageBackType As Integer, ByVal ImageBack() As Byte, ByVal LastChangedDate As Date) As RadarImageRow
            Dim rowRadarImageRow As RadarImageRow = CType(Me.NewRow,RadarImageRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ImageNbr, NumberRays, NumberSmooths, AxisOrientation, OriginalImageFrontSize, ImageFrontSize, ImageFrontType, ImageFront, OriginalImageBackSize, ImageBackSize, ImageBackType, ImageBack, LastChangedDate}
            rowRadarImageRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRadarImageRow)
            Return rowRadarImageRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByRadarID(ByVal RadarID As Integer) As RadarImageRow
            Return CType(Me.Rows.Find(New Object() {RadarID}),RadarImageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RadarImageDataTable = CType(MyBase.Clone,RadarImageDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RadarImageDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRadarID = MyBase.Columns("RadarID")
            Me.columnImageNbr = MyBase.Columns("ImageNbr")
            Me.columnNumberRays = MyBase.Columns("NumberRays")
            Me.columnNumberSmooths = MyBase.Columns("NumberSmooths")
            Me.columnAxisOrientation = MyBase.Columns("AxisOrientation")
            Me.columnOriginalImageFrontSize = MyBase.Columns("OriginalImageFrontSize")
            Me.columnImageFrontSize = MyBase.Columns("ImageFrontSize")
            Me.columnImageFrontType = MyBase.Columns("ImageFrontType")
            Me.columnImageFront = MyBase.Columns("ImageFront")
            Me.columnOriginalImageBackSize = MyBase.Columns("OriginalImageBackSize")
            Me.columnImageBackSize = MyBase.Columns("ImageBackSize")
            Me.columnImageBackType = MyBase.Columns("ImageBackType")
            Me.columnImageBack = MyBase.Columns("ImageBack")
            Me.columnLastChangedDate = MyBase.Columns("LastChangedDate")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRadarID = New Global.System.Data.DataColumn("RadarID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRadarID)
            Me.columnImageNbr = New Global.System.Data.DataColumn("ImageNbr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageNbr)
            Me.columnNumberRays = New Global.System.Data.DataColumn("NumberRays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberRays)
            Me.columnNumberSmooths = New Global.System.Data.DataColumn("NumberSmooths", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberSmooths)
            Me.columnAxisOrientation = New Global.System.Data.DataColumn("AxisOrientation", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAxisOrientation)
            Me.columnOriginalImageFrontSize = New Global.System.Data.DataColumn("OriginalImageFrontSize", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginalImageFrontSize)
            Me.columnImageFrontSize = New Global.System.Data.DataColumn("ImageFrontSize", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageFrontSize)
            Me.columnImageFrontType = New Global.System.Data.DataColumn("ImageFrontType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageFrontType)
            Me.columnImageFront = New Global.System.Data.DataColumn("ImageFront", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageFront)
            Me.columnOriginalImageBackSize = New Global.System.Data.DataColumn("OriginalImageBackSize", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginalImageBackSize)
            Me.columnImageBackSize = New Global.System.Data.DataColumn("ImageBackSize", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageBackSize)
            Me.columnImageBackType = New Global.System.Data.DataColumn("ImageBackType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageBackType)
            Me.columnImageBack = New Global.System.Data.DataColumn("ImageBack", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageBack)
            Me.columnLastChangedDate = New Global.System.Data.DataColumn("LastChangedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastChangedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRadarID}, true))
            Me.columnRadarID.AutoIncrement = true
            Me.columnRadarID.AllowDBNull = false
            Me.columnRadarID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewRadarImageRow() As RadarImageRow
            Return CType(Me.NewRow,RadarImageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RadarImageRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RadarImageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RadarImageRowChanged(Me, New RadarImageRowChangeEvent(CType(e.Row,RadarImageRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RadarImageRowChanging(Me, New RadarImageRowChangeEvent(CType(e.Row,RadarImageRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent RadarImageRowDeleted(Me, New RadarImageRowChangeEvent(CType(e.Row,RadarImageRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RadarImageRowDeleting(Me, New RadarImageRowChangeEvent(CType(e.Row,RadarImageRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRadarImageRow(ByVal row As RadarImageRow)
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
            attribute2.FixedValue = "RadarImageDataTable"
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
    Partial Public Class SourceDataTable
        Inherits Global.System.Data.TypedTableBase(Of SourceRow)
        
        Private columnSourceID As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnManufacturer As Global.System.Data.DataColumn
        
        Private columnANSILampCode As Global.System.Data.DataColumn
        
        Private columnMfgRatedLumens As Global.System.Data.DataColumn
        
        Private columnCalcLumens As Global.System.Data.DataColumn
        
        Private columnMfgRatedWatts As Global.System.Data.DataColumn
        
        Private columnPolarMinDeg As Global.System.Data.DataColumn
        
        Private columnPolarMaxDeg As Global.System.Data.DataColumn
        
        Private columnPolarIncrementDeg As Global.System.Data.DataColumn
        
        Private columnAzimuthMinDeg As Global.System.Data.DataColumn
        
        Private columnAzimuthMaxDeg As Global.System.Data.DataColumn
        
        Private columnAzimuthIncrementDeg As Global.System.Data.DataColumn
        
        Private columnConstantIncrement As Global.System.Data.DataColumn
        
        Private columnCoordSystem As Global.System.Data.DataColumn
        
        Private columnSymetricalFlg As Global.System.Data.DataColumn
        
        Private columnReverseAzimuthFlg As Global.System.Data.DataColumn
        
        Private columnScanOrder As Global.System.Data.DataColumn
        
        Private columnLensSetName As Global.System.Data.DataColumn
        
        Private columnCameraDistanceMM As Global.System.Data.DataColumn
        
        Private columnDisplayZOffset As Global.System.Data.DataColumn
        
        Private columnPhotometerUsed As Global.System.Data.DataColumn
        
        Private columnPhotometerDistance As Global.System.Data.DataColumn
        
        Private columnPixelsPerMeterX As Global.System.Data.DataColumn
        
        Private columnPixelsPerMeterY As Global.System.Data.DataColumn
        
        Private columnOriginalPixelsCols As Global.System.Data.DataColumn
        
        Private columnOriginalPixelsRows As Global.System.Data.DataColumn
        
        Private columnCursorPixelCol As Global.System.Data.DataColumn
        
        Private columnCursorPixelRow As Global.System.Data.DataColumn
        
        Private columnStrobeFlg As Global.System.Data.DataColumn
        
        Private columnPictureQuality As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnWattage As Global.System.Data.DataColumn
        
        Private columnAgeHours As Global.System.Data.DataColumn
        
        Private columnModelNumber As Global.System.Data.DataColumn
        
        Private columnSerialNumber As Global.System.Data.DataColumn
        
        Private columnCurrent As Global.System.Data.DataColumn
        
        Private columnVoltage As Global.System.Data.DataColumn
        
        Private columnUnits As Global.System.Data.DataColumn
        
        Private columnLightType As Global.System.Data.DataColumn
        
        Private columnLightContentType As Global.System.Data.DataColumn
        
        Private columnLightContentUnit As Global.System.Data.DataColumn
        
        Private columnGoniOrientation As Global.System.Data.DataColumn
        
        Private columnNDFilterSetting As Global.System.Data.DataColumn
        
        Private columnCameraExposure As Global.System.Data.DataColumn
        
        Private columnCameraClipBegX As Global.System.Data.DataColumn
        
        Private columnCameraClipBegY As Global.System.Data.DataColumn
        
        Private columnCameraClipEndX As Global.System.Data.DataColumn
        
        Private columnCameraClipEndY As Global.System.Data.DataColumn
        
        Private columnCharacterizedDate As Global.System.Data.DataColumn
        
        Private columnMirrorAdjacentFlg As Global.System.Data.DataColumn
        
        Private columnFluxScale As Global.System.Data.DataColumn
        
        Private columnFluxScaleMethod As Global.System.Data.DataColumn
        
        Private columnSphereLumens As Global.System.Data.DataColumn
        
        Private columnSIG300Horizontal As Global.System.Data.DataColumn
        
        Private columnSIG300HorizontalBaseAngle As Global.System.Data.DataColumn
        
        Private columnTristimulusX As Global.System.Data.DataColumn
        
        Private columnTristimulusY As Global.System.Data.DataColumn
        
        Private columnTristimulusZ As Global.System.Data.DataColumn
        
        Private columnLastChangedDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Source"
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
        Public ReadOnly Property SourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ManufacturerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManufacturer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ANSILampCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnANSILampCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MfgRatedLumensColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMfgRatedLumens
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CalcLumensColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalcLumens
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MfgRatedWattsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMfgRatedWatts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PolarMinDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPolarMinDeg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PolarMaxDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPolarMaxDeg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PolarIncrementDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPolarIncrementDeg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AzimuthMinDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAzimuthMinDeg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AzimuthMaxDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAzimuthMaxDeg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AzimuthIncrementDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAzimuthIncrementDeg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConstantIncrementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConstantIncrement
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CoordSystemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoordSystem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SymetricalFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSymetricalFlg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReverseAzimuthFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReverseAzimuthFlg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ScanOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScanOrder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LensSetNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLensSetName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CameraDistanceMMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCameraDistanceMM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DisplayZOffsetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisplayZOffset
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PhotometerUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhotometerUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PhotometerDistanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhotometerDistance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PixelsPerMeterXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPixelsPerMeterX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PixelsPerMeterYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPixelsPerMeterY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OriginalPixelsColsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriginalPixelsCols
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OriginalPixelsRowsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriginalPixelsRows
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CursorPixelColColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCursorPixelCol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CursorPixelRowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCursorPixelRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StrobeFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStrobeFlg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PictureQualityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPictureQuality
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WattageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWattage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AgeHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgeHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ModelNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModelNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SerialNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CurrentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrent
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SourceRowChanging As SourceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SourceRowChanged As SourceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SourceRowDeleting As SourceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SourceRowDeleted As SourceRowChangeEventHandler
        
    End Class
    
End Class
