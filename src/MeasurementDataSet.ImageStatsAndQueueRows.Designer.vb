Partial Public Class MeasurementDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ImageStatsRow
        Inherits Global.System.Data.DataRow
        
        Private tableImageStats As ImageStatsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FilterPositionNDDescr() As String
            Get
                Try 
                    Return CType(Me(Me.tableImageStats.FilterPositionNDDescrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilterPositionNDDescr' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImageStats.FilterPositionNDDescrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExposureMillsec() As Single
            Get
                Try 
                    Return CType(Me(Me.tableImageStats.ExposureMillsecColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExposureMillsec' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImageStats.ExposureMillsecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Histogram() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableImageStats.HistogramColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Histogram' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImageStats.HistogramColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LastChangedDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableImageStats.LastChangedDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastChangedDate' in table 'ImageStats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImageStats.LastChangedDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMeasurementIDNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.MeasurementIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMeasurementIDNull()
            Me(Me.tableImageStats.MeasurementIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFilterPositionNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.FilterPositionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFilterPositionNull()
            Me(Me.tableImageStats.FilterPositionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFilterPositionDescrNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.FilterPositionDescrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFilterPositionDescrNull()
            Me(Me.tableImageStats.FilterPositionDescrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFilterPositionNDNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.FilterPositionNDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFilterPositionNDNull()
            Me(Me.tableImageStats.FilterPositionNDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFilterPositionNDDescrNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.FilterPositionNDDescrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFilterPositionNDDescrNull()
            Me(Me.tableImageStats.FilterPositionNDDescrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsExposureMillsecNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.ExposureMillsecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetExposureMillsecNull()
            Me(Me.tableImageStats.ExposureMillsecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHistogramNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.HistogramColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHistogramNull()
            Me(Me.tableImageStats.HistogramColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLastChangedDateNull() As Boolean
            Return Me.IsNull(Me.tableImageStats.LastChangedDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLastChangedDateNull()
            Me(Me.tableImageStats.LastChangedDateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MeasurementQueueRow
        Inherits Global.System.Data.DataRow
        
        Private tableMeasurementQueue As MeasurementQueueDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMeasurementQueue = CType(Me.Table,MeasurementQueueDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MeasurementQueueID() As Integer
            Get
                Return CType(Me(Me.tableMeasurementQueue.MeasurementQueueIDColumn),Integer)
            End Get
            Set
                Me(Me.tableMeasurementQueue.MeasurementQueueIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AzimuthAngleDeg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.AzimuthAngleDegColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AzimuthAngleDeg' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.AzimuthAngleDegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PolarAngleDeg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.PolarAngleDegColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PolarAngleDeg' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.PolarAngleDegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AzimuthPhysicalDeg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.AzimuthPhysicalDegColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AzimuthPhysicalDeg' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.AzimuthPhysicalDegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PolarPhysicalDeg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.PolarPhysicalDegColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PolarPhysicalDeg' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.PolarPhysicalDegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RotationFlag() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.RotationFlagColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RotationFlag' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.RotationFlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ScanSortSeq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.ScanSortSeqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ScanSortSeq' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.ScanSortSeqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MeasurementID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.MeasurementIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MeasurementID' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.MeasurementIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Intensity() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.IntensityColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Intensity' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.IntensityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxGrayValue() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.MaxGrayValueColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxGrayValue' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.MaxGrayValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MeasurementDateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.MeasurementDateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MeasurementDateTime' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.MeasurementDateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxGrayX() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.MaxGrayXColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxGrayX' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.MaxGrayXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxGrayY() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.MaxGrayYColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxGrayY' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.MaxGrayYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxGrayZ() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.MaxGrayZColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxGrayZ' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.MaxGrayZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxGray0() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.MaxGray0Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxGray0' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.MaxGray0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxGray4() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.MaxGray4Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxGray4' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.MaxGray4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxGray5() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.MaxGray5Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxGray5' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.MaxGray5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxGray6() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMeasurementQueue.MaxGray6Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxGray6' in table 'MeasurementQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMeasurementQueue.MaxGray6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAzimuthAngleDegNull() As Boolean
            Return Me.IsNull(Me.tableMeasurementQueue.AzimuthAngleDegColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAzimuthAngleDegNull()
            Me(Me.tableMeasurementQueue.AzimuthAngleDegColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPolarAngleDegNull() As Boolean
            Return Me.IsNull(Me.tableMeasurementQueue.PolarAngleDegColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPolarAngleDegNull()
            Me(Me.tableMeasurementQueue.PolarAngleDegColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAzimuthPhysicalDegNull() As Boolean
            Return Me.IsNull(Me.tableMeasurementQueue.AzimuthPhysicalDegColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAzimuthPhysicalDegNull()
            Me(Me.tableMeasurementQueue.AzimuthPhysicalDegColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPolarPhysicalDegNull() As Boolean
            Return Me.IsNull(Me.tableMeasurementQueue.PolarPhysicalDegColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPolarPhysicalDegNull()
            Me(Me.tableMeasurementQueue.PolarPhysicalDegColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRotationFlagNull() As Boolean
            Return Me.IsNull(Me.tableMeasurementQueue.RotationFlagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRotationFlagNull()
            Me(Me.tableMeasurementQueue.RotationFlagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsScanSortSeqNull() As Boolean
            Return Me.IsNull(Me.tableMeasurementQueue.ScanSortSeqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetScanSortSeqNull()
            Me(Me.tableMeasurementQueue.ScanSortSeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMeasurementIDNull() As Boolean
            Return Me.IsNull(Me.tableMeasurementQueue.MeasurementIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMeasurementIDNull()
            Me(Me.tableMeasurementQueue.MeasurementIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIntensityNull() As Boolean
            Return Me.IsNull(Me.tableMeasurementQueue.IntensityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIntensityNull()
            Me(Me.tableMeasurementQueue.IntensityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMaxGrayValueNull() As Boolean
            Return Me.IsNull(Me.tableMeasurementQueue.MaxGrayValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMaxGrayValueNull()
            Me(Me.tableMeasurementQueue.MaxGrayValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMeasurementDateTimeNull() As Boolean
            Return Me.IsNull(Me.tableMeasurementQueue.MeasurementDateTimeColumn)
        End Function
        
    End Class
    
End Class
