Namespace My
''' <summary>
''' The application's settings, read by the data files' validation: how far a file's totals may
''' lie from 1.0.
''' </summary>
Partial Friend NotInheritable Class MySettings
    Inherits System.Configuration.ApplicationSettingsBase

    <System.Configuration.ApplicationScopedSetting(), System.Configuration.DefaultSettingValue("0.01")> _
    Public ReadOnly Property StarDataThreshold() As Double
        Get
            Return CType(Me("StarDataThreshold"), Double)
        End Get
    End Property

    <System.Configuration.ApplicationScopedSetting(), System.Configuration.DefaultSettingValue("0.01")> _
    Public ReadOnly Property WindDataThreshold() As Double
        Get
            Return CType(Me("WindDataThreshold"), Double)
        End Get
    End Property
End Class

Friend Module MySettingsProperty
    Friend ReadOnly Settings As New MySettings()
End Module
End Namespace
