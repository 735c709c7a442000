Imports ObredexCommon
''' <summary>
''' Groups five functions that each turn an old and a new code into one T-SQL batch that renames
''' that code across many tables of the database named by Islemler.SirketName. None of them runs the
''' batch or keeps any state. Each call reads Islemler.SirketName again while the string is built,
''' so a batch built after that value changes names the new database, and a batch built earlier
''' keeps the old name in its text. The functions do not call one another and need no call order;
''' each batch stands alone.
''' </summary>
Public Class Querys
    ''' <summary>
    ''' Builds the batch for a code held in STKKART.STKKOD. In shared tables the rows are narrowed
    ''' by a type column. FATHAR, IRSHAR and SIPHAR take type 1 or 7; CARFIYAT, PAKDETAY, SATPLSPRIM
    ''' and PLSPRIM take 1. The later STKDETAY statement and the TURTHAR.URTHARKOD statement take 1
    ''' or 2. MUHHESAP takes MUHKAYPROG 1 and PARTI takes '1'. MUHKONTROL, EBATLAR, RESIMLER and
    ''' ACIKLAMALAR take module '1' with KONU 1, and RESIMLER and ACIKLAMALAR also take TIP 1.
    ''' SIRKETLOG takes module, subject and record type '1'. Every other statement renames each
    ''' matching row.
    ''' </summary>
    Public Function StokQuery(EskiKod As String, YeniKod As String) As String
        ' Matching follows SQL Server's rules for =. Trailing spaces are ignored, so EskiKod 'A1 '
        ' finds rows holding 'A1'. Case is matched by each column's collation, so under a
        ' case-insensitive collation 'a1' also finds 'A1'. If EskiKod equals YeniKod, every UPDATE
        ' writes back the value it found: the data stays the same, but the rows still count as
        ' affected. STKKART is updated on STKKOD and also on STKTEDSTKKOD and STKURESTKKOD, so
        ' other cards that name this code in those columns are changed with it.
        Try
            ' Single quotes in the codes are doubled before they go into the SET literals. A code
            ' such as AB'12 is written as 'AB''12' and reaches @ESKI unchanged. Both variables are
            ' VARCHAR(40), and SQL Server cuts a longer value to 40 characters on assignment
            ' without an error, so codes must fit in 40 characters. Islemler.SirketName is placed
            ' as the database part of a three-part name, as in NAME..STKKART. The tables are
            ' therefore taken from that database's default schema, whatever database the
            ' connection is on. Numbers joined in with & become text, so '" & 1 & "' appears in
            ' the script as '1'.
            Dim Qr As String = "DECLARE @ESKI VARCHAR(40),@YENI VARCHAR(40)
                            SET @ESKI='" & Replace(EskiKod, "'", "''") & "'
                            SET @YENI='" & Replace(YeniKod, "'", "''") & "'
                            UPDATE " & Islemler.SirketName & "..STKKART SET STKKOD=@YENI WHERE STKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..STKKART SET STKTEDSTKKOD=@YENI WHERE STKTEDSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..STKKART SET STKURESTKKOD=@YENI WHERE STKURESTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..STKFIYAT SET STKFIYSTKKOD=@YENI WHERE STKFIYSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..STKDETAY SET STKDETSKOD=@YENI WHERE STKDETSKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..STKSET SET STKSETSTKKOD=@YENI WHERE STKSETSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..STKOZELLIKLER SET STKOZSTKKOD=@YENI WHERE STKOZSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..STKTEDARIK SET STKTEDSTKKOD=@YENI WHERE STKTEDSTKKOD= @ESKI
                            UPDATE " & Islemler.SirketName & "..SATTEDARIK SET TEDSTKKOD=@YENI WHERE TEDSTKKOD= @ESKI
                            UPDATE " & Islemler.SirketName & "..STKHAR SET STKHARSTKKOD=@YENI WHERE STKHARSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TEKHAR SET TEKHARSTKKOD=@YENI WHERE TEKHARSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TTEKHAR SET TEKHARSTKKOD=@YENI WHERE TEKHARSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TMACTEKHAR SET TEKHARSTKKOD=@YENI WHERE TEKHARSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TSERVISHARPAR SET SERHARPARKOD=@YENI WHERE SERHARPARKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TSERVIS SET SERSTKKOD=@YENI WHERE SERSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TSEVKEMRHAR SET SEVKHARSTKKOD=@YENI WHERE SEVKHARSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..SATTALEP SET TALSTKKOD=@YENI WHERE TALSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTRECDETAY SET URTRECSTKKOD=@YENI WHERE URTRECSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTRECDETAY SET URTRECKOD=@YENI WHERE URTRECKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTRECKART SET URTRECMAMKOD=@YENI WHERE URTRECMAMKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTEMRFIS SET URTEMRMAMKOD=@YENI WHERE URTEMRMAMKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTEMRFIS SET URTEMRRECKOD=@YENI WHERE URTEMRRECKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTEMRHAR SET URTEMRHARSTKKOD=@YENI WHERE URTEMRHARSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTEMRHAR SET URTEMRHARUSTKOD=@YENI WHERE URTEMRHARUSTKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTEMROPR SET URTOPRSTKKOD=@YENI WHERE URTOPRSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTEMROPR SET URTOPRRECKOD=@YENI WHERE URTOPRRECKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTEMROPR SET URTOPRUSTRECKOD=@YENI WHERE URTOPRUSTRECKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTISHAR SET URTISHARSTKKOD=@YENI WHERE URTISHARSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTISHAR SET URTISHARRECKOD=@YENI WHERE URTISHARRECKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTISHAR SET URTISHARUSTRECKOD=@YENI WHERE URTISHARUSTRECKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TURTEMRHARMALIYET SET URTEMRHARSTKKOD=@YENI WHERE URTEMRHARSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TDEPTALHAR SET TALHARSTKKOD=@YENI WHERE TALHARSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TDEPTALCIKIS SET TALCIKISSTKKOD=@YENI WHERE TALCIKISSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TMALHAR_KABUL SET MALHARSTKKOD=@YENI WHERE MALHARSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..TSTKOPSTAN SET STKOPSSTKKOD =@YENI WHERE STKOPSSTKKOD= @ESKI
                            UPDATE " & Islemler.SirketName & "..TSTKOPSTAN SET STKOPSMAMKOD =@YENI WHERE STKOPSMAMKOD= @ESKI
                            UPDATE " & Islemler.SirketName & "..CARFIYAT set CARFIYSTKKOD=@YENI WHERE (CARFIYSTKKOD=@ESKI AND (CARFIYSTKTIP=1))
                            UPDATE " & Islemler.SirketName & "..FATHAR set FATHARSTKKOD=@YENI  WHERE (FATHARSTKKOD=@ESKI AND (FATHARKODTIP=1 OR FATHARKODTIP=7))
                            UPDATE " & Islemler.SirketName & "..PAKDETAY set PAKDETKOD=@YENI WHERE (PAKDETKOD=@ESKI AND (PAKDETKODTIP=1))
                            UPDATE " & Islemler.SirketName & "..SATPLSPRIM set PRMKARTKOD=@YENI WHERE (PRMKARTKOD=@ESKI AND (PRMKARTTIP=1))
                            UPDATE " & Islemler.SirketName & "..IRSHAR set IRSHARSTKKOD=@YENI  WHERE (IRSHARSTKKOD=@ESKI AND (IRSHARKODTIP=1 OR IRSHARKODTIP=7))
                            UPDATE " & Islemler.SirketName & "..MUHHESAP set MUHKAYKOD=@YENI WHERE (MUHKAYKOD=@ESKI AND (MUHKAYPROG=1))
                            UPDATE " & Islemler.SirketName & "..SIPHAR set SIPHARSTKKOD=@YENI WHERE (SIPHARSTKKOD=@ESKI AND (SIPHARKODTIP=1 OR SIPHARKODTIP=7))
                            UPDATE " & Islemler.SirketName & "..MUHKONTROL set MUHKONTKOD=@YENI WHERE (MUHKONTKOD=@ESKI AND (MUHKONTMODUL='" & 1 & "' AND MUHKONTKONU=1))
                            UPDATE " & Islemler.SirketName & "..EBATLAR set EBATKOD=@YENI WHERE (EBATKOD=@ESKI AND (EBATMODUL='" & 1 & "' AND EBATKONU=1))
                            UPDATE " & Islemler.SirketName & "..RESIMLER set RESIMKOD=@YENI WHERE (RESIMKOD=@ESKI AND (RESIMMODUL='" & 1 & "' AND RESIMKONU=1 AND RESIMTIP=1))
                            UPDATE " & Islemler.SirketName & "..ACIKLAMALAR set ACIKKOD=@YENI WHERE (ACIKKOD=@ESKI AND (ACIKMODUL='" & 1 & "' AND ACIKKONU=1 AND ACIKTIP=1))
                            UPDATE " & Islemler.SirketName & "..STKBARKOD set STKBARSTKKOD=@YENI WHERE (STKBARSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..STKFIYAT set STKFIYSTKKOD=@YENI WHERE (STKFIYSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..STKDETAY set STKDETSKOD=@YENI WHERE (STKDETSKOD=@ESKI AND (STKDETTIP=1 OR STKDETTIP=2))
                            UPDATE " & Islemler.SirketName & "..STKMIZDEGER set STKKOD=@YENI WHERE (STKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..STKHAR set STKHARSTKKOD=@YENI  WHERE (STKHARSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..STKMUHBAGLANTI set SMBSTKKOD=@YENI WHERE (SMBSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..STKREZERV set STKREZSTKKOD=@YENI WHERE (STKREZSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..PARTI set PARTIKAYKOD=@YENI WHERE (PARTIKAYKOD=@ESKI AND (PARTIKAYPROG='" & 1 & "'))
                            UPDATE " & Islemler.SirketName & "..DEPSTKKART set DEPSTKSTKKOD=@YENI WHERE (DEPSTKSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..STKBOYUT set STKBOYSTOKKOD=@YENI WHERE (STKBOYSTOKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..STKSERINO set STKSERSTKKOD=@YENI WHERE (STKSERSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..STKSERIHAR set STKSERHARSTKKOD=@YENI WHERE (STKSERHARSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..STKMIKESLE set STKESLSTKKOD=@YENI WHERE (STKESLSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TURTROTAHAR set ROTHARSTKKOD=@YENI WHERE (ROTHARSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TURTROTAHAR set ROTHARMAMYAMRECKOD=@YENI WHERE (ROTHARMAMYAMRECKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TURTROTAHAR set ROTHARUSTMAMYAMRECKOD=@YENI WHERE (ROTHARUSTMAMYAMRECKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TURTMAKSTK set MAKSTKSTKKOD=@YENI WHERE (MAKSTKSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TURTHAR set URTHARKOD=@YENI  WHERE (URTHARKOD=@ESKI AND (URTHARSATIRTIP=1 OR URTHARSATIRTIP=2))
                            UPDATE " & Islemler.SirketName & "..TURTHAR set URTHARHURDASTKKOD=@YENI WHERE (URTHARHURDASTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TURTHAR set URTHARMAMYAMSTKKOD=@YENI WHERE (URTHARMAMYAMSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TURTHAR set URTHARMAMYAMRECKOD=@YENI WHERE (URTHARMAMYAMRECKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TURTHAR set URTHARUSTMAMYAMRECKOD=@YENI WHERE (URTHARUSTMAMYAMRECKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TURTHAR set URTHARMAMYAMRECKOD=@YENI WHERE (URTHARMAMYAMRECKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TURTHAR set URTHARYAMRECKOD=@YENI WHERE (URTHARYAMRECKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TKALKONTFIS set KALFISSTKKOD=@YENI WHERE (KALFISSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TKALKONTISIL set KALSTKKOD=@YENI WHERE (KALSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..TKALKONTISILOLCUM set KALOLCSTKKOD=@YENI WHERE (KALOLCSTKKOD=@ESKI)
                            UPDATE " & Islemler.SirketName & "..PLSPRIM set PLPRMKARTKOD=@YENI WHERE (PLPRMKARTKOD=@ESKI AND (PLPRMKARTTIP=1))
                            UPDATE " & Islemler.SirketName & "..ISLHAR set ISLHARSTKKOD=@YENI WHERE (ISLHARSTKKOD=@ESKI)
                            UPDATE  " & Islemler.SirketName & "..STKBOYFIYAT SET STKBOYFIYSTKKOD=@YENI WHERE STKBOYFIYSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TDOF SET DOFHIZMETSTKKOD=@YENI WHERE DOFHIZMETSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TDOF SET DOFSTKKOD=@YENI WHERE DOFSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..IHRDETAY SET IHRDETSTKKOD=@YENI WHERE IHRDETSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTEMRIHT SET URTEMRIHTSTKKOD=@YENI WHERE URTEMRIHTSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTEMRIHT SET URTEMRIHTRECKOD=@YENI WHERE URTEMRIHTRECKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTEMRISOPR SET URTEMRISOPRBILKOD=@YENI WHERE URTEMRISOPRBILKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTEMRISOPR SET URTEMRISOPRRECKOD=@YENI WHERE URTEMRISOPRRECKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTEMRISOPR SET URTEMRISOPRUSTRECKOD=@YENI WHERE URTEMRISOPRUSTRECKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTEMRMRP SET URTEMRMRPSTKKOD=@YENI WHERE URTEMRMRPSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTEMRSATTALEP SET URTEMRTALSTKKOD=@YENI WHERE URTEMRTALSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTFIS SET URTFISRECKOD=@YENI WHERE URTFISRECKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTFIS SET URTFISUSTRECKOD=@YENI WHERE URTFISUSTRECKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTRECSURE SET URTRECSURRECKOD=@YENI WHERE URTRECSURRECKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TKALCEVAP SET KALITSTKKOD=@YENI WHERE KALITSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..ITHDETAY SET ITHDETSTKKOD=@YENI WHERE ITHDETSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..MUHHARIPTAL SET MUHHARSTKKOD=@YENI WHERE MUHHARSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TTEKSAT SET TEKSATSTKKOD=@YENI WHERE TEKSATSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..IHRHAR SET IHRHARSTKKOD=@YENI WHERE IHRHARSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTBILDIRIM SET URTBILSTKKOD=@YENI WHERE URTBILSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..MUHHAR SET MUHHARSTKKOD=@YENI WHERE MUHHARSTKKOD=@ESKI
                            --UPDATE  " & Islemler.SirketName & "..NSTHAR SET NSTHARSTKKOD=@YENI WHERE NSTHARSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..SATHAR SET SATHARSTKKOD=@YENI WHERE SATHARSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..CARBOYFIYAT SET CARBOYFIYSTKKOD=@YENI WHERE CARBOYFIYSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..ISLGIBTAN SET ISLGIBSTKKOD=@YENI WHERE ISLGIBSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..ISLEMKOD SET ISLKODSTKKOD=@YENI WHERE ISLKODSTKKOD=@ESKI
                            --UPDATE  " & Islemler.SirketName & "..NSTSAC SET NSTSACSTKKOD=@YENI WHERE NSTSACSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..EIRSYANIT SET EIRSYANIRSSTKKOD=@YENI WHERE EIRSYANIRSSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..EFATCARBAG SET EFCBFIRMASTKKOD=@YENI WHERE EFCBFIRMASTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..EFATCARBAG SET EFCBSTKKOD=@YENI WHERE EFCBSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..SATTEKPAKET SET SATTEKSTKKOD=@YENI WHERE SATTEKSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..ITHHAR SET ITHHARSTKKOD=@YENI WHERE ITHHARSTKKOD=@ESKI
                            UPDATE " & Islemler.SirketName & "..SIRKETLOG SET SIRLOGKYTKODU=@YENI where SIRLOGKYTKODU=@ESKI AND SIRLOGMODUL='" & 1 & "' AND SIRLOGKONU='" & 1 & "' AND SIRLOGKYTTIPI='" & 1 & "'
                            UPDATE  " & Islemler.SirketName & "..TSTKGENEL SET GENSTKKOD=@YENI WHERE GENSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TSTKHAROZELLIK SET STKHAROZSTKKOD=@YENI WHERE STKHAROZSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTRECNOT SET URTRECKOD=@YENI WHERE URTRECKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTRECKART SET URTRECKOD=@YENI WHERE URTRECKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTRECDETAY SET URTRECSTKKOD=@YENI WHERE URTRECSTKKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TURTRECDETAY SET URTRECKOD=@YENI WHERE URTRECKOD=@ESKI
                            UPDATE  " & Islemler.SirketName & "..TSTKKALSURETAN SET STKKOD=@YENI WHERE STKKOD=@ESKI"
            If Islemler.Config(0).MdlUretim Then
            End If

            ' The UPDATEs run in the order written and none depends on another's row count. A code
            ' that has no rows in a table leaves that table untouched.
            Return Qr
        Catch ex As Exception
            ' Throw with no argument rethrows the same exception with its stack trace, so callers
            ' see a failure exactly as if there were no Try.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Returns the script that renames a code in CARKART.CARKOD and in the columns that refer to
    ''' it. In tables shared with other kinds of code, this script selects its rows with these
    ''' values:
    ''' </summary>
    Public Function CariQuery(EskiKod As String, YeniKod As String) As String
        ' The type values CariQuery uses in shared tables are as follows. ADRESLER, KIMLIKLER,
        ' MUHKONTROL, ACIKLAMALAR and RESIMLER take module '2' with KONU 1, and ADRESLER,
        ' ACIKLAMALAR and RESIMLER also take TIP 1. BANKAHAR takes BANHARKARTIP 1. Every filtered
        ' CSNHAR, CSNFIS and CSNKART column takes 1. SATPLSPRIM and PLSPRIM take 5. PARTI and
        ' MUHHESAP take '2', TEKAKT and TEKAKTILG take module '2', and SIRKETLOG takes module '2'
        ' with subject and record type '1'. For example, a BANKAHAR row with BANHARKARKOD 'C1' and
        ' BANHARKARTIP 2 is renamed by KasaQuery('C1', 'C2') but left alone by CariQuery('C1',
        ' 'C2').
        Try

            ' The batch opens no transaction of its own. Whether an error in a later UPDATE leaves
            ' earlier renames in place therefore depends on how the caller runs it, for example
            ' inside a transaction on the connection or with SET XACT_ABORT ON. Without either,
            ' SQL Server keeps every statement that had already finished before the error.
            Dim qr As String
            ' Columns such as FATFISCARKOD, SIPFISCARKOD and KASHARCARKOD carry no type filter, so
            ' every row holding @ESKI in them is renamed. The *KARSIKOD columns are renamed too,
            ' so the code is also followed where it appears as the other party of a record.
            qr = "
            DECLARE @ESKI VARCHAR(40)
            DECLARE @YENI VARCHAR(40)
            SET @ESKI='" & Replace(EskiKod, "'", "''") & "'
            SET @YENI='" & Replace(YeniKod, "'", "''") & "'
            UPDATE " & Islemler.SirketName & "..ADRESLER SET ADRKOD1=@YENI where ADRKOD1=@ESKI AND ADRMODUL='" & 2 & "' AND ADRKONU=1 AND ADRTIP=1
            UPDATE " & Islemler.SirketName & "..KIMLIKLER SET KIMKOD=@YENI where KIMKOD=@ESKI AND KIMMODUL='" & 2 & "' AND KIMKONU=1
            UPDATE " & Islemler.SirketName & "..BANKAHAR SET BANHARKARKOD=@YENI where BANHARKARKOD=@ESKI AND BANHARKARTIP=1
            UPDATE " & Islemler.SirketName & "..CARKART SET CARKOD=@YENI where CARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..CARBANKA SET CARBANCARKOD=@YENI where CARBANCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..CARODEESLE SET CARESLCARKOD=@YENI where CARESLCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..CARHAR SET CARHARCARKOD=@YENI where CARHARCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..CARHAR SET CARHARCARKARSIKOD=@YENI where CARHARCARKARSIKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..CARFIS SET CARFISCARKOD=@YENI where CARFISCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..CARFIS SET CARFISCARKARSIKOD=@YENI where CARFISCARKARSIKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..CARBANKA SET CARBANCARKOD=@YENI where CARBANCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..CARMIZDEGER SET CARKOD=@YENI where CARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..CARFIYAT SET CARFIYKOD=@YENI where CARFIYKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..DEMKART SET DMKSATCARIKOD=@YENI where DMKSATCARIKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..FATFIS SET FATFISCARKOD=@YENI where FATFISCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..FATHAR SET FATHARCARKOD=@YENI where FATHARCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..FATFISTOPLAM SET FFTCARKOD=@YENI where FFTCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..IRSFIS SET IRSFISCARKOD=@YENI where IRSFISCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..IRSHAR SET IRSHARCARKOD=@YENI where IRSHARCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..IRSFISTOPLAM SET IFTCARKOD=@YENI where IFTCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SIPFIS SET SIPFISCARKOD=@YENI where SIPFISCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SIPHAR SET SIPHARCARKOD=@YENI where SIPHARCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SIPFISTOPLAM SET SPTCARKOD=@YENI where SPTCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TTEKFISTOPLAM SET TFTCARKOD=@YENI where TFTCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TTEKHARTOPLAM SET THTCARKOD=@YENI where THTCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TSIPHARTOPLAM SET SHTCARKOD=@YENI where SHTCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TFATHARTOPLAM SET FHTCARKOD=@YENI where FHTCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TIRSHARTOPLAM SET IHTCARKOD=@YENI where IHTCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SATFIS SET SATFISKARTKOD=@YENI where SATFISKARTKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SATHAR SET SATHARKARTKOD=@YENI where SATHARKARTKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SATFISTOPLAM SET SATFTKARTKOD=@YENI where SATFTKARTKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..STKFIS SET STKFISCARKOD=@YENI where STKFISCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..STKHAR SET STKHARCARKOD=@YENI where STKHARCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..STKKART SET STKTEDARIKKOD=@YENI where STKTEDARIKKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..KASAHAR SET KASHARCARKOD=@YENI where KASHARCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SATPLSPRIM SET PRMKARTKOD=@YENI where PRMKARTKOD=@ESKI AND PRMKARTTIP=5
            UPDATE " & Islemler.SirketName & "..CSNHAR SET CSNHARKARTKOD=@YENI where CSNHARKARTKOD=@ESKI AND CSNHARKARTTIP=1
            UPDATE " & Islemler.SirketName & "..CSNHAR SET CSNHARVIRMANKOD=@YENI where CSNHARVIRMANKOD=@ESKI AND CSNHARVIRMANTIP=1
            UPDATE " & Islemler.SirketName & "..CSNFIS SET CSNFISKARTKOD=@YENI where CSNFISKARTKOD=@ESKI AND CSNFISKARTTIP=1
            UPDATE " & Islemler.SirketName & "..CSNFIS SET CSNFISVIRMANKOD=@YENI where CSNFISVIRMANKOD=@ESKI AND CSNFISVIRMANTIP=1
            UPDATE " & Islemler.SirketName & "..CSNKART SET CSKILKVERKODU=@YENI where CSKILKVERKODU=@ESKI
            UPDATE " & Islemler.SirketName & "..CSNKART SET CSKSONVERKODU=@YENI where CSKSONVERKODU=@ESKI AND CSKSONVERTIP=1
            UPDATE " & Islemler.SirketName & "..CSNKART SET CSKILKHARKARTKOD=@YENI where CSKILKHARKARTKOD=@ESKI AND CSKILKHARKARTTIP=1
            UPDATE " & Islemler.SirketName & "..CSNKART SET CSKSONHARKARTKOD=@YENI where CSKSONHARKARTKOD=@ESKI AND CSKSONHARKARTTIP=1
            UPDATE " & Islemler.SirketName & "..CSNKART SET CSKDEVSONHARKARTKOD=@YENI where CSKDEVSONHARKARTKOD=@ESKI AND CSKDEVSONHARKARTTIP=1
            UPDATE " & Islemler.SirketName & "..MUHKONTROL SET MUHKONTKOD=@YENI where MUHKONTKOD=@ESKI AND MUHKONTMODUL='" & 2 & "' AND MUHKONTKONU=1
            UPDATE " & Islemler.SirketName & "..ACIKLAMALAR SET ACIKKOD=@YENI where ACIKKOD=@ESKI AND ACIKMODUL='" & 2 & "' AND ACIKKONU=1 AND ACIKTIP=1
            UPDATE " & Islemler.SirketName & "..RESIMLER SET RESIMKOD=@YENI where RESIMKOD=@ESKI AND RESIMMODUL='" & 2 & "' AND RESIMKONU=1 AND RESIMTIP=1
            UPDATE " & Islemler.SirketName & "..PARTI SET PARTIKAYKOD=@YENI where PARTIKAYKOD=@ESKI AND PARTIKAYPROG='" & 2 & "'
            UPDATE " & Islemler.SirketName & "..STKSERIHAR SET STKSERHARCARKOD=@YENI where STKSERHARCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TURTFIS SET URTFISCARKOD=@YENI where URTFISCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..PLSPRIM SET PLPRMKARTKOD=@YENI where PLPRMKARTKOD=@ESKI AND PLPRMKARTTIP=5
            UPDATE " & Islemler.SirketName & "..SIRKETLOG SET SIRLOGKYTKODU=@YENI where SIRLOGKYTKODU=@ESKI AND SIRLOGMODUL='" & 2 & "' AND SIRLOGKONU='" & 1 & "' AND SIRLOGKYTTIPI='" & 1 & "'
            UPDATE " & Islemler.SirketName & "..MUHHESAP SET MUHKAYKOD=@YENI where MUHKAYKOD=@ESKI AND MUHKAYPROG='" & 2 & "'
            UPDATE " & Islemler.SirketName & "..TEKAKT SET TEKAKTKOD=@YENI WHERE TEKAKTKOD=@ESKI AND TEKAKTMODUL='" & 2 & "'
            UPDATE " & Islemler.SirketName & "..TEKAKTILG SET TEKAKTILGKOD=@YENI WHERE TEKAKTILGKOD=@ESKI AND TEKAKTILGMODUL='" & 2 & "'
            UPDATE " & Islemler.SirketName & "..STKTEDARIK SET STKTEDCARKOD=@YENI WHERE STKTEDCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TMACTEKFIS SET TEKFISCARKOD=@YENI WHERE TEKFISCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TTEKFIS SET TEKFISCARKOD=@YENI WHERE TEKFISCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TTEKFIS SET TEKFISSEVKCARKOD=@YENI WHERE TEKFISSEVKCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TEKFIS SET TEKFISCARKOD=@YENI WHERE TEKFISCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TSERVIS SET SERCARKOD=@YENI WHERE SERCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TDEPTALFIS SET TALFISCARKOD=@YENI WHERE TALFISCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SATKART SET SATOZELKARTNO=@YENI WHERE SATOZELKARTNO=@ESKI
            UPDATE " & Islemler.SirketName & "..SATTEDARIK SET TEDCARKOD=@YENI WHERE TEDCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SATTEDARIK SET TEDFIRMACARKOD=@YENI WHERE TEDFIRMACARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SATTEDARIK SET TEDCARKOD=@YENI WHERE TEDCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TMALFIS_KABUL SET MALFISCARKOD=@YENI WHERE MALFISCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..TSEVKEMRHAR SET SEVKHARCARKOD=@YENI WHERE SEVKHARCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SATTALEP SET TALCARKOD=@YENI WHERE TALCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SATTALEP SET TALONCARKOD=@YENI WHERE TALONCARKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..SATTEKFIS SET SATTEKFISCARKOD=@YENI WHERE SATTEKFISCARKOD=@ESKI
            UPDATE  " & Islemler.SirketName & "..TTEKSAT SET TEKSATCARKOD=@YENI WHERE TEKSATCARKOD=@ESKI
            UPDATE  " & Islemler.SirketName & "..TTEKSAT SET TEKSATCARKOD2=@YENI WHERE TEKSATCARKOD2=@ESKI
            UPDATE  " & Islemler.SirketName & "..TTEKSAT SET TEKSATCARKOD3=@YENI WHERE TEKSATCARKOD3=@ESKI"
            ' @ESKI and @YENI exist only within the batch that declares them, so this text must
            ' reach SQL Server as one batch. Cutting it into separate commands, or adding a GO
            ' line inside it, would leave the later UPDATEs without those variables, and they
            ' would fail with an undeclared-variable error.
            Return qr
        Catch ex As Exception
            ' The handler also covers an exception raised while reading Islemler.SirketName, which
            ' the string reads once for each statement. The rethrow keeps the original exception
            ' type, so callers catch it by the same type they would catch with no Try here.
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Returns the script that renames a code in HIZMET.HIZKOD. It shares FATHAR, IRSHAR, SIPHAR,
    ''' PAKDETAY, CARFIYAT, SATPLSPRIM, PLSPRIM and TURTHAR with StokQuery and differs only in the
    ''' type values, compared with StokQuery as follows:
    ''' </summary>
    Public Function HizmetQuery(EskiKod As String, YeniKod As String) As String
        ' HizmetQuery differs from StokQuery in these values. PAKDETKODTIP is 2 instead of 1, and
        ' PRMKARTTIP and PLPRMKARTTIP are 3 instead of 1. CARFIYSTKTIP is 5 instead of 1. FATHAR,
        ' IRSHAR and SIPHAR take 2 or 8 instead of 1 or 7, URTHARSATIRTIP is 4 instead of 1 or 2,
        ' and SIRLOGMODUL is '41' instead of '1'. These filters keep the two renames apart on
        ' shared columns. For example, a FATHAR row with FATHARSTKKOD 'A1' and FATHARKODTIP 8 is
        ' renamed by HizmetQuery('A1', 'B1') and left alone by StokQuery('A1', 'B1').
        Try

            Dim qr As String
            ' The line that starts with -- sits inside the string, so SQL Server reads it as a
            ' T-SQL line comment and runs no TURTRECDETAY update. The -- lines in StokQuery work
            ' the same way. This holds only while each statement keeps its own line. A -- comment
            ' runs to the end of its line, so if the lines were joined without line breaks, every
            ' statement after it would be commented out too. Indentation, the lower-case update
            ' keyword and the unindented SIRKETLOG line make no difference to T-SQL.
            qr = "
            DECLARE @ESKI VARCHAR(40)
            DECLARE @YENI VARCHAR(40)
            SET @ESKI='" & Replace(EskiKod, "'", "''") & "'
            SET @YENI='" & Replace(YeniKod, "'", "''") & "'
            update " & Islemler.SirketName & "..HIZMET set HIZKOD=@YENI WHERE (HIZKOD=@ESKI)
            update " & Islemler.SirketName & "..PAKDETAY set PAKDETKOD=@YENI WHERE (PAKDETKOD=@ESKI AND (PAKDETKODTIP=2))
            update " & Islemler.SirketName & "..SATPLSPRIM set PRMKARTKOD=@YENI WHERE (PRMKARTKOD=@ESKI AND (PRMKARTTIP=3))
            update " & Islemler.SirketName & "..CARFIYAT set CARFIYSTKKOD=@YENI WHERE (CARFIYSTKKOD=@ESKI AND (CARFIYSTKTIP=5))
            update " & Islemler.SirketName & "..FATHAR set FATHARSTKKOD=@YENI  WHERE (FATHARSTKKOD=@ESKI AND (FATHARKODTIP=2 OR FATHARKODTIP=8))
            update " & Islemler.SirketName & "..IRSHAR set IRSHARSTKKOD=@YENI WHERE (IRSHARSTKKOD=@ESKI AND (IRSHARKODTIP=2 OR IRSHARKODTIP=8))
            update " & Islemler.SirketName & "..PLSPRIM set PLPRMKARTKOD=@YENI WHERE (PLPRMKARTKOD=@ESKI AND (PLPRMKARTTIP=3))
            update " & Islemler.SirketName & "..SIPHAR set SIPHARSTKKOD=@YENI WHERE (SIPHARSTKKOD=@ESKI AND (SIPHARKODTIP=2 OR SIPHARKODTIP=8))
            --update " & Islemler.SirketName & "..TURTRECDETAY set RECDETKOD=@YENI WHERE (RECDETKOD=@ESKI AND (RECDETSATIRTIP=4))
            update " & Islemler.SirketName & "..TURTHAR set URTHARKOD=@YENI WHERE (URTHARKOD=@ESKI AND (URTHARSATIRTIP=4))
UPDATE " & Islemler.SirketName & "..SIRKETLOG SET SIRLOGKYTKODU=@YENI where SIRLOGKYTKODU=@ESKI AND SIRLOGMODUL='" & 41 & "' AND SIRLOGKONU='" & 1 & "' AND SIRLOGKYTTIPI='" & 1 & "'"

            ' HIZMET.HIZKOD is renamed in the first statement, and the shared tables follow. Each
            ' statement filters only on its own column and @ESKI, so the order of these UPDATEs
            ' does not change which rows end up renamed.
            Return qr
        Catch ex As Exception
            Throw
        End Try

    End Function
    Public Function MuhasebeQuery(EskiKod As String, YeniKod As String) As String
        ' Here MUHKAYPROG is compared with the bare number 4. CariQuery instead writes '" & 2 &
        ' "', which reaches SQL Server as the character literal '2'. When a column's type differs
        ' from the literal's type, SQL Server converts by data type precedence before comparing,
        ' so '2' compared with an integer column is compared as the number 2.
        Try

            Dim qr As String
            ' Columns that hold several codes side by side each get their own UPDATE, such as
            ' FMGMUHKOD1 to FMGMUHKOD4 or the three SMBMUHKOD and SMGMUHKOD columns. A row with
            ' @ESKI in both FMGMUHKOD1 and FMGMUHKOD3 is therefore changed by two statements, one
            ' column each, and ends with @YENI in both. The trailing spaces after @ESKI on these
            ' lines are only whitespace between statements and never reach a value.
            qr = "
            DECLARE @ESKI VARCHAR(40)
            DECLARE @YENI VARCHAR(40)
            SET @ESKI='" & Replace(EskiKod, "'", "''") & "'
            SET @YENI='" & Replace(YeniKod, "'", "''") & "'
            UPDATE " & Islemler.SirketName & "..BANKHESAP set BANHESMUHKODU=@YENI WHERE BANHESMUHKODU=@ESKI 
            UPDATE " & Islemler.SirketName & "..BANKHESAP set BANHESCEKMUHKODU=@YENI WHERE BANHESCEKMUHKODU=@ESKI 
            UPDATE " & Islemler.SirketName & "..BANKAHAR set BANHARKARMUHKOD=@YENI WHERE BANHARKARMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..BANKAHAR set BANHARMASMUHKOD=@YENI WHERE BANHARMASMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..BANKAHAR set BANHARSTPMUHKOD=@YENI WHERE BANHARSTPMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..BANKAHAR set BANHARFONMUHKOD=@YENI WHERE BANHARFONMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..CARKART set CARMUHKODU=@YENI WHERE CARMUHKODU=@ESKI 
            UPDATE " & Islemler.SirketName & "..CARHAR set CARHARMUHKOD=@YENI WHERE CARHARMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..CARMUHGRUP set CMGMUHKOD=@YENI WHERE CMGMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..CARGRUP set CARGRPMUHKOD=@YENI WHERE CARGRPMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..CSNKART set CSKMUHKODU=@YENI WHERE CSKMUHKODU=@ESKI 
            UPDATE " & Islemler.SirketName & "..CSNHAR set CSNHARMUHKODU=@YENI WHERE CSNHARMUHKODU=@ESKI 
            UPDATE " & Islemler.SirketName & "..CSNPOZTIP set CSNPOZMUHKODU=@YENI WHERE CSNPOZMUHKODU=@ESKI 
            UPDATE " & Islemler.SirketName & "..DEMKART set DMKMUHKOD1=@YENI WHERE DMKMUHKOD1=@ESKI 
            UPDATE " & Islemler.SirketName & "..DEMKART set DMKMUHKOD2=@YENI WHERE DMKMUHKOD2=@ESKI 
            UPDATE " & Islemler.SirketName & "..FATHAR set FATHARMUHKOD=@YENI WHERE FATHARMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..FATMUHGRUP set FMGMUHKOD1=@YENI WHERE FMGMUHKOD1=@ESKI 
            UPDATE " & Islemler.SirketName & "..FATMUHGRUP set FMGMUHKOD2=@YENI WHERE FMGMUHKOD2=@ESKI 
            UPDATE " & Islemler.SirketName & "..FATMUHGRUP set FMGMUHKOD3=@YENI WHERE FMGMUHKOD3=@ESKI 
            UPDATE " & Islemler.SirketName & "..FATMUHGRUP set FMGMUHKOD4=@YENI WHERE FMGMUHKOD4=@ESKI 
            UPDATE " & Islemler.SirketName & "..HIZMET set HIZMUHKOD=@YENI WHERE HIZMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..HIZMET set HIZMALMUHKOD=@YENI WHERE HIZMALMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..HIZMET set HIZYANMUHKOD=@YENI WHERE HIZYANMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..INDIRIM set INDMUHKOD=@YENI WHERE INDMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..MASRAF set MASMUHKOD=@YENI WHERE MASMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..IRSHAR set IRSHARMUHKOD=@YENI WHERE IRSHARMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..KASAKART set KASMUHKODU=@YENI WHERE KASMUHKODU=@ESKI 
            UPDATE " & Islemler.SirketName & "..KASAHAR set KASHARMUHKOD=@YENI WHERE KASHARMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..KASAHAR set KASHARMAKKDVMUHKOD=@YENI WHERE KASHARMAKKDVMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..KASAHAR set KASHARMAKSTPMUHKOD=@YENI WHERE KASHARMAKSTPMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..KASAHAR set KASHARMAKFONMUHKOD=@YENI WHERE KASHARMAKFONMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..MUHHESAP set MUHKOD=@YENI WHERE MUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..MUHHESAP set MUHKAYKOD=@YENI WHERE MUHKAYKOD=@ESKI AND MUHKAYPROG=4 
            UPDATE " & Islemler.SirketName & "..MUHMIZDEGER set MUHKOD=@YENI WHERE MUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..MUHKDVORAN set MUHKDVMUHKOD=@YENI WHERE MUHKDVMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..MUHHAR set MUHHARMUHKOD=@YENI WHERE MUHHARMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..MUHHARIPTAL set MUHHARMUHKOD=@YENI WHERE MUHHARMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..GELGIDMUHBAG set GENGELMUHKOD=@YENI WHERE GENGELMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..GELGIDMUHBAG set GENGIDMUHKOD=@YENI WHERE GENGIDMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..STKMUHGRUP set SMGMUHKOD1=@YENI WHERE SMGMUHKOD1=@ESKI 
            UPDATE " & Islemler.SirketName & "..STKMUHGRUP set SMGMUHKOD2=@YENI WHERE SMGMUHKOD2=@ESKI 
            UPDATE " & Islemler.SirketName & "..STKMUHGRUP set SMGMUHKOD3=@YENI WHERE SMGMUHKOD3=@ESKI 
            UPDATE " & Islemler.SirketName & "..STKMUHBAGLANTI set SMBMUHKOD1=@YENI WHERE SMBMUHKOD1=@ESKI 
            UPDATE " & Islemler.SirketName & "..STKMUHBAGLANTI set SMBMUHKOD2=@YENI WHERE SMBMUHKOD2=@ESKI 
            UPDATE " & Islemler.SirketName & "..STKMUHBAGLANTI set SMBMUHKOD3=@YENI WHERE SMBMUHKOD3=@ESKI 
            UPDATE " & Islemler.SirketName & "..TURTRECDETAY set RECDETFIREMUHKOD=@YENI WHERE RECDETFIREMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..TURTHAR set URTHARFIREMUHKOD=@YENI WHERE URTHARFIREMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..TURTGIDER set GIDMUHKOD=@YENI WHERE GIDMUHKOD=@ESKI 
            UPDATE " & Islemler.SirketName & "..TURTGIDER set GIDMUHKODURT=@YENI WHERE GIDMUHKODURT=@ESKI 
            UPDATE " & Islemler.SirketName & "..BORMUHGRUP set BMGMUHKOD=@YENI WHERE BMGMUHKOD=@ESKI
UPDATE " & Islemler.SirketName & "..SIRKETLOG SET SIRLOGKYTKODU=@YENI where SIRLOGKYTKODU=@ESKI AND SIRLOGMODUL='" & 4 & "' AND SIRLOGKONU='" & 1 & "' AND SIRLOGKYTTIPI='" & 1 & "'"

            ' If the batch is sent with ADO.NET's ExecuteNonQuery and NOCOUNT is off, the number
            ' returned is the rows affected summed over all the UPDATEs. For example, it returns 3
            ' when one row changes in MUHHESAP and two in MUHHAR. That number does not show which
            ' tables changed, and zero means no listed column held EskiKod.
            Return qr
        Catch ex As Exception
            ' Before Return, MuhasebeQuery only builds a string, so an exception rethrown here
            ' comes from that step and never from the database. Errors in the SQL itself, such as
            ' a missing table or column, appear only when the caller runs the batch.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Returns the script that renames a code in BANKHESAP.BANHESKOD and in the columns that refer
    ''' to it. On the CSNKART, CSNFIS and CSNHAR type columns it uses 2, where CariQuery uses 1 and
    ''' KasaQuery uses 3. MUHKAYPROG and SIRLOGMODUL use '39'.
    ''' </summary>
    Public Function BankaQuery(EskiKod As String, YeniKod As String) As String
        ' BankaQuery and KasaQuery are the only functions that also rename
        ' SIRKETLOG.SIRLOGKYTKODU2, limited to SIRLOGKYTTIPI 2, while SIRLOGKYTKODU is limited to
        ' SIRLOGKYTTIPI 1. The two functions share FATFISTOPLAM, IRSFISTOPLAM and ODEMETIP on the
        ' same columns. BankaQuery takes FFTTAMSAYI3, IFTTAMSAYI2 and ODETIPISLEMNO 6, where
        ' KasaQuery takes 2. For example, an FATFISTOPLAM row with FFTKARTKOD 'K1' and FFTTAMSAYI3
        ' 2 is renamed by KasaQuery('K1', 'K2') and left alone by BankaQuery('K1', 'K2').
        Try

            Dim qr As String
            ' BANKHESAP is updated on BANHESKOD and on BANHESTAKASKOD. BANKAFIS and BANKAHAR are
            ' each updated on their account column and on its KARSIKOD column, so the code is
            ' followed both as a row's own account and as the other account. CSNKART.CSKBANHESKOD
            ' and BANKAHAR.BANHARKARBANKOD carry no type filter, so every row holding @ESKI in
            ' them is renamed.
            qr = "
            DECLARE @ESKI VARCHAR(40)
            DECLARE @YENI VARCHAR(40)
            SET @ESKI='" & Replace(EskiKod, "'", "''") & "'
            SET @YENI='" & Replace(YeniKod, "'", "''") & "'
            UPDATE " & Islemler.SirketName & "..BANKHESAP set BANHESKOD=@YENI WHERE BANHESKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..BANKHESAP set BANHESTAKASKOD=@YENI WHERE BANHESTAKASKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..BANKHESMIZDEGER set BANHESKOD=@YENI WHERE BANHESKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..BANKAFIS set BANFISHESKOD=@YENI WHERE BANFISHESKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..BANKAFIS set BANFISHESKARSIKOD=@YENI WHERE BANFISHESKARSIKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..BANKAHAR set BANHARHESKOD=@YENI WHERE BANHARHESKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..BANKAHAR set BANHARHESKARSIKOD=@YENI WHERE BANHARHESKARSIKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..CSNKART set CSKSONVERKODU=@YENI WHERE CSKSONVERKODU=@ESKI AND CSKSONVERTIP=2
            UPDATE " & Islemler.SirketName & "..CSNKART set CSKBANHESKOD=@YENI WHERE CSKBANHESKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..CSNKART set CSKILKHARKARTKOD=@YENI WHERE CSKILKHARKARTKOD=@ESKI AND CSKILKHARKARTTIP=2
            UPDATE " & Islemler.SirketName & "..CSNKART set CSKSONHARKARTKOD=@YENI WHERE CSKSONHARKARTKOD=@ESKI AND CSKSONHARKARTTIP=2
            UPDATE " & Islemler.SirketName & "..CSNKART set CSKDEVSONHARKARTKOD=@YENI WHERE CSKDEVSONHARKARTKOD=@ESKI AND CSKDEVSONHARKARTTIP=2
            UPDATE " & Islemler.SirketName & "..CSNFIS set CSNFISKARTKOD=@YENI WHERE CSNFISKARTKOD=@ESKI AND CSNFISKARTTIP=2
            UPDATE " & Islemler.SirketName & "..CSNFIS set CSNFISVIRMANKOD=@YENI WHERE CSNFISVIRMANKOD=@ESKI AND CSNFISVIRMANTIP=2
            UPDATE " & Islemler.SirketName & "..CSNHAR set CSNHARKARTKOD=@YENI WHERE CSNHARKARTKOD=@ESKI AND CSNHARKARTTIP=2
            UPDATE " & Islemler.SirketName & "..MUHHESAP set MUHKAYKOD=@YENI WHERE MUHKAYKOD=@ESKI AND MUHKAYPROG='" & 39 & "'
            UPDATE " & Islemler.SirketName & "..FATFISTOPLAM set FFTKARTKOD=@YENI WHERE FFTKARTKOD=@ESKI AND FFTTAMSAYI3=6
            UPDATE " & Islemler.SirketName & "..SIRKETLOG set SIRLOGKYTKODU=@YENI WHERE SIRLOGKYTKODU=@ESKI AND SIRLOGMODUL='" & 39 & "' AND SIRLOGKONU=1 AND SIRLOGKYTTIPI=1
            UPDATE " & Islemler.SirketName & "..SIRKETLOG set SIRLOGKYTKODU2=@YENI WHERE SIRLOGKYTKODU2=@ESKI AND SIRLOGMODUL='" & 39 & "' AND SIRLOGKONU=1 AND SIRLOGKYTTIPI=2
            UPDATE " & Islemler.SirketName & "..ODEMETIP set ODETIPKARTKOD=@YENI WHERE ODETIPKARTKOD=@ESKI AND ODETIPISLEMNO=6
            UPDATE " & Islemler.SirketName & "..BANKAHAR set BANHARKARBANKOD=@YENI WHERE BANHARKARBANKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..IRSFISTOPLAM set IFTKARTKOD=@YENI WHERE IFTKARTKOD=@ESKI AND IFTTAMSAYI2=6"

            ' Nothing in the batch checks whether YeniKod already exists in BANKHESAP.BANHESKOD.
            ' If it does, the outcome depends on the table's own constraints. A unique key would
            ' stop that UPDATE with an error; without one, two accounts end up sharing the code,
            ' and later statements merge their references under it.
            Return qr
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Returns the script that renames a code in KASAKART.KASKOD and in the columns that refer to
    ''' it. It uses these values in shared tables:
    ''' </summary>
    Public Function KasaQuery(EskiKod As String, YeniKod As String) As String
        ' The values KasaQuery uses in shared tables are as follows. BANKAHAR.BANHARKARKOD takes
        ' BANHARKARTIP 2, where CariQuery uses 1. Every CSNKART, CSNFIS and CSNHAR type column
        ' takes 3, where CariQuery uses 1 and BankaQuery uses 2. MUHKAYPROG and SIRLOGMODUL take
        ' '38'. FFTTAMSAYI3, ODETIPISLEMNO and IFTTAMSAYI2 take 2, where BankaQuery uses 6.
        ' SIRKETLOG is renamed on SIRLOGKYTKODU for record type 1 and on SIRLOGKYTKODU2 for record
        ' type 2.
        Try

            ' KASAKART.KASKOD holds the code being renamed, and KASMIZDEGER, KASAFIS and KASAHAR
            ' follow it. KASAHAR is also updated on KASHARKASKARSIKOD, so rows that name the code
            ' in that column change as well.
            Dim qr As String
            ' Each UPDATE sits on its own line of one VB multi-line string. T-SQL needs no
            ' separator between the statements, so a new table only needs another line in the same
            ' @ESKI/@YENI pattern.
            qr = "
            DECLARE @ESKI VARCHAR(40)
            DECLARE @YENI VARCHAR(40)
            SET @ESKI='" & Replace(EskiKod, "'", "''") & "'
            SET @YENI='" & Replace(YeniKod, "'", "''") & "'
            UPDATE " & Islemler.SirketName & "..BANKAHAR set BANHARKARKOD=@YENI WHERE BANHARKARKOD=@ESKI AND BANHARKARTIP=2
            UPDATE " & Islemler.SirketName & "..CSNKART set CSKSONVERKODU=@YENI WHERE CSKSONVERKODU=@ESKI AND CSKSONVERTIP=3
            UPDATE " & Islemler.SirketName & "..CSNKART set CSKILKHARKARTKOD=@YENI WHERE CSKILKHARKARTKOD=@ESKI AND CSKILKHARKARTTIP=3
            UPDATE " & Islemler.SirketName & "..CSNKART set CSKSONHARKARTKOD=@YENI WHERE CSKSONHARKARTKOD=@ESKI AND CSKSONHARKARTTIP=3
            UPDATE " & Islemler.SirketName & "..CSNKART set CSKDEVSONHARKARTKOD=@YENI WHERE CSKDEVSONHARKARTKOD=@ESKI AND CSKDEVSONHARKARTTIP=3
            UPDATE " & Islemler.SirketName & "..CSNFIS set CSNFISKARTKOD=@YENI WHERE CSNFISKARTKOD=@ESKI AND CSNFISKARTTIP=3
            UPDATE " & Islemler.SirketName & "..CSNHAR set CSNHARKARTKOD=@YENI WHERE CSNHARKARTKOD=@ESKI AND CSNHARKARTTIP=3
            UPDATE " & Islemler.SirketName & "..KASAKART set KASKOD=@YENI WHERE KASKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..KASMIZDEGER set KASKOD=@YENI WHERE KASKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..KASAFIS set KASFISKASKOD=@YENI WHERE KASFISKASKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..KASAHAR set KASHARKASKOD=@YENI WHERE KASHARKASKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..KASAHAR set KASHARKASKARSIKOD=@YENI WHERE KASHARKASKARSIKOD=@ESKI
            UPDATE " & Islemler.SirketName & "..MUHHESAP set MUHKAYKOD=@YENI WHERE MUHKAYKOD=@ESKI AND MUHKAYPROG='" & 38 & "'
            UPDATE " & Islemler.SirketName & "..FATFISTOPLAM set FFTKARTKOD=@YENI WHERE FFTKARTKOD=@ESKI AND FFTTAMSAYI3=2
            UPDATE " & Islemler.SirketName & "..SIRKETLOG set SIRLOGKYTKODU=@YENI WHERE SIRLOGKYTKODU=@ESKI AND SIRLOGMODUL='" & 38 & "' AND SIRLOGKONU=1 AND SIRLOGKYTTIPI=1
            UPDATE " & Islemler.SirketName & "..SIRKETLOG set SIRLOGKYTKODU2=@YENI WHERE SIRLOGKYTKODU2=@ESKI AND SIRLOGMODUL='" & 38 & "' AND SIRLOGKONU=1 AND SIRLOGKYTTIPI=2
            UPDATE " & Islemler.SirketName & "..ODEMETIP set ODETIPKARTKOD=@YENI WHERE ODETIPKARTKOD=@ESKI AND ODETIPISLEMNO=2
            UPDATE " & Islemler.SirketName & "..IRSFISTOPLAM set IFTKARTKOD=@YENI WHERE IFTKARTKOD=@ESKI AND IFTTAMSAYI2=2
"

            ' Nothing checks that the code exists. With no matching row, every UPDATE affects zero
            ' rows and the batch finishes without an error, so a caller that needs to know whether
            ' anything changed must check the row counts itself. The closing quote sits on its own
            ' line, so the text ends with a line break, which T-SQL treats as whitespace.
            Return qr
        Catch ex As Exception
            Throw
        End Try

    End Function


End Class
