Public Class FrmImport
    Private Sub FrmImport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim openFD As New OpenFileDialog
            ' The filter lists only .xlsx files, so older .xls workbooks cannot be picked here.
            openFD.Filter = "Excel Dosyası |*.xlsx"
            ' Cancelling the dialog leaves the current spreadsheet untouched.
            If openFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                SpreadsheetControl1.LoadDocument(openFD.FileName)

            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
