' Checks the dialler page's numeric text boxes as the user leaves them, and passes a request for
' default dialler options to whoever handles the page's event. When any listed text box gains
' focus, its current text is saved in the shared field strOriginalValue. Each Validating handler
' then passes the control, a range, an error message and that saved text to
' CheckData.ValidateNumber. A failed check sets e.Cancel, so WinForms keeps focus in the box.
' Enter fires before Validating for the same control, so the saved text is what the box held when
' the user arrived.
Partial Public Class pageD24Dialler
    Inherits UserControl

    ''' <summary>
    ''' The delegate carries only the sender and no option values, so a subscriber has to supply the
    ''' defaults from its own state.
    ''' </summary>
    Public Delegate Sub RequestDefaultDiallerOptionsEventHandler(sender As Object)

    ''' <summary>
    ''' Setting e.Cancel keeps the user in this box until the entry passes the 0 to 255 check.
    ''' </summary>
    Private Sub txtDiallerAlarmMainsFailDelay_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtDiallerAlarmMainsFailDelay.Validating
        If Not CheckData.ValidateNumber(sender, 0, 255, "Mains fail delay can be from 0 to 255 minutes.", strOriginalValue) Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same 0 to 220 bounds as the abort delay text box further down.
    ''' </summary>
    Private Sub lblDiallerAlarmAbortDelay_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lblDiallerAlarmAbortDelay.Validating
        If Not CheckData.ValidateNumber(sender, 0, 220, "Enter 0 to 100 for seconds or 101 to 220 for 1 to 120 hours.", strOriginalValue) Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Zero is inside the accepted range and, as the message says, turns test calls off.
    ''' </summary>
    Private Sub txtDiallerTestCallTime_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtDiallerTestCallTime.Validating
        If Not CheckData.ValidateNumber(sender, 0, 255, "Test calls can be from 1 to 255 hours or 0 to disable.", strOriginalValue) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtDiallerFirstTestCallTime_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtDiallerFirstTestCallTime.Validating
        If Not CheckData.ValidateNumber(sender, 0, 255, "First test call can be from 0 to 255 hours.", strOriginalValue) Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' One number encodes two units: by the prompt, 0–100 means seconds and 101–220 means minutes,
    ''' so 220 is the top of the minutes band.
    ''' </summary>
    Private Sub txtDiallerAlarmAbortDelay_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtDiallerAlarmAbortDelay.Validating
        If Not CheckData.ValidateNumber(sender, 0, 220, "Zone Abort Delay Time can be from 0 to 220." & vbCrLf &
                                                        "Enter a value of 0–100 for 0–100 seconds." & vbCrLf &
                                                        "Enter a value of 101–220 for 1 to 120 minutes.", strOriginalValue) Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Every box in the Handles list shares this handler, so strOriginalValue holds the text of
    ''' whichever box was entered most recently.
    ''' </summary>
    Private Sub EnterTextBoxToBeValidated(sender As Object, e As System.EventArgs) Handles txtDiallerCodeAdministrator.Enter,
                                                                                           txtDiallerOpenPhoneNumber.Enter,
                                                                                           txtDiallerClosePhoneNumber.Enter,
                                                                                           txtDiallerNumberOfRings.Enter,
                                                                                           txtDiallerTestCallTime.Enter,
                                                                                           txtDiallerFirstTestCallTime.Enter,
                                                                                           txtDiallerAlarmMainsFailDelay.Enter,
                                                                                           txtDiallerAlarmAbortDelay.Enter,
                                                                                           txtDiallerCodeArea1.Enter,
                                                                                           txtDiallerPhone1.Enter,
                                                                                           txtDiallerCodeArea2.Enter,
                                                                                           txtDiallerPhone2.Enter,
                                                                                           txtDiallerCodeArea3.Enter,
                                                                                           txtDiallerPhone3.Enter


        strOriginalValue = CType(sender, TextBox).Text

    End Sub

    ''' <summary>
    ''' The handler raises the request instead of resetting fields here, and passes the button as
    ''' the sender; if nothing subscribes, RaiseEvent does nothing.
    ''' </summary>
    Private Sub btnDiallerDefault_Click(sender As System.Object, e As System.EventArgs) Handles btnDiallerDefault.Click
        RaiseEvent RequestDefaultDiallerOptions(sender)
    End Sub

End Class
