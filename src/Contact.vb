''' <summary>
''' Handles the button click by asking the system's default mailto handler to open a new support
''' email.
''' </summary>
Public Class contact
    Private Sub mailbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mailbutton.Click
        ' If no mail handler can be launched, the exception is swallowed and the click does
        ' nothing.
        Try
            '///////////OPENS A EMAIL TO SUPPORT
            System.Diagnostics.Process.Start("mailto:support@toolvendor.example")
        Catch ex As Exception

        End Try
    End Sub
End Class
