Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet of the NORVOVIKArmory tables that the program copies. Each table is a typed
'''DataTable whose rows are of its typed row class.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class dsSourceNORVOVIKArmory
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsSourceNORVOVIKArmory"
        Me.Tables.Add(New AssetsDataTable())
        Me.Tables.Add(New AssetTypesDataTable())
        Me.Tables.Add(New EmployeesDataTable())
        Me.Tables.Add(New LocationsDataTable())
        Me.Tables.Add(New UsersDataTable())
    End Sub

    '''<summary>
    '''A DataTable with the given name and typed columns whose rows are TRow.
    '''</summary>
    Public MustInherit Class TypedDataTable(Of TRow As Global.System.Data.DataRow)
        Inherits Global.System.Data.DataTable

        ' columns holds pairs of column name and column type.
        Protected Sub New(ByVal tableName As String, ByVal ParamArray columns() As Object)
            MyBase.New(tableName)
            For i As Integer = 0 To columns.Length - 1 Step 2
                Me.Columns.Add(CType(columns(i), String), CType(columns(i + 1), Global.System.Type))
            Next
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return CType(Global.System.Activator.CreateInstance(GetType(TRow), Global.System.Reflection.BindingFlags.Instance Or Global.System.Reflection.BindingFlags.NonPublic, Nothing, New Object() {builder}, Nothing), TRow)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TRow)
        End Function
    End Class

    Public Class AssetsDataTable
        Inherits TypedDataTable(Of AssetsRow)

        Public Sub New()
            MyBase.New("Assets", "_ID", GetType(Integer), "AssetType", GetType(String), "TagID", GetType(String),
                "SerialNumber", GetType(String), "Disposition", GetType(String), "LastUser", GetType(String),
                "DateIn", GetType(Date), "DateOut", GetType(Date), "CurrentUser", GetType(String),
                "Make", GetType(String), "Model", GetType(String), "InspectionDate1", GetType(Date),
                "InspectionDate2", GetType(Date), "Misc", GetType(String), "CheckedOutFor", GetType(String),
                "CurrentUserID", GetType(Integer), "InspectionDate3", GetType(Date), "UseDates", GetType(Byte),
                "Shift", GetType(String), "CheckedOutLocation", GetType(String), "AuthorizedBy", GetType(String),
                "RowTransferred", GetType(Byte), "OutOfService", GetType(Byte), "InServiceDate", GetType(Date))
        End Sub
    End Class

    Public Class AssetTypesDataTable
        Inherits TypedDataTable(Of AssetTypesRow)

        Public Sub New()
            MyBase.New("AssetTypes", "_ID", GetType(Integer), "AssetType", GetType(String), "RowTransferred", GetType(Byte))
        End Sub
    End Class

    Public Class EmployeesDataTable
        Inherits TypedDataTable(Of EmployeesRow)

        Public Sub New()
            MyBase.New("Employees", "_ID", GetType(Integer), "FirstName", GetType(String), "LastName", GetType(String),
                "RowTransferred", GetType(Byte))
        End Sub
    End Class

    Public Class LocationsDataTable
        Inherits TypedDataTable(Of LocationsRow)

        Public Sub New()
            MyBase.New("Locations", "_ID", GetType(Integer), "Location", GetType(String), "RowTransferred", GetType(Byte))
        End Sub
    End Class

    Public Class UsersDataTable
        Inherits TypedDataTable(Of UsersRow)

        Public Sub New()
            MyBase.New("Users", "_ID", GetType(Integer), "UserID", GetType(String), "PWHash", GetType(String),
                "LastSuccessfulLogin", GetType(Date), "Locked", GetType(Byte), "Attempts", GetType(Integer),
                "PWCreateDate", GetType(Date), "PWExpireDays", GetType(Integer), "InactivityTimeOutMinutes", GetType(Integer),
                "LoggedIn", GetType(Byte), "PWLength", GetType(Integer), "SecurityLevel", GetType(Integer),
                "FirstName", GetType(String), "LastName", GetType(String), "IsAdmin", GetType(Byte),
                "RowTransferred", GetType(Byte))
        End Sub
    End Class

    Public Class AssetsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class AssetTypesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class EmployeesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class LocationsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class UsersRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
End Class
