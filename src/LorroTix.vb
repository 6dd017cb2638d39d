' Maps panel model codes and transmission kinds to the values that go with them: a data type,
' resource bitmaps, display names, picker list entries and a new handler object that implements
' ILorroTix. All of these are Shared methods that keep no state, so they can be called in any
' order. Each one takes a model code or transmission kind and picks its result in a Select Case.
' Any value without a case gives Nothing, Size or "Unknown", so callers must allow for that.
' getClientAccountNumber is the one method that reads the database, and it falls back to "0000"
' when the field is empty.
Imports System.Drawing

Public Class LorroTix

    ' Device Types
    Public Enum ProductModels
        ''' <summary>
        ''' These values are the panel's model codes, and several numbers have no member (4, 5, 7,
        ''' 8, 10, 15, 45 to 61 and 64 to 95). getPanelTypeText shows any of those gaps as
        ''' "Unknown", and getProductClass returns Nothing for them.
        ''' </summary>
        Unknown = 0
        SecurityGuard2 = 1
        MediAlarm2 = 2
        ProLXDialler8Zone = 3
        ProLXSiu8Zone = 6
        ProLXDialler24Zone = 9
        UniversalMediAlarm0 = 11
        ProLXSiu24Zone = 12
        SG2RadioDialler = 13
        SafewatchAlarmPanel = 14
        D8 = 16
        UniversalMediAlarm = 17
        SG3RadioDialler = 18
        UniversalRadioDialler = 19
        D24 = 20
        MediAlarm3 = 21
        D16 = 22
        D8Version4 = 23
        R8 = 24
        OEMSmartlinkDialler = 25
        MediAlarm3Ademco = 26
        MediAlarm3Universal = 27
        R16 = 28
        R8Version2 = 29
        D8Version5 = 30
        D16Version5 = 31
        MelnoLixSecurityAlarm = 32
        MelnoLixMedicalAlarm = 33
        MelnoLixBritishDTMF = 34
        R8CBus = 35
        R16CBus = 36
        D16xCBus = 37
        Eco8x = 38
        ElkM1CBus = 39
        SmartlinkMedicalAlarmV4 = 40
        SmartlinkMedicalAlarmContactIDV4 = 41
        MelnoLixMedicalAlarmV4 = 42
        SmartlinkMedicalAlarmBritishDTMFV4 = 43
        PrirenoMedicalAlarmV4 = 44
        D8Voice = 62
        D16Voice = 63
        D8X3G = 96
        D16X3G = 97
        D8X4G = 98
        D16X4G = 99
    End Enum

    ''' <summary>
    ''' Stored as a Byte, so every code lies between &amp;H00 and &amp;HFF. The real device types
    ''' count up from 1, and the special codes sit at the top of that range from &amp;HFA.
    ''' </summary>
    Public Enum ZENRITRODeviceType As Byte

        Unknown = &H0 ' Erased Device
        RadioPIR = &H1 ' Movement Detector
        DualPIR = &H2 ' Movement Detector
        RadioReedSwitch = &H3 ' Door sensor
        RadioSmokeDetector = &H4
        RadioKey3Button = &H5
        RadioDialler = &H6
        RadioPanicButton = &H7
        RadioKey4Button = &H8
        DementiaKey = &H9

        UndefinedKey = &HFA
        UndefinedDetector = &HFB
        KeypadCode = &HFE   ''' PC Code Munged into the functionality of a LCD-5070 Keypad
        EraseDevice = &HFF
    End Enum

    ''' <summary>
    ''' Members without an explicit value number on from 0 in the order written, so Size is 0 and
    ''' KeypadCommand is 9. Inserting a member above KeypadCommand renumbers every member after it.
    ''' </summary>
    Public Enum ProductDataTypes
        Size
        ProductModelType
        ProgramOptionsData
        EventsHistoryData
        ProductStatus
        ProductTime
        OutputData
        EventsTime
        SmartHouseControlCommand
        KeypadCommand
        NoDataType = 65535
    End Enum

    ''' <summary>
    ''' Implicitly numbered 0 to 7 in this order. getDataType has a case for each member.
    ''' </summary>
    Public Enum TransmissionTypes
        Upload
        Download
        UploadEvents
        UploadEventsTime
        UploadPanelStatus
        DownloadTime
        DownloadKeypadString
        SmartHouseControl
    End Enum

    Public Enum PagesToShow
        FirstPage = 0
        CurrentPage = 1
        EventsPage = 2
    End Enum

    ''' <summary>
    ''' Local is the zone type whose bit the V60 layout keeps in the word at &amp;H1F3, which the
    ''' V60 decoder reads back as a reed switch.
    ''' </summary>
    Public Enum ZoneType
        Local = clsD8_D16.ZoneTypes.RadioReedSwitch
    End Enum

    ''' <summary>
    ''' Upload and Download both map to ProgramOptionsData, so the data type alone does not tell the
    ''' direction. Every member has its own case, so only a value outside the enum reaches Case
    ''' Else, for example CType(99, TransmissionTypes) gives Size (0).
    ''' </summary>
    Public Shared Function getDataType(ByVal TransmissionType As LorroTix.TransmissionTypes) As ProductDataTypes
        Dim DataType As ProductDataTypes

        Select Case TransmissionType
            Case LorroTix.TransmissionTypes.Upload, LorroTix.TransmissionTypes.Download
                DataType = ProductDataTypes.ProgramOptionsData
            Case LorroTix.TransmissionTypes.UploadEvents
                DataType = ProductDataTypes.EventsHistoryData
            Case LorroTix.TransmissionTypes.UploadPanelStatus
                DataType = ProductDataTypes.ProductStatus
            Case LorroTix.TransmissionTypes.DownloadTime
                DataType = ProductDataTypes.ProductTime
            Case LorroTix.TransmissionTypes.UploadEventsTime
                DataType = ProductDataTypes.EventsTime
            Case LorroTix.TransmissionTypes.DownloadKeypadString
                DataType = ProductDataTypes.KeypadCommand
            Case LorroTix.TransmissionTypes.SmartHouseControl
                DataType = ProductDataTypes.SmartHouseControlCommand
            Case Else
                DataType = ProductDataTypes.Size
        End Select

        Return DataType
    End Function

    '' Returns the 50 pixel product icon
    Public Shared Function getProductIcon50(ByVal ProductModel As LorroTix.ProductModels) As Bitmap

        ' Every D8 code (16, 23, 30, 62, 96, 98) shares one icon, and so does every D16 code here.
        ' R16, R8Version2, R8CBus and R16CBus have no case and return Nothing, so the caller must
        ' handle a missing icon.
        Select Case ProductModel
            Case LorroTix.ProductModels.D8, LorroTix.ProductModels.D8Version4, _
                            LorroTix.ProductModels.D8Version5, LorroTix.ProductModels.D8Voice, _
                            LorroTix.ProductModels.D8X3G, LorroTix.ProductModels.D8X4G
                Return My.Resources.D8Logo50
            Case LorroTix.ProductModels.D16, LorroTix.ProductModels.D16Version5, _
                            LorroTix.ProductModels.D16Voice, LorroTix.ProductModels.D16X3G, _
                            LorroTix.ProductModels.D16X4G
                Return My.Resources.D16Logo50
            Case LorroTix.ProductModels.D16xCBus
                Return My.Resources.D16CBusLogo50
            Case LorroTix.ProductModels.R8
                Return My.Resources.R8Logo50
            Case LorroTix.ProductModels.D24 '' D24
                Return My.Resources.D24Logo50
            Case LorroTix.ProductModels.Eco8x ''' ECO8x
                Return My.Resources.Eco8Logo50
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Matches exact codes only. D8Version4 and D16 are the only D8 and D16 codes with a case, so
    ''' D16Version5, the Voice and the 3G/4G models all return Nothing.
    ''' </summary>
    Shared Function getImageProductLogo(ByVal ProductModel As ProductModels) As Bitmap

        Select Case ProductModel
            Case LorroTix.ProductModels.D8Version4
                Return My.Resources.D8Logo103x46
            Case LorroTix.ProductModels.D16
                Return My.Resources.D16Logo101x46
            Case LorroTix.ProductModels.D16xCBus
                Return My.Resources.D16xCBusLogo200x44
            Case LorroTix.ProductModels.D24
                ' There is no picture for the D24
                Return My.Resources.D8Logo103x46
            Case LorroTix.ProductModels.Eco8x
                Return My.Resources.Eco8xLogo102x46
            Case LorroTix.ProductModels.R8
                Return My.Resources.R8Logo108x46
            Case LorroTix.ProductModels.R16
                Return My.Resources.R16Logo108x46
            Case LorroTix.ProductModels.R8CBus
                Return My.Resources.R8CBusLogo204x46
            Case LorroTix.ProductModels.R16CBus
                Return My.Resources.R16CBusLogo204x46
            Case Else
                Return Nothing
        End Select

    End Function


    '' Returns the product Image
    Public Shared Function getImageProduct(ByVal ProductModel As LorroTix.ProductModels, ByVal ProductVersion As Integer) As Image

        Select Case ProductModel
            Case LorroTix.ProductModels.D8Version4 ''' D8
                ' A version of 0 and any version from 70 up choose the touchscreen picture. For
                ' example, 65 gives the D8 picture and 70 gives the touchscreen one; a negative
                ' version also gives the D8 picture.
                If ProductVersion = 0 OrElse ProductVersion >= 70 Then
                    Return My.Resources.D8xD16xTouchscreen
                Else
                    Return My.Resources.D8
                End If
            ' Uses the same version rule and the same two images as D8Version4.
            Case LorroTix.ProductModels.D16 '' D16
                If ProductVersion = 0 OrElse ProductVersion >= 70 Then
                    Return My.Resources.D8xD16xTouchscreen
                Else
                    Return My.Resources.D8
                End If
            Case LorroTix.ProductModels.D16xCBus '' D16 C-Bus
                Return My.Resources.D16x
            Case LorroTix.ProductModels.D24 '' D24
                Return My.Resources.D24
            Case LorroTix.ProductModels.Eco8x ''' ECO8x
                Return My.Resources.Eco8xKP
            ' All four R models, including the C-Bus ones, share one picture.
            Case LorroTix.ProductModels.R8, LorroTix.ProductModels.R16, _
                LorroTix.ProductModels.R8CBus, LorroTix.ProductModels.R16CBus
                Return My.Resources.R8
            Case Else
                Return Nothing
        End Select

    End Function

    '' Returns a list of products available
    Friend Shared Sub getProductsAvailable(ByVal ProductsAvalible As ArrayList)
        ' Appends to the caller's list without clearing it, so a second call adds every entry
        ' again. The order written here is the order shown, with "Unknown" (0) first. Each value
        ' is the model code as an Integer, which FindComboItem compares with ListItemNumeric.Value
        ' to select an entry.
        With ProductsAvalible
            .Add(New ListItemNumeric("Unknown", CInt(LorroTix.ProductModels.Unknown)))
            .Add(New ListItemNumeric("D8 Alarm Panel (Version 4 or greater)", CInt(LorroTix.ProductModels.D8Version4)))
            .Add(New ListItemNumeric("D16 Alarm Panel", CInt(LorroTix.ProductModels.D16)))
            .Add(New ListItemNumeric("D16 C-Bus Alarm Panel", CInt(LorroTix.ProductModels.D16xCBus)))
            .Add(New ListItemNumeric("D24 Alarm panel", CInt(LorroTix.ProductModels.D24)))
            .Add(New ListItemNumeric("ECO8x Alarm Panel", CInt(LorroTix.ProductModels.Eco8x)))
            .Add(New ListItemNumeric("R8 Alarm Panel", CInt(LorroTix.ProductModels.R8)))
            .Add(New ListItemNumeric("R16 Alarm Panel", CInt(LorroTix.ProductModels.R16)))
        End With
    End Sub

    Public Shared Function getProductClass(ByVal PanelType As ProductModels) As ILorroTix

        ' Each call returns a new handler instance. One class serves all the D8 and D16 variants,
        ' another serves R8, R16 and R8Version2, and another R8CBus and R16CBus. The medical models
        ' and the older models return Nothing.
        Select Case PanelType
            ' Only these codes reach clsD8_D16. The plain D8 code (16) is not listed, so it falls
            ' to Case Else and gets Nothing.
            Case ProductModels.D8Version4, ProductModels.D16, ProductModels.D8Version5,
                ProductModels.D16Version5,
                ProductModels.D8Voice, ProductModels.D16Voice, ProductModels.D8X3G, ProductModels.D16X3G, ProductModels.D8X4G, ProductModels.D16X4G
                Return New clsD8_D16
            Case ProductModels.R8, ProductModels.R16, ProductModels.R8Version2
                Return New clsR8_R16
            ' D24, D16xCBus and Eco8x each get a class of their own.
            Case ProductModels.D24
                Return New clsD24
            Case ProductModels.D16xCBus
                Return New clsD16xCBus
            Case ProductModels.Eco8x
                Return New clsEco8x
            Case ProductModels.R8CBus, ProductModels.R16CBus
                Return New clsR8_R16CBus
            Case Else
                Return Nothing
        End Select

    End Function

    '' Get Client Account Number
    Public Shared Function getClientAccountNumber(ByVal CustomerID As Integer, ByVal _
                ProductTable As String, ByVal ClientAccountField As String) As String
        ' The customer ID is passed as text to pick the record. Convert.ToString turns both
        ' Nothing and DBNull into an empty string, so a missing value reaches the test below as
        ' empty.
        Dim ProductClientAccount As String = Convert.ToString(clsDatabase.ReadDatabaseField(ProductTable, ClientAccountField, CustomerID.ToString))

        ' Only a null or empty value becomes "0000". A value made only of spaces is returned as it
        ' is.
        If String.IsNullOrEmpty(ProductClientAccount) Then ProductClientAccount = "0000"
        Return ProductClientAccount
    End Function

    '' Returns a string of panel type text 
    Public Shared Function getPanelTypeText(ByVal PanelType As Integer) As String
        ' Takes an Integer so raw codes can be passed. Any value without a case, including 0 and
        ' the unused codes, returns "Unknown". Several codes share a name: 11 and 17 give
        ' "Universal Medi Alarm", 33 and 42 give "MelnoLix Medical Alarm", and 16, 23 and 30 all
        ' give "D8".
        Select Case PanelType
            Case ProductModels.SecurityGuard2
                Return "SG2"
            Case ProductModels.MediAlarm2
                Return "Medi Alarm 2"
            Case ProductModels.ProLXDialler8Zone
                Return "Pro-LX Dialler 8 Zone"
            Case ProductModels.ProLXSiu8Zone
                Return "Pro-LX SIU 8 Zone"
            Case ProductModels.ProLXDialler24Zone
                Return "Pro-LX Dialler 24 Zone"
            Case ProductModels.UniversalMediAlarm0
                Return "Universal Medi Alarm"
            Case ProductModels.ProLXSiu24Zone
                Return "Pro-LX SIU 24 Zone"
            Case ProductModels.SG2RadioDialler
                Return "SG2 Radio Dialler"
            Case ProductModels.SafewatchAlarmPanel
                Return "Safewatch Alarm Panel"
            Case ProductModels.D8
                Return "D8"
            Case ProductModels.UniversalMediAlarm
                Return "Universal Medi Alarm"
            Case ProductModels.SG3RadioDialler
                Return "SG3 Radio Dialler"
            Case ProductModels.UniversalRadioDialler
                Return "Universal Radio Dialler"
            Case ProductModels.D24
                Return "D24"
            Case ProductModels.MediAlarm3
                Return "Medi Alarm 3"
            ' D16 and D16Version5 share the name "D16", while D16Voice, D16X3G and D16X4G each
            ' have their own name further down.
            Case ProductModels.D16, ProductModels.D16Version5
                Return "D16"
            Case ProductModels.D8Version4, ProductModels.D8Version5
                Return "D8"
            ' R8Version2 shows as plain "R8". R16 has a case of its own, but R8CBus and R16CBus
            ' are named separately below.
            Case ProductModels.R8, ProductModels.R8Version2
                Return "R8"
            Case ProductModels.OEMSmartlinkDialler
                Return "OEM Smartlink Dialler"
            Case ProductModels.MediAlarm3Ademco
                Return "Medi Alarm 3 Ademco"
            Case ProductModels.MediAlarm3Universal
                Return "Medi Alarm 3 Universal"
            Case ProductModels.R16
                Return "R16"

                ''' New Product names
            Case ProductModels.MelnoLixMedicalAlarm
                Return "MelnoLix Medical Alarm"
            Case ProductModels.MelnoLixSecurityAlarm
                Return "MelnoLix Security Alarm"
            Case ProductModels.MelnoLixBritishDTMF
                Return "MelnoLix Medical Alarm - British DTMF"

            Case ProductModels.D16xCBus
                Return "D16x C-Bus"
            Case ProductModels.R8CBus
                Return "R8 C-Bus"
            Case ProductModels.R16CBus
                Return "R16 C-Bus"
            Case ProductModels.Eco8x
                Return "ECO8x"

            Case ProductModels.ElkM1CBus
                Return "Elk M1 CBus"

            ' The V4 Medi-Link names end with the reporting format in capitals (ADEMCO, CONTACT
            ' ID, BRITISH DTMF). This is how codes 40, 41 and 43 are told apart on screen.
            Case ProductModels.SmartlinkMedicalAlarmV4
                Return "Smartlink Medi-Link Alarm - ADEMCO"

            Case ProductModels.SmartlinkMedicalAlarmContactIDV4
                Return "Smartlink Medi-Link Alarm - CONTACT ID"

            Case ProductModels.MelnoLixMedicalAlarmV4
                Return "MelnoLix Medical Alarm"

            Case ProductModels.SmartlinkMedicalAlarmBritishDTMFV4
                Return "Smartlink Medi-Link Alarm - BRITISH DTMF"

            ' PrirenoMedicalAlarmV4 uses the same "Medi-Link Alarm - ADEMCO" suffix as code 40 and
            ' differs from it only in the leading brand word.
            Case ProductModels.PrirenoMedicalAlarmV4
                Return "Prireno Medi-Link Alarm - ADEMCO"

            Case ProductModels.D8Voice
                Return "D8 Voice"
            Case ProductModels.D16Voice
                Return "D16 Voice"

            ' The 3G and 4G codes (96 to 99) are named one by one. getProductClass sends all four
            ' to clsD8_D16, and getProductIcon50 gives them the plain D8 or D16 icon.
            Case ProductModels.D8X3G
                Return "D8X 3G"
            Case ProductModels.D16X3G
                Return "D16X 3G"
            Case ProductModels.D8X4G
                Return "D8X 4G"
            Case ProductModels.D16X4G
                Return "D16X 4G"
            Case Else
                Return "Unknown"

        End Select
    End Function
End Class
