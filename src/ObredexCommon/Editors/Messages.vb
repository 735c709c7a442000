Namespace ObredexCommon.Obredex.Editors
    ''' <summary>The message boxes of the screens, under one caption.</summary>
    Public Class Messages
        Private ReadOnly Baslik As String

        Public Sub New()
            Me.New("")
        End Sub

        Public Sub New(caption As String)
            Baslik = If(String.IsNullOrEmpty(caption), If(String.IsNullOrEmpty(Islemler.ApplicationName), "Obredex", Islemler.ApplicationName), caption)
        End Sub

        Public ReadOnly Property AskSave As String = "Kayıt yapılacaktır. Onaylıyor musunuz?"
        Public ReadOnly Property AskCloseSave As String = "Kaydedilmemiş değişiklikler kaybolacak. Yine de kapatılsın mı?"
        Public ReadOnly Property AskNew As String = "Kaydedilmemiş değişiklikler kaybolacak. Yeni kayda geçilsin mi?"
        Public ReadOnly Property AskAdd As String = "Kaydedilmemiş değişiklikler kaybolacak. Başka kayıt açılsın mı?"
        Public ReadOnly Property AskDelete As String = "Kayıt silinecektir. Onaylıyor musunuz?"
        Public ReadOnly Property Saved As String = "Kayıt başarıyla kaydedildi."
        Public ReadOnly Property Deleted As String = "Kayıt silindi."
        Public ReadOnly Property Seviye As String = "Yetki seviyeniz bu işlem için yetersiz."

        ''' <summary>Error box with the exception's message.</summary>
        Public Sub Hata(ex As Exception)
            Hata(If(ex Is Nothing, "", ex.Message))
        End Sub

        ''' <summary>Error box with the given text.</summary>
        Public Sub Hata(message As String)
            MessageBox.Show(message, Baslik, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>Information box; uyari = True shows it as a warning.</summary>
        Public Sub Mesaj(message As String, Optional uyari As Boolean = False)
            MessageBox.Show(message, Baslik, MessageBoxButtons.OK, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

        ''' <summary>Yes/No question: yes gives DialogResult.OK, no gives DialogResult.None.
        ''' uyari = True (data may be lost) shows a warning with No as the default button.</summary>
        Public Function Sor(question As String, Optional uyari As Boolean = False) As DialogResult
            Dim r = MessageBox.Show(question, Baslik, MessageBoxButtons.YesNo,
                                    If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Question),
                                    If(uyari, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button1))
            Return If(r = DialogResult.Yes, DialogResult.OK, DialogResult.None)
        End Function
    End Class

    ''' <summary>Settings and texts of the export screen.</summary>
    Public Class Exports
        Public Enum ExcelFormat
            xls
            xlsx
        End Enum

        Public Enum WordFormat
            doc
            docx
        End Enum

        Public ReadOnly Property OpenMessage As String = "Dosya kaydedildi. Şimdi açılsın mı?"
    End Class
End Namespace
