''' <summary>The catalogue loaders of basSQLGetAllTableData, over the databases the build made.</summary>
Public Class CatalogueDataTests

    Public Sub New()
        UseBuildFolder()
    End Sub

    <Fact>
    Public Sub EachLoader_ReturnsItsSeededRows()
        Assert.Equal(4, basSQLGetAllTableData.GetAllConstellationsAsDataTable.Rows.Count)
        Assert.Equal(53, basSQLGetAllTableData.GetConstBoundaryPointsAsDataTable.Rows.Count)
        Assert.Equal(35, basSQLGetAllTableData.GetAllConstellationShapesAsDataTable.Rows.Count)
        Assert.Equal(30, basSQLGetAllTableData.GetAllBrightestStarsAsDataTable.Rows.Count)
        Assert.Equal(9, basSQLGetAllTableData.GetAllBestDoubleStarsAsDataTable.Rows.Count)
        Assert.Equal(5, basSQLGetAllTableData.GetAllVariableStarsAsDataTable.Rows.Count)
        Assert.Equal(9, basSQLGetAllTableData.GetAllLX200StarsAsDataTable.Rows.Count)
        Assert.Equal(8, basSQLGetAllTableData.getAllMessierAsDataTable.Rows.Count)
        Assert.Equal(6, basSQLGetAllTableData.getAllCaldwellAsDataTable.Rows.Count)
        Assert.Equal(9, basSQLGetAllTableData.getAllHerschelAsDataTable.Rows.Count)
        Assert.Equal(15, basSQLGetAllTableData.GetAllNGCAsDataTable.Rows.Count)
        Assert.Equal(14, basSQLGetAllTableData.GetAllNGCTypesAsDataTable.Rows.Count)
        Assert.Equal(34, basSQLGetAllTableData.GetAllNGCDescriptionsAsDataTable.Rows.Count)
        Assert.Equal(11, basSQLGetAllTableData.GetAllDeepSkyObjectCodesAsDataTable.Rows.Count)
        Assert.Equal(174, basSQLGetAllTableData.GetAllTychoAsDataTable.Rows.Count)
        Dim myObjects As DataTable = basSQLGetAllTableData.getAllMyObjectsAsDataTable
        Assert.Contains(myObjects.Rows.Cast(Of DataRow), Function(r) r("ID").ToString = "Trapezium")
        ' Columns read by position: Messier 2 is the constellation, 4 the RA hours.
        Dim m42 As DataRow = basSQLGetAllTableData.getAllMessierAsDataTable.Rows(0)
        Assert.Equal({"ORI", "5"}, {m42(2).ToString, m42(4).ToString})
    End Sub

    <Fact>
    Public Sub ConstellationByCode_ReturnsThatOneAlone()
        Dim table = CType(basSQLGetAllTableData.GetAllConstellationsByCodeAsDataTable("AND"), SelteVanDataSet.constellationsDataTable)
        Assert.Single(table.Rows)
        Assert.Equal("Andromeda", table(0).name)
        Assert.Equal("Y", table(0).span_ra_0hr_yn)
    End Sub

    <Fact>
    Public Sub Planets_LeaveOutTheMoonUnlessAsked()
        Dim names = Function(includeMoon As Boolean) basSQLGetAllTableData.GetAllPlanetsAsDataTable(includeMoon).Rows.Cast(Of DataRow).Select(Function(r) r("name").ToString)
        Assert.Equal({"Mars", "Jupiter", "Moon"}, names(True))
        Assert.Equal({"Mars", "Jupiter"}, names(False))
    End Sub

    <Fact>
    Public Sub TychoToMag_LeavesOutFainterStars()
        Dim all As DataTable = basSQLGetAllTableData.GetAllTychoAsDataTable
        Dim bright As DataTable = basSQLGetAllTableData.GetAllTychoToMagAsDataTable(5)
        Assert.InRange(bright.Rows.Count, 1, all.Rows.Count - 1)
        Assert.All(bright.Rows.Cast(Of DataRow), Sub(r) Assert.True(Math.Round(CDbl(r("VT"))) <= 5))
    End Sub

    <Fact>
    Public Sub FromSelect_RunsTheGivenQueryOnEachDatabase()
        Dim ngc As DataTable = basSQLGetAllTableData.GetDataTableFromSelect("SELECT id FROM ngc2000 WHERE const_code = 'CRU'", "cru")
        Assert.Equal("cru", ngc.TableName)
        Assert.Equal(3, ngc.Rows.Count)
        Dim mine As DataTable = basSQLGetAllTableData.GetMyObjectsDataTableFromSelect("SELECT ID FROM best_objects WHERE const_code = 'ORI'", "mine")
        Assert.Equal("Trapezium", mine.Rows(0)(0).ToString)
    End Sub

    <Fact>
    Public Sub MyObject_InsertedChangedAndDeletedThroughUpdateAll_IsReadBackEachTime()
        Dim ds As New myObjectsDataSet
        Dim ta As New myObjectsDataSetTableAdapters.best_objectsTableAdapter
        Dim manager As New myObjectsDataSetTableAdapters.TableAdapterManager With {.best_objectsTableAdapter = ta}
        Dim readBack = Function() basSQLGetAllTableData.GetMyObjectsDataTableFromSelect("SELECT name FROM best_objects WHERE ID = 'TEST 1'", "t")
        ta.Fill(ds.best_objects)
        Dim row = ds.best_objects.Addbest_objectsRow("TEST 1", "GC", "SER", 5.7, "17", 15, 18, 36, 2, 5, 0, "First", "")
        manager.UpdateAll(ds)
        Assert.Equal("First", readBack().Rows(0)(0))
        row.name = "Second"
        manager.UpdateAll(ds)
        Assert.Equal("Second", readBack().Rows(0)(0))
        row.Delete()
        manager.UpdateAll(ds)
        Assert.Empty(readBack().Rows)
    End Sub

End Class
