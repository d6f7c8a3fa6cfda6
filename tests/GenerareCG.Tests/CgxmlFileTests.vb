''' <summary>
''' The typed DataSet CGXML reading, navigating and writing a file made by hand.
''' </summary>
Public Class CgxmlFileTests

    ''' <summary>
    ''' The test data must be copied into a TestData folder next to the test assembly. Every test
    ''' resolves its file names there.
    ''' </summary>
    Friend Shared Function TestFile(ByVal name As String) As String
        Return Path.Combine(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TestData"), name)
    End Function

    ''' <summary>Reads a file the way frmMain.OpenFile does.</summary>
    Friend Shared Function ReadFile(ByVal name As String) As CGXML
        Dim cg As New CGXML
        ' Constraints are switched off before loading, so the order of the rows in the file cannot
        ' make ReadXml throw. IgnoreSchema keeps only the typed tables and columns of CGXML.
        cg.EnforceConstraints = False
        cg.ReadXml(TestFile(name), XmlReadMode.IgnoreSchema)
        Return cg
    End Function

    <Fact>
    Public Sub ReadsEveryTableWithItsValues()
        Dim cg As CGXML = ReadFile("Imobil1.CGXML")
        ' Each table of the typed DataSet must have at least one row, so Imobil1.CGXML has to fill
        ' every table.
        For Each t As DataTable In cg.Tables
            Assert.True(t.Rows.Count > 0, t.TableName & " has no rows")
        Next
        Dim land As CGXML.LandRow = cg.Land(0)
        Assert.Equal("1001", land.CADGENNO)
        Assert.Equal(500.0, land.MEASUREDAREA)
        Assert.True(land.IsBUILDINGLEGALAREANull)
        Assert.Equal(1, cg.Parcel(0).NUMBER)
        Assert.Equal("Popescu", cg.Person(0).LASTNAME)
        ' An element that is present but empty reads as an empty string. An absent one, like
        ' BUILDINGLEGALAREA above, is DBNull.
        Assert.Equal("", cg.Person(0).NOTES)
        Assert.True(cg.Person(0).ISPHYSICAL)
        Assert.Equal(CShort(3), cg.IU(0).ROOMNO)
        Assert.Equal(New Date(2001, 5, 10), cg.Deed(0).DEEDDATE)
        Assert.Equal(8, cg.Points.Count)
        ' The typed tables are enumerable and queryable, as the reports use them.
        Assert.Equal(4, (From p In cg.Points Where Not p.IsIMMOVABLEIDNull AndAlso p.IMMOVABLEID = 1).Count)
        ' Reading a typed property whose value is DBNull throws StrongTypingException, so callers
        ' must check its IsXNull first.
        Assert.Throws(Of StrongTypingException)(Function() cg.Points(0).BUILDINGID)
    End Sub

    <Fact>
    Public Sub NavigatesParentsAndChildren()
        Dim cg As CGXML = ReadFile("Imobil1.CGXML")
        Dim land As CGXML.LandRow = cg.Land(0)
        Dim building As CGXML.BuildingRow = land.GetBuildingRows()(0)
        Assert.Same(land, building.LandRow)
        Assert.Same(cg.Address(0), land.AddressRow)
        Assert.Same(cg.FileDescription(0), land.FileDescriptionRow)
        Assert.Equal(4, land.GetPointsRows().Length)
        Assert.Equal(4, building.GetPointsRows().Length)
        Assert.Single(land.GetParcelRows())
        Assert.Equal(2, building.GetIURows().Length)
        Assert.Single(building.GetBuildingCommonPartsRows())
        Dim registration As CGXML.RegistrationRow = cg.Deed(0).GetRegistrationRows()(0)
        Assert.Equal(2, registration.GetRegistrationXEntityRows().Length)
        Dim owner As CGXML.PersonRow = registration.GetPersonRows()(0)
        Assert.Same(cg.Address(1), owner.AddressRow)
        Assert.Same(registration, owner.RegistrationRow)
        Assert.Same(land, registration.GetRegistrationXEntityRows()(0).LandRow)
        Assert.Single(cg.FileDescription(0).GetContestedRows())
        ' The untyped route needs the relation's name, FK_Immovable_Building, which differs from
        ' the table names.
        Assert.Single(cg.Land.Select("LANDID=1")(0).GetChildRows("FK_Immovable_Building"))
    End Sub

    <Fact>
    Public Sub DeletingAParentLeavesItsChildren()
        ' stergeImobil and stergeCladiri remove a parent row before its children.
        Dim cg As CGXML = ReadFile("Imobil1.CGXML")
        ' Turning constraints on checks the loaded rows, so this would throw if the file broke a
        ' key or relation.
        cg.EnforceConstraints = True
        cg.Building.RemoveBuildingRow(cg.Building(0))
        ' The Points count is still 8 after the building goes, so removing a parent does not
        ' cascade to its child rows.
        Assert.Equal(8, cg.Points.Count)
        cg.Land.RemoveLandRow(cg.Land(0))
        Assert.Equal(1, cg.Parcel.Count)
    End Sub

    <Fact>
    Public Sub WritesAndReadsBackEqual()
        Dim cg As CGXML = ReadFile("Imobil1.CGXML")
        ' Nothing leaves the point without a building. The auto-increment POINTID continues after
        ' the highest loaded id, so 8 points give 9.
        Dim added As CGXML.PointsRow = cg.Points.AddPointsRow(cg.Land(0), Nothing, "9", 585010.5, 392001.25)
        Assert.Equal(9, added.POINTID)
        Dim fisier As String = Path.GetTempFileName()
        Try
            cg.WriteXml(fisier)
            Dim back As New CGXML
            ' The written file carries no schema, and the new CGXML enforces constraints, so the
            ' written rows must still satisfy the typed keys and relations.
            back.ReadXml(fisier)
            For Each t As DataTable In cg.Tables
                Dim t2 As DataTable = back.Tables(t.TableName)
                Assert.Equal(t.Rows.Count, t2.Rows.Count)
                For i As Integer = 0 To t.Rows.Count - 1
                    ' Comparing whole ItemArrays checks every column, DBNull included, and relies
                    ' on each table keeping its row order.
                    Assert.Equal(t.Rows(i).ItemArray, t2.Rows(i).ItemArray)
                Next
            Next
        Finally
            ' GetTempFileName has already created the file, so Finally deletes it even when an
            ' assertion fails.
            File.Delete(fisier)
        End Try
    End Sub
End Class
