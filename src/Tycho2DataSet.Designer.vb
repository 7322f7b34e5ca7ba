Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data: the Tycho2 database's tables, each with
'''its columns in the order of its adapter's SELECT, since several callers read them by position.
'''</summary>
Partial Public Class Tycho2DataSet
    Inherits Global.System.Data.DataSet

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class TYCHO2DataTable
        Inherits Global.System.Data.TypedTableBase(Of TYCHO2Row)

        Public Sub New()
            MyBase.New
            Me.TableName = "TYCHO2"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("RA", GetType(Single))
            MyBase.Columns.Add("Dec", GetType(Single))
            MyBase.Columns.Add("BT", GetType(Single))
            MyBase.Columns.Add("VT", GetType(Single))
            MyBase.Columns.Add("RA_HR", GetType(Short))
            MyBase.Columns.Add("DEC_DEG", GetType(Short))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TYCHO2DataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TYCHO2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TYCHO2Row)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class TYCHO2Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
End Class
