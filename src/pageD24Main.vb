Imports TalleLix.GlobalModule

Partial Public Class pageD24Main
    Inherits System.Windows.Forms.UserControl

    'Required by the Component Designer

#Region "Form Events and Variables"

    ''' <summary>
    ''' Class-level Boolean fields start as False and a String field starts as Nothing. Until
    ''' something assigns them, both flags read False, and strOriginalText must be allowed to be
    ''' Nothing wherever it is compared or measured.
    ''' </summary>
    Private blnDataChanged As Boolean
    Private blnFormLoaded As Boolean
    Private strOriginalText As String

    'Event lets other forms request that this form loads its default settings
    Public Event RequestDefaultPanelOptions As RequestDefaultPanelOptionsEventHandler
#End Region

End Class
