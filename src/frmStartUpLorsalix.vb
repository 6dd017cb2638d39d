Imports System.Windows.Forms

''' <summary>
''' Borderless splash form that shows only its background image and has no controls.
''' </summary>
Public Class frmStartUpLorsalix
    Inherits Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
