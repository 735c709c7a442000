' A form whose six image buttons each start a fixed web address through Process.Start: a website
' and the Facebook, Instagram, Twitter, LinkedIn and YouTube pages. The handlers share no state,
' and each one handles a single button's Click event.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Public Class ObredexTechHakkinda
    Private Sub BunifuImageButton9_Click(sender As Object, e As EventArgs) Handles BunifuImageButton9.Click
        ' Any exception from the launch is caught and discarded, so a page that fails to open
        ' leaves the form as it was and shows no message. The other handlers follow the same
        ' pattern.
        Try
            System.Diagnostics.Process.Start("https://www.company.example/")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BunifuImageButton13_Click(sender As Object, e As EventArgs) Handles BunifuImageButton13.Click
        Try
            System.Diagnostics.Process.Start("https://www.facebook.com/examplecompany/")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BunifuImageButton12_Click(sender As Object, e As EventArgs) Handles BunifuImageButton12.Click
        Try
            System.Diagnostics.Process.Start("https://www.instagram.com/examplecompany/")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BunifuImageButton8_Click(sender As Object, e As EventArgs) Handles BunifuImageButton8.Click
        Try
            System.Diagnostics.Process.Start("https://twitter.com/examplecompany")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BunifuImageButton11_Click(sender As Object, e As EventArgs) Handles BunifuImageButton11.Click
        Try
            System.Diagnostics.Process.Start("https://www.linkedin.com/company/examplecompany/")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the handlers above, for the YouTube channel.
    ''' </summary>
    Private Sub BunifuImageButton10_Click(sender As Object, e As EventArgs) Handles BunifuImageButton10.Click
        Try
            System.Diagnostics.Process.Start("https://www.youtube.com/channel/examplecompany")
        Catch ex As Exception

        End Try
    End Sub
End Class
