''' <summary>Find Object with its list of values, and List Objects.</summary>
Public Class FindAndListTests

    Private Shared Function Lov(type As String) As frmLOV
        UseBuildFolder()
        Dim form As New frmLOV With {.lovObject = type}
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function Cells(row As DataGridViewRow) As String
        Return row.Cells(0).Value.ToString & "/" & row.Cells(1).Value.ToString
    End Function

    <Fact>
    Public Sub ListOfValues_ListsEachTypesRowsWithNumberAndConstellationFirst()
        For Each expected In {("MESSIER", 8, "42/ORI"), ("CALDWELL", 6, "94/CRU"), ("NGC", 15, "1976/ORI"), ("HERSCHEL", 9, "H 28 IV/ORI"),
                               ("ALIGN STAR", 6, "1/AND"), ("BEST OBJECT", 1, "Trapezium/ORI"), ("STAR NAME", 30, "Rigel/ORI")}
            Dim form As frmLOV = Lov(expected.Item1)
            Dim rows = form.dgvLOV.Rows.Cast(Of DataGridViewRow).ToList
            Assert.Equal(expected.Item2, rows.Count)
            Assert.Contains(expected.Item3, rows.Select(AddressOf Cells))
            form.Close()
        Next
    End Sub

    <Fact>
    Public Sub ListOfValues_OKHandsBackTheChosenRow()
        Dim form As frmLOV = Lov("CALDWELL")
        Dim jewelBox = form.dgvLOV.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "94")
        form.dgvLOV.CurrentCell = jewelBox.Cells(0)
        form.btnOK.PerformClick()
        Assert.Equal({"94", "CRU"}, {form.outObjectNbr, form.outObjectConstCode})
    End Sub

    <Fact>
    Public Sub FindObject_NarrowsTheGridToItsConstellation_AndResetListsAll()
        Dim main As frmConstellations = MainWindow()
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        Dim find = TryCast(open, frmFindConstObj)
                                        If find Is Nothing Then Continue For
                                        answer.Stop()
                                        find.cmbObjectType.Text = "Messier"
                                        find.TxtObjectNbr.Text = "31"
                                        find.TxtObjectConst.Text = "AND"
                                        find.cmdOK.PerformClick()
                                        Exit For
                                    Next
                                End Sub
        answer.Start()
        main.btnFindObject.PerformClick()
        Application.DoEvents()
        Assert.Equal({"AND"}, main.DVGConst.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
        main.btnRefresh.PerformClick()
        Application.DoEvents()
        Assert.Equal(4, main.DVGConst.Rows.Count)
    End Sub

    <Fact>
    Public Sub ListObjects_HoldsTheConstellationsObjectsOfEachTickedCatalogue()
        ' The list reads the catalogues the main window loaded.
        MainWindow()
        Dim list As New frmObjectList With {.constCode = "ORI", .constname = "Orion"}
        list.Show()
        Application.DoEvents()
        Dim sources = Function() list.dgrdConstObjects.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("source").Value.ToString).ToList
        Assert.Equal(8, sources().FindAll(Function(s) s = "Bright Star").Count)
        Assert.Equal(3, sources().FindAll(Function(s) s = "Messier").Count)
        Assert.Equal(5, sources().FindAll(Function(s) s = "Herschel").Count)
        Assert.Equal(5, sources().FindAll(Function(s) s = "NGC").Count)
        Assert.Equal(1, sources().FindAll(Function(s) s = "My Object").Count)
        Assert.DoesNotContain("Caldwell", sources())
        ' Mintaka lies 18' south of the equator.
        Dim mintaka = list.dgrdConstObjects.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("nbr").Value.ToString = "Mintaka")
        Assert.Equal("-00:18", mintaka.Cells("decStr").Value)
        ' Bet Ori, a double, lies south too.
        Dim betOri = list.dgrdConstObjects.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("nbr").Value.ToString = "Bet Ori")
        Assert.Equal("-08:12", betOri.Cells("decStr").Value)
        list.showMessier.PerformClick()
        Application.DoEvents()
        Assert.DoesNotContain("Messier", sources())
        Assert.Contains(list.dgrdConstObjects.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("raStr").Value.ToString <> "")
        list.Close()
    End Sub

End Class
