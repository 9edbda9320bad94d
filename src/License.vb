Public Class license

    Private Sub license_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A failed resource lookup is swallowed, leaving the read-only box empty.
        Try
            '///////////////////LOADS LICENCE FROM RESOURCES
            licencebox.Text = My.Resources.licence

        Catch ex As Exception
        End Try

    End Sub

End Class
