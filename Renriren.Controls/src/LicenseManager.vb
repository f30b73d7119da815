''' <summary>
''' Reports which licence is installed. None is installed here, so Type is always the lowest level
''' and every check of the form "Type >= LicenseType.X" fails for any X above None. The two enums are
''' also the values the designers put on the controls' LicenseAction and LicenseType properties.
''' </summary>
Public Class LicenseManager

    ''' <summary>
    ''' What a control does under a licence level. The designers set these values; they are kept as set.
    ''' </summary>
    Public Enum LicenseAction
        None = 0
        Unset
        [On]
        Show
        Hide
        Enable
        Disable
        Disabled
        [ReadOnly]
        Writable
        Visible
        ShowAlways
        ShowNoLicense
        Locked
        Unlicensed
        Keyswitch
        Login
        Request
        Self
        Toggle
        Custom
        Ignore
        Inherit
        NotSet
        [Nothing]
    End Enum

    ''' <summary>
    ''' Licence levels in rising order: code compares them with &gt;=, so a later member is a higher level.
    ''' </summary>
    Public Enum LicenseType
        None = 0
        Unset
        NotSet
        Unknown
        Ignore
        Inherit
        Unprotected
        Type0
        Free
        Fixed
        Enable
        LITE_ALL
        Vortex_Lite
        Base
        Standard
        Normal
        Level1
        Standalone
        GasMonitor
        Vortex
        PanelsPro
        Pro
        Full
        SMS
        Serial_Number
        Diagnostics
        Maintenance
        ManualConfig
        Configurator
        DetectDevice
        Commission
        IR3
        Commercial
        OEM
        ENGINEER
        Manufacture
        Master
        Development
        Everything
        All
    End Enum

    ''' <summary>
    ''' The installed licence level: always None, the lowest, since no licence is installed.
    ''' </summary>
    Public ReadOnly Property Type As LicenseType
        Get
            Return LicenseType.None
        End Get
    End Property

End Class
