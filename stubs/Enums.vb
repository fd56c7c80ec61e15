' Stand-in for the maker's RadiantCommon library: the enums the code names. Small working
' replacement written from the callers in src/. The code uses members from several naming
' generations; members that mean the same thing share one value, so a value written under one name reaches the branch tested under another.

Namespace RadiantCommon

    ''' <summary>
    ''' Length units. Codes 0 to 4 follow the RS6 Source.Units codes (mm, cm, dm, m, inch).
    ''' </summary>
    Public Enum DistanceUnitType
        Millimeters = 0
        mm = 0
        duMillimeter = 0
        Centimeters = 1
        cm = 1
        duCentimeter = 1
        dm = 2
        Meters = 3
        Meter = 3
        m = 3
        mt = 3
        Inches = 4
        inch = 4
        Feet = 5
        ft = 5
        Micrometers = 6
        duMicroMeter = 6
        duNanoMeter = 7
        duAngstrom = 8
        Infinity = 9
    End Enum

    ''' <summary>
    ''' The quantity a measurement holds. The intensity names share one value (the model reader
    ''' dispatches on Intensity while the engine passes Illuminance_lx or Luminous); the colour
    ''' rendering index is 55, the literal RayEngine.CalculateTotalFlux tests.
    ''' </summary>
    Public Enum PhotometricTermType
        Intensity = 1
        Illuminance_lx = 1
        Luminous = 1
        ptSourceIntensity = 1
        IlluminanceEmitted = 2
        CRI = 55
        Color_Rendering_Index = 55
        UGR = 56
    End Enum

    ''' <summary>
    ''' Units of the measured quantity. Codes 0 to 6 follow the RS6/RS7 LightContentUnit codes.
    ''' </summary>
    Public Enum PhotometricUnitType
        erg_cm_2_sec = 0
        erg_cm_2_sec_nm = 1
        erg_sec_m_2 = 2
        erg_sec_m_2_nm = 3
        microwatt_cm_2 = 4
        microwatt_cm_2_nm = 5
        watt_m_2 = 6
        IlluminanceLux = 7
        lx = 7
        Arbitrary = 8
    End Enum

    ''' <summary>
    ''' Spectral weighting of a model. A model reads as Radiometric or Photometric; a photometric
    ''' model carries its spectrum (SPD), so the spectral paths (integrated SPD, CCT totals) are
    ''' reached under those names.
    ''' </summary>
    Public Enum SpectralResponseType
        Radiometric = 0
        Radiant = 0
        Photometric = 1
        SPD = 1
        CCT = 1
        VLambda = 2
        Trichromatic = 3
    End Enum

    Public Enum QuantityEnum
        Flux = 0
    End Enum

    Public Enum ApplicationName
        RadiantAlvanor = 0
    End Enum

    Public Enum DistanceScaleType
        dsDistance = 0
        dsAngular = 1
    End Enum

    Public Enum Content
        Direction_Image_Intensity = 1
    End Enum

    Public Enum CoordinateSystemType
        Goniometer_Spherical_Coordinates = 1
    End Enum

    ''' <summary>
    ''' Storage codecs. 7 (rsCompressAll, CIE_xyY) keeps all channels in one blob (TrisY).
    ''' </summary>
    Public Enum CompressedFormat
        rsRLE = 1
        rsLZW = 2
        FloatSingle = 3
        uz12 = 4
        SpecCompression = 5
        SpectrometerMeasurementCompressedFormat = 6
        rsCompressAll = 7
        CIE_xyY = 7
    End Enum

    ''' <summary>
    ''' Encoding of an RS6/RS7 image blob; 2 is loaded straight to a handle.
    ''' </summary>
    Public Enum ImageDataEncoding
        Compressed = 1
        Raw = 2
    End Enum

    ''' <summary>
    ''' Goniometer angle conventions. 0 is the ring goniometer (the default GoniType setting; the
    ''' 2011-08-31 database update treats 0 as the ring type).
    ''' </summary>
    Public Enum GoniometerType
        TypeRing = 0
        TypeC = 1
        TypeSIG = 2
        Spherical = 3
    End Enum

End Namespace
