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
    End Enum
#End Region

#Region "Properties"



#End Region


End Class
