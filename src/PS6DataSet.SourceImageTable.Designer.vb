Option Strict Off
Option Explicit On

Partial Public Class PS6DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SourceImageDataTable
        Inherits Global.System.Data.TypedTableBase(Of SourceImageRow)
        
        Private columnSourceImageID As Global.System.Data.DataColumn
        
        Private columnFilterID As Global.System.Data.DataColumn
        
        Private columnAzimuthAngleDeg As Global.System.Data.DataColumn
        
        Private columnPolarAngleDeg As Global.System.Data.DataColumn
        
        Private columnPixelCols As Global.System.Data.DataColumn
        
        Private columnPixelRows As Global.System.Data.DataColumn
        
        Private columnCenterCol As Global.System.Data.DataColumn
        
        Private columnCenterRow As Global.System.Data.DataColumn
        
        Private columnTotalGreyVal As Global.System.Data.DataColumn
        
        Private columnIlluminance As Global.System.Data.DataColumn
        
        Private columnLuminancePerGray As Global.System.Data.DataColumn
        
        Private columnMaxColor As Global.System.Data.DataColumn
        
        Private columnCenterColor As Global.System.Data.DataColumn
        
        Private columnExposureMillsec As Global.System.Data.DataColumn
        
        Private columnVectorX As Global.System.Data.DataColumn
        
        Private columnVectorY As Global.System.Data.DataColumn
        
        Private columnVectorZ As Global.System.Data.DataColumn
        
        Private columnScanSortSeq As Global.System.Data.DataColumn
        
        Private columnNonZeroPixelCnt As Global.System.Data.DataColumn
        
        Private columnImageSize As Global.System.Data.DataColumn
        
        Private columnImageType As Global.System.Data.DataColumn
        
        Private columnImage As Global.System.Data.DataColumn
        
        Private columnLastChangedDate As Global.System.Data.DataColumn
        
        Private columnAzimuthPhysicalDeg As Global.System.Data.DataColumn
        
        Private columnPolarPhysicalDeg As Global.System.Data.DataColumn
        
        Private columnRotation As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SourceImageDataTable = CType(MyBase.Clone,SourceImageDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SourceImageDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSourceImageID = MyBase.Columns("SourceImageID")
            Me.columnFilterID = MyBase.Columns("FilterID")
            Me.columnAzimuthAngleDeg = MyBase.Columns("AzimuthAngleDeg")
            Me.columnPolarAngleDeg = MyBase.Columns("PolarAngleDeg")
            Me.columnPixelCols = MyBase.Columns("PixelCols")
            Me.columnPixelRows = MyBase.Columns("PixelRows")
            Me.columnCenterCol = MyBase.Columns("CenterCol")
            Me.columnCenterRow = MyBase.Columns("CenterRow")
            Me.columnTotalGreyVal = MyBase.Columns("TotalGreyVal")
            Me.columnIlluminance = MyBase.Columns("Illuminance")
            Me.columnLuminancePerGray = MyBase.Columns("LuminancePerGray")
            Me.columnMaxColor = MyBase.Columns("MaxColor")
            Me.columnCenterColor = MyBase.Columns("CenterColor")
            Me.columnExposureMillsec = MyBase.Columns("ExposureMillsec")
            Me.columnVectorX = MyBase.Columns("VectorX")
            Me.columnVectorY = MyBase.Columns("VectorY")
            Me.columnVectorZ = MyBase.Columns("VectorZ")
            Me.columnScanSortSeq = MyBase.Columns("ScanSortSeq")
            Me.columnNonZeroPixelCnt = MyBase.Columns("NonZeroPixelCnt")
            Me.columnImageSize = MyBase.Columns("ImageSize")
            Me.columnImageType = MyBase.Columns("ImageType")
            Me.columnImage = MyBase.Columns("Image")
            Me.columnLastChangedDate = MyBase.Columns("LastChangedDate")
            Me.columnAzimuthPhysicalDeg = MyBase.Columns("AzimuthPhysicalDeg")
            Me.columnPolarPhysicalDeg = MyBase.Columns("PolarPhysicalDeg")
            Me.columnRotation = MyBase.Columns("Rotation")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSourceImageID = New Global.System.Data.DataColumn("SourceImageID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSourceImageID)
            Me.columnFilterID = New Global.System.Data.DataColumn("FilterID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilterID)
            Me.columnAzimuthAngleDeg = New Global.System.Data.DataColumn("AzimuthAngleDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAzimuthAngleDeg)
            Me.columnPolarAngleDeg = New Global.System.Data.DataColumn("PolarAngleDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPolarAngleDeg)
            Me.columnPixelCols = New Global.System.Data.DataColumn("PixelCols", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPixelCols)
            Me.columnPixelRows = New Global.System.Data.DataColumn("PixelRows", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPixelRows)
            Me.columnCenterCol = New Global.System.Data.DataColumn("CenterCol", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCenterCol)
            Me.columnCenterRow = New Global.System.Data.DataColumn("CenterRow", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCenterRow)
            Me.columnTotalGreyVal = New Global.System.Data.DataColumn("TotalGreyVal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalGreyVal)
            Me.columnIlluminance = New Global.System.Data.DataColumn("Illuminance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIlluminance)
            Me.columnLuminancePerGray = New Global.System.Data.DataColumn("LuminancePerGray", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLuminancePerGray)
            Me.columnMaxColor = New Global.System.Data.DataColumn("MaxColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxColor)
            Me.columnCenterColor = New Global.System.Data.DataColumn("CenterColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCenterColor)
            Me.columnExposureMillsec = New Global.System.Data.DataColumn("ExposureMillsec", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExposureMillsec)
            Me.columnVectorX = New Global.System.Data.DataColumn("VectorX", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVectorX)
            Me.columnVectorY = New Global.System.Data.DataColumn("VectorY", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVectorY)
            Me.columnVectorZ = New Global.System.Data.DataColumn("VectorZ", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVectorZ)
            Me.columnScanSortSeq = New Global.System.Data.DataColumn("ScanSortSeq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScanSortSeq)
            Me.columnNonZeroPixelCnt = New Global.System.Data.DataColumn("NonZeroPixelCnt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNonZeroPixelCnt)
            Me.columnImageSize = New Global.System.Data.DataColumn("ImageSize", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageSize)
            Me.columnImageType = New Global.System.Data.DataColumn("ImageType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageType)
            Me.columnImage = New Global.System.Data.DataColumn("Image", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage)
            Me.columnLastChangedDate = New Global.System.Data.DataColumn("LastChangedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastChangedDate)
            Me.columnAzimuthPhysicalDeg = New Global.System.Data.DataColumn("AzimuthPhysicalDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAzimuthPhysicalDeg)
            Me.columnPolarPhysicalDeg = New Global.System.Data.DataColumn("PolarPhysicalDeg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPolarPhysicalDeg)
            Me.columnRotation = New Global.System.Data.DataColumn("Rotation", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRotation)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSourceImageID}, true))
            Me.columnSourceImageID.AutoIncrement = true
            Me.columnSourceImageID.AutoIncrementSeed = -1
            Me.columnSourceImageID.AutoIncrementStep = -1
            Me.columnSourceImageID.AllowDBNull = false
            Me.columnSourceImageID.ReadOnly = true
            Me.columnSourceImageID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSourceImageRow() As SourceImageRow
            Return CType(Me.NewRow,SourceImageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SourceImageRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SourceImageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SourceImageRowChangedEvent) Is Nothing) Then
                RaiseEvent SourceImageRowChanged(Me, New SourceImageRowChangeEvent(CType(e.Row,SourceImageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SourceImageRowChangingEvent) Is Nothing) Then
                RaiseEvent SourceImageRowChanging(Me, New SourceImageRowChangeEvent(CType(e.Row,SourceImageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SourceImageRowDeletedEvent) Is Nothing) Then
                RaiseEvent SourceImageRowDeleted(Me, New SourceImageRowChangeEvent(CType(e.Row,SourceImageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SourceImageRowDeletingEvent) Is Nothing) Then
                RaiseEvent SourceImageRowDeleting(Me, New SourceImageRowChangeEvent(CType(e.Row,SourceImageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveSourceImageRow(ByVal row As SourceImageRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PS6DataSet = New PS6DataSet()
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
            attribute2.FixedValue = "SourceImageDataTable"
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
    Partial Public Class SystemDataTable
        Inherits Global.System.Data.TypedTableBase(Of SystemRow)
        
        Private columnSystemKey As Global.System.Data.DataColumn
        
        Private columnProductID As Global.System.Data.DataColumn
        
        Private columnOriginalSoftwareVer As Global.System.Data.DataColumn
        
        Private columnLastSoftwareVer As Global.System.Data.DataColumn
        
        Private columnDatabaseVer As Global.System.Data.DataColumn
        
        Private columnDatabaseType As Global.System.Data.DataColumn
        
        Private columnLastChangedDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "System"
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
        Public ReadOnly Property SystemKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProductIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OriginalSoftwareVerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriginalSoftwareVer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LastSoftwareVerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastSoftwareVer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DatabaseVerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatabaseVer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DatabaseTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatabaseType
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SystemRow
            Get
                Return CType(Me.Rows(index),SystemRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SystemRowChanging As SystemRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SystemRowChanged As SystemRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SystemRowDeleting As SystemRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SystemRowDeleted As SystemRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSystemRow(ByVal row As SystemRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddSystemRow(ByVal ProductID As Integer, ByVal OriginalSoftwareVer As String, ByVal LastSoftwareVer As String, ByVal DatabaseVer As Integer, ByVal DatabaseType() As Byte, ByVal LastChangedDate As Date) As SystemRow
            Dim rowSystemRow As SystemRow = CType(Me.NewRow,SystemRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ProductID, OriginalSoftwareVer, LastSoftwareVer, DatabaseVer, DatabaseType, LastChangedDate}
            rowSystemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSystemRow)
            Return rowSystemRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBySystemKey(ByVal SystemKey As Integer) As SystemRow
            Return CType(Me.Rows.Find(New Object() {SystemKey}),SystemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SystemDataTable = CType(MyBase.Clone,SystemDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SystemDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSystemKey = MyBase.Columns("SystemKey")
            Me.columnProductID = MyBase.Columns("ProductID")
            Me.columnOriginalSoftwareVer = MyBase.Columns("OriginalSoftwareVer")
            Me.columnLastSoftwareVer = MyBase.Columns("LastSoftwareVer")
            Me.columnDatabaseVer = MyBase.Columns("DatabaseVer")
            Me.columnDatabaseType = MyBase.Columns("DatabaseType")
            Me.columnLastChangedDate = MyBase.Columns("LastChangedDate")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSystemKey = New Global.System.Data.DataColumn("SystemKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemKey)
            Me.columnProductID = New Global.System.Data.DataColumn("ProductID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductID)
            Me.columnOriginalSoftwareVer = New Global.System.Data.DataColumn("OriginalSoftwareVer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginalSoftwareVer)
            Me.columnLastSoftwareVer = New Global.System.Data.DataColumn("LastSoftwareVer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastSoftwareVer)
            Me.columnDatabaseVer = New Global.System.Data.DataColumn("DatabaseVer", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatabaseVer)
            Me.columnDatabaseType = New Global.System.Data.DataColumn("DatabaseType", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatabaseType)
            Me.columnLastChangedDate = New Global.System.Data.DataColumn("LastChangedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastChangedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSystemKey}, true))
            Me.columnSystemKey.AutoIncrement = true
            Me.columnSystemKey.AutoIncrementSeed = -1
            Me.columnSystemKey.AutoIncrementStep = -1
            Me.columnSystemKey.AllowDBNull = false
            Me.columnSystemKey.ReadOnly = true
            Me.columnSystemKey.Unique = true
            Me.columnOriginalSoftwareVer.MaxLength = 15
            Me.columnLastSoftwareVer.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSystemRow() As SystemRow
            Return CType(Me.NewRow,SystemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SystemRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SystemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SystemRowChangedEvent) Is Nothing) Then
                RaiseEvent SystemRowChanged(Me, New SystemRowChangeEvent(CType(e.Row,SystemRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SystemRowChangingEvent) Is Nothing) Then
                RaiseEvent SystemRowChanging(Me, New SystemRowChangeEvent(CType(e.Row,SystemRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
