''' <summary>
''' The splash window that the nag timers show and close.
''' </summary>
Public Class CEDriverWizSpalsh
    Inherits System.Windows.Forms.Form

    Public Sub IClose()
        ' Calls from another thread are marshalled onto the form's UI thread.
        If Me.InvokeRequired Then
            Me.Invoke(New DelegateIShowMe(AddressOf IClose))
            Return
        End If
        Me.Close()
    End Sub

End Class
