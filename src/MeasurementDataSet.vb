Option Strict Off
Option Explicit On

Partial Public Class MeasurementDataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class MeasurementDataTable
        Inherits Global.System.Data.TypedTableBase(Of MeasurementRow)

        ''' <summary>
        ''' The table holds one field per column, 65 in all, kept in the same order as the values in
        ''' AddMeasurementRow. InitVars fills them by name.
        ''' </summary>
        Private columnMeasurementID As Global.System.Data.DataColumn

        ''' <summary>
        ''' MeasurementDesc is entry 1 of the value array in AddMeasurementRow, right after the
        ''' Nothing for MeasurementID at entry 0. It is passed as a String, so a Nothing argument
        ''' reaches ItemArray as a null entry. A null entry leaves the column at the value NewRow
        ''' gave it, rather than setting it to DBNull.
        ''' </summary>
        Private columnMeasurementDesc As Global.System.Data.DataColumn

        ''' <summary>
        ''' Catagory takes entry 2 and is passed as an Integer. The field, the parameter and the
        ''' string in InitVars all use this spelling, but only the string in InitVars has to match
        ''' the column name in the table.
        ''' </summary>
        Private columnCatagory As Global.System.Data.DataColumn

        ''' <summary>
        ''' DistanceUnit at entry 3 is the first of the Short parameters, and PhotometricTerm,
        ''' PhotometricUnit, CoordinateSystem and Content at entries 5 to 8 are also Short.
        ''' SpectralResponse at entry 4 is passed as an Integer. A Short widens to Integer without
        ''' loss, so swapping two of these entries would still convert and store without any error.
        ''' </summary>
        Private columnDistanceUnit As Global.System.Data.DataColumn

        Private columnSpectralResponse As Global.System.Data.DataColumn

        Private columnPhotometricTerm As Global.System.Data.DataColumn

        Private columnPhotometricUnit As Global.System.Data.DataColumn

        Private columnCoordinateSystem As Global.System.Data.DataColumn

        Private columnContent As Global.System.Data.DataColumn

        ''' <summary>
        ''' NbrCols and NbrRows at entries 9 and 10 are Integers. CenterCol, CenterRow,
        ''' ScaleFactorCol and ScaleFactorRow at entries 11 to 14 are Single. AddMeasurementRow
        ''' converts each value on its own and does not relate one field to another, so a center
        ''' outside the column or row count is stored as given.
        ''' </summary>
        Private columnNbrCols As Global.System.Data.DataColumn

        Private columnNbrRows As Global.System.Data.DataColumn

        Private columnCenterCol As Global.System.Data.DataColumn

        Private columnCenterRow As Global.System.Data.DataColumn

        Private columnScaleFactorCol As Global.System.Data.DataColumn

        Private columnScaleFactorRow As Global.System.Data.DataColumn

        ''' <summary>
        ''' BinLevelCol, BinLevelRow and NbrAveraged take entries 15 to 17 as Short values. Passing
        ''' Nothing for any of them gives 0, which is stored as 0, because a value-type parameter
        ''' cannot carry DBNull.
        ''' </summary>
        Private columnBinLevelCol As Global.System.Data.DataColumn

        Private columnBinLevelRow As Global.System.Data.DataColumn

        Private columnNbrAveraged As Global.System.Data.DataColumn

        ''' <summary>
        ''' Notes is the second String column, at entry 18. As with MeasurementDesc, a Nothing
        ''' argument leaves the NewRow value in place, while an empty string is stored as an empty
        ''' string.
        ''' </summary>
        Private columnNotes As Global.System.Data.DataColumn

        ''' <summary>
        ''' MeasurementDateTime and LastChangedDate at entries 19 and 20 are passed as Date. A Date
        ''' argument of Nothing becomes Date.MinValue and is stored as that value, not as DBNull. A
        ''' caller with no date must therefore set the field through the row's indexer instead of
        ''' this overload.
        ''' </summary>
        Private columnMeasurementDateTime As Global.System.Data.DataColumn

        Private columnLastChangedDate As Global.System.Data.DataColumn

        Private columnRotationFlag As Global.System.Data.DataColumn

        ''' <summary>
        ''' VectorX, VectorY and VectorZ occupy entries 22 to 24 as Double, directly after
        ''' RotationFlag, a Short at entry 21. Their order in the column list and in the array must
        ''' agree, since a swap between two Doubles converts silently.
        ''' </summary>
        Private columnVectorX As Global.System.Data.DataColumn

        Private columnVectorY As Global.System.Data.DataColumn

        Private columnVectorZ As Global.System.Data.DataColumn

        ''' <summary>
        ''' TrisScaleFactor is a Single at entry 25. TrisX, TrisY and TrisZ follow at entries 26 to
        ''' 28 and are passed as Byte arrays. Each array goes into the value array as a single
        ''' object, and a Nothing array leaves its column at the NewRow value.
        ''' </summary>
        Private columnTrisScaleFactor As Global.System.Data.DataColumn

        Private columnTrisX As Global.System.Data.DataColumn

        Private columnTrisY As Global.System.Data.DataColumn

        Private columnTrisZ As Global.System.Data.DataColumn

        ''' <summary>
        ''' CCDTemperature is a Double at entry 29. DigitizingSpeed, CompressionSaveType and
        ''' ScanSortSeq at entries 30 to 32 are Integers.
        ''' </summary>
        Private columnCCDTemperature As Global.System.Data.DataColumn

        Private columnDigitizingSpeed As Global.System.Data.DataColumn

        Private columnCompressionSaveType As Global.System.Data.DataColumn

        Private columnScanSortSeq As Global.System.Data.DataColumn

        ''' <summary>
        ''' IntensityX, IntensityY and IntensityZ at entries 33 to 35 are Single, unlike VectorX to
        ''' VectorZ, which are Double.
        ''' </summary>
        Private columnIntensityX As Global.System.Data.DataColumn

        Private columnIntensityY As Global.System.Data.DataColumn

        Private columnIntensityZ As Global.System.Data.DataColumn

        ''' <summary>
        ''' SpecWavelengthBeg and SpecWavelengthEnd are Doubles at entries 36 and 37, and
        ''' SpecNbrWaveLengths is an Integer at entry 38. Each is stored as passed, and the table
        ''' code derives none of them from the others.
        ''' </summary>
        Private columnSpecWavelengthBeg As Global.System.Data.DataColumn

        Private columnSpecWavelengthEnd As Global.System.Data.DataColumn

        Private columnSpecNbrWaveLengths As Global.System.Data.DataColumn

        Private columnSpecExposureTime As Global.System.Data.DataColumn

        ''' <summary>
        ''' SpecMeasurementDateTime at entry 40 is a second Date column, separate from
        ''' MeasurementDateTime at entry 19. AddMeasurementRow takes both and fills neither from the
        ''' other, and a Nothing argument again stores Date.MinValue.
        ''' </summary>
        Private columnSpecMeasurementDateTime As Global.System.Data.DataColumn

        ''' <summary>
        ''' SpecUOM and SpecUOMQuantity are Integer values at entries 41 and 42.
        ''' </summary>
        Private columnSpecUOM As Global.System.Data.DataColumn

        Private columnSpecUOMQuantity As Global.System.Data.DataColumn

        Private columnSpecSaturationLevel As Global.System.Data.DataColumn

        ''' <summary>
        ''' SpecIrradiance at entry 44 is the fourth Byte array column, after TrisX to TrisZ. It
        ''' follows SpecSaturationLevel, a Single at entry 43.
        ''' </summary>
        Private columnSpecIrradiance As Global.System.Data.DataColumn

        ''' <summary>
        ''' NumberOfRays and NumberOfSmooths are Integers at entries 45 and 46. PlaneDistance,
        ''' PlaneWidth and PlaneHeight follow as Singles at entries 47 to 49.
        ''' </summary>
        Private columnNumberOfRays As Global.System.Data.DataColumn

        Private columnNumberOfSmooths As Global.System.Data.DataColumn

        Private columnPlaneDistance As Global.System.Data.DataColumn

        Private columnPlaneWidth As Global.System.Data.DataColumn

        Private columnPlaneHeight As Global.System.Data.DataColumn

        ''' <summary>
        ''' PlaneResolutionX and PlaneResolutionY are Integers at entries 50 and 51, and PlaneFlux
        ''' at entry 52 is a Double.
        ''' </summary>
        Private columnPlaneResolutionX As Global.System.Data.DataColumn

        Private columnPlaneResolutionY As Global.System.Data.DataColumn

        Private columnPlaneFlux As Global.System.Data.DataColumn

        ''' <summary>
        ''' SpecCx through SpecIntensity fill entries 53 to 58, all as Single. CRI at entry 56 sits
        ''' among them without the Spec prefix, so its lookup string in InitVars has no prefix
        ''' either.
        ''' </summary>
        Private columnSpecCx As Global.System.Data.DataColumn

        Private columnSpecCy As Global.System.Data.DataColumn

        Private columnSpecCCT As Global.System.Data.DataColumn

        Private columnCRI As Global.System.Data.DataColumn

        Private columnSpecIllum As Global.System.Data.DataColumn

        Private columnSpecIntensity As Global.System.Data.DataColumn

        ''' <summary>
        ''' POIPointID is an Integer at entry 59. Here it is a plain value column: nothing in this
        ''' table looks up or checks the ID it holds.
        ''' </summary>
        Private columnPOIPointID As Global.System.Data.DataColumn

        ''' <summary>
        ''' InclinationAngleDeg, AzimuthXAngleDeg, InclinationPhysicalDeg and AzimuthXPhysicalDeg
        ''' take entries 60 to 63 as Singles. Each is stored exactly as passed, with no range check
        ''' or conversion between the angle and physical pairs.
        ''' </summary>
        Private columnInclinationAngleDeg As Global.System.Data.DataColumn

        Private columnAzimuthXAngleDeg As Global.System.Data.DataColumn

        Private columnInclinationPhysicalDeg As Global.System.Data.DataColumn

        Private columnAzimuthXPhysicalDeg As Global.System.Data.DataColumn

        ''' <summary>
        ''' UGR is the last column, at entry 64, the 65th of 65. A column appended after it needs a
        ''' new field, a line in InitVars, a new parameter and a 66th array entry. Without the 66th
        ''' entry the new column just keeps its NewRow value, because ItemArray leaves columns past
        ''' the end of the array untouched.
        ''' </summary>
        Private columnUGR As Global.System.Data.DataColumn

        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over these accessors when only user code is
        ''' debugged, so stepping into a column property returns straight to the caller.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ScanSortSeqColumn() As Global.System.Data.DataColumn
            Get
                ' Each column accessor returns the field set by InitVars. It holds Nothing if
                ' InitVars has not run or the table has no column of that name.
                Return Me.columnScanSortSeq
            End Get
        End Property

        ''' <summary>
        ''' The DataColumn returned is the table's own column object, not a copy. Changing a
        ''' property on it, such as AllowDBNull or DefaultValue, changes the schema for every row of
        ''' this table, and for rows that NewRow creates afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IntensityXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntensityX
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IntensityYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntensityY
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IntensityZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntensityZ
            End Get
        End Property

        ''' <summary>
        ''' A row's indexer can take one of these column objects directly. That reads the value by
        ''' column and skips the name lookup that a string index performs on every call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecWavelengthBegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecWavelengthBeg
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecWavelengthEndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecWavelengthEnd
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecNbrWaveLengthsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecNbrWaveLengths
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecExposureTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecExposureTime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecMeasurementDateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecMeasurementDateTime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecUOMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecUOM
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecUOMQuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecUOMQuantity
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecSaturationLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecSaturationLevel
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecIrradianceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecIrradiance
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NumberOfRaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberOfRays
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NumberOfSmoothsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberOfSmooths
            End Get
        End Property

        ''' <summary>
        ''' A row's indexer throws ArgumentException when given a column from another table.
        ''' Accessors from two instances, such as a table and its Clone, must therefore not be mixed
        ''' when reading rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlaneDistanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlaneDistance
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlaneWidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlaneWidth
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlaneHeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlaneHeight
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlaneResolutionXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlaneResolutionX
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlaneResolutionYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlaneResolutionY
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlaneFluxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlaneFlux
            End Get
        End Property

        ''' <summary>
        ''' These fields are assigned only in InitVars. If a column were later removed from Columns,
        ''' its accessor would still return the removed column object until InitVars runs again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecCxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecCx
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecCyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecCy
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecCCTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecCCT
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CRIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRI
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecIllumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecIllum
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SpecIntensityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecIntensity
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property POIPointIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOIPointID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property InclinationAngleDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInclinationAngleDeg
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property AzimuthXAngleDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAzimuthXAngleDeg
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property InclinationPhysicalDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInclinationPhysicalDeg
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property AzimuthXPhysicalDegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAzimuthXPhysicalDeg
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property UGRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUGR
            End Get
        End Property

        ''' <summary>
        ''' Browsable(False) keeps Count out of property grids and designer binding lists, but code
        ''' can still call it as usual.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked Deleted until AcceptChanges removes them. It can
                ' therefore exceed the number of rows a caller can read.
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default makes table(i) shorthand for table.Item(i). The cast relies on each row in Rows
        ''' being a MeasurementRow, which holds for rows from NewRow, because AddMeasurementRow
        ''' casts NewRow's result the same way.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MeasurementRow
            Get
                ' The index runs from 0 to Count - 1, and a value outside that range throws
                ' IndexOutOfRangeException. A row returned here may be in the Deleted state, and
                ' reading its fields then throws DeletedRowInaccessibleException.
                Return CType(Me.Rows(index), MeasurementRow)
            End Get
        End Property

        ''' <summary>
        ''' Handlers receive the row as a MeasurementRow, so no cast is needed in handler code.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event MeasurementRowChanging As MeasurementRowChangeEventHandler

        ''' <summary>
        ''' This event follows the Changing event for the same change.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event MeasurementRowChanged As MeasurementRowChangeEventHandler

        ''' <summary>
        ''' All four events share MeasurementRowChangeEventHandler, so a single handler method can
        ''' be attached to any or all of them.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event MeasurementRowDeleting As MeasurementRowChangeEventHandler

        ''' <summary>
        ''' This event follows the Deleting event for the same row.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event MeasurementRowDeleted As MeasurementRowChangeEventHandler

        ''' <summary>
        ''' With this overload a caller can set just some columns on a NewRow result before adding
        ''' it. Columns never set keep the values NewRow put there, and Add applies the same
        ''' constraint checks as in the other overload.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddMeasurementRow(ByVal row As MeasurementRow)
            ' The row must come from this table's NewRow. Adding a row created by another table,
            ' or one already in a table, throws ArgumentException.
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Every one of the 64 parameters is required. For the value-type parameters a Nothing
        ''' argument becomes the type's default: 0 for Short, Integer, Single and Double, and
        ''' Date.MinValue for Date. For example, passing Nothing as Catagory stores 0 in that
        ''' column, so this overload cannot put DBNull into those columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddMeasurementRow( _
                    ByVal MeasurementDesc As String, _
                    ByVal Catagory As Integer, _
                    ByVal DistanceUnit As Short, _
                    ByVal SpectralResponse As Integer, _
                    ByVal PhotometricTerm As Short, _
                    ByVal PhotometricUnit As Short, _
                    ByVal CoordinateSystem As Short, _
                    ByVal Content As Short, _
                    ByVal NbrCols As Integer, _
                    ByVal NbrRows As Integer, _
                    ByVal CenterCol As Single, _
                    ByVal CenterRow As Single, _
                    ByVal ScaleFactorCol As Single, _
                    ByVal ScaleFactorRow As Single, _
                    ByVal BinLevelCol As Short, _
                    ByVal BinLevelRow As Short, _
                    ByVal NbrAveraged As Short, _
                    ByVal Notes As String, _
                    ByVal MeasurementDateTime As Date, _
                    ByVal LastChangedDate As Date, _
                    ByVal RotationFlag As Short, _
                    ByVal VectorX As Double, _
                    ByVal VectorY As Double, _
                    ByVal VectorZ As Double, _
                    ByVal TrisScaleFactor As Single, _
                    ByVal TrisX() As Byte, _
                    ByVal TrisY() As Byte, _
                    ByVal TrisZ() As Byte, _
                    ByVal CCDTemperature As Double, _
                    ByVal DigitizingSpeed As Integer, _
                    ByVal CompressionSaveType As Integer, _
                    ByVal ScanSortSeq As Integer, _
                    ByVal IntensityX As Single, _
                    ByVal IntensityY As Single, _
                    ByVal IntensityZ As Single, _
                    ByVal SpecWavelengthBeg As Double, _
                    ByVal SpecWavelengthEnd As Double, _
                    ByVal SpecNbrWaveLengths As Integer, _
                    ByVal SpecExposureTime As Integer, _
                    ByVal SpecMeasurementDateTime As Date, _
                    ByVal SpecUOM As Integer, _
                    ByVal SpecUOMQuantity As Integer, _
                    ByVal SpecSaturationLevel As Single, _
                    ByVal SpecIrradiance() As Byte, _
                    ByVal NumberOfRays As Integer, _
                    ByVal NumberOfSmooths As Integer, _
                    ByVal PlaneDistance As Single, _
                    ByVal PlaneWidth As Single, _
                    ByVal PlaneHeight As Single, _
                    ByVal PlaneResolutionX As Integer, _
                    ByVal PlaneResolutionY As Integer, _
                    ByVal PlaneFlux As Double, _
                    ByVal SpecCx As Single, _
                    ByVal SpecCy As Single, _
                    ByVal SpecCCT As Single, _
                    ByVal CRI As Single, _
                    ByVal SpecIllum As Single, _
                    ByVal SpecIntensity As Single, _
                    ByVal POIPointID As Integer, _
                    ByVal InclinationAngleDeg As Single, _
                    ByVal AzimuthXAngleDeg As Single, _
                    ByVal InclinationPhysicalDeg As Single, _
                    ByVal AzimuthXPhysicalDeg As Single, _
                    ByVal UGR As Single) As MeasurementRow
            ' NewRow returns a detached row that already holds the column defaults and any
            ' auto-increment value. It stays outside Rows until the Add below, so a failure in
            ' between leaves the table unchanged.
            Dim rowMeasurementRow As MeasurementRow = CType(Me.NewRow, MeasurementRow)
            ' The array is positional: each entry lands in the column at the same index, so its
            ' order must match the order of the columns in the table, and InitVars lists the names
            ' in that order. With 65 columns there are 65 entries: the first is for MeasurementID,
            ' and the 64 parameters fill the rest. A column inserted anywhere but the end moves
            ' every later value one slot and can still pass type conversion unnoticed.
            Dim columnValuesArray() As Object = New Object() { _
                    Nothing, _
                    MeasurementDesc, _
                    Catagory, _
                    DistanceUnit, _
                    SpectralResponse, _
                    PhotometricTerm, _
                    PhotometricUnit, _
                    CoordinateSystem, _
                    Content, _
                    NbrCols, _
                    NbrRows, _
                    CenterCol, _
                    CenterRow, _
                    ScaleFactorCol, _
                    ScaleFactorRow, _
                    BinLevelCol, _
                    BinLevelRow, _
                    NbrAveraged, _
                    Notes, _
                    MeasurementDateTime, _
                    LastChangedDate, _
                    RotationFlag, _
                    VectorX, _
                    VectorY, _
                    VectorZ, _
                    TrisScaleFactor, _
                    TrisX, _
                    TrisY, _
                    TrisZ, _
                    CCDTemperature, _
                    DigitizingSpeed, _
                    CompressionSaveType, _
                    ScanSortSeq, _
                    IntensityX, _
                    IntensityY, _
                    IntensityZ, _
                    SpecWavelengthBeg, _
                    SpecWavelengthEnd, _
                    SpecNbrWaveLengths, _
                    SpecExposureTime, _
                    SpecMeasurementDateTime, _
                    SpecUOM, _
                    SpecUOMQuantity, _
                    SpecSaturationLevel, _
                    SpecIrradiance, _
                    NumberOfRays, _
                    NumberOfSmooths, _
                    PlaneDistance, _
                    PlaneWidth, _
                    PlaneHeight, _
                    PlaneResolutionX, _
                    PlaneResolutionY, _
                    PlaneFlux, _
                    SpecCx, _
                    SpecCy, _
                    SpecCCT, _
                    CRI, _
                    SpecIllum, _
                    SpecIntensity, _
                    POIPointID, _
                    InclinationAngleDeg, _
                    AzimuthXAngleDeg, _
                    InclinationPhysicalDeg, _
                    AzimuthXPhysicalDeg, _
                    UGR}
            ' Each boxed value is converted to its column's DataType here. A value that cannot be
            ' converted, or one that breaks a column constraint such as MaxLength, throws before
            ' the row joins the table, and the detached row is then discarded.
            rowMeasurementRow.ItemArray = columnValuesArray
            ' Adding the row checks the table's constraints, so a duplicate key raises
            ' ConstraintException and the row is not added. The row is only returned after the add
            ' succeeds.
            Me.Rows.Add(rowMeasurementRow)
            ' The returned object is the same row that now sits in Rows, so edits made through it
            ' change the table. Its RowState is Added until AcceptChanges runs. If the table had
            ' only 64 columns, the 65-entry ItemArray would have thrown ArgumentException before
            ' the Add was reached.
            Return rowMeasurementRow
        End Function

        ''' <summary>
        ''' The key array has one element, so this call fits only a single-column primary key. A key
        ''' of two or more columns makes Find throw ArgumentException for the wrong number of
        ''' values. For example, FindByMeasurementID(7) searches with the key {7}.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByMeasurementID(ByVal MeasurementID As Integer) As MeasurementRow
            ' Rows.Find searches by primary key and needs one set on the table, or it throws
            ' MissingPrimaryKeyException. When no row matches it returns Nothing, and CType passes
            ' Nothing through, so callers must test the result before use.
            Return CType(Me.Rows.Find(New Object() {MeasurementID}), MeasurementRow)
        End Function

        ''' <summary>
        ''' The result is typed As DataTable to match the base signature. Callers that need the
        ''' typed accessors or AddMeasurementRow on the clone must cast it back to
        ''' MeasurementDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' Base Clone copies the schema only, with no rows, into the instance that
            ' CreateInstance returns, so the CType holds only while CreateInstance returns a
            ' MeasurementDataTable.
            Dim cln As MeasurementDataTable = CType(MyBase.Clone, MeasurementDataTable)
            ' InitVars rebinds every column field to the clone's own columns by name. Without it,
            ' the clone's column properties would not refer to the clone's columns.
            cln.InitVars()
            ' The clone has this table's columns and constraints but no rows, and it belongs to no
            ' DataSet. Rows can be copied over with ImportRow, which keeps each row's state.
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base class uses this to build the empty table for Clone and Copy. Returning a
            ' plain DataTable here would make the cast in Clone throw InvalidCastException.
            Return New MeasurementDataTable()
        End Function

        ''' <summary>
        ''' InitVars only reads Columns and adds nothing, so it must run after the columns exist,
        ''' whether the table built them or Clone copied them in. Running it again just rebinds
        ''' every field, which is what Clone relies on. Friend lets the enclosing dataset class call
        ''' it within the same assembly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            ' Columns(name) returns Nothing for a name the table lacks rather than throwing. A
            ' column renamed in the schema but not here leaves its field as Nothing, and the
            ' failure only shows later as a NullReferenceException where the column property is
            ' used.
            Me.columnMeasurementID = MyBase.Columns("MeasurementID")
            ' The lookup by name first tries an exact match, then falls back to one that ignores
            ' case. A schema name that differs only in case therefore still binds, but two columns
            ' whose names differ only in case make this lookup throw.
            Me.columnMeasurementDesc = MyBase.Columns("MeasurementDesc")
            ' The string literal is the only link between this field and the table's column. The
            ' field and parameter named Catagory can be renamed freely, but changing this string
            ' also requires renaming the column itself.
            Me.columnCatagory = MyBase.Columns("Catagory")
            Me.columnDistanceUnit = MyBase.Columns("DistanceUnit")
            Me.columnSpectralResponse = MyBase.Columns("SpectralResponse")
            Me.columnPhotometricTerm = MyBase.Columns("PhotometricTerm")
            Me.columnPhotometricUnit = MyBase.Columns("PhotometricUnit")
            Me.columnCoordinateSystem = MyBase.Columns("CoordinateSystem")
            Me.columnContent = MyBase.Columns("Content")
            Me.columnNbrCols = MyBase.Columns("NbrCols")
            Me.columnNbrRows = MyBase.Columns("NbrRows")
            Me.columnCenterCol = MyBase.Columns("CenterCol")
            Me.columnCenterRow = MyBase.Columns("CenterRow")
            Me.columnScaleFactorCol = MyBase.Columns("ScaleFactorCol")
            Me.columnScaleFactorRow = MyBase.Columns("ScaleFactorRow")
            Me.columnBinLevelCol = MyBase.Columns("BinLevelCol")
            Me.columnBinLevelRow = MyBase.Columns("BinLevelRow")
            Me.columnNbrAveraged = MyBase.Columns("NbrAveraged")
            Me.columnNotes = MyBase.Columns("Notes")
            ' Each lookup is independent, so a name that fails here affects only its own field.
            ' The other 64 assignments still run and bind normally.
            Me.columnMeasurementDateTime = MyBase.Columns("MeasurementDateTime")
            Me.columnLastChangedDate = MyBase.Columns("LastChangedDate")
            Me.columnRotationFlag = MyBase.Columns("RotationFlag")
            Me.columnVectorX = MyBase.Columns("VectorX")
            Me.columnVectorY = MyBase.Columns("VectorY")
            Me.columnVectorZ = MyBase.Columns("VectorZ")
            Me.columnTrisScaleFactor = MyBase.Columns("TrisScaleFactor")
            Me.columnTrisX = MyBase.Columns("TrisX")
            Me.columnTrisY = MyBase.Columns("TrisY")
            Me.columnTrisZ = MyBase.Columns("TrisZ")
            Me.columnCCDTemperature = MyBase.Columns("CCDTemperature")
            Me.columnDigitizingSpeed = MyBase.Columns("DigitizingSpeed")
            Me.columnCompressionSaveType = MyBase.Columns("CompressionSaveType")
            ' This assignment backs ScanSortSeqColumn. Each accessor above returns the field that
            ' one of these lines assigns, so an accessor is only as good as the matching string
            ' here.
            Me.columnScanSortSeq = MyBase.Columns("ScanSortSeq")
            Me.columnIntensityX = MyBase.Columns("IntensityX")
            Me.columnIntensityY = MyBase.Columns("IntensityY")
            Me.columnIntensityZ = MyBase.Columns("IntensityZ")
            Me.columnSpecWavelengthBeg = MyBase.Columns("SpecWavelengthBeg")
            Me.columnSpecWavelengthEnd = MyBase.Columns("SpecWavelengthEnd")
            Me.columnSpecNbrWaveLengths = MyBase.Columns("SpecNbrWaveLengths")
            Me.columnSpecExposureTime = MyBase.Columns("SpecExposureTime")
            ' SpecMeasurementDateTime and MeasurementDateTime are bound by their full, distinct
            ' names. The lookup does no partial or prefix matching, so neither name can resolve to
            ' the other column.
            Me.columnSpecMeasurementDateTime = MyBase.Columns("SpecMeasurementDateTime")
            Me.columnSpecUOM = MyBase.Columns("SpecUOM")
            Me.columnSpecUOMQuantity = MyBase.Columns("SpecUOMQuantity")
            Me.columnSpecSaturationLevel = MyBase.Columns("SpecSaturationLevel")
            Me.columnSpecIrradiance = MyBase.Columns("SpecIrradiance")
            Me.columnNumberOfRays = MyBase.Columns("NumberOfRays")
            Me.columnNumberOfSmooths = MyBase.Columns("NumberOfSmooths")
            Me.columnPlaneDistance = MyBase.Columns("PlaneDistance")
            Me.columnPlaneWidth = MyBase.Columns("PlaneWidth")
            Me.columnPlaneHeight = MyBase.Columns("PlaneHeight")
            Me.columnPlaneResolutionX = MyBase.Columns("PlaneResolutionX")
            Me.columnPlaneResolutionY = MyBase.Columns("PlaneResolutionY")
            Me.columnPlaneFlux = MyBase.Columns("PlaneFlux")
            Me.columnSpecCx = MyBase.Columns("SpecCx")
            Me.columnSpecCy = MyBase.Columns("SpecCy")
            Me.columnSpecCCT = MyBase.Columns("SpecCCT")
            Me.columnCRI = MyBase.Columns("CRI")
            Me.columnSpecIllum = MyBase.Columns("SpecIllum")
            Me.columnSpecIntensity = MyBase.Columns("SpecIntensity")
            Me.columnPOIPointID = MyBase.Columns("POIPointID")
            Me.columnInclinationAngleDeg = MyBase.Columns("InclinationAngleDeg")
            Me.columnAzimuthXAngleDeg = MyBase.Columns("AzimuthXAngleDeg")
            Me.columnInclinationPhysicalDeg = MyBase.Columns("InclinationPhysicalDeg")
            Me.columnAzimuthXPhysicalDeg = MyBase.Columns("AzimuthXPhysicalDeg")
            ' These lines follow the same order as the array in AddMeasurementRow, but only the
            ' order of Columns decides where ItemArray puts each value. Reordering these lines
            ' changes nothing, while reordering the columns themselves shifts the values.
            Me.columnUGR = MyBase.Columns("UGR")
        End Sub

    End Class

End Class
