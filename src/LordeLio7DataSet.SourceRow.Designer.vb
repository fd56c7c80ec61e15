Partial Public Class LordeLio7DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SourceRow
        Inherits Global.System.Data.DataRow
        
        Private tableSource As SourceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MfgRatedLumens() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.MfgRatedLumensColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MfgRatedLumens' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.MfgRatedLumensColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CalcLumens() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.CalcLumensColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CalcLumens' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.CalcLumensColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MfgRatedWatts() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.MfgRatedWattsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MfgRatedWatts' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.MfgRatedWattsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PolarMinDeg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.PolarMinDegColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PolarMinDeg' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.PolarMinDegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PolarMaxDeg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.PolarMaxDegColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PolarMaxDeg' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.PolarMaxDegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PolarIncrementDeg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.PolarIncrementDegColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PolarIncrementDeg' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.PolarIncrementDegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AzimuthMinDeg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.AzimuthMinDegColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AzimuthMinDeg' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.AzimuthMinDegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AzimuthMaxDeg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.AzimuthMaxDegColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AzimuthMaxDeg' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.AzimuthMaxDegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AzimuthIncrementDeg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.AzimuthIncrementDegColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AzimuthIncrementDeg' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.AzimuthIncrementDegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ConstantIncrement() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSource.ConstantIncrementColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConstantIncrement' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.ConstantIncrementColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CoordSystem() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSource.CoordSystemColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CoordSystem' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.CoordSystemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SymetricalFlg() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSource.SymetricalFlgColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SymetricalFlg' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.SymetricalFlgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReverseAzimuthFlg() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSource.ReverseAzimuthFlgColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReverseAzimuthFlg' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.ReverseAzimuthFlgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ScanOrder() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSource.ScanOrderColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ScanOrder' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.ScanOrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LensSetName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSource.LensSetNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LensSetName' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.LensSetNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CameraDistanceMM() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.CameraDistanceMMColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CameraDistanceMM' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.CameraDistanceMMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DisplayZOffset() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.DisplayZOffsetColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisplayZOffset' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.DisplayZOffsetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PhotometerUsed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSource.PhotometerUsedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PhotometerUsed' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.PhotometerUsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PhotometerDistance() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.PhotometerDistanceColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PhotometerDistance' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.PhotometerDistanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PixelsPerMeterX() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.PixelsPerMeterXColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PixelsPerMeterX' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.PixelsPerMeterXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PixelsPerMeterY() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.PixelsPerMeterYColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PixelsPerMeterY' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.PixelsPerMeterYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OriginalPixelsCols() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSource.OriginalPixelsColsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OriginalPixelsCols' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.OriginalPixelsColsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OriginalPixelsRows() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSource.OriginalPixelsRowsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OriginalPixelsRows' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.OriginalPixelsRowsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CursorPixelCol() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSource.CursorPixelColColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursorPixelCol' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.CursorPixelColColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CursorPixelRow() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSource.CursorPixelRowColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursorPixelRow' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.CursorPixelRowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StrobeFlg() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSource.StrobeFlgColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StrobeFlg' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.StrobeFlgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PictureQuality() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSource.PictureQualityColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PictureQuality' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.PictureQualityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableSource.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Wattage() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSource.WattageColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wattage' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.WattageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AgeHours() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSource.AgeHoursColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgeHours' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.AgeHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModelNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableSource.ModelNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModelNumber' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.ModelNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SerialNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableSource.SerialNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNumber' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.SerialNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Current() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.CurrentColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Current' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.CurrentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Voltage() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSource.VoltageColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Voltage' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.VoltageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Units() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSource.UnitsColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Units' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.UnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LightType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSource.LightTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LightType' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.LightTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LightContentType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSource.LightContentTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LightContentType' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.LightContentTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LightContentUnit() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSource.LightContentUnitColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LightContentUnit' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.LightContentUnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GoniOrientation() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableSource.GoniOrientationColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GoniOrientation' in table 'Source' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSource.GoniOrientationColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
