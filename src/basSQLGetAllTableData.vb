' Loads astronomy tables from local SQL Server Compact databases into DataTables for the rest of
' the program. Most functions pair a typed table from a generated DataSet with its table adapter
' and return what that adapter's query fills. They read the SelteVan dataset, except where the
' myObjects or Tycho2 datasets are named. Nothing is cached between calls, so each call queries
' the database again. The last two functions take a raw select statement and a table name, and
' open, fill and close their own connection, each against its own connection string.
Imports System.Data.SqlServerCe

Module basSQLGetAllTableData

    Public Function getAllMessierAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.messierDataTable
        Dim messier As New SelteVanDataSetTableAdapters.messierTableAdapter

        ' GetData runs the adapter's default query and returns a newly filled table, which
        ' replaces the one declared above. Returning it as DataTable hands callers the plain base
        ' type.
        dt = messier.GetData

        Return dt
    End Function

    Public Function getAllHerschelAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.herschel400DataTable
        Dim hersch As New SelteVanDataSetTableAdapters.herschel400TableAdapter

        dt = hersch.GetData

        Return dt
    End Function

    Public Function GetAllBrightestStarsAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.brightest_starsDataTable
        Dim TA As New SelteVanDataSetTableAdapters.brightest_starsTableAdapter

        ' Same pattern as the catalogue loaders above. Only the dataset table and adapter change.
        dt = TA.GetData

        Return dt

    End Function

    Public Function GetAllBestDoubleStarsAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.double_stars_bestDataTable
        Dim TA As New SelteVanDataSetTableAdapters.double_stars_bestTableAdapter

        dt = TA.GetData

        Return dt

    End Function

    Public Function GetAllDeepSkyObjectCodesAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.deep_sky_object_typesDataTable
        Dim TA As New SelteVanDataSetTableAdapters.deep_sky_object_typesTableAdapter

        ' The rows are the object type codes as stored, with no filtering applied here.
        dt = TA.GetData

        Return dt

    End Function

    Public Function getAllCaldwellAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.caldwellDataTable
        Dim caldwell As New SelteVanDataSetTableAdapters.caldwellTableAdapter

        dt = caldwell.GetData

        Return dt

    End Function

    ''' <summary>
    ''' Reads the personal observing list database, not the SelteVan catalogue.
    ''' </summary>
    Public Function getAllMyObjectsAsDataTable() As DataTable

        Dim dt As New myObjectsDataSet.best_objectsDataTable
        Dim ta As New myObjectsDataSetTableAdapters.best_objectsTableAdapter

        dt = ta.GetData

        Return dt

    End Function

    Public Function GetAllConstellationShapesAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.constellation_shapesDataTable
        Dim TA As New SelteVanDataSetTableAdapters.constellation_shapesTableAdapter

        ' Constellation shapes come back as one table of all rows. Any grouping by constellation
        ' is left to the caller.
        dt = TA.GetData

        Return dt

    End Function

    Public Function GetConstBoundaryPointsAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.constellation_boundariesDataTable
        Dim TA As New SelteVanDataSetTableAdapters.constellation_boundariesTableAdapter

        ' Boundary points are returned in whatever order the adapter's query gives them.
        dt = TA.GetData

        Return dt

    End Function

    Public Function GetAllConstellationsAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.constellationsDataTable
        Dim ta As New SelteVanDataSetTableAdapters.constellationsTableAdapter

        dt = ta.GetData

        Return dt

    End Function

    Public Function GetAllConstellationsByCodeAsDataTable(pConstCode As String) As DataTable

        Dim dt As New SelteVanDataSet.constellationsDataTable
        Dim ta As New SelteVanDataSetTableAdapters.constellationsTableAdapter

        ' The code is passed to the adapter's query as its parameter. A code that matches nothing
        ' yields an empty table, not Nothing.
        dt = ta.GetDataByConstCode(pConstCode)

        Return dt

    End Function

    Public Function GetAllPlanetsAsDataTable(pIncludeMoon As Boolean) As DataTable

        Dim dt As New SelteVanDataSet.planetsDataTable
        Dim ta As New SelteVanDataSetTableAdapters.planetsTableAdapter

        ' Both branches load the full table. The flag only decides whether the Moon row is taken
        ' out afterwards.
        If pIncludeMoon = True Then
            dt = ta.GetData

        Else
            dt = ta.GetData
            ' Select returns an array of matching rows, so removing rows from the table inside the
            ' loop does not disturb the enumeration. For example, ten rows including Moon leave
            ' nine. If no row is named Moon, the table comes back whole.
            For Each moon As DataRow In dt.Select("name = 'Moon'")
                dt.Rows.Remove(moon)
            Next
        End If

        Return dt

    End Function

    Public Function GetAllTychoAsDataTable() As DataTable

        Dim dt As New Tycho2DataSet.TYCHO2DataTable
        Dim ta As New Tycho2DataSetTableAdapters.TYCHO2TableAdapter

        dt = ta.GetData

        Return dt

    End Function

    Public Function GetAllTychoToMagAsDataTable(pMag As Integer) As DataTable

        Dim dt As New Tycho2DataSet.TYCHO2DataTable
        Dim ta As New Tycho2DataSetTableAdapters.TYCHO2TableAdapter
        Dim magn As Short

        ' Convert.ToInt16 narrows the Integer for the Short parameter that GetDataByMag takes. A
        ' value of 6 passes through as 6, but anything outside -32768 to 32767 throws
        ' OverflowException before the database is reached.
        magn = Convert.ToInt16(pMag)

        dt = ta.GetDataByMag(magn)

        Return dt

    End Function


    ''' <summary>
    ''' GetAllVariableStarsAsDataTable below builds the same gcvs_stars table through the same
    ''' adapter, so both return the same data.
    ''' </summary>
    Public Function GetAllGCVSasDataTable() As DataTable

        Dim dt As New SelteVanDataSet.gcvs_starsDataTable
        Dim ta As New SelteVanDataSetTableAdapters.gcvs_starsTableAdapter

        dt = ta.GetData

        Return dt

    End Function

    Public Function GetAllNGCTypesAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.ngc_typesDataTable
        Dim ta As New SelteVanDataSetTableAdapters.ngc_typesTableAdapter

        dt = ta.GetData

        Return dt

    End Function

    Public Function GetAllNGCDescriptionsAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.ngc_descriptionsDataTable
        Dim ta As New SelteVanDataSetTableAdapters.ngc_descriptionsTableAdapter

        dt = ta.GetData

        Return dt

    End Function

    Public Function GetAllNGCAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.ngc2000DataTable
        Dim ta As New SelteVanDataSetTableAdapters.ngc2000TableAdapter

        ' The NGC rows load in one call. Descriptions and types come from the two loaders above as
        ' separate tables.
        dt = ta.GetData

        Return dt

    End Function

    Public Function GetAllLX200StarsAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.lx200_starsDataTable
        Dim ta As New SelteVanDataSetTableAdapters.lx200_starsTableAdapter

        dt = ta.GetData

        Return dt

    End Function

    Public Function GetAllVariableStarsAsDataTable() As DataTable

        Dim dt As New SelteVanDataSet.gcvs_starsDataTable
        Dim ta As New SelteVanDataSetTableAdapters.gcvs_starsTableAdapter

        dt = ta.GetData

        Return dt

    End Function

    ''' <summary>
    ''' Runs the caller's statement unchanged against the SelteVan database and returns the table it
    ''' fills, inside a new DataSet made on each call.
    ''' </summary>
    Public Function GetDataTableFromSelect(pSelectStatement As String, pDataTableName As String) As DataTable

        Dim conStr As String
        Dim da As SqlCeDataAdapter
        Dim ds As DataSet
        Dim dtName As String
        Dim dt As DataTable
        Dim con As SqlCeConnection
        Dim cmd As SqlCeCommand

        ' Only the connection string differs from GetMyObjectsDataTableFromSelect. The statement
        ' text is run exactly as given.
        conStr = My.Settings.SelteVanConnectionString

        con = New SqlCeConnection(conStr)
        cmd = con.CreateCommand
        cmd.CommandText = pSelectStatement
        da = New SqlCeDataAdapter
        da.SelectCommand = cmd
        ds = New DataSet
        ' The connection is opened before Fill, so Fill leaves it open afterwards. The Finally
        ' block is what closes and disposes it, whether Fill succeeds or throws.
        con.Open()
        Try
            dtName = pDataTableName
            ' Fill creates the table under dtName in the new DataSet, with columns taken from the
            ' statement's result set. The lookup by the same name on the next line then finds it.
            da.Fill(ds, dtName)
            dt = ds.Tables(dtName)

            ' The returned table holds its rows in memory, so it can still be used after the
            ' connection is disposed. A failed Fill closes it too.
        Finally
            con.Close()
            con.Dispose()
        End Try
        Return dt
    End Function

    Public Function GetMyObjectsDataTableFromSelect(pSelectStatement As String, pDataTableName As String) As DataTable

        Dim conStr As String
        Dim da As SqlCeDataAdapter
        Dim ds As DataSet
        Dim dtName As String
        Dim dt As DataTable
        Dim con As SqlCeConnection
        Dim cmd As SqlCeCommand

        ' myObjectsConnectionString aims this function at the personal list database. The rest
        ' repeats the steps of GetDataTableFromSelect.
        conStr = My.Settings.myObjectsConnectionString

        con = New SqlCeConnection(conStr)
        cmd = con.CreateCommand
        cmd.CommandText = pSelectStatement
        da = New SqlCeDataAdapter
        da.SelectCommand = cmd
        ds = New DataSet
        con.Open()
        Try
            dtName = pDataTableName
            da.Fill(ds, dtName)
            ' The table belongs to a DataSet that exists only for this call, so the caller
            ' receives a table that no other caller shares.
            dt = ds.Tables(dtName)

        Finally
            con.Close()
            con.Dispose()
        End Try
        Return dt
    End Function


End Module
