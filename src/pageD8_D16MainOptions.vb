Option Strict On

Imports System.Drawing.Printing
Imports TalleLix.GlobalDeclarations
Imports TalleLix.ProgrammingManual
Imports System.Math

'*****************************************************
'
' Purpose:  D8 D16 Options Screen
'
' Form Name: pageD8_D16Main
' Project:   TalleLix  
' Written:  Jan-Aug 2005
' Changes: 
' March 2011 Added Output Expander Compatibility Options
' September 2018 Added support 1 byte voice location and Expansion outputs
' October 2018 Added support for differing Siren volumes
'
' 5.8.2.1 November 2018 corrected some typing errors, labels on screen, also made some labels hidden as there's not enough room to show them
' 5.8.4.1 January 2019 added 1 byte voice address range for version after xxxxxxxD
' 5.8.7.1 January 2019 Moved voice location to here and made it 1 byte
'
'
'****************************************************

Partial Public Class pageD8_D16MainOptions
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are WithEvents. Assigning a different control to any of them moves every
    ''' Handles-clause handler from the old control to the new one. Setting one to Nothing silently
    ''' detaches its handlers.
    ''' </summary>
    Friend WithEvents grpDay As System.Windows.Forms.GroupBox
    Friend WithEvents chkDayReset As System.Windows.Forms.CheckBox
    Friend WithEvents chkDaySiren As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' This is a compile-time constant, so the table name is the same for every instance of the
    ''' page and cannot be switched at run time.
    ''' </summary>
    Private Const PageTable As String = "tblD8_D16"


    ''' <summary>
    ''' Boolean fields start False, so a new page counts as unchanged and not yet loaded until these
    ''' are set.
    ''' </summary>
    Private blnDataChanged As Boolean
    Private blnFormDataLoaded As Boolean   'has the form completed its initial loading yet?

    ''' <summary>
    ''' This starts as Nothing, not as an empty string, until it is assigned. Comparisons and Length
    ''' calls on it must allow for Nothing.
    ''' </summary>
    Private strOriginalText As String


    ''' <summary>
    ''' If nothing has subscribed, RaiseEvent on this event does nothing. A handler must be attached
    ''' before the event is raised, or the request is simply lost.
    ''' </summary>
    Public Event RequestFactoryDefaultP97E As RequestFactoryDefaultP97EEventHandler
    ''' <summary>
    ''' As with the factory default event, raising this with no subscriber is a silent no-op.
    ''' Handlers run on the raising thread, before RaiseEvent returns.
    ''' </summary>
    Friend Event SharedOptionChanged As SharedOptionChangedEventHandler

    ''' <summary>
    ''' Every WithEvents control in this class stays Nothing until InitializeComponent creates it.
    ''' Any code added to this constructor that touches a control must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' This runs only when Dispose is called explicitly, not from the finalizer. Components may
        ' still be Nothing if nothing was ever added to the container, so the Nothing test
        ' prevents a NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose must run on both the disposing and the finalizer paths. It releases the
        ' control's own resources, which this override does not touch.
        MyBase.Dispose(disposing)
    End Sub

End Class
