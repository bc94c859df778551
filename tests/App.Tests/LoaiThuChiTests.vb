Imports ESSConnect
Imports ESSUtility

''' <summary>
''' Exercises the income/expense type dialog, which is shown modally.
''' </summary>
Public Class LoaiThuChiTests
    Public Sub New()
        NewDatabase()
    End Sub

    ''' <summary>
    ''' CStr turns the Boolean columns into "True" or "False".
    ''' </summary>
    Private Shared Function Rows() As String()
        Return Connect.SelectTable("SELECT Ma_thu_chi, Ten_thu_chi, Thu_chi, KTX_dien, KTX_nuoc, KTX_phong FROM dmLoaiThuChi ORDER BY ID_thu_chi").Rows.
            Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) CStr(v)))).ToArray()
    End Function

    ''' <summary>
    ''' ShowDialog blocks, so the filling runs as inDialog, posted onto the dialog by Run's timer.
    ''' choose picks the radio button to check.
    ''' </summary>
    Private Shared Sub Add(code As String, name As String, choose As Func(Of frmESS_LoaiThuChi_New_AddEdit, RadioButton))
        Using screen As New frmESS_LoaiThuChi_New_AddEdit
            Run(Sub() screen.ShowDialog(),
                Sub()
                    screen.txtMa_thu_chi.Text = code
                    screen.txtTen_thu_chi.Text = name
                    choose(screen).Checked = True
                    screen.cmdLuu.PerformClick()
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AddThenEditWithItsChoicesLoadedBack()
        Add("T01", "Tiền phòng ở", Function(s) s.optTien_phong)
        Add("C01", "Chi tiền nước", Function(s) s.optKhoan_chi)
        ' Tien_phong saved Thu_chi and KTX_phong as True. Khoan_chi left every flag False.
        Assert.Equal({"T01|Tiền phòng ở|True|False|False|True", "C01|Chi tiền nước|False|False|False|False"}, Rows())

        ' Passing the stored row to ShowDialog opens the dialog in edit mode for C01.
        Dim row = Connect.SelectTable("SELECT * FROM dmLoaiThuChi WHERE Ma_thu_chi = 'C01'").Rows(0)
        ' The radio states are captured inside the dialog and checked only after Run returns.
        Dim shown As Boolean() = Nothing
        Using screen As New frmESS_LoaiThuChi_New_AddEdit
            Run(Sub() screen.ShowDialog(row),
                Sub()
                    shown = {screen.optKhoan_thu.Checked, screen.optKhoan_chi.Checked, screen.optTien_dien.Checked, screen.optTien_nuoc.Checked}
                    screen.txtTen_thu_chi.Text = "Tiền nước"
                    screen.optTien_nuoc.Checked = True
                    screen.cmdLuu.PerformClick()
                End Sub)
        End Using
        Assert.Equal({False, True, False, False}, shown)
        Assert.Equal({"Cập nhật loại thu chi thành công"}, Messages)
        Assert.Equal({"T01|Tiền phòng ở|True|False|False|True", "C01|Tiền nước|False|False|True|False"}, Rows())
    End Sub

    <Fact>
    Public Sub EmptyCodeOrNameRefused()
        Using screen As New frmESS_LoaiThuChi_New_AddEdit
            Run(Sub() screen.ShowDialog(),
                Sub()
                    screen.txtTen_thu_chi.Text = "Tiền điện"
                    screen.cmdLuu.PerformClick()
                    ' A refused save leaves the dialog open. Without Close, ShowDialog would never
                    ' return.
                    screen.Close()
                End Sub)
            Assert.Equal({"Hãy thông tin trong hộp có dấu đỏ bên cạnh"}, Messages)
            Assert.Equal("Bạn phải nhập mã thu chi!", screen.ErrorProvider1.GetError(screen.txtMa_thu_chi))
            ' The name was filled, so its error stays empty.
            Assert.Equal("", screen.ErrorProvider1.GetError(screen.txtTen_thu_chi))
        End Using
        ' Nothing reached the table.
        Assert.Empty(Rows())
    End Sub
End Class
