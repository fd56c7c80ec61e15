' Gives typed access to the rows of a DataSet that holds images, per-image statistics and
' measurements, and builds the XML schema type for the system key table. Each row class stores its
' owning typed table when it is built, and its properties read and write cells through that
' table's column objects. A nullable column throws StrongTypingException when read while it holds
' DBNull, so callers test IsXxxNull first, and SetXxxNull stores DBNull. GetTypedTableSchema
' returns a complex type made of wildcard elements and fixed attributes, and it adds the dataset
' schema to the caller's schema set unless an identical serialized copy is already there.
Imports System.IO
Imports System.Xml.Schema
Imports System.Data.SqlServerCe

Partial Public Class LordeLio7DataSet
    Inherits DataSet

    Partial Public Class SystemKeyDataTable
        Inherits TypedTableBase(Of SystemKeyRow)

        ''' <summary>
        ''' Builds the schema type that XML serialization uses for this table, and registers the
        ''' dataset schema in xs as a side effect; the returned type is the same whether or not a
        ''' schema is added.
        ''' </summary>
        Public Shared Function GetTypedTableSchema(ByVal xs As XmlSchemaSet) As XmlSchemaComplexType
            Dim type As XmlSchemaComplexType = New XmlSchemaComplexType()
            Dim sequence As XmlSchemaSequence = New XmlSchemaSequence()
            ' A new dataset instance supplies both the namespace for the fixed attribute and the
            ' full schema that may be added to xs.
            Dim ds As LordeLio7DataSet = New LordeLio7DataSet()
            ' The first wildcard accepts any number of elements from the XSD namespace, zero
            ' included, and validates them laxly, so inline schema content can appear.
            Dim any1 As XmlSchemaAny = New XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard needs at least one diffgram element; MaxOccurs keeps its default
            ' of one.
            Dim any2 As XmlSchemaAny = New XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Fixed attributes record the dataset namespace and the table type name, so a reader
            ' can tell which typed table the content belongs to.
            Dim attribute1 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SystemKeyDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The whole dataset schema goes to xs, not a fragment for this table alone.
            Dim dsSchema As XmlSchema = ds.GetSchemaSerializable()
            ' A comparison is only needed when xs already holds schemas under the same target
            ' namespace; otherwise control goes straight to the Add below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' s1 holds the dataset schema, written once; s2 is reused for each candidate
                ' schema already in the set.
                Dim s1 As MemoryStream = New MemoryStream()
                Dim s2 As MemoryStream = New MemoryStream()
                Try
                    Dim schema As XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator()
                    Do While schemas.MoveNext()
                        schema = CType(schemas.Current, XmlSchema)
                        ' Truncating s2 before each write keeps bytes from a longer earlier
                        ' candidate out of the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Comparing lengths first skips the byte loop for candidates that cannot
                        ' match; for example, a 1200-byte candidate against a 1180-byte dataset
                        ' schema is rejected here.
                        If (s1.Length = s2.Length) Then
                            ' Both streams are rewound because the writes left them positioned at
                            ' the end.
                            s1.Position = 0
                            s2.Position = 0
                            ' The loop has an empty body; its condition reads one byte from each
                            ' stream per pass and stops at the end of s1 or at a byte pair that
                            ' differs.
                            Do While ((s1.Position <> s1.Length) AndAlso (s1.ReadByte() = s2.ReadByte()))
                            Loop
                            ' When s1 has been read to its end, the candidate counts as the same
                            ' schema, and the method returns without adding a second copy to xs.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                    Loop
                Finally
                    ' The Finally block closes both streams on the early return and also when
                    ' writing or reading throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' This point is reached when the namespace is new or when no candidate compared equal,
            ' so the dataset schema is added to xs.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    ''' <summary>
    ''' Typed row for the Image table; each property maps to one column of ImageDataTable.
    ''' </summary>
    Public Class ImageRow
        Inherits DataRow

        ''' <summary>
        ''' Owning table, kept so that every accessor can reach its column objects without casting
        ''' Me.Table each time.
        ''' </summary>
        Private tableImage As ImageDataTable

        ''' <summary>
        ''' The table passes the builder when it creates a row, so Me.Table is already an
        ''' ImageDataTable here and the cast succeeds.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableImage = CType(Me.Table, ImageDataTable)
        End Sub

        ''' <summary>
        ''' This getter has no Try, so a DBNull in this column comes out as a plain
        ''' InvalidCastException and not as StrongTypingException.
        ''' </summary>
        Public Property ImageID() As Integer
            Get
                Return CType(Me(Me.tableImage.ImageIDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableImage.ImageIDColumn) = value
            End Set
        End Property

        Public Property MeasurementID() As Integer
            Get
                ' Converting DBNull to Integer throws InvalidCastException, and the Catch turns it
                ' into a StrongTypingException that names the column and table and keeps the
                ' original as the inner exception.
                Try
                    Return CType(Me(Me.tableImage.MeasurementIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MeasurementID' in table 'Image' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' Writes go through the DataRow indexer, so the table's column rules and change
                ' tracking apply to them.
                Me(Me.tableImage.MeasurementIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ImageNbr is stored as a Short, so values beyond that type's range cannot be assigned
        ''' through this property.
        ''' </summary>
        Public Property ImageNbr() As Short
            Get
                Try
                    Return CType(Me(Me.tableImage.ImageNbrColumn), Short)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ImageNbr' in table 'Image' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tableImage.ImageNbrColumn) = value
            End Set
        End Property

        Public Property OriginalImageSize() As Integer
            Get
                Try
                    Return CType(Me(Me.tableImage.OriginalImageSizeColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OriginalImageSize' in table 'Image' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableImage.OriginalImageSizeColumn) = value
            End Set
        End Property

        Public Property ImageSize() As Integer
            Get
                Try
                    Return CType(Me(Me.tableImage.ImageSizeColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ImageSize' in table 'Image' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableImage.ImageSizeColumn) = value
            End Set
        End Property

        Public Property ImageType() As Integer
            Get
                Try
                    Return CType(Me(Me.tableImage.ImageTypeColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ImageType' in table 'Image' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableImage.ImageTypeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter hands back the array held in the cell, and the setter stores the array it is
        ''' given; SetImageNull is the way to clear the cell.
        ''' </summary>
        Public Property Image() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableImage.ImageColumn), Byte())
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Image' in table 'Image' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableImage.ImageColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same DBNull guard as the other nullable columns, with the value typed as Double.
        ''' </summary>
        Public Property Tristimulus() As Double
            Get
                Try
                    Return CType(Me(Me.tableImage.TristimulusColumn), Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Tristimulus' in table 'Image' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableImage.TristimulusColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes the cell as a Date, with the same DBNull guard as the other nullable
        ''' getters.
        ''' </summary>
        Public Property LastChangedDate() As Date
            Get
                Try
                    Return CType(Me(Me.tableImage.LastChangedDateColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LastChangedDate' in table 'Image' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableImage.LastChangedDateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Call this before MeasurementID, because reading that property while the cell holds
        ''' DBNull throws.
        ''' </summary>
        Public Function IsMeasurementIDNull() As Boolean
            Return Me.IsNull(Me.tableImage.MeasurementIDColumn)
        End Function

        ''' <summary>
        ''' Storing DBNull is the only way to clear the value through this class, since the typed
        ''' setter takes only an Integer.
        ''' </summary>
        Public Sub SetMeasurementIDNull()
            Me(Me.tableImage.MeasurementIDColumn) = System.Convert.DBNull
        End Sub

        Public Function IsImageNbrNull() As Boolean
            Return Me.IsNull(Me.tableImage.ImageNbrColumn)
        End Function

        Public Sub SetImageNbrNull()
            Me(Me.tableImage.ImageNbrColumn) = System.Convert.DBNull
        End Sub

        Public Function IsOriginalImageSizeNull() As Boolean
            Return Me.IsNull(Me.tableImage.OriginalImageSizeColumn)
        End Function

        Public Sub SetOriginalImageSizeNull()
            Me(Me.tableImage.OriginalImageSizeColumn) = System.Convert.DBNull
        End Sub

        Public Function IsImageSizeNull() As Boolean
            Return Me.IsNull(Me.tableImage.ImageSizeColumn)
        End Function

        Public Sub SetImageSizeNull()
            Me(Me.tableImage.ImageSizeColumn) = System.Convert.DBNull
        End Sub

        Public Function IsImageTypeNull() As Boolean
            Return Me.IsNull(Me.tableImage.ImageTypeColumn)
        End Function

        Public Sub SetImageTypeNull()
            Me(Me.tableImage.ImageTypeColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tells a missing image apart from a stored one before the Image getter is called.
        ''' </summary>
        Public Function IsImageNull() As Boolean
            Return Me.IsNull(Me.tableImage.ImageColumn)
        End Function

        Public Sub SetImageNull()
            Me(Me.tableImage.ImageColumn) = System.Convert.DBNull
        End Sub

        Public Function IsTristimulusNull() As Boolean
            Return Me.IsNull(Me.tableImage.TristimulusColumn)
        End Function

        Public Sub SetTristimulusNull()
            Me(Me.tableImage.TristimulusColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Each IsXxxNull / SetXxxNull pair works on the same column object as its property, so a
        ''' cell that SetXxxNull cleared reads back as null here.
        ''' </summary>
        Public Function IsLastChangedDateNull() As Boolean
            Return Me.IsNull(Me.tableImage.LastChangedDateColumn)
        End Function

        Public Sub SetLastChangedDateNull()
            Me(Me.tableImage.LastChangedDateColumn) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Typed row for the ImageStats table, built on the same pattern as ImageRow but with its own
    ''' set of columns.
    ''' </summary>
    Public Class ImageStatsRow
        Inherits DataRow

        ''' <summary>
        ''' Cached ImageStatsDataTable, assigned once in the constructor and used by every accessor
        ''' below.
        ''' </summary>
        Private tableImageStats As ImageStatsDataTable

        ''' <summary>
        ''' The cast relies on the row being created by an ImageStatsDataTable; any other owning
        ''' table type would make it throw.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableImageStats = CType(Me.Table, ImageStatsDataTable)
        End Sub

        ''' <summary>
        ''' Like ImageID, this getter has no DBNull guard, so a null here surfaces as
        ''' InvalidCastException.
        ''' </summary>
        Public Property ImageStatsID() As Integer
            Get
                Return CType(Me(Me.tableImageStats.ImageStatsIDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableImageStats.ImageStatsIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' MeasurementID appears in both ImageStats and Image, and is nullable in each.
        ''' </summary>
        Public Property MeasurementID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableImageStats.MeasurementIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MeasurementID' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableImageStats.MeasurementIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' FilterPosition is a Short column; on a read of DBNull it throws StrongTypingException.
        ''' </summary>
        Public Property FilterPosition() As Short
            Get
                Try
                    Return CType(Me(Me.tableImageStats.FilterPositionColumn), Short)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'FilterPosition' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tableImageStats.FilterPositionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' TotalGrayVal is read back as a Double; a null cell throws StrongTypingException, so
        ''' check IsTotalGrayValNull first.
        ''' </summary>
        Public Property TotalGrayVal() As Double
            Get
                Try
                    Return CType(Me(Me.tableImageStats.TotalGrayValColumn), Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TotalGrayVal' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableImageStats.TotalGrayValColumn) = value
            End Set
        End Property

        Public Property CenterColor() As Integer
            Get
                Try
                    Return CType(Me(Me.tableImageStats.CenterColorColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CenterColor' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableImageStats.CenterColorColumn) = value
            End Set
        End Property

        Public Property MaxColor() As Integer
            Get
                Try
                    Return CType(Me(Me.tableImageStats.MaxColorColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MaxColor' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableImageStats.MaxColorColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ExposureMillsec holds an Integer and follows the same null rules as the other columns in
        ''' this row.
        ''' </summary>
        Public Property ExposureMillsec() As Integer
            Get
                Try
                    Return CType(Me(Me.tableImageStats.ExposureMillsecColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ExposureMillsec' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableImageStats.ExposureMillsecColumn) = value
            End Set
        End Property

        Public Property LastChangedDate() As Date
            Get
                Try
                    Return CType(Me(Me.tableImageStats.LastChangedDateColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LastChangedDate' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableImageStats.LastChangedDateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guards the MeasurementID getter; it returns True while the cell holds DBNull.
        ''' </summary>
        Public Function IsMeasurementIDNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.MeasurementIDColumn)
        End Function

        Public Sub SetMeasurementIDNull()
            Me(Me.tableImageStats.MeasurementIDColumn) = System.Convert.DBNull
        End Sub

        Public Function IsFilterPositionNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.FilterPositionColumn)
        End Function

        Public Sub SetFilterPositionNull()
            Me(Me.tableImageStats.FilterPositionColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Test this before TotalGrayVal so that a stats row without a value can be skipped rather
        ''' than caught.
        ''' </summary>
        Public Function IsTotalGrayValNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.TotalGrayValColumn)
        End Function

        Public Sub SetTotalGrayValNull()
            Me(Me.tableImageStats.TotalGrayValColumn) = System.Convert.DBNull
        End Sub

        Public Function IsCenterColorNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.CenterColorColumn)
        End Function

        Public Sub SetCenterColorNull()
            Me(Me.tableImageStats.CenterColorColumn) = System.Convert.DBNull
        End Sub

        Public Function IsMaxColorNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.MaxColorColumn)
        End Function

        Public Sub SetMaxColorNull()
            Me(Me.tableImageStats.MaxColorColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Pairs with SetExposureMillsecNull; both work on the same column object as the
        ''' ExposureMillsec property.
        ''' </summary>
        Public Function IsExposureMillsecNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.ExposureMillsecColumn)
        End Function

        Public Sub SetExposureMillsecNull()
            Me(Me.tableImageStats.ExposureMillsecColumn) = System.Convert.DBNull
        End Sub

        Public Function IsLastChangedDateNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.LastChangedDateColumn)
        End Function

        ''' <summary>
        ''' Clears LastChangedDate; a later read of that property throws until a Date is assigned
        ''' again.
        ''' </summary>
        Public Sub SetLastChangedDateNull()
            Me(Me.tableImageStats.LastChangedDateColumn) = System.Convert.DBNull
        End Sub
    End Class

    Partial Public Class MeasurementRow
        Inherits DataRow

        ''' <summary>
        ''' MeasurementRow is partial, and this constructor assigns its tableMeasurement field,
        ''' which every property below reads.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableMeasurement = CType(Me.Table, MeasurementDataTable)
        End Sub

        ''' <summary>
        ''' The key column has no DBNull guard, matching the ID properties of the other row classes.
        ''' </summary>
        Public Property MeasurementID() As Integer
            Get
                Return CType(Me(Me.tableMeasurement.MeasurementIDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMeasurement.MeasurementIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Units is a Short column; reading it while it is DBNull throws StrongTypingException.
        ''' </summary>
        Public Property Units() As Short
            Get
                Try
                    Return CType(Me(Me.tableMeasurement.UnitsColumn), Short)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Units' in table 'Measurement' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tableMeasurement.UnitsColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' LightType holds an Integer, and its getter reports DBNull the same way as the columns
        ''' above.
        ''' </summary>
        Public Property LightType() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMeasurement.LightTypeColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LightType' in table 'Measurement' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMeasurement.LightTypeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' LightContentType is stored as a Short, separate from the Integer LightType column.
        ''' </summary>
        Public Property LightContentType() As Short
            Get
                Try
                    Return CType(Me(Me.tableMeasurement.LightContentTypeColumn), Short)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LightContentType' in table 'Measurement' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Short)
                ' Assigning through the indexer marks the row as modified, if it was unchanged,
                ' like every other setter in this document.
                Me(Me.tableMeasurement.LightContentTypeColumn) = value
            End Set
        End Property
    End Class
End Class
