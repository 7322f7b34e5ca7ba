Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data: the SelteVan database's tables, each with
'''its columns in the order of its adapter's SELECT, since several callers read them by position.
'''</summary>
Partial Public Class SelteVanDataSet
    Inherits Global.System.Data.DataSet

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class constellationsDataTable
        Inherits Global.System.Data.TypedTableBase(Of constellationsRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "constellations"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("code", GetType(String))
            MyBase.Columns.Add("name", GetType(String))
            MyBase.Columns.Add("span_ra_0hr_yn", GetType(String))
            MyBase.Columns.Add("ra_mid_point", GetType(Double))
            MyBase.Columns.Add("dec_mid_point", GetType(Double))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New constellationsDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New constellationsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(constellationsRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class constellationsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property code() As String
            Get
                Return CType(Me("code"), String)
            End Get
            Set
                Me("code") = value
            End Set
        End Property

        Public Property name() As String
            Get
                Return CType(Me("name"), String)
            End Get
            Set
                Me("name") = value
            End Set
        End Property

        Public Property span_ra_0hr_yn() As String
            Get
                Return CType(Me("span_ra_0hr_yn"), String)
            End Get
            Set
                Me("span_ra_0hr_yn") = value
            End Set
        End Property

        Public Property ra_mid_point() As Double
            Get
                Return CType(Me("ra_mid_point"), Double)
            End Get
            Set
                Me("ra_mid_point") = value
            End Set
        End Property

        Public Property dec_mid_point() As Double
            Get
                Return CType(Me("dec_mid_point"), Double)
            End Get
            Set
                Me("dec_mid_point") = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class constellation_boundariesDataTable
        Inherits Global.System.Data.TypedTableBase(Of constellation_boundariesRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "constellation_boundaries"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("ra", GetType(Double))
            MyBase.Columns.Add("dec", GetType(Double))
            MyBase.Columns.Add("const_code", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New constellation_boundariesDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New constellation_boundariesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(constellation_boundariesRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class constellation_boundariesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class constellation_shapesDataTable
        Inherits Global.System.Data.TypedTableBase(Of constellation_shapesRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "constellation_shapes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("const_code", GetType(String))
            MyBase.Columns.Add("pen", GetType(Integer))
            MyBase.Columns.Add("ra", GetType(Double))
            MyBase.Columns.Add("dec", GetType(Double))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New constellation_shapesDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New constellation_shapesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(constellation_shapesRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class constellation_shapesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class brightest_starsDataTable
        Inherits Global.System.Data.TypedTableBase(Of brightest_starsRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "brightest_stars"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("nbr", GetType(Short))
            MyBase.Columns.Add("bayer_name", GetType(String))
            MyBase.Columns.Add("common_name", GetType(String))
            MyBase.Columns.Add("ra_hrs", GetType(Short))
            MyBase.Columns.Add("ra_mins", GetType(Short))
            MyBase.Columns.Add("dec", GetType(Single))
            MyBase.Columns.Add("galactic_long", GetType(Single))
            MyBase.Columns.Add("galactic_lat", GetType(Single))
            MyBase.Columns.Add("spectral", GetType(String))
            MyBase.Columns.Add("vis_mag", GetType(Single))
            MyBase.Columns.Add("vis_mag_var_or_eclip", GetType(String))
            MyBase.Columns.Add("abs_mag", GetType(Single))
            MyBase.Columns.Add("err", GetType(Single))
            MyBase.Columns.Add("dist_ly", GetType(Integer))
            MyBase.Columns.Add("abs_mag_var_or_eclip", GetType(String))
            MyBase.Columns.Add("prllx", GetType(Single))
            MyBase.Columns.Add("const_code", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New brightest_starsDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New brightest_starsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(brightest_starsRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class brightest_starsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class double_stars_bestDataTable
        Inherits Global.System.Data.TypedTableBase(Of double_stars_bestRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "double_stars_best"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("object", GetType(String))
            MyBase.Columns.Add("const_code", GetType(String))
            MyBase.Columns.Add("sao_nbr", GetType(Integer))
            MyBase.Columns.Add("name", GetType(String))
            MyBase.Columns.Add("ra_hrs", GetType(Integer))
            MyBase.Columns.Add("ra_mins", GetType(Integer))
            MyBase.Columns.Add("dec_sign", GetType(String))
            MyBase.Columns.Add("dec_degs", GetType(Integer))
            MyBase.Columns.Add("dec_mins", GetType(Integer))
            MyBase.Columns.Add("mag1", GetType(Double))
            MyBase.Columns.Add("mag2", GetType(Double))
            MyBase.Columns.Add("separation", GetType(Double))
            MyBase.Columns.Add("notes", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New double_stars_bestDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New double_stars_bestRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(double_stars_bestRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class double_stars_bestRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class gcvs_starsDataTable
        Inherits Global.System.Data.TypedTableBase(Of gcvs_starsRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "gcvs_stars"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("nbr", GetType(Integer))
            MyBase.Columns.Add("max_mag", GetType(Double))
            MyBase.Columns.Add("min_mag", GetType(Double))
            MyBase.Columns.Add("ra_hrs", GetType(Integer))
            MyBase.Columns.Add("ra_mins", GetType(Integer))
            MyBase.Columns.Add("ra_secs", GetType(Integer))
            MyBase.Columns.Add("dec_sign", GetType(String))
            MyBase.Columns.Add("dec_degs", GetType(Integer))
            MyBase.Columns.Add("dec_mins", GetType(Integer))
            MyBase.Columns.Add("name", GetType(String))
            MyBase.Columns.Add("const_code", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New gcvs_starsDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New gcvs_starsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(gcvs_starsRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class gcvs_starsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class lx200_starsDataTable
        Inherits Global.System.Data.TypedTableBase(Of lx200_starsRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "lx200_stars"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("name", GetType(String))
            MyBase.Columns.Add("ra_hrs", GetType(Integer))
            MyBase.Columns.Add("ra_mins", GetType(Double))
            MyBase.Columns.Add("dec_sign", GetType(String))
            MyBase.Columns.Add("dec_degs", GetType(Integer))
            MyBase.Columns.Add("dec_mins", GetType(Integer))
            MyBase.Columns.Add("mag", GetType(Double))
            MyBase.Columns.Add("const_code", GetType(String))
            MyBase.Columns.Add("star_nbr", GetType(Integer))
            MyBase.Columns.Add("align_yn", GetType(Integer))
            MyBase.Columns.Add("var_yn", GetType(Integer))
            MyBase.Columns.Add("dbl_yn", GetType(Integer))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New lx200_starsDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New lx200_starsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(lx200_starsRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class lx200_starsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class herschel400DataTable
        Inherits Global.System.Data.TypedTableBase(Of herschel400Row)

        Public Sub New()
            MyBase.New
            Me.TableName = "herschel400"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("NGC", GetType(String))
            MyBase.Columns.Add("CONST_CODE", GetType(String))
            MyBase.Columns.Add("RA", GetType(String))
            MyBase.Columns.Add("DEC", GetType(String))
            MyBase.Columns.Add("MAG", GetType(String))
            MyBase.Columns.Add("SIZE", GetType(String))
            MyBase.Columns.Add("HERSCHELNBR", GetType(String))
            MyBase.Columns.Add("NOTES", GetType(String))
            MyBase.Columns.Add("TYPE", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New herschel400DataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New herschel400Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(herschel400Row)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class herschel400Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class messierDataTable
        Inherits Global.System.Data.TypedTableBase(Of messierRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "messier"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("nbr", GetType(Integer))
            MyBase.Columns.Add("type", GetType(String))
            MyBase.Columns.Add("const_code", GetType(String))
            MyBase.Columns.Add("ngc_nbr", GetType(String))
            MyBase.Columns.Add("ra_hrs", GetType(Integer))
            MyBase.Columns.Add("ra_mins", GetType(Double))
            MyBase.Columns.Add("dec_degs", GetType(Integer))
            MyBase.Columns.Add("dec_mins", GetType(Integer))
            MyBase.Columns.Add("magnitude", GetType(Double))
            MyBase.Columns.Add("how_big", GetType(String))
            MyBase.Columns.Add("notes", GetType(String))
            MyBase.Columns.Add("comments", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New messierDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New messierRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(messierRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class messierRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class caldwellDataTable
        Inherits Global.System.Data.TypedTableBase(Of caldwellRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "caldwell"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("nbr", GetType(Integer))
            MyBase.Columns.Add("ngc_nbr", GetType(String))
            MyBase.Columns.Add("const", GetType(String))
            MyBase.Columns.Add("type", GetType(String))
            MyBase.Columns.Add("ra_hrs", GetType(Integer))
            MyBase.Columns.Add("ra_mins", GetType(Double))
            MyBase.Columns.Add("dec_degs", GetType(Integer))
            MyBase.Columns.Add("dec_mins", GetType(Integer))
            MyBase.Columns.Add("magnitude", GetType(Double))
            MyBase.Columns.Add("how_big", GetType(String))
            MyBase.Columns.Add("notes", GetType(String))
            MyBase.Columns.Add("comments", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New caldwellDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New caldwellRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(caldwellRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class caldwellRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class ngc2000DataTable
        Inherits Global.System.Data.TypedTableBase(Of ngc2000Row)

        Public Sub New()
            MyBase.New
            Me.TableName = "ngc2000"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("id", GetType(String))
            MyBase.Columns.Add("type", GetType(String))
            MyBase.Columns.Add("ra_hrs", GetType(Integer))
            MyBase.Columns.Add("ra_mins", GetType(Double))
            MyBase.Columns.Add("dec_degs", GetType(Integer))
            MyBase.Columns.Add("dec_mins", GetType(Integer))
            MyBase.Columns.Add("source", GetType(String))
            MyBase.Columns.Add("const_code", GetType(String))
            MyBase.Columns.Add("diameter", GetType(Double))
            MyBase.Columns.Add("magnitude", GetType(Double))
            MyBase.Columns.Add("mag_type", GetType(String))
            MyBase.Columns.Add("description", GetType(String))
            MyBase.Columns.Add("ic_or_ngc", GetType(String))
            MyBase.Columns.Add("notes", GetType(String))
            MyBase.Columns.Add("brightness_scale", GetType(Integer))
            MyBase.Columns.Add("size_scale", GetType(Integer))
            MyBase.Columns.Add("size", GetType(String))
            MyBase.Columns.Add("pa", GetType(String))
            MyBase.Columns.Add("vmag", GetType(String))
            MyBase.Columns.Add("bmag", GetType(String))
            MyBase.Columns.Add("brt", GetType(String))
            MyBase.Columns.Add("NGCEquiv", GetType(String))
            MyBase.Columns.Add("ICEquiv", GetType(String))
            MyBase.Columns.Add("otherCatalogs", GetType(String))
            MyBase.Columns.Add("nbr", GetType(Integer))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ngc2000DataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ngc2000Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ngc2000Row)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ngc2000Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class ic2000DataTable
        Inherits Global.System.Data.TypedTableBase(Of ic2000Row)

        Public Sub New()
            MyBase.New
            Me.TableName = "ic2000"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("id", GetType(String))
            MyBase.Columns.Add("type", GetType(String))
            MyBase.Columns.Add("ra_hrs", GetType(String))
            MyBase.Columns.Add("ra_mins", GetType(String))
            MyBase.Columns.Add("dec_mins", GetType(String))
            MyBase.Columns.Add("source", GetType(String))
            MyBase.Columns.Add("const_code", GetType(String))
            MyBase.Columns.Add("diameter", GetType(String))
            MyBase.Columns.Add("magnitude", GetType(String))
            MyBase.Columns.Add("mag_type", GetType(String))
            MyBase.Columns.Add("description", GetType(String))
            MyBase.Columns.Add("ic_or_ngc", GetType(String))
            MyBase.Columns.Add("notes", GetType(String))
            MyBase.Columns.Add("brightness_scale", GetType(String))
            MyBase.Columns.Add("size_scale", GetType(String))
            MyBase.Columns.Add("size", GetType(String))
            MyBase.Columns.Add("pa", GetType(String))
            MyBase.Columns.Add("vmag", GetType(String))
            MyBase.Columns.Add("bmag", GetType(String))
            MyBase.Columns.Add("brt", GetType(String))
            MyBase.Columns.Add("NGCEquiv", GetType(String))
            MyBase.Columns.Add("ICEquiv", GetType(String))
            MyBase.Columns.Add("otherCatalogs", GetType(String))
            MyBase.Columns.Add("nbr", GetType(Integer))
            MyBase.Columns.Add("dec_degs", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ic2000DataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ic2000Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ic2000Row)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ic2000Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class ngc_typesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ngc_typesRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "ngc_types"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("code", GetType(String))
            MyBase.Columns.Add("description", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ngc_typesDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ngc_typesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ngc_typesRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ngc_typesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class ngc_descriptionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ngc_descriptionsRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "ngc_descriptions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("code", GetType(String))
            MyBase.Columns.Add("meaning", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ngc_descriptionsDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ngc_descriptionsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ngc_descriptionsRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ngc_descriptionsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class planetsDataTable
        Inherits Global.System.Data.TypedTableBase(Of planetsRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "planets"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("nbr", GetType(Integer))
            MyBase.Columns.Add("name", GetType(String))
            MyBase.Columns.Add("sun_min_dist", GetType(Double))
            MyBase.Columns.Add("sun_max_dist", GetType(Double))
            MyBase.Columns.Add("min_diam", GetType(Double))
            MyBase.Columns.Add("max_diam", GetType(Double))
            MyBase.Columns.Add("max_mag", GetType(Double))
            MyBase.Columns.Add("notes", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New planetsDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New planetsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(planetsRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class planetsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class imagesDataTable
        Inherits Global.System.Data.TypedTableBase(Of imagesRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "images"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("code", GetType(String))
            MyBase.Columns.Add("type", GetType(String))
            MyBase.Columns.Add("image", GetType(Byte()))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New imagesDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New imagesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(imagesRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class imagesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class object_image_typesDataTable
        Inherits Global.System.Data.TypedTableBase(Of object_image_typesRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "object_image_types"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("code", GetType(String))
            MyBase.Columns.Add("description", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New object_image_typesDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New object_image_typesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(object_image_typesRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class object_image_typesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class deep_sky_object_typesDataTable
        Inherits Global.System.Data.TypedTableBase(Of deep_sky_object_typesRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "deep_sky_object_types"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("type", GetType(String))
            MyBase.Columns.Add("description", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New deep_sky_object_typesDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New deep_sky_object_typesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(deep_sky_object_typesRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class deep_sky_object_typesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
End Class
