Namespace ESS.Objects
    ''' <summary>A staff member from outside the university, as SDH_CanBoNgoaiTruong holds it.</summary>
    Public Class ESSCanBoNgoaiTruong
        ''' <summary>
        ''' Ma_cb is the key that CanBoNgoaiTruong_Update finds the row by.
        ''' </summary>
        Public Property Ma_cb As String
        Public Property Ho_ten As String
        ''' <summary>
        ''' Ngay_sinh and the three ID properties are value types, so they are never Nothing. An
        ''' unset date is written as Date.MinValue and an unset ID as 0.
        ''' </summary>
        Public Property Ngay_sinh As Date
        Public Property ID_gioi_tinh As Integer
        Public Property CQ_CongTac As String
        Public Property ID_hoc_ham As Integer
        Public Property ID_hoc_vi As Integer
        Public Property So_tai_khoan As String
        Public Property Ngan_hang As String
        Public Property Ma_so_thue As String
        Public Property SDT As String
        Public Property Email As String
    End Class
End Namespace
