Namespace LordeLio7DataSetTableAdapters
    
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.ComponentModel.DataObjectAttribute(true),  _
     System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class MeasurementTableAdapter
        Inherits System.ComponentModel.Component
        
        Private WithEvents _adapter As System.Data.SqlServerCe.SqlCeDataAdapter
        
        Private _connection As System.Data.SqlServerCe.SqlCeConnection
        
        Private _transaction As System.Data.SqlServerCe.SqlCeTransaction
        
        Private _commandCollection() As System.Data.SqlServerCe.SqlCeCommand
        
        Private _clearBeforeFill As Boolean
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As System.Data.SqlServerCe.SqlCeDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As System.Data.SqlServerCe.SqlCeConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),System.Data.SqlServerCe.SqlCeCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As System.Data.SqlServerCe.SqlCeTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As System.Data.SqlServerCe.SqlCeCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New System.Data.SqlServerCe.SqlCeDataAdapter()
            Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Measurement"
            tableMapping.ColumnMappings.Add("MeasurementID", "MeasurementID")
            tableMapping.ColumnMappings.Add("Units", "Units")
            tableMapping.ColumnMappings.Add("LightType", "LightType")
            tableMapping.ColumnMappings.Add("LightContentType", "LightContentType")
            tableMapping.ColumnMappings.Add("LightContentUnit", "LightContentUnit")
            tableMapping.ColumnMappings.Add("PixelCols", "PixelCols")
            tableMapping.ColumnMappings.Add("PixelRows", "PixelRows")
            tableMapping.ColumnMappings.Add("CenterCol", "CenterCol")
            tableMapping.ColumnMappings.Add("CenterRow", "CenterRow")
            tableMapping.ColumnMappings.Add("PelsPerMeterX", "PelsPerMeterX")
            tableMapping.ColumnMappings.Add("PelsPerMeterY", "PelsPerMeterY")
            tableMapping.ColumnMappings.Add("CameraBlackLevel", "CameraBlackLevel")
            tableMapping.ColumnMappings.Add("HorzBinLevel", "HorzBinLevel")
            tableMapping.ColumnMappings.Add("VertBinLevel", "VertBinLevel")
            tableMapping.ColumnMappings.Add("ImageAvg", "ImageAvg")
            tableMapping.ColumnMappings.Add("FactorX1", "FactorX1")
            tableMapping.ColumnMappings.Add("FactorX2", "FactorX2")
            tableMapping.ColumnMappings.Add("FactorX3", "FactorX3")
            tableMapping.ColumnMappings.Add("FactorX4", "FactorX4")
            tableMapping.ColumnMappings.Add("FactorX5", "FactorX5")
            tableMapping.ColumnMappings.Add("FactorX6", "FactorX6")
            tableMapping.ColumnMappings.Add("FactorY1", "FactorY1")
            tableMapping.ColumnMappings.Add("FactorY2", "FactorY2")
            tableMapping.ColumnMappings.Add("FactorY3", "FactorY3")
            tableMapping.ColumnMappings.Add("FactorY4", "FactorY4")
            tableMapping.ColumnMappings.Add("FactorY5", "FactorY5")
            tableMapping.ColumnMappings.Add("FactorY6", "FactorY6")
            tableMapping.ColumnMappings.Add("FactorZ1", "FactorZ1")
            tableMapping.ColumnMappings.Add("FactorZ2", "FactorZ2")
            tableMapping.ColumnMappings.Add("FactorZ3", "FactorZ3")
            tableMapping.ColumnMappings.Add("FactorZ4", "FactorZ4")
            tableMapping.ColumnMappings.Add("FactorZ5", "FactorZ5")
            tableMapping.ColumnMappings.Add("FactorZ6", "FactorZ6")
            tableMapping.ColumnMappings.Add("Notes", "Notes")
            tableMapping.ColumnMappings.Add("MeasurementDateTime", "MeasurementDateTime")
            tableMapping.ColumnMappings.Add("CalibrationID", "CalibrationID")
            tableMapping.ColumnMappings.Add("LastChangedDate", "LastChangedDate")
            tableMapping.ColumnMappings.Add("FourColorLum", "FourColorLum")
            tableMapping.ColumnMappings.Add("ImageFormat", "ImageFormat")
            tableMapping.ColumnMappings.Add("AzimuthAngleDeg", "AzimuthAngleDeg")
            tableMapping.ColumnMappings.Add("PolarAngleDeg", "PolarAngleDeg")
            tableMapping.ColumnMappings.Add("AzimuthPhysicalDeg", "AzimuthPhysicalDeg")
            tableMapping.ColumnMappings.Add("PolarPhysicalDeg", "PolarPhysicalDeg")
            tableMapping.ColumnMappings.Add("Rotation", "Rotation")
            tableMapping.ColumnMappings.Add("VectorX", "VectorX")
            tableMapping.ColumnMappings.Add("VectorY", "VectorY")
            tableMapping.ColumnMappings.Add("VectorZ", "VectorZ")
            tableMapping.ColumnMappings.Add("ScanSortSeq", "ScanSortSeq")
            tableMapping.ColumnMappings.Add("NonZeroPixelCnt", "NonZeroPixelCnt")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New System.Data.SqlServerCe.SqlCeCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Measurement] WHERE (([MeasurementID] = @p1))"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p1", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementID", System.Data.DataRowVersion.Original, Nothing))
            Me._adapter.InsertCommand = New System.Data.SqlServerCe.SqlCeCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Measurement] ([Units], [LightType], [LightContentType], [LightConten"& _ 
                "tUnit], [PixelCols], [PixelRows], [CenterCol], [CenterRow], [PelsPerMeterX], [Pe"& _ 
                "lsPerMeterY], [CameraBlackLevel], [HorzBinLevel], [VertBinLevel], [ImageAvg], [F"& _ 
                "actorX1], [FactorX2], [FactorX3], [FactorX4], [FactorX5], [FactorX6], [FactorY1]"& _ 
                ", [FactorY2], [FactorY3], [FactorY4], [FactorY5], [FactorY6], [FactorZ1], [Facto"& _ 
                "rZ2], [FactorZ3], [FactorZ4], [FactorZ5], [FactorZ6], [Notes], [MeasurementDateT"& _ 
                "ime], [CalibrationID], [LastChangedDate], [FourColorLum], [ImageFormat], [Azimuth"& _ 
                "AngleDeg], [PolarAngleDeg], [AzimuthPhysicalDeg], [PolarPhysicalDeg], [Rotation]"& _ 
                ", [VectorX], [VectorY], [VectorZ], [ScanSortSeq], [NonZeroPixelCnt]) VALUES (@p1"& _ 
                ", @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p1"& _ 
                "6, @p17, @p18, @p19, @p20, @p21, @p22, @p23, @p24, @p25, @p26, @p27, @p28, @p29,"& _ 
                " @p30, @p31, @p32, @p33, @p34, @p35, @p36, @p37, @p38, @p39, @p40, @p41, @p42, @"& _ 
                "p43, @p44, @p45, @p46, @p47, @p48)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p1", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Units", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p2", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "LightType", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p3", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "LightContentType", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p4", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "LightContentUnit", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p5", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PixelCols", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p6", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PixelRows", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p7", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CenterCol", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p8", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CenterRow", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p9", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PelsPerMeterX", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p10", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PelsPerMeterY", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p11", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CameraBlackLevel", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p12", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "HorzBinLevel", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p13", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VertBinLevel", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p14", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "ImageAvg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p15", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorX1", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p16", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorX2", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p17", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorX3", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p18", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorX4", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p19", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorX5", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p20", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorX6", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p21", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorY1", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p22", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorY2", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p23", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorY3", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p24", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorY4", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p25", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorY5", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p26", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorY6", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p27", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorZ1", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p28", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorZ2", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p29", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorZ3", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p30", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorZ4", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p31", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorZ5", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p32", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorZ6", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p33", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Notes", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p34", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementDateTime", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p35", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CalibrationID", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p36", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "LastChangedDate", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p37", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FourColorLum", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p38", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "ImageFormat", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p39", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "AzimuthAngleDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p40", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PolarAngleDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p41", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "AzimuthPhysicalDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p42", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PolarPhysicalDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p43", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Rotation", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p44", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VectorX", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p45", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VectorY", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p46", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VectorZ", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p47", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "ScanSortSeq", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p48", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NonZeroPixelCnt", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand = New System.Data.SqlServerCe.SqlCeCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Measurement] SET [Units] = @p1, [LightType] = @p2, [LightContentType] = @"& _ 
                "p3, [LightContentUnit] = @p4, [PixelCols] = @p5, [PixelRows] = @p6, [CenterCol] "& _ 
                "= @p7, [CenterRow] = @p8, [PelsPerMeterX] = @p9, [PelsPerMeterY] = @p10, [CameraB"& _ 
                "lackLevel] = @p11, [HorzBinLevel] = @p12, [VertBinLevel] = @p13, [ImageAvg] = @p"& _ 
                "14, [FactorX1] = @p15, [FactorX2] = @p16, [FactorX3] = @p17, [FactorX4] = @p18, "& _ 
                "[FactorX5] = @p19, [FactorX6] = @p20, [FactorY1] = @p21, [FactorY2] = @p22, [Fac"& _ 
                "torY3] = @p23, [FactorY4] = @p24, [FactorY5] = @p25, [FactorY6] = @p26, [FactorZ"& _ 
                "1] = @p27, [FactorZ2] = @p28, [FactorZ3] = @p29, [FactorZ4] = @p30, [FactorZ5] "& _ 
                "= @p31, [FactorZ6] = @p32, [Notes] = @p33, [MeasurementDateTime] = @p34, [Calibr"& _ 
                "ationID] = @p35, [LastChangedDate] = @p36, [FourColorLum] = @p37, [ImageFormat] "& _ 
                "= @p38, [AzimuthAngleDeg] = @p39, [PolarAngleDeg] = @p40, [AzimuthPhysicalDeg] = "& _ 
                "@p41, [PolarPhysicalDeg] = @p42, [Rotation] = @p43, [VectorX] = @p44, [VectorY] "& _ 
                "= @p45, [VectorZ] = @p46, [ScanSortSeq] = @p47, [NonZeroPixelCnt] = @p48 WHERE ("& _ 
                "([MeasurementID] = @p49))"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p1", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Units", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p2", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "LightType", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p3", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "LightContentType", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p4", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "LightContentUnit", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p5", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PixelCols", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p6", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PixelRows", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p7", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CenterCol", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p8", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CenterRow", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p9", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PelsPerMeterX", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p10", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PelsPerMeterY", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p11", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CameraBlackLevel", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p12", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "HorzBinLevel", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p13", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VertBinLevel", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p14", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "ImageAvg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p15", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorX1", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p16", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorX2", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p17", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorX3", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p18", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorX4", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p19", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorX5", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p20", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorX6", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p21", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorY1", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p22", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorY2", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p23", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorY3", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p24", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorY4", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p25", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorY5", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p26", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorY6", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p27", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorZ1", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p28", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorZ2", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p29", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorZ3", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p30", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorZ4", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p31", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorZ5", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p32", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FactorZ6", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p33", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Notes", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p34", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementDateTime", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p35", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CalibrationID", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p36", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "LastChangedDate", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p37", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "FourColorLum", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p38", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "ImageFormat", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p39", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "AzimuthAngleDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p40", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PolarAngleDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p41", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "AzimuthPhysicalDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p42", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PolarPhysicalDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p43", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Rotation", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p44", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VectorX", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p45", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VectorY", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p46", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VectorZ", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p47", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "ScanSortSeq", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p48", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NonZeroPixelCnt", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p49", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementID", System.Data.DataRowVersion.Original, Nothing))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New System.Data.SqlServerCe.SqlCeConnection()
            Me._connection.ConnectionString = My.MySettings.Default.LordeLio7ConnectionString
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.SqlServerCe.SqlCeCommand(3) {}
            Me._commandCollection(0) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [MeasurementID], [Units], [LightType], [LightContentType], [LightContentUn"& _ 
                "it], [PixelCols], [PixelRows], [CenterCol], [CenterRow], [PelsPerMeterX], [PelsP"& _ 
                "erMeterY], [CameraBlackLevel], [HorzBinLevel], [VertBinLevel], [ImageAvg], [Fact"& _ 
                "orX1], [FactorX2], [FactorX3], [FactorX4], [FactorX5], [FactorX6], [FactorY1], ["& _ 
                "FactorY2], [FactorY3], [FactorY4], [FactorY5], [FactorY6], [FactorZ1], [FactorZ2"& _ 
                "], [FactorZ3], [FactorZ4], [FactorZ5], [FactorZ6], [Notes], [MeasurementDateTime"& _ 
                "], [CalibrationID], [LastChangedDate], [FourColorLum], [ImageFormat], [AzimuthAn"& _ 
                "gleDeg], [PolarAngleDeg], [AzimuthPhysicalDeg], [PolarPhysicalDeg], [Rotation], ["& _ 
                "VectorX], [VectorY], [VectorZ], [ScanSortSeq], [NonZeroPixelCnt] FROM [Measureme"& _ 
                "nt]"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT     MeasurementID, Units, LightType, LightContentType, LightContentUnit, PixelCols, PixelRows, CenterCol, CenterRow, PelsPerMeterX, PelsPerMeterY, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      HorzBinLevel, VertBinLevel, ImageAvg, FactorX1, FactorX2, FactorX3, FactorX4, FactorX5, FactorX6, FactorY1, FactorY2, FactorY3, FactorY4, FactorY5, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      FactorY6, FactorZ1, FactorZ2, FactorZ3, FactorZ4, FactorZ5, FactorZ6, MeasurementDateTime, CalibrationID, LastChangedDate, FourColorLum, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      ImageFormat, AzimuthAngleDeg, PolarAngleDeg, AzimuthPhysicalDeg, PolarPhysicalDeg, Rotation"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Measurement"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY AzimuthAngleDeg, PolarAngleDeg"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            Me._commandCollection(2) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT     MeasurementID, Units, LightType, LightContentType, LightContentUnit, PixelCols, PixelRows, CenterCol, CenterRow, PelsPerMeterX, PelsPerMeterY, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      CameraBlackLevel, HorzBinLevel, VertBinLevel, ImageAvg, FactorX1, FactorX2, FactorX3, FactorX4, FactorX5, FactorX6, FactorY1, FactorY2, FactorY3, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      FactorY4, FactorY5, FactorY6, FactorZ1, FactorZ2, FactorZ3, FactorZ4, FactorZ5, FactorZ6, Notes, MeasurementDateTime, CalibrationID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      LastChangedDate, FourColorLum, ImageFormat, AzimuthAngleDeg, PolarAngleDeg, AzimuthPhysicalDeg, PolarPhysicalDeg, Rotation, VectorX, VectorY, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      VectorZ, ScanSortSeq, NonZeroPixelCnt"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Measurement"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (MeasurementID = @Param1)"
            Me._commandCollection(2).CommandType = System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@Param1", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementID", System.Data.DataRowVersion.Current, Nothing))
            Me._commandCollection(3) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT     MAX(MeasurementID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Measurement"
            Me._commandCollection(3).CommandType = System.Data.CommandType.Text
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As LordeLio7DataSet.MeasurementDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As LordeLio7DataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As LordeLio7DataSet.MeasurementDataTable = New LordeLio7DataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByBasic(ByVal dataTable As LordeLio7DataSet.MeasurementDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByBasic() As LordeLio7DataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Dim dataTable As LordeLio7DataSet.MeasurementDataTable = New LordeLio7DataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByMeasurementID(ByVal dataTable As LordeLio7DataSet.MeasurementDataTable, ByVal Param1 As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Param1,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByMeasurementID(ByVal Param1 As Integer) As LordeLio7DataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Param1,Integer)
            Dim dataTable As LordeLio7DataSet.MeasurementDataTable = New LordeLio7DataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As LordeLio7DataSet.MeasurementDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As LordeLio7DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "Measurement")
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New System.Data.DataRow() {dataRow})
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal p1 As Integer) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(p1,Integer)
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal p1 As System.Nullable(Of Short), ByVal p2 As System.Nullable(Of Integer), ByVal p3 As System.Nullable(Of Short), ByVal p4 As System.Nullable(Of Short), ByVal p5 As System.Nullable(Of Integer), ByVal p6 As System.Nullable(Of Integer), ByVal p7 As System.Nullable(Of Single), ByVal p8 As System.Nullable(Of Single), ByVal p9 As System.Nullable(Of Single), ByVal p10 As System.Nullable(Of Single), ByVal p11 As System.Nullable(Of Short), ByVal p12 As System.Nullable(Of Short), ByVal p13 As System.Nullable(Of Short), ByVal p14 As System.Nullable(Of Short), ByVal p15 As System.Nullable(Of Single), ByVal p16 As System.Nullable(Of Single), ByVal p17 As System.Nullable(Of Single), ByVal p18 As System.Nullable(Of Single), ByVal p19 As System.Nullable(Of Single), ByVal p20 As System.Nullable(Of Single), ByVal p21 As System.Nullable(Of Single), ByVal p22 As System.Nullable(Of Single), ByVal p23 As System.Nullable(Of Single), ByVal p24 As System.Nullable(Of Single), ByVal p25 As System.Nullable(Of Single), ByVal p26 As System.Nullable(Of Single), ByVal p27 As System.Nullable(Of Single), ByVal p28 As System.Nullable(Of Single), ByVal p29 As System.Nullable(Of Single), ByVal p30 As System.Nullable(Of Single), ByVal p31 As System.Nullable(Of Single), ByVal p32 As System.Nullable(Of Single), ByVal p33 As String, ByVal p34 As System.Nullable(Of Date), ByVal p35 As System.Nullable(Of Integer), ByVal p36 As System.Nullable(Of Date), ByVal p37 As System.Nullable(Of Boolean), ByVal p38 As System.Nullable(Of Short), ByVal p39 As System.Nullable(Of Single), ByVal p40 As System.Nullable(Of Single), ByVal p41 As System.Nullable(Of Single), ByVal p42 As System.Nullable(Of Single), ByVal p43 As System.Nullable(Of Short), ByVal p44 As System.Nullable(Of Double), ByVal p45 As System.Nullable(Of Double), ByVal p46 As System.Nullable(Of Double), ByVal p47 As System.Nullable(Of Integer), ByVal p48 As System.Nullable(Of Integer)) As Integer
            If (p1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(p1.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (p2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(p2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (p3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(p3.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (p4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(p4.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = System.DBNull.Value
            End If
            If (p5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(p5.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = System.DBNull.Value
            End If
            If (p6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(p6.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = System.DBNull.Value
            End If
            If (p7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(p7.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = System.DBNull.Value
            End If
            If (p8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(p8.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = System.DBNull.Value
            End If
            If (p9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(p9.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = System.DBNull.Value
            End If
            If (p10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(p10.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = System.DBNull.Value
            End If
            If (p11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(p11.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = System.DBNull.Value
            End If
            If (p12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(p12.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = System.DBNull.Value
            End If
            If (p13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(p13.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = System.DBNull.Value
            End If
            If (p14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(p14.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = System.DBNull.Value
            End If
            If (p15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(p15.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = System.DBNull.Value
            End If
            If (p16.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(p16.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = System.DBNull.Value
            End If
            If (p17.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(p17.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = System.DBNull.Value
            End If
            If (p18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(p18.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = System.DBNull.Value
            End If
            If (p19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(p19.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = System.DBNull.Value
            End If
            If (p20.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(p20.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = System.DBNull.Value
            End If
            If (p21.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(p21.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = System.DBNull.Value
            End If
            If (p22.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(p22.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = System.DBNull.Value
            End If
            If (p23.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(p23.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = System.DBNull.Value
            End If
            If (p24.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(p24.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = System.DBNull.Value
            End If
            If (p25.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(p25.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = System.DBNull.Value
            End If
            If (p26.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(p26.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = System.DBNull.Value
            End If
            If (p27.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(p27.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = System.DBNull.Value
            End If
            If (p28.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(p28.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = System.DBNull.Value
            End If
            If (p29.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(p29.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = System.DBNull.Value
            End If
            If (p30.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(p30.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = System.DBNull.Value
            End If
            If (p31.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(p31.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = System.DBNull.Value
            End If
            If (p32.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(p32.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = System.DBNull.Value
            End If
            If (p33 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(p33,String)
            End If
            If (p34.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(p34.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = System.DBNull.Value
            End If
            If (p35.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(p35.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = System.DBNull.Value
            End If
            If (p36.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(p36.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = System.DBNull.Value
            End If
            If (p37.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(p37.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = System.DBNull.Value
            End If
            If (p38.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(p38.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = System.DBNull.Value
            End If
            If (p39.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(p39.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = System.DBNull.Value
            End If
            If (p40.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(p40.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = System.DBNull.Value
            End If
            If (p41.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(p41.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = System.DBNull.Value
            End If
            If (p42.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(p42.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = System.DBNull.Value
            End If
            If (p43.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(p43.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = System.DBNull.Value
            End If
            If (p44.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(p44.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = System.DBNull.Value
            End If
            If (p45.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(p45.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = System.DBNull.Value
            End If
            If (p46.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(p46.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = System.DBNull.Value
            End If
            If (p47.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(p47.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = System.DBNull.Value
            End If
            If (p48.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(p48.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = System.DBNull.Value
            End If
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal p1 As System.Nullable(Of Short), ByVal p2 As System.Nullable(Of Integer), ByVal p3 As System.Nullable(Of Short), ByVal p4 As System.Nullable(Of Short), ByVal p5 As System.Nullable(Of Integer), ByVal p6 As System.Nullable(Of Integer), ByVal p7 As System.Nullable(Of Single), ByVal p8 As System.Nullable(Of Single), ByVal p9 As System.Nullable(Of Single), ByVal p10 As System.Nullable(Of Single), ByVal p11 As System.Nullable(Of Short), ByVal p12 As System.Nullable(Of Short), ByVal p13 As System.Nullable(Of Short), ByVal p14 As System.Nullable(Of Short), ByVal p15 As System.Nullable(Of Single), ByVal p16 As System.Nullable(Of Single), ByVal p17 As System.Nullable(Of Single), ByVal p18 As System.Nullable(Of Single), ByVal p19 As System.Nullable(Of Single), ByVal p20 As System.Nullable(Of Single), ByVal p21 As System.Nullable(Of Single), ByVal p22 As System.Nullable(Of Single), ByVal p23 As System.Nullable(Of Single), ByVal p24 As System.Nullable(Of Single), ByVal p25 As System.Nullable(Of Single), ByVal p26 As System.Nullable(Of Single), ByVal p27 As System.Nullable(Of Single), ByVal p28 As System.Nullable(Of Single), ByVal p29 As System.Nullable(Of Single), ByVal p30 As System.Nullable(Of Single), ByVal p31 As System.Nullable(Of Single), ByVal p32 As System.Nullable(Of Single), ByVal p33 As String, ByVal p34 As System.Nullable(Of Date), ByVal p35 As System.Nullable(Of Integer), ByVal p36 As System.Nullable(Of Date), ByVal p37 As System.Nullable(Of Boolean), ByVal p38 As System.Nullable(Of Short), ByVal p39 As System.Nullable(Of Single), ByVal p40 As System.Nullable(Of Single), ByVal p41 As System.Nullable(Of Single), ByVal p42 As System.Nullable(Of Single), ByVal p43 As System.Nullable(Of Short), ByVal p44 As System.Nullable(Of Double), ByVal p45 As System.Nullable(Of Double), ByVal p46 As System.Nullable(Of Double), ByVal p47 As System.Nullable(Of Integer), ByVal p48 As System.Nullable(Of Integer), ByVal p49 As Integer) As Integer
            If (p1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(p1.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (p2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(p2.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (p3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(p3.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (p4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(p4.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = System.DBNull.Value
            End If
            If (p5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(p5.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = System.DBNull.Value
            End If
            If (p6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(p6.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = System.DBNull.Value
            End If
            If (p7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(p7.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = System.DBNull.Value
            End If
            If (p8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(p8.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = System.DBNull.Value
            End If
            If (p9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(p9.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = System.DBNull.Value
            End If
            If (p10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(p10.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = System.DBNull.Value
            End If
            If (p11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(p11.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = System.DBNull.Value
            End If
            If (p12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(p12.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = System.DBNull.Value
            End If
            If (p13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(p13.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = System.DBNull.Value
            End If
            If (p14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(p14.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = System.DBNull.Value
            End If
            If (p15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(p15.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = System.DBNull.Value
            End If
            If (p16.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(p16.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = System.DBNull.Value
            End If
            If (p17.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(p17.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = System.DBNull.Value
            End If
            If (p18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(p18.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = System.DBNull.Value
            End If
            If (p19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(p19.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = System.DBNull.Value
            End If
            If (p20.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(p20.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = System.DBNull.Value
            End If
            If (p21.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(p21.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = System.DBNull.Value
            End If
            If (p22.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(p22.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = System.DBNull.Value
            End If
            If (p23.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(p23.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = System.DBNull.Value
            End If
            If (p24.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(p24.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = System.DBNull.Value
            End If
            If (p25.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(p25.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = System.DBNull.Value
            End If
            If (p26.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(p26.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = System.DBNull.Value
            End If
            If (p27.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(p27.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = System.DBNull.Value
            End If
            If (p28.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(p28.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = System.DBNull.Value
            End If
            If (p29.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(p29.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = System.DBNull.Value
            End If
            If (p30.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(p30.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = System.DBNull.Value
            End If
            If (p31.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(p31.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = System.DBNull.Value
            End If
            If (p32.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(p32.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = System.DBNull.Value
            End If
            If (p33 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(p33,String)
            End If
            If (p34.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(p34.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = System.DBNull.Value
            End If
            If (p35.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(p35.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = System.DBNull.Value
            End If
            If (p36.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(p36.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = System.DBNull.Value
            End If
            If (p37.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(p37.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = System.DBNull.Value
            End If
            If (p38.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(p38.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = System.DBNull.Value
            End If
            If (p39.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(p39.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = System.DBNull.Value
            End If
            If (p40.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(p40.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = System.DBNull.Value
            End If
            If (p41.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(p41.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = System.DBNull.Value
            End If
            If (p42.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(p42.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = System.DBNull.Value
            End If
            If (p43.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(p43.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = System.DBNull.Value
            End If
            If (p44.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(p44.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = System.DBNull.Value
            End If
            If (p45.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(p45.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = System.DBNull.Value
            End If
            If (p46.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(p46.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = System.DBNull.Value
            End If
            If (p47.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(p47.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = System.DBNull.Value
            End If
            If (p48.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(p48.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(48).Value = CType(p49,Integer)
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function GetMeasurementID() As System.Nullable(Of Integer)
            Dim command As System.Data.SqlServerCe.SqlCeCommand = Me.CommandCollection(3)
            Dim previousConnectionState As System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(System.DBNull))) Then
                Return New System.Nullable(Of Integer)()
            Else
                Return New System.Nullable(Of Integer)(CType(returnValue,Integer))
            End If
        End Function
    End Class
    
End Namespace
