''' <summary>
''' The shipped settings and nomenclator, loaded as frmMain_Load loads them.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub LoadsShippedSettingsAndNomenclator()
        ' GetSettings fills the shared modMain._setari that later tests also read, so this test
        ' checks the loaded values: work number 1 and the four delimiters in order tab, semicolon,
        ' space, comma.
        modMain.GetSettings()
        Assert.Equal(1, modMain._setari.NumarLucrare)
        Assert.Equal(New String() {vbTab, ";", " ", ","}, modMain._setari.Delimitatori.ToArray())

        modMain.ReadNomenclator()
        Dim dict As DataTable = modMain._nomenclator.Tables("Dictionary")
        ' Column 3 is read by position as the item's name.
        Assert.Equal("DICTIONARYITEMNAME", dict.Columns(3).ColumnName)
        ' Each code must match at least one Dictionary row, and the code is passed as the message
        ' so a failure names the missing one.
        For Each code As String In New String() {"DOCT", "CURRENCY", "DISTRICT", "ST", "BUILDDEST", "COMMONPARTS", "QUOTA_TYPE", "USECAT", "COUNTRY", "IDCARDTYPE", "REGISTRATIONTYPE", "TITLETYPE"}
            Assert.True(dict.Select("DICTIONARYCODE='" & code & "'").Length > 0, code)
        Next
        Assert.Equal(3, dict.Select("DICTIONARYCODE='QUOTA_TYPE' AND DICTIONARYITEMCODE IN ('ABSOLUTE_QUOTA','FRACTION_QUOTA','PERCENTAGE_QUOTA')").Length)
        ' A UAT leads to its county the way ShowAddress and frmAdresa look it up.
        Dim uat As DataRow = modMain._nomenclator.Tables("Admin").Select("SIRUTA=179141")(0)
        Assert.Equal("403", uat.Item("COUNTYID").ToString)
        ' The Admin row's column 1, taken by position, is used as the County SIRUTA key, and
        ' column 2 of the matched County row holds the county name.
        Assert.Equal("Bucuresti", modMain._nomenclator.Tables("County").Select("SIRUTA=" & uat.Item(1))(0).Item(2))
        Assert.Equal("Cluj-Napoca", modMain._nomenclator.Tables("Locality").Select("ADMINISTRATIVEUNITID=54975")(0).Item("NAME"))
        ' Select(...)(0) throws when no row matches, so a missing right type fails the test here,
        ' before the assertion.
        Dim proprietate As DataRow = modMain._nomenclator.Tables("RightType").Select("RIGHTNAME='PROPRIETATE' AND RIGHTOWNERTYPE=1 AND PART2=1")(0)
        Assert.Equal("1", proprietate.Item("REQUIRES_TITLE").ToString)
    End Sub

    <Fact>
    Public Sub MissingSettingsFileLeavesDefaults()
        Dim fisier As String = Setari.CaleFisier
        Dim copie As String = fisier & ".bak"
        ' With the file moved away GetSettings finds nothing to read, and the Finally block moves
        ' it back so later tests still load it.
        File.Move(fisier, copie)
        Try
            ' Setting 7 first means reading 1 afterwards shows GetSettings reset the value instead
            ' of leaving the previous one.
            modMain._setari.NumarLucrare = 7
            modMain.GetSettings()
            Assert.Equal(1, modMain._setari.NumarLucrare)
            Assert.Equal(4, modMain._setari.Delimitatori.Count)
        Finally
            File.Move(copie, fisier)
        End Try
    End Sub
End Class
