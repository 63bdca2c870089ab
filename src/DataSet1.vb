''' <summary>
''' The data set that edit binds to: one table allotment with the ten text columns of
''' SqlDataAdapter1's mappings, keyed on the home address, so that Rows.Find takes an address.
''' </summary>
Public Class DataSet1
    Inherits DataSet

    Public Sub New()
        Dim table As DataTable = Tables.Add("allotment")
        For Each name As String In New String() {"姓名", "性别", "系别", "专业", "楼层号", "宿舍房间", "床位编号", "家庭住址", "入住日期", "交费情况"}
            table.Columns.Add(name, GetType(String))
        Next
        table.PrimaryKey = New DataColumn() {table.Columns("家庭住址")}
    End Sub

    Public ReadOnly Property allotment() As DataTable
        Get
            Return Tables("allotment")
        End Get
    End Property
End Class
