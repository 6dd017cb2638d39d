' Holds one customer's connection settings for talking to a panel: alarm phone number, callback
' and fax-defeat flags, connection state, baud rate and the requested TalleLixFunctions operation.
' CheckPanelType resolves a reported panel type and version into an ILorroTix product object.
' setProductId_Version then writes the resulting product ID and version to tblCustomer. A stored
' ProductModel of 0 means no product has been resolved yet, and this decides which branch
' CheckPanelType takes.
Option Strict On
Option Explicit On
Option Infer Off

Public Class clsCustomer

#Region "Class Variables"

    Private intCustomerID As Integer
    Private oProductModel As LorroTix.ProductModels
    Private intPanelVersion As Integer
    Private strAlarmPhoneNumber As String
    Private blnFaxDefeat As Boolean
    Private blnCallBack As Boolean
    Private blnConnected As Boolean
    Private blnDirectConnect As Boolean
    Private UDLoadFunction As TalleLixFunctions
    ''' <summary>
    ''' Defaults to 19200 until a caller sets CommsBaudRate.
    ''' </summary>
    Private intCommsBaudRate As Integer = 19200

#End Region

#Region "Public Properties"

    Friend Property AlarmPhoneNumber() As String
        Get
            Return strAlarmPhoneNumber
        End Get
        Set(ByVal value As String)
            strAlarmPhoneNumber = value
        End Set
    End Property

    Friend Property UDLFunction() As TalleLixFunctions
        Get
            Return UDLoadFunction
        End Get
        Set(ByVal value As TalleLixFunctions)
            UDLoadFunction = value
        End Set
    End Property
    Friend Property CallBack() As Boolean
        Get
            Return blnCallBack
        End Get
        Set(ByVal value As Boolean)
            blnCallBack = value
        End Set
    End Property
    Friend Property FaxDefeat() As Boolean
        Get
            Return blnFaxDefeat
        End Get
        Set(ByVal value As Boolean)
            blnFaxDefeat = value
        End Set
    End Property
    Friend Property Connected() As Boolean
        Get
            Return blnConnected
        End Get
        Set(ByVal value As Boolean)
            blnConnected = value
        End Set
    End Property
    Friend Property DirectConnect() As Boolean
        Get
            Return blnDirectConnect
        End Get
        Set(ByVal value As Boolean)
            blnDirectConnect = value
        End Set
    End Property
    Friend Property CustomerID() As Integer
        Get
            Return intCustomerID
        End Get
        Set(ByVal value As Integer)
            intCustomerID = value
        End Set
    End Property
    Friend Property CommsBaudRate() As Integer
        Get
            Return intCommsBaudRate
        End Get
        Set(ByVal value As Integer)
            intCommsBaudRate = value
        End Set
    End Property
    Friend Property ProductModel() As LorroTix.ProductModels
        Get
            Return oProductModel
        End Get
        Set(ByVal value As LorroTix.ProductModels)
            oProductModel = value
        End Set
    End Property
    Friend Property Version() As Integer
        Get
            Return intPanelVersion
        End Get
        Set(ByVal value As Integer)
            intPanelVersion = value
        End Set
    End Property
    Public Enum TalleLixFunctions
        ReceiveDataFromProduct
        SendDataToProduct
        ReceiveEventsFromProduct
        SendTimeToProduct
        SmartHouseControl
        ReceiveStatusFromProduct
        SendKeypadStringToProduct
        HangUp
        CommsFunctionList
    End Enum

#End Region
    ''' <summary>
    ''' With no model stored, builds the product object through LorroTix.getProductClass, records
    ''' its matched ID, persists ID and version, and lets the product add its details to this
    ''' customer. A Nothing result returns False but still keeps PanelVersion. With a model stored,
    ''' cProduct must already hold the product. A match of 0 then returns False; otherwise ID and
    ''' version are persisted while oProductModel keeps its earlier value.
    ''' </summary>
    Friend Function CheckPanelType(ByVal PanelType As Integer, ByVal PanelVersion As Integer, ByRef cProduct As ILorroTix) As Boolean

        If oProductModel = 0 Then
            cProduct = LorroTix.getProductClass(CType(PanelType, LorroTix.ProductModels))
            intPanelVersion = PanelVersion
            If cProduct Is Nothing Then
                Return False
            Else
                oProductModel = cProduct.MatchProductID(PanelType)
                setProductId_Version(CType(oProductModel, Integer), PanelVersion)
                cProduct.AddProductDetails(Me)
                Return True
            End If
        Else
            PanelType = CType(cProduct.MatchProductID(PanelType), Integer)
            If PanelType <> 0 Then
                intPanelVersion = PanelVersion
                setProductId_Version(PanelType, PanelVersion)
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds an assignment list followed by a WHERE clause and passes it, with the table name, to
    ''' clsDatabase.UpdateDatabaseFields; the row is picked by cCustomer.CustomerID.
    ''' </summary>
    Friend Sub setProductId_Version(intProductID As Integer, intVersion As Integer)
        Dim TalleLixData As String
        ' Writes the same ID to two columns, e.g. "LorroTixID = 5,
        ' CurrentProductIdDetails = 5, ProductVersion = 3 WHERE CustomerID = 12".
        TalleLixData = "LorroTixID = " & intProductID.ToString
        TalleLixData = TalleLixData & ", CurrentProductIdDetails = " & intProductID.ToString
        TalleLixData = TalleLixData & ", ProductVersion = " & intVersion.ToString
        TalleLixData = TalleLixData & " WHERE CustomerID = " & cCustomer.CustomerID.ToString
        clsDatabase.UpdateDatabaseFields("tblCustomer", TalleLixData)
    End Sub
End Class
