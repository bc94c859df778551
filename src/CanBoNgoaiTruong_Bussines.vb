Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>Writes the staff from outside the university (SDH_CanBoNgoaiTruong).</summary>
    Public Class CanBoNgoaiTruong_Bussines
        Private Shared Function Values(obj As ESSCanBoNgoaiTruong) As Object()
            Return {obj.Ma_cb, obj.Ho_ten, obj.Ngay_sinh, obj.ID_gioi_tinh, obj.CQ_CongTac, obj.ID_hoc_ham,
                    obj.ID_hoc_vi, obj.So_tai_khoan, obj.Ngan_hang, obj.Ma_so_thue, obj.SDT, obj.Email}
        End Function

        ''' <summary>
        ''' Returns the count of rows written, as Connect.Execute reports it.
        ''' </summary>
        Public Function CanBoNgoaiTruong_Insert(obj As ESSCanBoNgoaiTruong) As Integer
            Return Connect.Execute("INSERT INTO SDH_CanBoNgoaiTruong (Ma_cb, Ho_ten, Ngay_sinh, ID_gioi_tinh, CQ_CongTac, ID_hoc_ham, ID_hoc_vi, So_tai_khoan, Ngan_hang, Ma_so_thue, SDT, Email) " &
                                   "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11)", Values(obj))
        End Function

        ''' <summary>Writes every field to the row whose Ma_cb is obj.Ma_cb.</summary>
        Public Function CanBoNgoaiTruong_Update(obj As ESSCanBoNgoaiTruong) As Integer
            ' Values puts Ma_cb in @p0, which is used only in the WHERE clause, so the key itself
            ' is never changed. When no row has that Ma_cb, 0 rows are affected and 0 is returned.
            Return Connect.Execute("UPDATE SDH_CanBoNgoaiTruong SET Ho_ten = @p1, Ngay_sinh = @p2, ID_gioi_tinh = @p3, CQ_CongTac = @p4, ID_hoc_ham = @p5, " &
                                   "ID_hoc_vi = @p6, So_tai_khoan = @p7, Ngan_hang = @p8, Ma_so_thue = @p9, SDT = @p10, Email = @p11 WHERE Ma_cb = @p0", Values(obj))
        End Function
    End Class
End Namespace
