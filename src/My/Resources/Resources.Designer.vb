Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("RayGenerator.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Applying Smoothing....
        '''</summary>
        Friend ReadOnly Property ApplyingSmoothingString() As String
            Get
                Return ResourceManager.GetString("ApplyingSmoothingString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Azimuth Beginning value can&apos;t be greater than Azimuth Ending value..
        '''</summary>
        Friend ReadOnly Property AzimuthBegCannotBeGreaterThanAzimuthEndMessage() As String
            Get
                Return ResourceManager.GetString("AzimuthBegCannotBeGreaterThanAzimuthEndMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Building Intensity Plots....
        '''</summary>
        Friend ReadOnly Property BuildingIntensityPlotsString() As String
            Get
                Return ResourceManager.GetString("BuildingIntensityPlotsString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Building Measurement List....
        '''</summary>
        Friend ReadOnly Property BuildingMeasurementListString() As String
            Get
                Return ResourceManager.GetString("BuildingMeasurementListString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Calculating Total Flux....
        '''</summary>
        Friend ReadOnly Property CalculatingTotalFluxString() As String
            Get
                Return ResourceManager.GetString("CalculatingTotalFluxString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Converting to User Illuminance Units....
        '''</summary>
        Friend ReadOnly Property ConvertingToUserIlluminanceUnitsString() As String
            Get
                Return ResourceManager.GetString("ConvertingToUserIlluminanceUnitsString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Could not check Radiant Source Model version..
        '''</summary>
        Friend ReadOnly Property CouldNotCheckRadiantSourceModelVersionMessage() As String
            Get
                Return ResourceManager.GetString("CouldNotCheckRadiantSourceModelVersionMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Could not connect to the Source Model...
        '''</summary>
        Friend ReadOnly Property CouldNotConnectToTheSourceModelMessage() As String
            Get
                Return ResourceManager.GetString("CouldNotConnectToTheSourceModelMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Database Error.
        '''</summary>
        Friend ReadOnly Property DatabaseErrorString() As String
            Get
                Return ResourceManager.GetString("DatabaseErrorString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Directory of output file does not exist..
        '''</summary>
        Friend ReadOnly Property DirectoryOfOutputFileDoesNotExistMessage() As String
            Get
                Return ResourceManager.GetString("DirectoryOfOutputFileDoesNotExistMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to For Purchasing Options.
        '''</summary>
        Friend ReadOnly Property ForPurchasingOptionsString() As String
            Get
                Return ResourceManager.GetString("ForPurchasingOptionsString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to From.
        '''</summary>
        Friend ReadOnly Property FromString() As String
            Get
                Return ResourceManager.GetString("FromString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Generated.
        '''</summary>
        Friend ReadOnly Property GeneratedString() As String
            Get
                Return ResourceManager.GetString("GeneratedString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Generating Far Field Radar Plots....
        '''</summary>
        Friend ReadOnly Property GeneratingFarFieldRadarPlotString() As String
            Get
                Return ResourceManager.GetString("GeneratingFarFieldRadarPlotString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Generating Illuminance On a Plane Plot....
        '''</summary>
        Friend ReadOnly Property GeneratingIlluminanceOnPlanePlotString() As String
            Get
                Return ResourceManager.GetString("GeneratingIlluminanceOnPlanePlotString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Generating Total Integrated Spectrum....
        '''</summary>
        Friend ReadOnly Property GeneratingTotalIntegratedSpectrumString() As String
            Get
                Return ResourceManager.GetString("GeneratingTotalIntegratedSpectrumString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Opening an RSM that originated in Radiant Alvanor&apos;s RSM Database requires your password which you may change in the LAUNCH software return to that program to browse the RSM Database.
        '''</summary>
        Friend ReadOnly Property OpeninganRSMthatoriginatedinRadiantZemaxsRSMDatabaserequiresString() As String
            Get
                Return ResourceManager.GetString("OpeninganRSMthatoriginatedinRadiantZemaxsRSMDatabaserequiresString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Polar Beginning angle can&apos;t be greater than Polar Ending angle….
        '''</summary>
        Friend ReadOnly Property PolarBegCannotBeGreaterThanPolarEndMessage() As String
            Get
                Return ResourceManager.GetString("PolarBegCannotBeGreaterThanPolarEndMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Preparing Ray Set....
        '''</summary>
        Friend ReadOnly Property PreparingRaySetString() As String
            Get
                Return ResourceManager.GetString("PreparingRaySetString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Processing Wavelength ....
        '''</summary>
        Friend ReadOnly Property ProcessingWavelengthString() As String
            Get
                Return ResourceManager.GetString("ProcessingWavelengthString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Radar Plot Error.
        '''</summary>
        Friend ReadOnly Property RadarPlotError() As String
            Get
                Return ResourceManager.GetString("RadarPlotError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Radiant Source Ray Generation....
        '''</summary>
        Friend ReadOnly Property RadiantSourceRayGenerationString() As String
            Get
                Return ResourceManager.GetString("RadiantSourceRayGenerationString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Radiant Alvanor Licensing.
        '''</summary>
        Friend ReadOnly Property RadiantAlvanorLicensingString() As String
            Get
                Return ResourceManager.GetString("RadiantAlvanorLicensingString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Rayset is not initialized..
        '''</summary>
        Friend ReadOnly Property RaysetIsNotInitializedMessage() As String
            Get
                Return ResourceManager.GetString("RaysetIsNotInitializedMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Renormalizing Intensities....
        '''</summary>
        Friend ReadOnly Property RenormalizingIntensitiesString() As String
            Get
                Return ResourceManager.GetString("RenormalizingIntensitiesString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to RSM file does not exist or Source Model did not save file..
        '''</summary>
        Friend ReadOnly Property RSMFileDoesNotExistMessage() As String
            Get
                Return ResourceManager.GetString("RSMFileDoesNotExistMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to There is an error in the measurement list...
        '''</summary>
        Friend ReadOnly Property ThereIsErrorInMeasurementListMessage() As String
            Get
                Return ResourceManager.GetString("ThereIsErrorInMeasurementListMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to There was a problem writing the measurement....
        '''</summary>
        Friend ReadOnly Property ThereWasProblemWritingMeasurementMessage() As String
            Get
                Return ResourceManager.GetString("ThereWasProblemWritingMeasurementMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to This is an MNI model type and rays cannot be generated from it..
        '''</summary>
        Friend ReadOnly Property ThisModelIsMNIModelAndRaysCannotBeGeneratedFromItMessage() As String
            Get
                Return ResourceManager.GetString("ThisModelIsMNIModelAndRaysCannotBeGeneratedFromItMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to To.
        '''</summary>
        Friend ReadOnly Property ToMessage() As String
            Get
                Return ResourceManager.GetString("ToMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Updating intermediate ray list....
        ''' </summary>
        Friend ReadOnly Property UpdatingIntermediateRayListString() As String
            Get
                Return ResourceManager.GetString("UpdatingIntermediateRayListString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to You are not allowed to open an RSM that was scanned after .
        '''</summary>
        Friend ReadOnly Property YouAreNotAllowedToOpenAnRSMThatWasScannedAfterString() As String
            Get
                Return ResourceManager.GetString("YouAreNotAllowedToOpenAnRSMThatWasScannedAfterString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to You are not licensed to use Radiant Alvanor&apos;s Ray Generator.
        '''</summary>
        Friend ReadOnly Property YouAreNotLicensedToUseRadiantZemaxsRayGeneratorString() As String
            Get
                Return ResourceManager.GetString("YouAreNotLicensedToUseRadiantZemaxsRayGeneratorString", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
