Imports AllaRex
Imports ObredexCommon
Imports Xunit

Public Class QuerysTests
    <Fact>
    Public Sub StokQueryDoublesQuotesAndNamesTheCompanyDatabase()
        ' The company name set here must come back as the database prefix in the generated update
        ' statement.
        Islemler.SirketName = "SIRKET01"
        Dim sql = New Querys().StokQuery("AB'12", "CD'34")
        ' Each single quote in the old and new codes must come back doubled inside its SQL
        ' literal.
        Assert.Contains("SET @ESKI='AB''12'", sql)
        Assert.Contains("SET @YENI='CD''34'", sql)
        Assert.Contains("UPDATE SIRKET01..STKKART SET STKKOD=@YENI WHERE STKKOD=@ESKI", sql)
    End Sub
End Class
