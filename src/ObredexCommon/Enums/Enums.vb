Imports System.ComponentModel

Namespace ObredexCommon.Obredex.Enums
    ''' <summary>Modules of the program. The values are the module codes stored in the database
    ''' (OZKODMODUL, SIRLOGMODUL, BASMODUL, PATHMODUL, EVRNOMODUL, xxxFTMODUL ...). Names that
    ''' stand for one module carry its value; the preferred name of a value carries its [Description].
    ''' The order of the names of one value is chosen so that ToString gives the preferred name.</summary>
    Public Enum Moduller
        ''' <summary>
        ''' Only names with a Description carry a caption. Reading the attribute of a short code
        ''' such as CAR or FAT by name finds none, so the caption belongs to the name that has one.
        ''' </summary>
        <Description("Stok")> Stok = 1
        <Description("Cari")> Cari = 2
        ''' <summary>
        ''' Names sharing a value are one value at run time: Moduller.CAR = Moduller.Cari is True
        ''' and CInt of either is 2, so a Select Case on one name also catches the other.
        ''' </summary>
        CAR = 2
        ''' <summary>
        ''' Fatura, FAT and Faturalar all store 3; only Fatura has a caption.
        ''' </summary>
        <Description("Fatura")> Fatura = 3
        FAT = 3
        Faturalar = 3
        ''' <summary>
        ''' Here the short name comes before the one with the caption: MUH, Muhasebe and Muhesabat
        ''' all give 4.
        ''' </summary>
        MUH = 4
        <Description("Muhasebe")> Muhasebe = 4
        Muhesabat = 4
        <Description("Çek Senet")> CekSenet = 5
        CSN = 5
        <Description("İrsaliye")> Irsaliye = 6
        IRS = 6
        Irsaliyeler = 6
        ''' <summary>
        ''' Transfer, URT and Uretim share 7, so a stored 7 cannot tell them apart.
        ''' </summary>
        Transfer = 7
        URT = 7
        <Description("Üretim")> Uretim = 7
        ''' <summary>
        ''' The codes jump from 7 to 15, 17, 38, 39, 41 and 43. These are the values stored in the
        ''' tables, so renumbering a member would detach it from existing rows.
        ''' </summary>
        Depolar = 15
        <Description("Depo")> Depo = 15
        Siparisler = 17
        <Description("Sipariş")> Siparis = 17
        SIP = 17
        <Description("Kasa")> Kasa = 38
        KAS = 38
        <Description("Banka")> Banka = 39
        BNK = 39
        BankaHesap = 39
        ''' <summary>
        ''' FrmHizmetKarti, Hizmet and Hizmetler are all 41.
        ''' </summary>
        FrmHizmetKarti = 41
        <Description("Hizmet")> Hizmet = 41
        Hizmetler = 41
        ''' <summary>
        ''' SatinAlma, SAT and Satislar are all 43.
        ''' </summary>
        <Description("Satınalma")> SatinAlma = 43
        SAT = 43
        Satislar = 43
        ''' <summary>
        ''' From here on, each value has a single name with its own caption.
        ''' </summary>
        <Description("Teklif")> Teklif = 101
        <Description("Servis")> Servis = 124
        <Description("Servis Teklif")> ServisTeklif = 125
        ''' <summary>
        ''' Fatura2 = 201 is a separate code from Fatura = 3; rows stored under one are not found
        ''' under the other.
        ''' </summary>
        <Description("Fatura 2")> Fatura2 = 201
        <Description("Cari Kart")> CariKart = 202
        <Description("Stok Kart")> StkKart = 203
        <Description("CRM Aktivite")> CrmAktivite = 204
        <Description("Satınalma Talep")> SiparisSatinalma = 205
        <Description("CRM")> Crm = 206
        <Description("Dizayn")> Dizayn = 207
        <Description("Kurumsal Raporlama")> KRS = 208
        <Description("Lantek Dosya Konumları")> LantekDosyaKonumlari = 209
        <Description("Kalite")> Kalite = 210
        <Description("Isıl İşlem")> IsilIslem = 211
        <Description("Fuar")> Fuar = 212
        <Description("Online Mutabakat")> OnlineMutabakat = 213
        <Description("İşe Alım")> IseAlim = 214
        <Description("İnsan Kaynakları")> InsanKaynaklari = 215
        <Description("Bildirim")> Bildirim = 216
        <Description("MAG Teknik Servis")> MAGTechnik = 217
        <Description("Parti")> Parti = 218
        <Description("Zimmet")> Zimmet = 219
        <Description("Stok Modülü")> StokModulu = 220
        <Description("Cari Hesap")> CariHesap = 221
        <Description("Kasa Modülü")> KasaMod = 222
        <Description("Alış Satış")> AlisSat = 223
        <Description("Perakende")> Perakende = 224
        <Description("Eğitim")> Egitim = 225
        <Description("Eksoz")> Eksoz = 226
        <Description("Order")> Order = 227
        <Description("Serbest")> Serbest = 228
        ''' <summary>
        ''' These two names begin with the Turkish dotted capital İ; code must spell them with that
        ''' letter, and an ASCII "Ihracat" will not compile.
        ''' </summary>
        <Description("İhracat")> İhracat = 229
        <Description("İthalat")> İthalat = 230
        <Description("Uzak Doğu Mantolama")> UzakDoguMantolama = 231
    End Enum

    ''' <summary>Subjects of the CRM log (TBILDIRIM.KONU).</summary>
    Public Enum CrmLogKonu
        ''' <summary>
        ''' CrmLogKonu.Siparis is 2 while Moduller.Siparis is 17, so values of the two enums do not
        ''' convert into each other.
        ''' </summary>
        Teklif = 1
        Siparis = 2
        Fatura = 3
        Sozlesme = 4
    End Enum
End Namespace

Namespace ObredexCommon.Obredex.Enums.Design
    ''' <summary>Modules of the report designs (OBREDEX_DESIGN.DESMODUL), valued as the module codes.</summary>
    Public Enum Moduller
        ''' <summary>
        ''' 15 and 41 match the main module codes, so CType(Enums.Moduller.Depo, Design.Moduller)
        ''' gives Depolar and Hizmet gives HizmetKarti. Other module codes have no name here.
        ''' </summary>
        <Description("Depo Kartı")> Depolar = 15
        <Description("Hizmet Kartı")> HizmetKarti = 41
    End Enum
End Namespace

Namespace ObredexCommon.Obredex.Enums.Eta
    ''' <summary>SIRKETLOG.SIRLOGKYTTIPI: the kind of record logged (1 card, 2 change/movement).</summary>
    Public Enum SirlogKytTipi
        ''' <summary>
        ''' Kart is 1 and Degisiklik is 2.
        ''' </summary>
        Kart = 1
        Degisiklik = 2
    End Enum

    ''' <summary>SIRKETLOG.SIRLOGKONU: what happened to the record (1 entered).</summary>
    Public Enum SirlogKonu
        ''' <summary>
        ''' Girildi and Hareket are both 1, so a logged 1 reads as either name.
        ''' </summary>
        Girildi = 1
        Hareket = 1
    End Enum
End Namespace

Namespace ObredexCommon.Obredex.Enums.Eta.OzKodKonu
    ''' <summary>
    ''' Each enum here numbers its codes 1 to 5, so the value alone does not name the module:
    ''' Stok.OzelKod2 and Cari.OzelKod2 are both 2. The enum type, or a module code stored next to
    ''' the value, tells them apart.
    ''' </summary>
    Public Enum Stok
        <Description("Stok Özel Kod 1")> OzelKod1 = 1
        <Description("Stok Özel Kod 2")> OzelKod2 = 2
        <Description("Stok Özel Kod 3")> OzelKod3 = 3
        <Description("Stok Özel Kod 4")> OzelKod4 = 4
        ''' <summary>
        ''' Values outside 1 to 5 have no member; a cast 6 prints as "6" and has no Description.
        ''' </summary>
        <Description("Stok Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum Cari
        <Description("Cari Özel Kod 1")> OzelKod1 = 1
        <Description("Cari Özel Kod 2")> OzelKod2 = 2
        <Description("Cari Özel Kod 3")> OzelKod3 = 3
        <Description("Cari Özel Kod 4")> OzelKod4 = 4
        <Description("Cari Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum Fatura
        <Description("Fatura Özel Kod 1")> OzelKod1 = 1
        <Description("Fatura Özel Kod 2")> OzelKod2 = 2
        <Description("Fatura Özel Kod 3")> OzelKod3 = 3
        <Description("Fatura Özel Kod 4")> OzelKod4 = 4
        <Description("Fatura Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum Muhasebe
        <Description("Muhasebe Özel Kod 1")> OzelKod1 = 1
        <Description("Muhasebe Özel Kod 2")> OzelKod2 = 2
        <Description("Muhasebe Özel Kod 3")> OzelKod3 = 3
        <Description("Muhasebe Özel Kod 4")> OzelKod4 = 4
        <Description("Muhasebe Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum CekSenet
        <Description("Çek Senet Özel Kod 1")> OzelKod1 = 1
        <Description("Çek Senet Özel Kod 2")> OzelKod2 = 2
        <Description("Çek Senet Özel Kod 3")> OzelKod3 = 3
        <Description("Çek Senet Özel Kod 4")> OzelKod4 = 4
        <Description("Çek Senet Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum Siparis
        <Description("Sipariş Özel Kod 1")> OzelKod1 = 1
        <Description("Sipariş Özel Kod 2")> OzelKod2 = 2
        <Description("Sipariş Özel Kod 3")> OzelKod3 = 3
        <Description("Sipariş Özel Kod 4")> OzelKod4 = 4
        <Description("Sipariş Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum Uretim
        <Description("Üretim Özel Kod 1")> OzelKod1 = 1
        <Description("Üretim Özel Kod 2")> OzelKod2 = 2
        <Description("Üretim Özel Kod 3")> OzelKod3 = 3
        <Description("Üretim Özel Kod 4")> OzelKod4 = 4
        <Description("Üretim Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum Banka
        <Description("Banka Özel Kod 1")> OzelKod1 = 1
        <Description("Banka Özel Kod 2")> OzelKod2 = 2
        <Description("Banka Özel Kod 3")> OzelKod3 = 3
        <Description("Banka Özel Kod 4")> OzelKod4 = 4
        <Description("Banka Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum Kasa
        <Description("Kasa Özel Kod 1")> OzelKod1 = 1
        <Description("Kasa Özel Kod 2")> OzelKod2 = 2
        <Description("Kasa Özel Kod 3")> OzelKod3 = 3
        <Description("Kasa Özel Kod 4")> OzelKod4 = 4
        <Description("Kasa Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum Irsaliye
        <Description("İrsaliye Özel Kod 1")> OzelKod1 = 1
        <Description("İrsaliye Özel Kod 2")> OzelKod2 = 2
        <Description("İrsaliye Özel Kod 3")> OzelKod3 = 3
        <Description("İrsaliye Özel Kod 4")> OzelKod4 = 4
        <Description("İrsaliye Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum Depo
        <Description("Depo Özel Kod 1")> OzelKod1 = 1
        <Description("Depo Özel Kod 2")> OzelKod2 = 2
        <Description("Depo Özel Kod 3")> OzelKod3 = 3
        <Description("Depo Özel Kod 4")> OzelKod4 = 4
        <Description("Depo Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum Servis
        <Description("Servis Özel Kod 1")> OzelKod1 = 1
        <Description("Servis Özel Kod 2")> OzelKod2 = 2
        <Description("Servis Özel Kod 3")> OzelKod3 = 3
        <Description("Servis Özel Kod 4")> OzelKod4 = 4
        <Description("Servis Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum Teklif
        <Description("Teklif Özel Kod 1")> OzelKod1 = 1
        <Description("Teklif Özel Kod 2")> OzelKod2 = 2
        <Description("Teklif Özel Kod 3")> OzelKod3 = 3
        <Description("Teklif Özel Kod 4")> OzelKod4 = 4
        <Description("Teklif Özel Kod 5")> OzelKod5 = 5
    End Enum
    ''' <summary>
    ''' ObredexTeklif has the same captions as Teklif, so a list built from both enums shows each
    ''' caption twice.
    ''' </summary>
    Public Enum ObredexTeklif
        <Description("Teklif Özel Kod 1")> OzelKod1 = 1
        <Description("Teklif Özel Kod 2")> OzelKod2 = 2
        <Description("Teklif Özel Kod 3")> OzelKod3 = 3
        <Description("Teklif Özel Kod 4")> OzelKod4 = 4
        <Description("Teklif Özel Kod 5")> OzelKod5 = 5
    End Enum
    ''' <summary>
    ''' This is named TeklifServis here but ServisTeklif among the title subjects below; code must
    ''' use the right spelling in each namespace.
    ''' </summary>
    Public Enum TeklifServis
        <Description("Servis Teklif Özel Kod 1")> OzelKod1 = 1
        <Description("Servis Teklif Özel Kod 2")> OzelKod2 = 2
        <Description("Servis Teklif Özel Kod 3")> OzelKod3 = 3
        <Description("Servis Teklif Özel Kod 4")> OzelKod4 = 4
        <Description("Servis Teklif Özel Kod 5")> OzelKod5 = 5
    End Enum
    Public Enum Hizmet
        <Description("Hizmet Özel Kod 1")> OzelKod1 = 1
        <Description("Hizmet Özel Kod 2")> OzelKod2 = 2
        <Description("Hizmet Özel Kod 3")> OzelKod3 = 3
        <Description("Hizmet Özel Kod 4")> OzelKod4 = 4
        <Description("Hizmet Özel Kod 5")> OzelKod5 = 5
    End Enum
    ''' <summary>
    ''' Finans has no member of that name in Moduller, and no title-subject enum below.
    ''' </summary>
    Public Enum Finans
        <Description("Finans Özel Kod 1")> OzelKod1 = 1
        <Description("Finans Özel Kod 2")> OzelKod2 = 2
        <Description("Finans Özel Kod 3")> OzelKod3 = 3
        <Description("Finans Özel Kod 4")> OzelKod4 = 4
        <Description("Finans Özel Kod 5")> OzelKod5 = 5
    End Enum
End Namespace

Namespace ObredexCommon.Obredex.Enums.Eta.BaslitanKonu
    ''' <summary>Title subjects (BASLIKTAN.BASKONU) per module: 1 card, 2 voucher.</summary>
    Public Enum Stok
        ''' <summary>
        ''' Every title-subject enum holds Kart = 1 and Fis = 2. As with the special codes, the
        ''' module comes from the enum type, not from the value.
        ''' </summary>
        Kart = 1
        Fis = 2
    End Enum
    Public Enum Cari
        Kart = 1
        Fis = 2
    End Enum
    Public Enum Fatura
        Kart = 1
        Fis = 2
    End Enum
    Public Enum Muhasebe
        Kart = 1
        Fis = 2
    End Enum
    Public Enum CekSenet
        Kart = 1
        Fis = 2
    End Enum
    Public Enum Siparis
        Kart = 1
        Fis = 2
    End Enum
    Public Enum Uretim
        Kart = 1
        Fis = 2
    End Enum
    Public Enum Banka
        Kart = 1
        Fis = 2
    End Enum
    Public Enum Kasa
        Kart = 1
        Fis = 2
    End Enum
    ''' <summary>
    ''' Fatura2 and Satinalma have title subjects but no special-code enum above. Hizmet, Finans and
    ''' ObredexTeklif have special codes but no enum here.
    ''' </summary>
    Public Enum Fatura2
        Kart = 1
        Fis = 2
    End Enum
    Public Enum Irsaliye
        Kart = 1
        Fis = 2
    End Enum
    Public Enum Satinalma
        Kart = 1
        Fis = 2
    End Enum
    Public Enum Teklif
        Kart = 1
        Fis = 2
    End Enum
    Public Enum Depo
        Kart = 1
        Fis = 2
    End Enum
    Public Enum Servis
        Kart = 1
        Fis = 2
    End Enum
    ''' <summary>
    ''' ServisTeklif here is the counterpart of TeklifServis among the special codes.
    ''' </summary>
    Public Enum ServisTeklif
        Kart = 1
        Fis = 2
    End Enum
End Namespace
