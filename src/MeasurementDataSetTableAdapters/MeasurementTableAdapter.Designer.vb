Option Strict Off
Option Explicit On

Namespace MeasurementDataSetTableAdapters

    '''<summary>
    '''Reads and writes the Measurement table of an RS8 source model. Every query the engine runs on the table is one command of CommandCollection.
    '''</summary>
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
            tableMapping.ColumnMappings.Add("MeasurementDesc", "MeasurementDesc")
            tableMapping.ColumnMappings.Add("Catagory", "Catagory")
            tableMapping.ColumnMappings.Add("DistanceUnit", "DistanceUnit")
            tableMapping.ColumnMappings.Add("SpectralResponse", "SpectralResponse")
            tableMapping.ColumnMappings.Add("PhotometricTerm", "PhotometricTerm")
            tableMapping.ColumnMappings.Add("PhotometricUnit", "PhotometricUnit")
            tableMapping.ColumnMappings.Add("CoordinateSystem", "CoordinateSystem")
            tableMapping.ColumnMappings.Add("Content", "Content")
            tableMapping.ColumnMappings.Add("NbrCols", "NbrCols")
            tableMapping.ColumnMappings.Add("NbrRows", "NbrRows")
            tableMapping.ColumnMappings.Add("CenterCol", "CenterCol")
            tableMapping.ColumnMappings.Add("CenterRow", "CenterRow")
            tableMapping.ColumnMappings.Add("ScaleFactorCol", "ScaleFactorCol")
            tableMapping.ColumnMappings.Add("ScaleFactorRow", "ScaleFactorRow")
            tableMapping.ColumnMappings.Add("BinLevelCol", "BinLevelCol")
            tableMapping.ColumnMappings.Add("BinLevelRow", "BinLevelRow")
            tableMapping.ColumnMappings.Add("NbrAveraged", "NbrAveraged")
            tableMapping.ColumnMappings.Add("Notes", "Notes")
            tableMapping.ColumnMappings.Add("MeasurementDateTime", "MeasurementDateTime")
            tableMapping.ColumnMappings.Add("LastChangedDate", "LastChangedDate")
            tableMapping.ColumnMappings.Add("RotationFlag", "RotationFlag")
            tableMapping.ColumnMappings.Add("VectorX", "VectorX")
            tableMapping.ColumnMappings.Add("VectorY", "VectorY")
            tableMapping.ColumnMappings.Add("VectorZ", "VectorZ")
            tableMapping.ColumnMappings.Add("TrisScaleFactor", "TrisScaleFactor")
            tableMapping.ColumnMappings.Add("TrisX", "TrisX")
            tableMapping.ColumnMappings.Add("TrisY", "TrisY")
            tableMapping.ColumnMappings.Add("TrisZ", "TrisZ")
            tableMapping.ColumnMappings.Add("CCDTemperature", "CCDTemperature")
            tableMapping.ColumnMappings.Add("DigitizingSpeed", "DigitizingSpeed")
            tableMapping.ColumnMappings.Add("CompressionSaveType", "CompressionSaveType")
            tableMapping.ColumnMappings.Add("ScanSortSeq", "ScanSortSeq")
            tableMapping.ColumnMappings.Add("IntensityX", "IntensityX")
            tableMapping.ColumnMappings.Add("IntensityY", "IntensityY")
            tableMapping.ColumnMappings.Add("IntensityZ", "IntensityZ")
            tableMapping.ColumnMappings.Add("SpecWavelengthBeg", "SpecWavelengthBeg")
            tableMapping.ColumnMappings.Add("SpecWavelengthEnd", "SpecWavelengthEnd")
            tableMapping.ColumnMappings.Add("SpecNbrWaveLengths", "SpecNbrWaveLengths")
            tableMapping.ColumnMappings.Add("SpecExposureTime", "SpecExposureTime")
            tableMapping.ColumnMappings.Add("SpecMeasurementDateTime", "SpecMeasurementDateTime")
            tableMapping.ColumnMappings.Add("SpecUOM", "SpecUOM")
            tableMapping.ColumnMappings.Add("SpecUOMQuantity", "SpecUOMQuantity")
            tableMapping.ColumnMappings.Add("SpecSaturationLevel", "SpecSaturationLevel")
            tableMapping.ColumnMappings.Add("SpecIrradiance", "SpecIrradiance")
            tableMapping.ColumnMappings.Add("NumberOfRays", "NumberOfRays")
            tableMapping.ColumnMappings.Add("NumberOfSmooths", "NumberOfSmooths")
            tableMapping.ColumnMappings.Add("PlaneDistance", "PlaneDistance")
            tableMapping.ColumnMappings.Add("PlaneWidth", "PlaneWidth")
            tableMapping.ColumnMappings.Add("PlaneHeight", "PlaneHeight")
            tableMapping.ColumnMappings.Add("PlaneResolutionX", "PlaneResolutionX")
            tableMapping.ColumnMappings.Add("PlaneResolutionY", "PlaneResolutionY")
            tableMapping.ColumnMappings.Add("PlaneFlux", "PlaneFlux")
            tableMapping.ColumnMappings.Add("SpecCx", "SpecCx")
            tableMapping.ColumnMappings.Add("SpecCy", "SpecCy")
            tableMapping.ColumnMappings.Add("SpecCCT", "SpecCCT")
            tableMapping.ColumnMappings.Add("CRI", "CRI")
            tableMapping.ColumnMappings.Add("SpecIllum", "SpecIllum")
            tableMapping.ColumnMappings.Add("SpecIntensity", "SpecIntensity")
            tableMapping.ColumnMappings.Add("POIPointID", "POIPointID")
            tableMapping.ColumnMappings.Add("InclinationAngleDeg", "InclinationAngleDeg")
            tableMapping.ColumnMappings.Add("AzimuthXAngleDeg", "AzimuthXAngleDeg")
            tableMapping.ColumnMappings.Add("InclinationPhysicalDeg", "InclinationPhysicalDeg")
            tableMapping.ColumnMappings.Add("AzimuthXPhysicalDeg", "AzimuthXPhysicalDeg")
            tableMapping.ColumnMappings.Add("UGR", "UGR")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New System.Data.SqlServerCe.SqlCeCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Measurement] WHERE (([MeasurementID] = @p1))"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p1", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementID", System.Data.DataRowVersion.Original, Nothing))
            Me._adapter.InsertCommand = New System.Data.SqlServerCe.SqlCeCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Measurement] ([MeasurementDesc], [Catagory], [DistanceUnit], [Spect"& _ 
                "ralResponse], [PhotometricTerm], [PhotometricUnit], [CoordinateSystem], [Content"& _ 
                "], [NbrCols], [NbrRows], [CenterCol], [CenterRow], [ScaleFactorCol], [ScaleFacto"& _ 
                "rRow], [BinLevelCol], [BinLevelRow], [NbrAveraged], [Notes], [MeasurementDateTim"& _ 
                "e], [LastChangedDate], [RotationFlag], [VectorX], [VectorY], [VectorZ], [TrisSca"& _ 
                "leFactor], [TrisX], [TrisY], [TrisZ], [CCDTemperature], [DigitizingSpeed], [Comp"& _ 
                "ressionSaveType], [ScanSortSeq], [IntensityX], [IntensityY], [IntensityZ], [Spec"& _ 
                "WavelengthBeg], [SpecWavelengthEnd], [SpecNbrWaveLengths], [SpecExposureTime], ["& _ 
                "SpecMeasurementDateTime], [SpecUOM], [SpecUOMQuantity], [SpecSaturationLevel], ["& _ 
                "SpecIrradiance], [NumberOfRays], [NumberOfSmooths], [PlaneDistance], [PlaneWidth"& _ 
                "], [PlaneHeight], [PlaneResolutionX], [PlaneResolutionY], [PlaneFlux], [SpecCx],"& _ 
                " [SpecCy], [SpecCCT], [CRI], [SpecIllum], [SpecIntensity], [POIPointID], [Inclin"& _ 
                "ationAngleDeg], [AzimuthXAngleDeg], [InclinationPhysicalDeg], [AzimuthXPhysicalD"& _ 
                "eg], [UGR]) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p1"& _ 
                "2, @p13, @p14, @p15, @p16, @p17, @p18, @p19, @p20, @p21, @p22, @p23, @p24, @p25,"& _ 
                " @p26, @p27, @p28, @p29, @p30, @p31, @p32, @p33, @p34, @p35, @p36, @p37, @p38, @"& _ 
                "p39, @p40, @p41, @p42, @p43, @p44, @p45, @p46, @p47, @p48, @p49, @p50, @p51, @p5"& _ 
                "2, @p53, @p54, @p55, @p56, @p57, @p58, @p59, @p60, @p61, @p62, @p63, @p64)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p1", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementDesc", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p2", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Catagory", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p3", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "DistanceUnit", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p4", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpectralResponse", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p5", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PhotometricTerm", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p6", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PhotometricUnit", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p7", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CoordinateSystem", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p8", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Content", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p9", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NbrCols", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p10", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NbrRows", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p11", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CenterCol", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p12", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CenterRow", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p13", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "ScaleFactorCol", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p14", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "ScaleFactorRow", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p15", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "BinLevelCol", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p16", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "BinLevelRow", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p17", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NbrAveraged", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p18", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Notes", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p19", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementDateTime", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p20", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "LastChangedDate", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p21", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "RotationFlag", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p22", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VectorX", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p23", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VectorY", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p24", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VectorZ", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p25", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TrisScaleFactor", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p26", System.Data.SqlDbType.Image, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TrisX", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p27", System.Data.SqlDbType.Image, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TrisY", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p28", System.Data.SqlDbType.Image, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TrisZ", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p29", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CCDTemperature", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p30", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "DigitizingSpeed", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p31", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CompressionSaveType", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p32", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "ScanSortSeq", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p33", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "IntensityX", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p34", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "IntensityY", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p35", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "IntensityZ", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p36", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecWavelengthBeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p37", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecWavelengthEnd", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p38", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecNbrWaveLengths", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p39", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecExposureTime", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p40", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecMeasurementDateTime", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p41", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecUOM", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p42", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecUOMQuantity", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p43", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecSaturationLevel", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p44", System.Data.SqlDbType.Image, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecIrradiance", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p45", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NumberOfRays", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p46", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NumberOfSmooths", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p47", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PlaneDistance", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p48", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PlaneWidth", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p49", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PlaneHeight", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p50", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PlaneResolutionX", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p51", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PlaneResolutionY", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p52", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PlaneFlux", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p53", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecCx", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p54", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecCy", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p55", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecCCT", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p56", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CRI", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p57", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecIllum", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p58", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecIntensity", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p59", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "POIPointID", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p60", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "InclinationAngleDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p61", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "AzimuthXAngleDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p62", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "InclinationPhysicalDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p63", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "AzimuthXPhysicalDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p64", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "UGR", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand = New System.Data.SqlServerCe.SqlCeCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Measurement] SET [MeasurementDesc] = @p1, [Catagory] = @p2, [DistanceUni"& _ 
                "t] = @p3, [SpectralResponse] = @p4, [PhotometricTerm] = @p5, [PhotometricUnit] ="& _ 
                " @p6, [CoordinateSystem] = @p7, [Content] = @p8, [NbrCols] = @p9, [NbrRows] = @p"& _ 
                "10, [CenterCol] = @p11, [CenterRow] = @p12, [ScaleFactorCol] = @p13, [ScaleFacto"& _ 
                "rRow] = @p14, [BinLevelCol] = @p15, [BinLevelRow] = @p16, [NbrAveraged] = @p17, "& _ 
                "[Notes] = @p18, [MeasurementDateTime] = @p19, [LastChangedDate] = @p20, [Rotatio"& _ 
                "nFlag] = @p21, [VectorX] = @p22, [VectorY] = @p23, [VectorZ] = @p24, [TrisScaleF"& _ 
                "actor] = @p25, [TrisX] = @p26, [TrisY] = @p27, [TrisZ] = @p28, [CCDTemperature] "& _ 
                "= @p29, [DigitizingSpeed] = @p30, [CompressionSaveType] = @p31, [ScanSortSeq] = "& _ 
                "@p32, [IntensityX] = @p33, [IntensityY] = @p34, [IntensityZ] = @p35, [SpecWavele"& _ 
                "ngthBeg] = @p36, [SpecWavelengthEnd] = @p37, [SpecNbrWaveLengths] = @p38, [SpecE"& _ 
                "xposureTime] = @p39, [SpecMeasurementDateTime] = @p40, [SpecUOM] = @p41, [SpecUO"& _ 
                "MQuantity] = @p42, [SpecSaturationLevel] = @p43, [SpecIrradiance] = @p44, [Numbe"& _ 
                "rOfRays] = @p45, [NumberOfSmooths] = @p46, [PlaneDistance] = @p47, [PlaneWidth] "& _ 
                "= @p48, [PlaneHeight] = @p49, [PlaneResolutionX] = @p50, [PlaneResolutionY] = @p"& _ 
                "51, [PlaneFlux] = @p52, [SpecCx] = @p53, [SpecCy] = @p54, [SpecCCT] = @p55, [CRI"& _ 
                "] = @p56, [SpecIllum] = @p57, [SpecIntensity] = @p58, [POIPointID] = @p59, [Incl"& _ 
                "inationAngleDeg] = @p60, [AzimuthXAngleDeg] = @p61, [InclinationPhysicalDeg] = @"& _ 
                "p62, [AzimuthXPhysicalDeg] = @p63, [UGR] = @p64 WHERE (([MeasurementID] = @p65))"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p1", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementDesc", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p2", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Catagory", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p3", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "DistanceUnit", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p4", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpectralResponse", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p5", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PhotometricTerm", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p6", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PhotometricUnit", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p7", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CoordinateSystem", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p8", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Content", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p9", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NbrCols", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p10", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NbrRows", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p11", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CenterCol", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p12", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CenterRow", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p13", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "ScaleFactorCol", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p14", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "ScaleFactorRow", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p15", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "BinLevelCol", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p16", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "BinLevelRow", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p17", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NbrAveraged", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p18", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Notes", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p19", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementDateTime", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p20", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "LastChangedDate", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p21", System.Data.SqlDbType.SmallInt, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "RotationFlag", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p22", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VectorX", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p23", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VectorY", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p24", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "VectorZ", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p25", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TrisScaleFactor", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p26", System.Data.SqlDbType.Image, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TrisX", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p27", System.Data.SqlDbType.Image, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TrisY", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p28", System.Data.SqlDbType.Image, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TrisZ", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p29", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CCDTemperature", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p30", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "DigitizingSpeed", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p31", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CompressionSaveType", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p32", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "ScanSortSeq", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p33", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "IntensityX", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p34", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "IntensityY", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p35", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "IntensityZ", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p36", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecWavelengthBeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p37", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecWavelengthEnd", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p38", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecNbrWaveLengths", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p39", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecExposureTime", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p40", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecMeasurementDateTime", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p41", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecUOM", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p42", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecUOMQuantity", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p43", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecSaturationLevel", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p44", System.Data.SqlDbType.Image, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecIrradiance", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p45", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NumberOfRays", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p46", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NumberOfSmooths", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p47", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PlaneDistance", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p48", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PlaneWidth", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p49", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PlaneHeight", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p50", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PlaneResolutionX", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p51", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PlaneResolutionY", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p52", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "PlaneFlux", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p53", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecCx", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p54", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecCy", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p55", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecCCT", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p56", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CRI", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p57", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecIllum", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p58", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SpecIntensity", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p59", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "POIPointID", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p60", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "InclinationAngleDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p61", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "AzimuthXAngleDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p62", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "InclinationPhysicalDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p63", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "AzimuthXPhysicalDeg", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p64", System.Data.SqlDbType.Real, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "UGR", System.Data.DataRowVersion.Current, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p65", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementID", System.Data.DataRowVersion.Original, Nothing))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New System.Data.SqlServerCe.SqlCeConnection()
            Me._connection.ConnectionString = My.MySettings.Default.MeasurementConnectionString
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.SqlServerCe.SqlCeCommand(19) {}
            Me._commandCollection(0) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [MeasurementID], [MeasurementDesc], [Catagory], [DistanceUnit], [Spectral"& _ 
                "Response], [PhotometricTerm], [PhotometricUnit], [CoordinateSystem], [Content], "& _ 
                "[NbrCols], [NbrRows], [CenterCol], [CenterRow], [ScaleFactorCol], [ScaleFactorRo"& _ 
                "w], [BinLevelCol], [BinLevelRow], [NbrAveraged], [Notes], [MeasurementDateTime],"& _ 
                " [LastChangedDate], [RotationFlag], [VectorX], [VectorY], [VectorZ], [TrisScaleF"& _ 
                "actor], [TrisX], [TrisY], [TrisZ], [CCDTemperature], [DigitizingSpeed], [Compres"& _ 
                "sionSaveType], [ScanSortSeq], [IntensityX], [IntensityY], [IntensityZ], [SpecWav"& _ 
                "elengthBeg], [SpecWavelengthEnd], [SpecNbrWaveLengths], [SpecExposureTime], [Spe"& _ 
                "cMeasurementDateTime], [SpecUOM], [SpecUOMQuantity], [SpecSaturationLevel], [Spe"& _ 
                "cIrradiance], [NumberOfRays], [NumberOfSmooths], [PlaneDistance], [PlaneWidth], "& _ 
                "[PlaneHeight], [PlaneResolutionX], [PlaneResolutionY], [PlaneFlux], [SpecCx], [S"& _ 
                "pecCy], [SpecCCT], [CRI], [SpecIllum], [SpecIntensity], [POIPointID], [Inclinati"& _ 
                "onAngleDeg], [AzimuthXAngleDeg], [InclinationPhysicalDeg], [AzimuthXPhysicalDeg]"& _ 
                ", [UGR] FROM [Measurement]"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT [MeasurementID], [MeasurementDesc], [Catagory], [DistanceUnit], [Spectral"& _ 
                "Response], [PhotometricTerm], [PhotometricUnit], [CoordinateSystem], [Content], "& _ 
                "[NbrCols], [NbrRows], [CenterCol], [CenterRow], [ScaleFactorCol], [ScaleFactorRo"& _ 
                "w], [BinLevelCol], [BinLevelRow], [NbrAveraged], [Notes], [MeasurementDateTime],"& _ 
                " [LastChangedDate], [RotationFlag], [VectorX], [VectorY], [VectorZ], [TrisScaleF"& _ 
                "actor], [TrisX], [TrisY], [TrisZ], [CCDTemperature], [DigitizingSpeed], [Compres"& _ 
                "sionSaveType], [ScanSortSeq], [IntensityX], [IntensityY], [IntensityZ], [SpecWav"& _ 
                "elengthBeg], [SpecWavelengthEnd], [SpecNbrWaveLengths], [SpecExposureTime], [Spe"& _ 
                "cMeasurementDateTime], [SpecUOM], [SpecUOMQuantity], [SpecSaturationLevel], [Spe"& _ 
                "cIrradiance], [NumberOfRays], [NumberOfSmooths], [PlaneDistance], [PlaneWidth], "& _ 
                "[PlaneHeight], [PlaneResolutionX], [PlaneResolutionY], [PlaneFlux], [SpecCx], [S"& _ 
                "pecCy], [SpecCCT], [CRI], [SpecIllum], [SpecIntensity], [POIPointID], [Inclinati"& _ 
                "onAngleDeg], [AzimuthXAngleDeg], [InclinationPhysicalDeg], [AzimuthXPhysicalDeg]"& _ 
                ", [UGR] FROM [Measurement] WHERE ([MeasurementID] = @p1)"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p1", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementID", System.Data.DataRowVersion.Current, Nothing))
            Me._commandCollection(2) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT [MeasurementID], [MeasurementDesc], [Catagory], [DistanceUnit], [Spectral"& _ 
                "Response], [PhotometricTerm], [PhotometricUnit], [CoordinateSystem], [Content], "& _ 
                "[NbrCols], [NbrRows], [CenterCol], [CenterRow], [ScaleFactorCol], [ScaleFactorRo"& _ 
                "w], [BinLevelCol], [BinLevelRow], [NbrAveraged], [Notes], [MeasurementDateTime],"& _ 
                " [LastChangedDate], [RotationFlag], [VectorX], [VectorY], [VectorZ], [TrisScaleF"& _ 
                "actor], [CCDTemperature], [DigitizingSpeed], [CompressionSaveType], [ScanSortSeq"& _ 
                "], [IntensityX], [IntensityY], [IntensityZ], [SpecWavelengthBeg], [SpecWavelengt"& _ 
                "hEnd], [SpecNbrWaveLengths], [SpecExposureTime], [SpecMeasurementDateTime], [Spe"& _ 
                "cUOM], [SpecUOMQuantity], [SpecSaturationLevel], [SpecIrradiance], [NumberOfRays"& _ 
                "], [NumberOfSmooths], [PlaneDistance], [PlaneWidth], [PlaneHeight], [PlaneResolu"& _ 
                "tionX], [PlaneResolutionY], [PlaneFlux], [SpecCx], [SpecCy], [SpecCCT], [CRI], ["& _ 
                "SpecIllum], [SpecIntensity], [POIPointID], [InclinationAngleDeg], [AzimuthXAngle"& _ 
                "Deg], [InclinationPhysicalDeg], [AzimuthXPhysicalDeg], [UGR] FROM [Measurement] "& _ 
                "WHERE ([CRI] = 0) ORDER BY [MeasurementID]"
            Me._commandCollection(2).CommandType = System.Data.CommandType.Text
            Me._commandCollection(3) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT [MeasurementID], [MeasurementDesc], [Catagory], [DistanceUnit], [Spectral"& _ 
                "Response], [PhotometricTerm], [PhotometricUnit], [CoordinateSystem], [Content], "& _ 
                "[NbrCols], [NbrRows], [CenterCol], [CenterRow], [ScaleFactorCol], [ScaleFactorRo"& _ 
                "w], [BinLevelCol], [BinLevelRow], [NbrAveraged], [Notes], [MeasurementDateTime],"& _ 
                " [LastChangedDate], [RotationFlag], [VectorX], [VectorY], [VectorZ], [TrisScaleF"& _ 
                "actor], [CCDTemperature], [DigitizingSpeed], [CompressionSaveType], [ScanSortSeq"& _ 
                "], [IntensityX], [IntensityY], [IntensityZ], [SpecWavelengthBeg], [SpecWavelengt"& _ 
                "hEnd], [SpecNbrWaveLengths], [SpecExposureTime], [SpecMeasurementDateTime], [Spe"& _ 
                "cUOM], [SpecUOMQuantity], [SpecSaturationLevel], [SpecIrradiance], [NumberOfRays"& _ 
                "], [NumberOfSmooths], [PlaneDistance], [PlaneWidth], [PlaneHeight], [PlaneResolu"& _ 
                "tionX], [PlaneResolutionY], [PlaneFlux], [SpecCx], [SpecCy], [SpecCCT], [CRI], ["& _ 
                "SpecIllum], [SpecIntensity], [POIPointID], [InclinationAngleDeg], [AzimuthXAngle"& _ 
                "Deg], [InclinationPhysicalDeg], [AzimuthXPhysicalDeg], [UGR] FROM [Measurement] "& _ 
                "WHERE ([Catagory] = 0) ORDER BY [InclinationAngleDeg] DESC, [AzimuthXAngleDeg]"
            Me._commandCollection(3).CommandType = System.Data.CommandType.Text
            Me._commandCollection(4) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT [MeasurementID], [MeasurementDesc], [Catagory], [DistanceUnit], [Spectral"& _ 
                "Response], [PhotometricTerm], [PhotometricUnit], [CoordinateSystem], [Content], "& _ 
                "[NbrCols], [NbrRows], [CenterCol], [CenterRow], [ScaleFactorCol], [ScaleFactorRo"& _ 
                "w], [BinLevelCol], [BinLevelRow], [NbrAveraged], [Notes], [MeasurementDateTime],"& _ 
                " [LastChangedDate], [RotationFlag], [VectorX], [VectorY], [VectorZ], [TrisScaleF"& _ 
                "actor], [TrisX], [TrisY], [TrisZ], [CCDTemperature], [DigitizingSpeed], [Compres"& _ 
                "sionSaveType], [ScanSortSeq], [IntensityX], [IntensityY], [IntensityZ], [SpecWav"& _ 
                "elengthBeg], [SpecWavelengthEnd], [SpecNbrWaveLengths], [SpecExposureTime], [Spe"& _ 
                "cMeasurementDateTime], [SpecUOM], [SpecUOMQuantity], [SpecSaturationLevel], [Spe"& _ 
                "cIrradiance], [NumberOfRays], [NumberOfSmooths], [PlaneDistance], [PlaneWidth], "& _ 
                "[PlaneHeight], [PlaneResolutionX], [PlaneResolutionY], [PlaneFlux], [SpecCx], [S"& _ 
                "pecCy], [SpecCCT], [CRI], [SpecIllum], [SpecIntensity], [POIPointID], [Inclinati"& _ 
                "onAngleDeg], [AzimuthXAngleDeg], [InclinationPhysicalDeg], [AzimuthXPhysicalDeg]"& _ 
                ", [UGR] FROM [Measurement] WHERE ([Catagory] = @p1) ORDER BY [MeasurementID]"
            Me._commandCollection(4).CommandType = System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p1", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Catagory", System.Data.DataRowVersion.Current, Nothing))
            Me._commandCollection(5) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "DELETE FROM [Measurement] WHERE ([Catagory] = @p1)"
            Me._commandCollection(5).CommandType = System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p1", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Catagory", System.Data.DataRowVersion.Current, Nothing))
            Me._commandCollection(6) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT [MeasurementID], [MeasurementDesc], [Catagory], [DistanceUnit], [Spectral"& _ 
                "Response], [PhotometricTerm], [PhotometricUnit], [CoordinateSystem], [Content], "& _ 
                "[NbrCols], [NbrRows], [CenterCol], [CenterRow], [ScaleFactorCol], [ScaleFactorRo"& _ 
                "w], [BinLevelCol], [BinLevelRow], [NbrAveraged], [Notes], [MeasurementDateTime],"& _ 
                " [LastChangedDate], [RotationFlag], [VectorX], [VectorY], [VectorZ], [TrisScaleF"& _ 
                "actor], [CCDTemperature], [DigitizingSpeed], [CompressionSaveType], [ScanSortSeq"& _ 
                "], [IntensityX], [IntensityY], [IntensityZ], [SpecWavelengthBeg], [SpecWavelengt"& _ 
                "hEnd], [SpecNbrWaveLengths], [SpecExposureTime], [SpecMeasurementDateTime], [Spe"& _ 
                "cUOM], [SpecUOMQuantity], [SpecSaturationLevel], [NumberOfRays], [NumberOfSmooth"& _ 
                "s], [PlaneDistance], [PlaneWidth], [PlaneHeight], [PlaneResolutionX], [PlaneReso"& _ 
                "lutionY], [PlaneFlux], [SpecCx], [SpecCy], [SpecCCT], [CRI], [SpecIllum], [SpecI"& _ 
                "ntensity], [POIPointID], [InclinationAngleDeg], [AzimuthXAngleDeg], [Inclination"& _ 
                "PhysicalDeg], [AzimuthXPhysicalDeg], [UGR] FROM [Measurement] WHERE ([Measuremen"& _ 
                "tID] = @p1) AND ([Catagory] = 1)"
            Me._commandCollection(6).CommandType = System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p1", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "MeasurementID", System.Data.DataRowVersion.Current, Nothing))
            Me._commandCollection(7) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT [MeasurementID], [InclinationAngleDeg], [AzimuthXAngleDeg] FROM [Measurem"& _ 
                "ent] WHERE ([Catagory] = 0) ORDER BY (@p1 * SIN([InclinationAngleDeg] * @p2) * C"& _ 
                "OS([AzimuthXAngleDeg] * @p2) + @p3 * SIN([InclinationAngleDeg] * @p2) * SIN([Azi"& _ 
                "muthXAngleDeg] * @p2) + @p4 * COS([InclinationAngleDeg] * @p2)) DESC"
            Me._commandCollection(7).CommandType = System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p1", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "", System.Data.DataRowVersion.Current, Nothing))
            Me._commandCollection(7).Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p2", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "", System.Data.DataRowVersion.Current, Nothing))
            Me._commandCollection(7).Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p3", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "", System.Data.DataRowVersion.Current, Nothing))
            Me._commandCollection(7).Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p4", System.Data.SqlDbType.Float, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "", System.Data.DataRowVersion.Current, Nothing))
            Me._commandCollection(8) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(8).Connection = Me.Connection
            Me._commandCollection(8).CommandText = "SELECT [MeasurementID], [MeasurementDesc], [Catagory], [DistanceUnit], [Spectral"& _ 
                "Response], [PhotometricTerm], [PhotometricUnit], [CoordinateSystem], [Content], "& _ 
                "[NbrCols], [NbrRows], [CenterCol], [CenterRow], [ScaleFactorCol], [ScaleFactorRo"& _ 
                "w], [BinLevelCol], [BinLevelRow], [NbrAveraged], [Notes], [MeasurementDateTime],"& _ 
                " [LastChangedDate], [RotationFlag], [VectorX], [VectorY], [VectorZ], [TrisScaleF"& _ 
                "actor], [CCDTemperature], [DigitizingSpeed], [CompressionSaveType], [ScanSortSeq"& _ 
                "], [IntensityX], [IntensityY], [IntensityZ], [SpecWavelengthBeg], [SpecWavelengt"& _ 
                "hEnd], [SpecNbrWaveLengths], [SpecExposureTime], [SpecMeasurementDateTime], [Spe"& _ 
                "cUOM], [SpecUOMQuantity], [SpecSaturationLevel], [NumberOfRays], [NumberOfSmooth"& _ 
                "s], [PlaneDistance], [PlaneWidth], [PlaneHeight], [PlaneResolutionX], [PlaneReso"& _ 
                "lutionY], [PlaneFlux], [SpecCx], [SpecCy], [SpecCCT], [CRI], [SpecIllum], [SpecI"& _ 
                "ntensity], [POIPointID], [InclinationAngleDeg], [AzimuthXAngleDeg], [Inclination"& _ 
                "PhysicalDeg], [AzimuthXPhysicalDeg], [UGR] FROM [Measurement] WHERE ([Catagory] "& _ 
                "= 8) ORDER BY [MeasurementID]"
            Me._commandCollection(8).CommandType = System.Data.CommandType.Text
            Me._commandCollection(9) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(9).Connection = Me.Connection
            Me._commandCollection(9).CommandText = "SELECT [MeasurementID], [MeasurementDesc], [Catagory], [DistanceUnit], [Spectral"& _ 
                "Response], [PhotometricTerm], [PhotometricUnit], [CoordinateSystem], [Content], "& _ 
                "[NbrCols], [NbrRows], [CenterCol], [CenterRow], [ScaleFactorCol], [ScaleFactorRo"& _ 
                "w], [BinLevelCol], [BinLevelRow], [NbrAveraged], [Notes], [MeasurementDateTime],"& _ 
                " [LastChangedDate], [RotationFlag], [VectorX], [VectorY], [VectorZ], [TrisScaleF"& _ 
                "actor], [CCDTemperature], [DigitizingSpeed], [CompressionSaveType], [ScanSortSeq"& _ 
                "], [IntensityX], [IntensityY], [IntensityZ], [SpecWavelengthBeg], [SpecWavelengt"& _ 
                "hEnd], [SpecNbrWaveLengths], [SpecExposureTime], [SpecMeasurementDateTime], [Spe"& _ 
                "cUOM], [SpecUOMQuantity], [SpecSaturationLevel], [NumberOfRays], [NumberOfSmooth"& _ 
                "s], [PlaneDistance], [PlaneWidth], [PlaneHeight], [PlaneResolutionX], [PlaneReso"& _ 
                "lutionY], [PlaneFlux], [SpecCx], [SpecCy], [SpecCCT], [CRI], [SpecIllum], [SpecI"& _ 
                "ntensity], [POIPointID], [InclinationAngleDeg], [AzimuthXAngleDeg], [Inclination"& _ 
                "PhysicalDeg], [AzimuthXPhysicalDeg], [UGR] FROM [Measurement] WHERE ([Catagory] "& _ 
                "= 1) ORDER BY [MeasurementID]"
            Me._commandCollection(9).CommandType = System.Data.CommandType.Text
            Me._commandCollection(10) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(10).Connection = Me.Connection
            Me._commandCollection(10).CommandText = "SELECT [MeasurementID], [MeasurementDesc], [Catagory], [DistanceUnit], [Spectral"& _ 
                "Response], [PhotometricTerm], [PhotometricUnit], [CoordinateSystem], [Content], "& _ 
                "[NbrCols], [NbrRows], [CenterCol], [CenterRow], [ScaleFactorCol], [ScaleFactorRo"& _ 
                "w], [BinLevelCol], [BinLevelRow], [NbrAveraged], [Notes], [MeasurementDateTime],"& _ 
                " [LastChangedDate], [RotationFlag], [VectorX], [VectorY], [VectorZ], [TrisScaleF"& _ 
                "actor], [CCDTemperature], [DigitizingSpeed], [CompressionSaveType], [ScanSortSeq"& _ 
                "], [IntensityX], [IntensityY], [IntensityZ], [SpecWavelengthBeg], [SpecWavelengt"& _ 
                "hEnd], [SpecNbrWaveLengths], [SpecExposureTime], [SpecMeasurementDateTime], [Spe"& _ 
                "cUOM], [SpecUOMQuantity], [SpecSaturationLevel], [SpecIrradiance], [NumberOfRays"& _ 
                "], [NumberOfSmooths], [PlaneDistance], [PlaneWidth], [PlaneHeight], [PlaneResolu"& _ 
                "tionX], [PlaneResolutionY], [PlaneFlux], [SpecCx], [SpecCy], [SpecCCT], [CRI], ["& _ 
                "SpecIllum], [SpecIntensity], [POIPointID], [InclinationAngleDeg], [AzimuthXAngle"& _ 
                "Deg], [InclinationPhysicalDeg], [AzimuthXPhysicalDeg], [UGR] FROM [Measurement] "& _ 
                "WHERE ([Catagory] = 9) ORDER BY [MeasurementID] DESC"
            Me._commandCollection(10).CommandType = System.Data.CommandType.Text
            Me._commandCollection(11) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(11).Connection = Me.Connection
            Me._commandCollection(11).CommandText = "SELECT [MeasurementID], [MeasurementDateTime] FROM [Measurement] WHERE ([Catagor"& _ 
                "y] = 0) ORDER BY [MeasurementID]"
            Me._commandCollection(11).CommandType = System.Data.CommandType.Text
            Me._commandCollection(12) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(12).Connection = Me.Connection
            Me._commandCollection(12).CommandText = "SELECT [MeasurementID], [InclinationAngleDeg], [AzimuthXAngleDeg] FROM [Measurem"& _ 
                "ent] WHERE ([Catagory] = 0) ORDER BY [MeasurementID]"
            Me._commandCollection(12).CommandType = System.Data.CommandType.Text
            Me._commandCollection(13) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(13).Connection = Me.Connection
            Me._commandCollection(13).CommandText = "SELECT COUNT(*) FROM [Measurement] WHERE ([Catagory] = 0)"
            Me._commandCollection(13).CommandType = System.Data.CommandType.Text
            Me._commandCollection(14) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(14).Connection = Me.Connection
            Me._commandCollection(14).CommandText = "SELECT COUNT(*) FROM [Measurement] WHERE ([Catagory] = 1)"
            Me._commandCollection(14).CommandType = System.Data.CommandType.Text
            Me._commandCollection(15) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(15).Connection = Me.Connection
            Me._commandCollection(15).CommandText = "SELECT COUNT(*) FROM [Measurement] WHERE ([Catagory] = 0) AND ([SpecIrradiance] "& _ 
                "IS NOT NULL)"
            Me._commandCollection(15).CommandType = System.Data.CommandType.Text
            Me._commandCollection(16) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(16).Connection = Me.Connection
            Me._commandCollection(16).CommandText = "SELECT COUNT([MeasurementID]) FROM [Measurement] WHERE ([Catagory] = 0)"
            Me._commandCollection(16).CommandType = System.Data.CommandType.Text
            Me._commandCollection(17) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(17).Connection = Me.Connection
            Me._commandCollection(17).CommandText = "SELECT MAX([MeasurementID]) FROM [Measurement] WHERE ([Catagory] = @p1)"
            Me._commandCollection(17).CommandType = System.Data.CommandType.Text
            Me._commandCollection(17).Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@p1", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "Catagory", System.Data.DataRowVersion.Current, Nothing))
            Me._commandCollection(18) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(18).Connection = Me.Connection
            Me._commandCollection(18).CommandText = "SELECT MAX([InclinationAngleDeg]) FROM [Measurement] WHERE ([Catagory] = 0)"
            Me._commandCollection(18).CommandType = System.Data.CommandType.Text
            Me._commandCollection(19) = New System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(19).Connection = Me.Connection
            Me._commandCollection(19).CommandText = "SELECT MAX([MeasurementID]) FROM [Measurement]"
            Me._commandCollection(19).CommandType = System.Data.CommandType.Text
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As MeasurementDataSet.MeasurementDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As MeasurementDataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As MeasurementDataSet.MeasurementDataTable = New MeasurementDataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByMeasurementID(ByVal dataTable As MeasurementDataSet.MeasurementDataTable, ByVal MeasurementID As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(MeasurementID,Integer)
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
        Public Overloads Overridable Function GetDataByMeasurementID(ByVal MeasurementID As Integer) As MeasurementDataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(MeasurementID,Integer)
            Dim dataTable As MeasurementDataSet.MeasurementDataTable = New MeasurementDataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByMeasurementWithZeroCRI(ByVal dataTable As MeasurementDataSet.MeasurementDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function GetMeasurementIntensity(ByVal dataTable As MeasurementDataSet.MeasurementDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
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
        Public Overloads Overridable Function GetDataByCatagory(ByVal Catagory As Integer) As MeasurementDataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Catagory,Integer)
            Dim dataTable As MeasurementDataSet.MeasurementDataTable = New MeasurementDataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteByCatagory(ByVal Catagory As Integer) As Integer
            Dim command As System.Data.SqlServerCe.SqlCeCommand = Me.CommandCollection(5)
            command.Parameters(0).Value = CType(Catagory,Integer)
            Dim previousConnectionState As System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByAlignmentID(ByVal MeasurementID As Integer) As MeasurementDataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(MeasurementID,Integer)
            Dim dataTable As MeasurementDataSet.MeasurementDataTable = New MeasurementDataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetMeasurementIDByDotProduct(ByVal VectorX As Decimal, ByVal DegreeToRadian As Decimal, ByVal VectorY As Decimal, ByVal VectorZ As Decimal) As MeasurementDataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(VectorX,Double)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(DegreeToRadian,Double)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(VectorY,Double)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(VectorZ,Double)
            Dim dataTable As MeasurementDataSet.MeasurementDataTable = New MeasurementDataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetCRIRadarImageInfo() As MeasurementDataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            Dim dataTable As MeasurementDataSet.MeasurementDataTable = New MeasurementDataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetAlignmentImageInfo() As MeasurementDataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(9)
            Dim dataTable As MeasurementDataSet.MeasurementDataTable = New MeasurementDataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetIntegratedSpectrum() As MeasurementDataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(10)
            Dim dataTable As MeasurementDataSet.MeasurementDataTable = New MeasurementDataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetMeasurementDateTime() As MeasurementDataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(11)
            Dim dataTable As MeasurementDataSet.MeasurementDataTable = New MeasurementDataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetMeasurementIDwithAngles() As MeasurementDataSet.MeasurementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(12)
            Dim dataTable As MeasurementDataSet.MeasurementDataTable = New MeasurementDataSet.MeasurementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As MeasurementDataSet.MeasurementDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function CountMeasurementImages() As System.Nullable(Of Integer)
            Dim command As System.Data.SqlServerCe.SqlCeCommand = Me.CommandCollection(13)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function CountAlignmentImages() As System.Nullable(Of Integer)
            Dim command As System.Data.SqlServerCe.SqlCeCommand = Me.CommandCollection(14)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function CountSpectra() As System.Nullable(Of Integer)
            Dim command As System.Data.SqlServerCe.SqlCeCommand = Me.CommandCollection(15)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function CountMeasurement() As System.Nullable(Of Integer)
            Dim command As System.Data.SqlServerCe.SqlCeCommand = Me.CommandCollection(16)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function FindMaxMeasIDByCategory(ByVal Catagory As Integer) As Object
            Dim command As System.Data.SqlServerCe.SqlCeCommand = Me.CommandCollection(17)
            command.Parameters(0).Value = CType(Catagory,Integer)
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
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function GetMaxMeasuredInclinationAngle() As Object
            Dim command As System.Data.SqlServerCe.SqlCeCommand = Me.CommandCollection(18)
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
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function GetMeasurementID() As System.Nullable(Of Integer)
            Dim command As System.Data.SqlServerCe.SqlCeCommand = Me.CommandCollection(19)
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
