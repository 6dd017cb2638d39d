''' <summary>
''' Friend keeps cCustomer inside this assembly; as a module field it is one process-wide record and
''' stays Nothing until some code assigns it.
''' </summary>
Public Module Globals
    '****************************************************************************************
    '****************************************************************************************
    '
    'This file contains the global variables used by TalleLix.
    '
    '****************************************************************************************
    '****************************************************************************************

    '************************************************************************************************************************
    'Global Public Classes
    '************************************************************************************************************************

    Friend cCustomer As clsCustomer  'this is the global instance of the customer class


End Module
