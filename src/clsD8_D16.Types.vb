Option Strict On
Option Explicit On
Option Compare Binary


Partial Friend Class clsD8_D16
    Implements ILorroTix

#Region "Public Types"
    Public Enum UserTypes
        KeypadCode
        RadioKey
        WiegandReader
    End Enum

    Public Enum ZoneTypes
        WiredZone
        RadioPIR
        RadioReedSwitch
        ''' <summary>A zone with no enrolled radio ID (FFFF) is stored as a wired zone.</summary>
        Disabled = WiredZone
        ''' <summary>The re-arm bit (434/435) is the bit the V100 decoder reads as reed switch.</summary>
        ReArm = RadioReedSwitch
    End Enum

    ''' <summary>The type whose bit is set in byte 449/450, read back as a reed switch.</summary>
    Public Enum eZenritroZoneType
        nzt24Hour = ZoneTypes.RadioReedSwitch
    End Enum

    ''' <summary>All: every table of the client. Default: the factory default, which keeps the
    ''' events, users, real-time clock and panel status rows.</summary>
    Public Enum DatabaseOptionTypes
        All
        [Default]
    End Enum
#End Region

#Region "Properties"



#End Region


End Class
