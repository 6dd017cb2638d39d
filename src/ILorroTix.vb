Imports System.Collections.Generic
Imports System.Windows.Forms

''' <summary>
''' Each product type's business logic implements this whole contract, so any member added here must
''' be added to every implementing class. The three events are requests only: RaiseEvent with no
''' handler attached does nothing, so a close, hang-up or upload/download request takes effect only
''' after the code holding the product instance has subscribed to it. getValue and getProductData
''' hand back Object. The caller and the implementer must therefore agree on the real type for each
''' ValueTypes or ProductDataTypes member, or the caller's cast fails at run time rather than at
''' compile time. Both methods also take the member to fetch as a parameter, so one implementation
''' serves every entry of its enum.
''' </summary>
Public Interface ILorroTix

    ''' <summary>
    ''' Identify the details of a new customer to the business logic layer, so that it can add the 
    ''' necessary customer data to the database so that future comms can take place to this field device. 
    ''' </summary>
    ''' <param name="CustomerProductDetails">This defines the properties of the customer's product</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function AddProductDetails(ByVal CustomerProductDetails As clsCustomer) As Boolean

    ''' <summary>
    ''' When a customer is deleted from the database, this function allows the business logic layer to take any
    ''' actions required to remove all records of this customer's data from any of the database tables that are
    ''' specific to the product type. 
    ''' </summary>
    ''' <param name="CustomerProductDetails">This defines the properties of the customer's product</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function DeleteProductDetails(ByVal CustomerProductDetails As clsCustomer) As Boolean

    ''' <summary>
    ''' Process an old database file for the business logic of a particular type of field device.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function ImportOldDatabaseRecords(ByVal DatabaseImport As clsDatabaseImport) As Boolean

    ''' <summary>
    ''' Identify the field device registers that should be read from a customer's field device in order to 
    ''' verify the field device manufacturer/model and software version. 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function MatchProductID(ByVal intProductID As Integer) As LorroTix.ProductModels

    ''' <summary>
    ''' Returns a transmit command to be used for a specific type of comms event. 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function getTransmitCommand(ByVal intTransmissionType As LorroTix.TransmissionTypes) As clsPacket.PacketCommands

    ''' <summary>
    ''' Returns a receive command to be used for a specific type of comms event. 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function getReceiveCommand(ByVal intTransmissionType As LorroTix.TransmissionTypes) As clsPacket.PacketCommands

    ''' <summary>
    ''' Lists the register addresses that must be transmitted to or received from a field device during a particular
    ''' type of comms event.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function getAddressBlocks(ByVal CustomerProductDetails As clsCustomer, ByVal intTransmissionType As LorroTix.TransmissionTypes) As List(Of AddressRange)

    ''' <summary>
    ''' Returns a specific value of data which is specific to a particular type of product.
    ''' </summary>
    ''' <param name="ValueType"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function getValue(ByVal ValueType As ValueTypes, ByVal DefaultValue As Object) As Object

    ''' <summary>
    ''' Returns a specific data object stored in the business logic for a product.
    ''' </summary>
    ''' <param name="CustomerProductDetails"></param>
    ''' <param name="ProductDataType"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function getProductData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductDataType As LorroTix.ProductDataTypes) As Object

    ''' <summary>
    ''' Allows a data object stored in the business logic of the product to be updated.
    ''' </summary>
    ''' <param name="CustomerProductDetails"></param>
    ''' <param name="ProductDataType"></param>
    ''' <param name="Data"></param>
    ''' <remarks></remarks>
    Sub UpdateProductData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductDataType As LorroTix.ProductDataTypes, ByVal Data As Object)

    ''' <summary>
    ''' Returns the VB control used as the main product form in the GUI.
    ''' </summary>
    ''' <param name="DataForm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function getProductDetailsDisplay(ByVal DataForm As LorroTix.PagesToShow) As Control

    ''' <summary>
    ''' Event handler to raise an event to request that a user controls is closed
    ''' </summary>
    ''' <remarks></remarks>
    Event RequestCloseProductPages()

    ''' <summary>
    ''' Event handler to raise an event to request that the connection is hung up
    ''' </summary>
    ''' <remarks></remarks>
    Event RequestHangup()

    ''' <summary>
    ''' Closes any forms containing user controls belonging to this product type
    ''' </summary>
    ''' <remarks></remarks>
    Sub CloseProductForms()

    ''' <summary>
    ''' Event handler to carry out an upload or download
    ''' </summary>
    ''' <remarks></remarks>
    Event RequestUpDownload(ByVal UpDownloadFunction As clsCustomer.TalleLixFunctions)

    ''' <summary>
    ''' Updates the TalleLixDatabase with data readings from all required pages for automatic sampling
    ''' </summary>
    ''' <remarks></remarks>
    Sub UpdateDatabaseFromPages()

    ''' <summary>
    ''' Refreshes the data for all pages which are already active
    ''' </summary>
    ''' <remarks></remarks>
    Sub RefreshFormData()

    ''' <summary>
    ''' Resets the option settings as viewed/changed on any pages to equal what was originally entered. i.e. If changes are made, 2 tabs are opened, so that they 
    ''' see that they have two different coloured tabs with different data, and then they click on cancel, so the changes were both rejected, 
    ''' reset the data record used by the tab as if it had only just been opened
    ''' </summary>
    ''' <remarks></remarks>
    Sub ResetProductOptionsChanged()

    ''' <summary>
    ''' A record that records later version numbers available, in which case we can force an upgrade of the field device.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property LatestVersion() As Integer

    ''' <summary>
    ''' Most significant byte of the database version
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property DatabaseVersionMSB() As Integer

    ''' <summary>
    ''' Least significant word of the database version
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property DatabaseVersionLSB() As Integer

    ''' <summary>
    ''' Whether or not the Upload of values from the field device has been completed for the current batch of addresses
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property UploadCompleted() As Boolean

    ''' <summary>
    ''' Whether the client account number is validated with the field device before a transfer
    ''' </summary>
    ReadOnly Property VerifyClientCode() As Boolean

    ''' <summary>
    ''' Whether the field device is told to save its EEPROM after data is sent to it
    ''' </summary>
    ReadOnly Property SendSaveEeprom() As Boolean

    ''' <summary>
    ''' The client account number sent with a Validate or Callback packet
    ''' </summary>
    ReadOnly Property ClientAccountNumber() As String

    ''' <summary>
    ''' The largest number of data bytes in one packet
    ''' </summary>
    ReadOnly Property MaximumPacketDataLength() As Integer

    ''' <summary>
    ''' This function is used to refer to any special values which need to be remembered for the product type, such as different 
    ''' baud rates available for direct connect.
    ''' </summary>
    ''' <remarks></remarks>
    Enum ValueTypes As Integer
        ''' <summary>
        ''' No member has an explicit value, so they number from 0 in declaration order.
        ''' DirectConnectBaudRate is 0, DirectConnectReceiveTransmitGap is 1 and
        ''' UDLCommsFunctionList is 2. Add new members at the end, because inserting or reordering
        ''' shifts these numbers for any code that stores or compares them as integers.
        ''' </summary>
        DirectConnectBaudRate
        DirectConnectReceiveTransmitGap
        ''' <summary>
        ''' getValue returns this entry as Object like the others, so its list type is whatever each
        ''' implementer returns. A caller needs that type known before casting.
        ''' </summary>
        UDLCommsFunctionList        'Upload, Download, Schedule Modem Call, Schedule Computer Call
    End Enum

End Interface
