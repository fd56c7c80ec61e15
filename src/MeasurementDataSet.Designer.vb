Option Strict Off
Option Explicit On

Partial Public Class MeasurementDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ImageStatsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ImageStatsRow)
        
        Private columnImageStatsID As Global.System.Data.DataColumn
        
        Private columnMeasurementID As Global.System.Data.DataColumn
        
        Private columnFilterPosition As Global.System.Data.DataColumn
        
        Private columnFilterPositionDescr As Global.System.Data.DataColumn
        
        Private columnFilterPositionND As Global.System.Data.DataColumn
        
        Private columnFilterPositionNDDescr As Global.System.Data.DataColumn
        
        Private columnExposureMillsec As Global.System.Data.DataColumn
        
        Private columnHistogram As Global.System.Data.DataColumn
        
        Private columnLastChangedDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnImageStatsID = New Global.System.Data.DataColumn("ImageStatsID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageStatsID)
            Me.columnMeasurementID = New Global.System.Data.DataColumn("MeasurementID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasurementID)
            Me.columnFilterPosition = New Global.System.Data.DataColumn("FilterPosition", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilterPosition)
            Me.columnFilterPositionDescr = New Global.System.Data.DataColumn("FilterPositionDescr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilterPositionDescr)
            Me.columnFilterPositionND = New Global.System.Data.DataColumn("FilterPositionND", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilterPositionND)
            Me.columnFilterPositionNDDescr = New Global.System.Data.DataColumn("FilterPositionNDDescr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilterPositionNDDescr)
            Me.columnExposureMillsec = New Global.System.Data.DataColumn("ExposureMillsec", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExposureMillsec)
            Me.columnHistogram = New Global.System.Data.DataColumn("Histogram", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHistogram)
            Me.columnLastChangedDate = New Global.System.Data.DataColumn("LastChangedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastChangedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnImageStatsID}, true))
            Me.columnImageStatsID.AutoIncrement = true
            Me.columnImageStatsID.AllowDBNull = false
            Me.columnImageStatsID.ReadOnly = true
            Me.columnImageStatsID.Unique = true
            Me.columnFilterPositionDescr.MaxLength = 50
            Me.columnFilterPositionNDDescr.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewImageStatsRow() As ImageStatsRow
            Return CType(Me.NewRow,ImageStatsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ImageStatsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ImageStatsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ImageStatsRowChangedEvent) Is Nothing) Then
                RaiseEvent ImageStatsRowChanged(Me, New ImageStatsRowChangeEvent(CType(e.Row,ImageStatsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ImageStatsRowChangingEvent) Is Nothing) Then
                RaiseEvent ImageStatsRowChanging(Me, New ImageStatsRowChangeEvent(CType(e.Row,ImageStatsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ImageStatsRowDeletedEvent) Is Nothing) Then
                RaiseEvent ImageStatsRowDeleted(Me, New ImageStatsRowChangeEvent(CType(e.Row,ImageStatsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ImageStatsRowDeletingEvent) Is Nothing) Then
                RaiseEvent ImageStatsRowDeleting(Me, New ImageStatsRowChangeEvent(CType(e.Row,ImageStatsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveImageStatsRow(ByVal row As ImageStatsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As MeasurementDataSet = New MeasurementDataSet()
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
            attribute2.FixedValue = "ImageStatsDataTable"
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
    Partial Public Class MeasurementQueueDataTable
        Inherits Global.System.Data.TypedTableBase(Of MeasurementQueueRow)
        
        Private columnMeasurementQueueID As Global.System.Data.DataColumn
        
        Private columnAzimuthAngleDeg As Global.System.Data.DataColumn
        
        Private columnPolarAngleDeg As Global.System.Data.DataColumn
        
        Private columnAzimuthPhysicalDeg As Global.System.Data.DataColumn
        
        Private columnPolarPhysicalDeg As Global.System.Data.DataColumn
        
        Private columnRotationFlag As Global.System.Data.DataColumn
        
        Private columnScanSortSeq As Global.System.Data.DataColumn
        
        Private columnMeasurementID As Global.System.Data.DataColumn
        
        Private columnIntensity As Global.System.Data.DataColumn
        
        Private columnMaxGrayValue As Global.System.Data.DataColumn
        
        Private columnMeasurementDateTime As Global.System.Data.DataColumn
        
        Private columnMaxGrayX As Global.System.Data.DataColumn
        
        Private columnMaxGrayY As Global.System.Data.DataColumn
        
        Private columnMaxGrayZ As Global.System.Data.DataColumn
        
        Private columnMaxGray0 As Global.System.Data.DataColumn
        
        Private columnMaxGray4 As Global.System.Data.DataColumn
        
        Private columnMaxGray5 As Global.System.Data.DataColumn
        
        Private columnMaxGray6 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MeasurementQueue"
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
        Public ReadOnly Property MeasurementQueueIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasurementQueueID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AzimuthAngleDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAzimuthAngleDeg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PolarAngleDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPolarAngleDeg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AzimuthPhysicalDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAzimuthPhysicalDeg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PolarPhysicalDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPolarPhysicalDeg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RotationFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRotationFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ScanSortSeqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScanSortSeq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MeasurementIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasurementID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IntensityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntensity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaxGrayValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxGrayValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MeasurementDateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasurementDateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaxGrayXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxGrayX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaxGrayYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxGrayY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaxGrayZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxGrayZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaxGray0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxGray0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaxGray4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxGray4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaxGray5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxGray5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaxGray6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxGray6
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MeasurementQueueRow
            Get
                Return CType(Me.Rows(index),MeasurementQueueRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MeasurementQueueRowChanging As MeasurementQueueRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MeasurementQueueRowChanged As MeasurementQueueRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MeasurementQueueRowDeleting As MeasurementQueueRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MeasurementQueueRowDeleted As MeasurementQueueRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddMeasurementQueueRow(ByVal row As MeasurementQueueRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddMeasurementQueueRow(ByVal AzimuthAngleDeg As Single, ByVal PolarAngleDeg As Single, ByVal AzimuthPhysicalDeg As Single, ByVal PolarPhysicalDeg As Single, ByVal RotationFlag As Short, ByVal ScanSortSeq As Integer, ByVal MeasurementID As Integer, ByVal Intensity As Single, ByVal MaxGrayValue As Integer, ByVal MeasurementDateTime As Date, ByVal MaxGrayX As Single, ByVal MaxGrayY As Single, ByVal MaxGrayZ As Single, ByVal MaxGray0 As Single, ByVal MaxGray4 As Single, ByVal MaxGray5 As Single, ByVal MaxGray6 As Single) As MeasurementQueueRow
            Dim rowMeasurementQueueRow As MeasurementQueueRow = CType(Me.NewRow,MeasurementQueueRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, AzimuthAngleDeg, PolarAngleDeg, AzimuthPhysicalDeg, PolarPhysicalDeg, RotationFlag, ScanSortSeq, MeasurementID, Intensity, MaxGrayValue, MeasurementDateTime, MaxGrayX, MaxGrayY, MaxGrayZ, MaxGray0, MaxGray4, MaxGray5, MaxGray6}
            rowMeasurementQueueRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMeasurementQueueRow)
            Return rowMeasurementQueueRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByMeasurementQueueID(ByVal MeasurementQueueID As Integer) As MeasurementQueueRow
            Return CType(Me.Rows.Find(New Object() {MeasurementQueueID}),MeasurementQueueRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MeasurementQueueDataTable = CType(MyBase.Clone,MeasurementQueueDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MeasurementQueueDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnMeasurementQueueID = MyBase.Columns("MeasurementQueueID")
            Me.columnAzimuthAngleDeg = MyBase.Columns("AzimuthAngleDeg")
            Me.columnPolarAngleDeg = MyBase.Columns("PolarAngleDeg")
            Me.columnAzimuthPhysicalDeg = MyBase.Columns("AzimuthPhysicalDeg")
            Me.columnPolarPhysicalDeg = MyBase.Columns("PolarPhysicalDeg")
            Me.columnRotationFlag = MyBase.Columns("RotationFlag")
            Me.columnScanSortSeq = MyBase.Columns("ScanSortSeq")
            Me.columnMeasurementID = MyBase.Columns("MeasurementID")
            Me.columnIntensity = MyBase.Columns("Intensity")
            Me.columnMaxGrayValue = MyBase.Columns("MaxGrayValue")
            Me.columnMeasurementDateTime = MyBase.Columns("MeasurementDateTime")
            Me.columnMaxGrayX = MyBase.Columns("MaxGrayX")
            Me.columnMaxGrayY = MyBase.Columns("MaxGrayY")
            Me.columnMaxGrayZ = MyBase.Columns("MaxGrayZ")
            Me.columnMaxGray0 = MyBase.Columns("MaxGray0")
            Me.columnMaxGray4 = MyBase.Columns("MaxGray4")
            Me.columnMaxGray5 = MyBase.Columns("MaxGray5")
            Me.columnMaxGray6 = MyBase.Columns("MaxGray6")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnMeasurementQueueID = New Global.System.Data.DataColumn("MeasurementQueueID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasurementQueueID)
            Me.columnAzimuthAngleDeg = New Global.System.Data.DataColumn("AzimuthAngleDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAzimuthAngleDeg)
            Me.columnPolarAngleDeg = New Global.System.Data.DataColumn("PolarAngleDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPolarAngleDeg)
            Me.columnAzimuthPhysicalDeg = New Global.System.Data.DataColumn("AzimuthPhysicalDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAzimuthPhysicalDeg)
            Me.columnPolarPhysicalDeg = New Global.System.Data.DataColumn("PolarPhysicalDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPolarPhysicalDeg)
            Me.columnRotationFlag = New Global.System.Data.DataColumn("RotationFlag", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRotationFlag)
            Me.columnScanSortSeq = New Global.System.Data.DataColumn("ScanSortSeq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScanSortSeq)
            Me.columnMeasurementID = New Global.System.Data.DataColumn("MeasurementID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasurementID)
            Me.columnIntensity = New Global.System.Data.DataColumn("Intensity", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIntensity)
            Me.columnMaxGrayValue = New Global.System.Data.DataColumn("MaxGrayValue", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxGrayValue)
            Me.columnMeasurementDateTime = New Global.System.Data.DataColumn("MeasurementDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasurementDateTime)
            Me.columnMaxGrayX = New Global.System.Data.DataColumn("MaxGrayX", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxGrayX)
            Me.columnMaxGrayY = New Global.System.Data.DataColumn("MaxGrayY", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxGrayY)
            Me.columnMaxGrayZ = New Global.System.Data.DataColumn("MaxGrayZ", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxGrayZ)
            Me.columnMaxGray0 = New Global.System.Data.DataColumn("MaxGray0", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxGray0)
            Me.columnMaxGray4 = New Global.System.Data.DataColumn("MaxGray4", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxGray4)
            Me.columnMaxGray5 = New Global.System.Data.DataColumn("MaxGray5", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxGray5)
            Me.columnMaxGray6 = New Global.System.Data.DataColumn("MaxGray6", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxGray6)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMeasurementQueueID}, true))
            Me.columnMeasurementQueueID.AutoIncrement = true
            Me.columnMeasurementQueueID.AllowDBNull = false
            Me.columnMeasurementQueueID.Unique = true
        End Sub
        
    End Class
    
End Class
