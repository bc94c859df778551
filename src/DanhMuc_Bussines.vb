Imports ESSConnect

Namespace ESS.Bussines
    Public Class DanhMuc_Bussines
        Public Function LoadDanhMuc(sql As String) As DataTable
            Return Connect.SelectTable(sql)
        End Function

        ''' <summary>Runs sql and returns the number of rows it affected.</summary>
        Public Function Execute_Insert(sql As String) As Integer
            Return Connect.Execute(sql)
        End Function
    End Class
End Namespace
