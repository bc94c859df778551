Imports System.Linq
Imports ESSConnect
Imports ESSUtility

''' <summary>
''' Opens one catalogue screen, as the larger program does from its menu:
''' Example.exe SCREEN [ARGS], where SCREEN is the screen's class name.
''' </summary>
Module Program
    ''' <summary>
    ''' Each entry starts with a screen's class name, and two entries add the arguments that screen
    ''' takes. Only the text before the first space is matched against the first argument, while the
    ''' whole entry is printed in the usage text.
    ''' </summary>
    Private ReadOnly Screens As String() = {"frmESS_DMBenhVienCoSo", "frmESS_DMDanhSachCanBoNgoaiTruong_SDH", "frmESS_DMDoanVien",
        "frmESS_DMGiaiThuongNCKH", "frmESS_DMHoanCanhGiaDinh", "frmESS_DMLoaiRenLuyenChiTiet", "frmESS_LoaiGiayTo_ThemMoi ID NAME",
        "frmESS_LoaiThuChi_New_AddEdit [ID]"}

    <STAThread>
    Function Main(args As String()) As Integer
        ' With no arguments the name is empty, which matches no entry, so the usage text is shown.
        Dim name = If(args.Length = 0, "", args(0))
        ' Only frmESS_LoaiGiayTo_ThemMoi has its argument count checked. For example,
        ' "frmESS_LoaiGiayTo_ThemMoi 5" gives two arguments, fewer than 3, so usage is printed and
        ' 2 is returned.
        If Not Screens.Any(Function(s) s.Split(" "c)(0) = name) OrElse (name = "frmESS_LoaiGiayTo_ThemMoi" AndAlso args.Length < 3) Then
            Console.Error.WriteLine("Usage: Example.exe SCREEN [ARGS], where SCREEN [ARGS] is one of:")
            Console.Error.WriteLine("  " & String.Join(Environment.NewLine & "  ", Screens))
            Return 2
        End If
        Application.EnableVisualStyles()
        Select Case name
            Case "frmESS_DMBenhVienCoSo" : Application.Run(New frmESS_DMBenhVienCoSo)
            Case "frmESS_DMDanhSachCanBoNgoaiTruong_SDH" : Application.Run(New frmESS_DMDanhSachCanBoNgoaiTruong_SDH)
            Case "frmESS_DMDoanVien" : Application.Run(New frmESS_DMDoanVien)
            Case "frmESS_DMGiaiThuongNCKH" : Application.Run(New frmESS_DMGiaiThuongNCKH)
            Case "frmESS_DMHoanCanhGiaDinh" : Application.Run(New frmESS_DMHoanCanhGiaDinh)
            Case "frmESS_DMLoaiRenLuyenChiTiet" : Application.Run(New frmESS_DMLoaiRenLuyenChiTiet)
            Case "frmESS_LoaiGiayTo_ThemMoi"
                Dim screen As New frmESS_LoaiGiayTo_ThemMoi
                ' Load gets the ID, read with CInt, and the name before Application.Run shows the
                ' form.
                screen.Load(CInt(args(1)), args(2))
                Application.Run(screen)
            ' Only frmESS_LoaiThuChi_New_AddEdit reaches this case, since it is the one listed
            ' name left after the check above. ShowDialog runs its own modal loop, and a form
            ' shown that way is not disposed on close, so it is disposed here.
            Case Else
                Dim screen As New frmESS_LoaiThuChi_New_AddEdit
                If args.Length = 1 Then
                    screen.ShowDialog()
                Else
                    ' With an ID, the dmLoaiThuChi row holding that ID is passed in, and Rows(0)
                    ' throws when no row matches.
                    screen.ShowDialog(Connect.SelectTable("SELECT * FROM dmLoaiThuChi WHERE ID_thu_chi = @p0", CInt(args(1))).Rows(0))
                End If
                screen.Dispose()
        End Select
        Return 0
    End Function
End Module
