Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet of the destination database. Its tables are those of dsSourceNORVOVIKArmory, so
'''dsNORVOVIKArmoryDest.AssetsDataTable is the same class as dsSourceNORVOVIKArmory.AssetsDataTable.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class dsNORVOVIKArmoryDest
    Inherits dsSourceNORVOVIKArmory

    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsNORVOVIKArmoryDest"
    End Sub
End Class
