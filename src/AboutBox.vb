''' <summary>
''' Shows the program's product name and its three-part version when the form loads, and closes the
''' form when OK is clicked.
''' </summary>
Public Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '///////////////////SHOWS PRODUCT NAME AND VERSION
            Me.Text = "About " & My.Application.Info.ProductName
            productlabel.Text = My.Application.Info.ProductName & " " & My.Application.Info.Version.ToString(3)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub okbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbutton.Click
        Me.Close()
    End Sub

End Class
