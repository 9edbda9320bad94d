''' <summary>
''' Fills licencebox with the embedded licence resource text when the form loads.
''' </summary>
Public Class license

    Private Sub license_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception from reading the resource is caught and ignored, so loading continues.
        Try
            '///////////////////LOADS LICENCE FROM RESOURCES
            licencebox.Text = My.Resources.licence

        Catch ex As Exception
        End Try

    End Sub

End Class
