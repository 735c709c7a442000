Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Yetki
    ''' <summary>Operations on depot cards (TYETKIBAG.YETBAGISLEM for module 15).</summary>
    Public Enum Depo
        Listeleme = 1
        Silme = 2
        YeniKayit = 3
        Duzeltme = 4
        Goruntuleme = 5
        Yazdirma = 6
    End Enum

    ''' <summary>Operations on service cards (TYETKIBAG.YETBAGISLEM for module 41).</summary>
    Public Enum Hizmet
        _Liste = 1
        List = 2
        SorguGorebilir = 3
        YeniKart = 4
        Duzenleme = 5
        Silme = 6
        Yazdir = 7
    End Enum

    ''' <summary>The permissions of a permission group (the user's KULYETKIKOD), read from the
    ''' master database's TYETKIBAG: a row (YETBAGRUPID, YETBAGMODUL, YETBAGISLEM) with
    ''' YETBAGIZIN = 1 grants the operation; anything else refuses it.</summary>
    Public Class Controls
        Private ReadOnly YetkiKod As String
        Private ReadOnly Cmd As SqlCommand
        Private ReadOnly Master As String

        Public Sub New(yetkiKod As String, cmd As SqlCommand, masterName As String)
            Me.YetkiKod = If(yetkiKod, "").Trim
            Me.Cmd = cmd
            Master = masterName
        End Sub

        ''' <summary>True if the group may do the depot operation; otherwise False, after the
        ''' "no permission" message when mesajGoster is True.</summary>
        Public Function Depo(islem As Global.ObredexCommon.Obredex.Yetki.Depo, mesajGoster As Boolean) As Boolean
            Return Izin(Enums.Moduller.Depolar, CInt(islem), mesajGoster)
        End Function

        ''' <summary>The same for service-card operations.</summary>
        Public Function Hizmet(islem As Global.ObredexCommon.Obredex.Yetki.Hizmet, mesajGoster As Boolean) As Boolean
            Return Izin(Enums.Moduller.Hizmet, CInt(islem), mesajGoster)
        End Function

        Private Function Izin(modul As Integer, islem As Integer, mesajGoster As Boolean) As Boolean
            Dim grup As Integer
            Dim var As Boolean = False
            If Integer.TryParse(YetkiKod, grup) Then
                var = Data.Calistir(Cmd, Function()
                                             Dim k = Data.Yeni(Cmd, "SELECT COUNT(*) FROM " & Master & "..TYETKIBAG WITH(NOLOCK) WHERE YETBAGRUPID=@GRUP AND YETBAGMODUL=@MODUL AND YETBAGISLEM=@ISLEM AND YETBAGIZIN=1")
                                             k.Parameters.AddWithValue("@GRUP", grup)
                                             k.Parameters.AddWithValue("@MODUL", modul)
                                             k.Parameters.AddWithValue("@ISLEM", islem)
                                             Return CInt(k.ExecuteScalar()) > 0
                                         End Function)
            End If
            If Not var AndAlso mesajGoster Then
                Call New Editors.Messages().Mesaj("Bu işlem için yetkiniz bulunmamaktadır.", True)
            End If
            Return var
        End Function
    End Class
End Namespace
